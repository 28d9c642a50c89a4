''' <summary>
''' Sets up a wizard page for the stop mode, DC braking and dynamic brake resistor settings of one
''' drive port. The port number taken from the parent wizard is passed to each parameter control,
''' and OnLoad labels the fields with parameter numbers and names from the wizard's parameter cache.
''' The allowed DC brake level range comes from a rated current parsed out of the device
''' configuration text. It is applied on load and again on every validation, and an out-of-range
''' cached value is clamped with a message beside the box. The stop mode and resistor selections
''' enable or disable the dependent brake fields, and InitializePageParameters replays both after
''' values are reloaded.
''' </summary>
Public Class PF4M_StopBrakeModes_Page
    Inherits RADrvWizardControls.WizardPage

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' The parent must be a PF4MStartupWizard, or the cast throws; the parameterless constructor
    ''' leaves portNumber at its default.
    ''' </summary>
    Public Sub New(ByVal parent As RADrvWizardControls.TreeWizardForm)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        portNumber = CType(parent, PF4MStartupWizard).m_Port

        ' Every parameter control on the page gets the same port, so they all read and write that
        ' port's cached parameters.
        dcbraketimeTextBox.PortNumber = portNumber
        dbresistorSelComboBox.PortNumber = portNumber
        dcbrakelevelTextBox.PortNumber = portNumber
        stopmodeComboBox.PortNumber = portNumber
        dbdutycycleTextBox.PortNumber = portNumber

    End Sub

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        ' In the designer there is no wizard or parameter cache, so the cache lookups below are
        ' skipped.
        If DesignMode Then
            MyBase.OnLoad(e)
            Return
        End If
        Wizard.WizardToolTip.SetToolTip(dbresistorSelLabel, "[P427 - " & Wizard.GetCachedParameter(portNumber, 427).pi.strName & "]")
        Wizard.WizardToolTip.SetToolTip(stopmodeLabel, "[P107 - " & Wizard.GetCachedParameter(portNumber, 107).pi.strName & "]")
        Wizard.WizardToolTip.SetToolTip(dcbrakelevelLabel, "[P425 - " & Wizard.GetCachedParameter(portNumber, 425).pi.strName & "]")
        Wizard.WizardToolTip.SetToolTip(dcbraketimeLabel, "[P424 - " & Wizard.GetCachedParameter(portNumber, 424).pi.strName & "]")
        Wizard.WizardToolTip.SetToolTip(dbdutycycleLabel, "[P428 - " & Wizard.GetCachedParameter(portNumber, 428).pi.strName & "]")

        Dirty = False

        ' Custom bounds are switched on before ModifyMinMax, which turns them off again whenever
        ' it cannot parse a rated current, so the parameter's own limits apply instead.
        dcbrakelevelTextBox.OverrideParameterBounds = True
        ModifyMinMax()

        MyBase.OnLoad(e)
    End Sub

    Public Overrides Function IsPageLegal() As Boolean
        'Call modification of MinMax based on motor Amperage in case the motor definition was changed
        ModifyMinMax()
        Return MyBase.IsPageLegal
    End Function

    Public Overrides Sub InitializePageParameters()
        MyBase.InitializePageParameters()

        'Call setup of stop mode based on stored values of P107, P427 in case the page was previously displayed
        'and the values were changed.
        StopModeChoice()
        ' The handler ignores its sender and arguments, so passing Nothing just reapplies the
        ' enable state for the current resistor selection.
        dbresistorSelComboBox_SelectedIndexChanged(Nothing, Nothing)

    End Sub

    Protected Sub SetMinMax(ByRef myTextBox As RADrvWizardControls.ParameterTextBox, ByVal newMax As String, ByVal newMin As String)

        ' A cached value above newMax is replaced by newMax, and one below newMin by newMin, in
        ' both the text box and the cache. The message shows the old and new values, and the user
        ' bounds are set in every case.
        If myTextBox.ParameterNumber > 0 Then
            If Convert.ToDouble(Wizard.GetCachedParameter(portNumber, myTextBox.ParameterNumber).piEng.strEngValue) > Convert.ToDouble(newMax) Then
                ' Text is set before SetError because the TextChanged handler clears the message;
                ' in the reverse order the message would be wiped at once.
                myTextBox.Text = newMax
                Wizard.WizardInfoProvider.SetError(myTextBox, String.Format(My.Resources.PF4M_StopBrakeModes_Page2.NewMaxChange, Wizard.GetCachedParameter(portNumber, myTextBox.ParameterNumber).piEng.strEngValue, newMax))
                Wizard.SetCachedParameter(portNumber, myTextBox.ParameterNumber, newMax)
            ElseIf Convert.ToDouble(Wizard.GetCachedParameter(portNumber, myTextBox.ParameterNumber).piEng.strEngValue) < Convert.ToDouble(newMin) Then
                myTextBox.Text = newMin
                Wizard.WizardInfoProvider.SetError(myTextBox, String.Format(My.Resources.PF4M_StopBrakeModes_Page2.NewMinChange, Wizard.GetCachedParameter(portNumber, myTextBox.ParameterNumber).piEng.strEngValue, newMin))
                Wizard.SetCachedParameter(portNumber, myTextBox.ParameterNumber, newMin)
            End If

            myTextBox.UserEngMaxValue = newMax
            myTextBox.UserEngMinValue = newMin
        End If

    End Sub

    Protected Sub ModifyMinMax()
        Dim ConfigText As String = ""
        Dim RatedAmps As String = "0"

        'Get the device configuration text after the model number
        DeviceAccessObj.GetDeviceConfigurationText(portNumber, ConfigText)

        ' A lone "A" at position 0 does not count. For example "X 480V 2.3A" is cut to "V 2.3A" at
        ' the first V and stripped of leading non-digits to "2.3A". It is then cut at the A to
        ' "2.3", which sets the range 0 to 3.45.
        If ConfigText.IndexOf("A") > 0 Then
            If ConfigText.IndexOf("V") > 0 Then
                RatedAmps = ConfigText.Substring(ConfigText.IndexOf("V"))
            Else
                RatedAmps = ConfigText
            End If

            While RatedAmps.Length > 0
                If IsNumeric(RatedAmps.Substring(0, 1)) Then
                    Exit While
                Else
                    RatedAmps = RatedAmps.Substring(1)
                End If
            End While


            If RatedAmps.IndexOf("A") > 0 Then
                RatedAmps = RatedAmps.Substring(0, RatedAmps.IndexOf("A"))
                If IsNumeric(RatedAmps) Then
                    SetMinMax(dcbrakelevelTextBox, (Convert.ToDouble(RatedAmps) * 1.5).ToString, 0)
                Else
                    dcbrakelevelTextBox.OverrideParameterBounds = False
                End If
            Else
                dcbrakelevelTextBox.OverrideParameterBounds = False
            End If
        Else
            dcbrakelevelTextBox.OverrideParameterBounds = False
        End If

    End Sub

    Private Sub UnsetInfoDueToTextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dcbrakelevelTextBox.TextChanged
        ' Removes the message that SetMinMax attached once the user edits the value.
        Wizard.WizardInfoProvider.SetError(CType(sender, Windows.Forms.Control), "")
    End Sub

    Protected Function MultInternaltoEng(ByVal Parameter As Integer, ByVal MultFactor As Double) As String
        Dim newInternal As Integer
        Dim newEngineer As String = ""

        ' The cached internal value is scaled and rounded to an integer by CType, then converted
        ' to engineering units by the device access object for the same parameter.
        newInternal = CType(Wizard.GetCachedParameter(portNumber, Parameter).pi.nValue * MultFactor, Integer)
        DeviceAccessObj.ConvertParameterInternalValueToEngineer(portNumber, Parameter, newInternal, newEngineer)
        Return newEngineer

    End Function

    Protected Overridable Sub stopmodeComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stopmodeComboBox.SelectedIndexChanged

        StopModeChoice()

    End Sub

    Protected Sub StopModeChoice()

        ' Nothing changes when no item is selected.
        If stopmodeComboBox.SelectedIndex >= 0 Then
            ' Stop modes 2, 3, 6 and 7 enable both the DC brake level and time fields; any other
            ' mode disables both.
            If stopmodeComboBox.SelectedEnum = 2 Or _
               stopmodeComboBox.SelectedEnum = 3 Or _
               stopmodeComboBox.SelectedEnum = 6 Or _
               stopmodeComboBox.SelectedEnum = 7 Then

                dcbrakelevelTextBox.Enabled = True
                dcbrakelevelLabel.Enabled = True
                dcbrakelevelLabel2.Enabled = True

                dcbraketimeTextBox.Enabled = True
                dcbraketimeLabel.Enabled = True
                dcbraketimeLabel2.Enabled = True
            Else
                If stopmodeComboBox.SelectedEnum = 2 Then
                    dcbrakelevelTextBox.Enabled = True
                    dcbrakelevelLabel.Enabled = True
                    dcbrakelevelLabel2.Enabled = True
                Else
                    dcbrakelevelTextBox.Enabled = False
                    dcbrakelevelLabel.Enabled = False
                    dcbrakelevelLabel2.Enabled = False
                End If

                dcbraketimeTextBox.Enabled = False
                dcbraketimeLabel.Enabled = False
                dcbraketimeLabel2.Enabled = False
            End If
        End If

    End Sub

    Private Sub dbresistorSelComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dbresistorSelComboBox.SelectedIndexChanged

        If dbresistorSelComboBox.SelectedIndex >= 0 Then
            ' Only resistor option 3 enables the duty cycle field (P428); nothing changes when no
            ' item is selected.
            If dbresistorSelComboBox.SelectedEnum = 3 Then

                dbdutycycleTextBox.Enabled = True
                dbdutycycleLabel.Enabled = True
                dbdutycycleLabel2.Enabled = True
            Else
                dbdutycycleTextBox.Enabled = False
                dbdutycycleLabel.Enabled = False
                dbdutycycleLabel2.Enabled = False

            End If
        End If

    End Sub

End Class
