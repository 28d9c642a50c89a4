' Stand-in for the drive software's wizard framework (RADrvWizardControls): a page of the wizard.
' Its parameter controls are filled from the wizard's cache, checked, listed and written by it.
Public Class WizardPage
    Inherits UserControl

    Public portNumber As Short
    ''' <summary>The wizard that holds the page; set when the wizard adds it.</summary>
    Public Wizard As TreeWizardForm
    Public Dirty As Boolean
    ''' <summary>True from the end of the first OnLoad on.</summary>
    Public WizardPageLoaded As Boolean

    Public ReadOnly Property DeviceAccessObj() As RADrvAPI.DriveAccess
        Get
            Return Wizard.DeviceAccessObj
        End Get
    End Property

    ''' <summary>The page that a control stands on.</summary>
    Friend Shared Function Holding(ByVal control As Control) As WizardPage
        While control IsNot Nothing AndAlso Not TypeOf control Is WizardPage
            control = control.Parent
        End While
        Return CType(control, WizardPage)
    End Function

    ''' <summary>Every ParameterTextBox and ParameterComboBox on the page, in its panels too.</summary>
    Private Iterator Function ParameterControls(ByVal parent As Control) As IEnumerable(Of Object)
        For Each child As Control In parent.Controls
            If TypeOf child Is ParameterTextBox OrElse TypeOf child Is ParameterComboBox Then Yield child
            For Each inner As Object In ParameterControls(child)
                Yield inner
            Next
        Next
    End Function

    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        MyBase.OnLoad(e)
        InitializePageParameters()
        WizardPageLoaded = True
    End Sub

    Public Overridable Sub InitializePageParameters()
        For Each control As Object In ParameterControls(Me)
            control.ShowCachedValue()
        Next
    End Sub

    Public Overridable Function IsPageLegal() As Boolean
        For Each control As Object In ParameterControls(Me)
            If control.Enabled AndAlso Not control.IsValid() Then Return False
        Next
        Return True
    End Function

    ''' <summary>Writes each parameter's cached value that differs from the drive; nothing before the page loaded.</summary>
    Public Overridable Function ApplyChanges() As WriteResult
        Dim result As New WriteResult
        If Not WizardPageLoaded Then Return result
        For Each control As Object In ParameterControls(Me)
            Dim cached As CachedParameter = Wizard.GetCachedParameter(control.PortNumber, control.ParameterNumber)
            result += Wizard.WriteInternalValueToParameter(cached.InternalValue, control.ParameterNumber, control.PortNumber, False)
        Next
        Return result
    End Function

    Public Overridable Function GetPendingChanges() As ArrayList
        Dim changes As New ArrayList
        For Each control As Object In ParameterControls(Me)
            Dim cached As CachedParameter = Wizard.GetCachedParameter(control.PortNumber, control.ParameterNumber)
            changes.AddRange(Wizard.GetPendingChangesForParameter(control.ParameterNumber, cached.DisplayText, control.PortNumber))
        Next
        Return changes
    End Function

    Public Overridable Sub OnPageShow()
    End Sub

    Public Overridable Sub OnPageUnshow()
    End Sub
End Class
