' Stand-in for the drive software's wizard framework (RADrvWizardControls): the form that talks to
' the drive, with a cache of its parameters per port and number, read from the drive on first use.

''' <summary>A parameter as the wizard holds it until Finish writes it to the drive.</summary>
Public Class CachedParameter
    Public ReadOnly pi As RADrvAPI.ParameterInfo
    Public ReadOnly piEng As New RADrvAPI.ParameterEngInfo

    Public Sub New(ByVal info As RADrvAPI.ParameterInfo)
        pi = info
        SetInternalValue(info.nValue)
    End Sub

    Public ReadOnly Property InternalValue() As Long
        Get
            Return pi.nValue
        End Get
    End Property

    ''' <summary>The value as the pending changes show it: its enumeration text, or its engineering text.</summary>
    Public ReadOnly Property DisplayText() As String
        Get
            If pi.nValue >= 0 AndAlso pi.nValue < pi.strEnumTexts.Length Then Return pi.strEnumTexts(CInt(pi.nValue))
            Return piEng.strEngValue
        End Get
    End Property

    Public Sub SetInternalValue(ByVal value As Long)
        pi.nValue = value
        piEng.strEngValue = RADrvAPI.DriveAccess.ToEngineer(value, pi.nDecimals)
    End Sub

    Public Sub SetValue(ByVal engineerText As String)
        SetInternalValue(CLng(Math.Round(Convert.ToDouble(engineerText) * 10 ^ pi.nDecimals)))
    End Sub
End Class

Public Class RADrvAPIForm
    Inherits Form

    Public ReadOnly DeviceAccessObj As RADrvAPI.DriveAccess
    Public ReadOnly WizardToolTip As New ToolTip
    Public ReadOnly WizardInfoProvider As New ErrorProvider
    Private ReadOnly m_Cache As New Dictionary(Of String, CachedParameter)

    Public Sub New(ByVal deviceAccess As RADrvAPI.DriveAccess)
        DeviceAccessObj = deviceAccess
    End Sub

    Public Function GetCachedParameter(ByVal port As Short, ByVal number As Integer) As CachedParameter
        Dim cached As CachedParameter = Nothing
        If m_Cache.TryGetValue(port & ":" & number, cached) Then Return cached
        Return RefreshAndGetCachedParameter(port, number)
    End Function

    ''' <summary>Reads the parameter from the drive again; a failed read throws with the drive's error.</summary>
    Public Function RefreshAndGetCachedParameter(ByVal port As Short, ByVal number As Integer) As CachedParameter
        Dim pi As RADrvAPI.ParameterInfo = Nothing
        If DeviceAccessObj.GetParameterInfo(port, number, pi) <> 0 Then Throw New InvalidOperationException(DeviceAccessObj.LastError)
        Dim cached As New CachedParameter(pi)
        m_Cache(port & ":" & number) = cached
        Return cached
    End Function

    Public Sub SetCachedParameter(ByVal port As Short, ByVal number As Integer, ByVal engineerText As String)
        GetCachedParameter(port, number).SetValue(engineerText)
    End Sub

    Public Function IsParameterInternalValueLegal(ByVal value As Long, ByVal number As Integer, ByVal port As Short) As Boolean
        Dim pi As RADrvAPI.ParameterInfo = GetCachedParameter(port, number).pi
        Return value >= pi.nMinValue AndAlso value <= pi.nMaxValue
    End Function

    ''' <summary>
    ''' Writes the value to the drive and reads the parameter back into the cache. Unless
    ''' writeUnchanged is True, a value that the drive holds already is not written again.
    ''' </summary>
    Public Function WriteInternalValueToParameter(ByVal value As Int64, ByVal number As Integer, ByVal port As Short, ByVal writeUnchanged As Boolean) As WriteResult
        Dim result As New WriteResult
        Dim pi As RADrvAPI.ParameterInfo = Nothing
        If DeviceAccessObj.GetParameterInfo(port, number, pi) <> 0 OrElse _
           ((writeUnchanged OrElse pi.nValue <> value) AndAlso DeviceAccessObj.SetParameterInternalValue(port, number, value) <> 0) Then
            result.Errors.Add("P" & number & ": " & DeviceAccessObj.LastError)
        Else
            RefreshAndGetCachedParameter(port, number)
        End If
        Return result
    End Function

    ''' <summary>The line that tells the change of a parameter to newText; none where the drive holds it already.</summary>
    Public Function GetPendingChangesForParameter(ByVal number As Integer, ByVal newText As String, ByVal port As Short) As ArrayList
        Dim changes As New ArrayList
        Dim pi As RADrvAPI.ParameterInfo = Nothing
        If DeviceAccessObj.GetParameterInfo(port, number, pi) <> 0 Then
            changes.Add("P" & number & ": " & DeviceAccessObj.LastError)
        Else
            Dim driveText As String = New CachedParameter(pi).DisplayText
            If driveText <> newText Then changes.Add(String.Format("P{0} [{1}]: {2} -> {3}", number, pi.strName, driveText, newText))
        End If
        Return changes
    End Function
End Class
