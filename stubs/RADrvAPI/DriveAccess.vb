' Stand-in for the drive software's drive-access API (RADrvAPI). The drive is simulated by a plain
' text file (drive.txt beside this file): each call reads the file and each write saves it, so an
' edit of the file shows in the wizard and Finish shows in the file. A call returns 0 on success;
' another port, a missing parameter or an unreadable file gives a non-zero result and LastError.

''' <summary>A parameter as the drive holds it.</summary>
Public Class ParameterInfo
    Public strName As String
    Public nValue As Long
    Public nMinValue As Long
    Public nMaxValue As Long
    Public nDecimals As Integer
    ''' <summary>The texts of the values 0, 1, ... of an enumerated parameter; empty for others.</summary>
    Public strEnumTexts As String()
    Friend nLine As Integer
End Class

''' <summary>A parameter's value as engineering text.</summary>
Public Class ParameterEngInfo
    Public strEngValue As String
End Class

Public Class DriveAccess
    Public LastError As String = ""

    Private ReadOnly m_Path As String
    Private m_Lines As String()
    Private m_Port As Short
    Private m_Config As String
    Private m_Parameters As Dictionary(Of Integer, ParameterInfo)

    Public Sub New(ByVal drivePath As String)
        m_Path = drivePath
    End Sub

    ''' <summary>Engineering text of an internal value: internal / 10^decimals, with that many decimals.</summary>
    Public Shared Function ToEngineer(ByVal internalValue As Long, ByVal decimals As Integer) As String
        Return (internalValue / 10 ^ decimals).ToString("F" & decimals)
    End Function

    Private Function Load() As Boolean
        Try
            m_Lines = IO.File.ReadAllLines(m_Path)
            m_Config = ""
            m_Parameters = New Dictionary(Of Integer, ParameterInfo)
            For line As Integer = 0 To m_Lines.Length - 1
                Dim fields As String() = m_Lines(line).Split("|"c)
                If fields(0) = "port" Then
                    m_Port = CShort(fields(1))
                ElseIf fields(0) = "config" Then
                    m_Config = fields(1)
                ElseIf fields.Length >= 6 AndAlso IsNumeric(fields(0)) Then
                    Dim pi As New ParameterInfo
                    pi.strName = fields(1)
                    pi.nValue = CLng(fields(2))
                    pi.nMinValue = CLng(fields(3))
                    pi.nMaxValue = CLng(fields(4))
                    pi.nDecimals = CInt(fields(5))
                    pi.strEnumTexts = fields.Skip(6).ToArray()
                    pi.nLine = line
                    m_Parameters(CInt(fields(0))) = pi
                End If
            Next
            Return True
        Catch ex As Exception
            LastError = "The drive file " & m_Path & " cannot be read: " & ex.Message
            Return False
        End Try
    End Function

    Private Function Open(ByVal port As Short) As Integer
        If Not Load() Then Return 1
        If port <> m_Port Then
            LastError = "There is no drive on port " & port & "."
            Return 2
        End If
        LastError = ""
        Return 0
    End Function

    Private Function Find(ByVal port As Short, ByVal number As Integer, ByRef pi As ParameterInfo) As Integer
        Dim result As Integer = Open(port)
        If result = 0 AndAlso Not m_Parameters.TryGetValue(number, pi) Then
            LastError = "The drive has no parameter " & number & "."
            result = 3
        End If
        Return result
    End Function

    Public Function GetDevicePort(ByRef port As Short) As Integer
        If Not Load() Then Return 1
        port = m_Port
        Return 0
    End Function

    Public Function GetDeviceConfigurationText(ByVal port As Short, ByRef text As String) As Integer
        Dim result As Integer = Open(port)
        If result = 0 Then text = m_Config
        Return result
    End Function

    Public Function GetParameterInfo(ByVal port As Short, ByVal number As Integer, ByRef pi As ParameterInfo) As Integer
        Return Find(port, number, pi)
    End Function

    Public Function GetParameterEngineerValueString(ByVal port As Short, ByVal number As Integer, ByRef value As String) As Integer
        Dim pi As ParameterInfo = Nothing
        Dim result As Integer = Find(port, number, pi)
        If result = 0 Then value = ToEngineer(pi.nValue, pi.nDecimals)
        Return result
    End Function

    Public Function ConvertParameterInternalValueToEngineer(ByVal port As Short, ByVal number As Integer, ByVal internalValue As Long, ByRef engineer As String) As Integer
        Dim pi As ParameterInfo = Nothing
        Dim result As Integer = Find(port, number, pi)
        If result = 0 Then engineer = ToEngineer(internalValue, pi.nDecimals)
        Return result
    End Function

    Public Function GetEnumText(ByVal port As Short, ByVal number As Integer, ByVal internalValue As Long, ByRef text As String) As Integer
        Dim pi As ParameterInfo = Nothing
        Dim result As Integer = Find(port, number, pi)
        If result = 0 Then
            If internalValue < 0 OrElse internalValue >= pi.strEnumTexts.Length Then
                LastError = "Parameter " & number & " has no text for the value " & internalValue & "."
                Return 4
            End If
            text = pi.strEnumTexts(CInt(internalValue))
        End If
        Return result
    End Function

    ''' <summary>Writes an internal value within the parameter's limits and saves the file.</summary>
    Public Function SetParameterInternalValue(ByVal port As Short, ByVal number As Integer, ByVal value As Long) As Integer
        Dim pi As ParameterInfo = Nothing
        Dim result As Integer = Find(port, number, pi)
        If result <> 0 Then Return result
        If value < pi.nMinValue OrElse value > pi.nMaxValue Then
            LastError = "The value " & value & " of parameter " & number & " is outside " & pi.nMinValue & " .. " & pi.nMaxValue & "."
            Return 5
        End If
        Dim fields As String() = m_Lines(pi.nLine).Split("|"c)
        fields(2) = value.ToString()
        m_Lines(pi.nLine) = String.Join("|", fields)
        Try
            IO.File.WriteAllLines(m_Path, m_Lines)
        Catch ex As Exception
            LastError = "The drive file " & m_Path & " cannot be written: " & ex.Message
            Return 1
        End Try
        Return 0
    End Function
End Class
