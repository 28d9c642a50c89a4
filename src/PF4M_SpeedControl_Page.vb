' Drives the speed-control page of the startup wizard, where a combo box picks the speed source
' and only the inputs for that source stay visible and enabled. The constructor ties every
' parameter control to the wizard's port, and OnLoad adds tooltips and then sets the
' minimum-frequency bounds and the visible panel. Selection changes run ModifyVisible, which
' clears all panels and shows one, calls ToggleAnalog and UpdateGraphicBox for volts or amps, and
' then calls IsPageLegal to reapply the bounds. While the page is shown, a background thread polls
' a live analog reading. It stops when the shared UpdateAnalogValue flag is cleared by
' OnPageUnshow or CloseThread, and it reaches the controls only through the Invoke helpers.
Imports RADrvAPI
Imports RADrvWizardControls

Public Class PF4M_SpeedControl_Page

    'Speed Control parameters
#Region " ENUMS"
    'Speed Control Enumerators
    Protected DRIVEPOT As Integer = 0
    Protected INTERNALFREQ As Integer = 1
    Protected VOLTSINPUT As Integer = 2
    Protected AMPSINPUT As Integer = 3
    Protected PRESETFREQ As Integer = 4
    Protected COMMPORT As Integer = 5
#End Region 'ENUMS

#Region " COLORS"
    ''' <summary>
    ''' ACTIVECOLOR marks the highlighted input in the graphic, and INACTIVECOLOR dims the input
    ''' that is not in use.
    ''' </summary>
    Protected ACTIVECOLOR As System.Drawing.Color = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.ControlText)
    Protected INACTIVECOLOR As System.Drawing.Color = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.ActiveBorder)
#End Region ' COLORS

    ''' <summary>
    ''' Used by the designer; portNumber keeps its default because no parent wizard is given.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' The parent must be a PF4MStartupWizard, or the CType throws. Each parameter control gets the
    ''' same port so that all of them address the same drive.
    ''' </summary>
    Public Sub New(ByVal parent As TreeWizardForm)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Get the active port from the parent
        portNumber = CType(parent, PF4MStartupWizard).m_Port
        'Reset the portnumber to the current port
        speedcontrolComboBox.PortNumber = portNumber
        presetfreq1TextBox.PortNumber = portNumber
        presetfreq2TextBox.PortNumber = portNumber
        presetfreq3TextBox.PortNumber = portNumber
        voltshiTextBox.PortNumber = portNumber
        voltsloTextBox.PortNumber = portNumber
        ampshiTextBox.PortNumber = portNumber
        ampsloTextBox.PortNumber = portNumber
        maxfreqTextBox.PortNumber = portNumber
        minfreqTextBox.PortNumber = portNumber
        presetfreq0TextBox.PortNumber = portNumber
        internalfreqTextBox.PortNumber = portNumber

    End Sub

    ''' <summary>
    ''' In design mode no Wizard is available, so only the base load runs.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        If Me.DesignMode Then
            MyBase.OnLoad(e)
            Return
        End If

        ' The three bars are drawn 2 pixels high. Number 2 is always active, while
        ' UpdateGraphicBox recolours numbers 1 and 3.
        number1bar.Height = 2
        number2bar.Height = 2
        number3bar.Height = 2
        number2text.ForeColor = ACTIVECOLOR
        number2bar.BackColor = ACTIVECOLOR

        'Set wizard tooltips for labels. This has to be done in onload
        'since the Wizard is not available in the page constructor
        Wizard.WizardToolTip.SetToolTip(Me.speedcontrolLabel, "[P108 - " & Wizard.GetCachedParameter(portNumber, 108).pi.strName & "]")
        Wizard.WizardToolTip.SetToolTip(Me.lnhiLabel, "[P212 - " & Wizard.GetCachedParameter(portNumber, 212).pi.strName & "]")
        Wizard.WizardToolTip.SetToolTip(Me.hiLabel2, "[P105 - " & Wizard.GetCachedParameter(portNumber, 105).pi.strName & "]")
        Wizard.WizardToolTip.SetToolTip(Me.lnloLabel, "[P211 - " & Wizard.GetCachedParameter(portNumber, 211).pi.strName & "]")
        Wizard.WizardToolTip.SetToolTip(Me.loLabel2, "[P104 - " & Wizard.GetCachedParameter(portNumber, 104).pi.strName & "]")
        Wizard.WizardToolTip.SetToolTip(Me.presetfreq0Label, "[P410 - " & Wizard.GetCachedParameter(portNumber, 410).pi.strName & "]")
        Wizard.WizardToolTip.SetToolTip(Me.presetfreq1Label, "[P411 - " & Wizard.GetCachedParameter(portNumber, 411).pi.strName & "]")
        Wizard.WizardToolTip.SetToolTip(Me.presetfreq2Label, "[P412 - " & Wizard.GetCachedParameter(portNumber, 412).pi.strName & "]")
        Wizard.WizardToolTip.SetToolTip(Me.presetfreq3Label, "[P413 - " & Wizard.GetCachedParameter(portNumber, 413).pi.strName & "]")
        Wizard.WizardToolTip.SetToolTip(Me.internalfreqLabel, "[P409 - " & Wizard.GetCachedParameter(portNumber, 409).pi.strName & "]")

        ' OverrideParameterBounds is set only on minfreqTextBox, which is also the one box that
        ' ModifyMinMax gives user bounds.
        Dirty = False
        minfreqTextBox.OverrideParameterBounds = True

        MyBase.OnLoad(e)

        'Set the min and max value
        ModifyMinMax()
        ModifyVisible()
    End Sub

    ''' <summary>
    ''' Returns False until the page is loaded. After that it reapplies the minimum-frequency bounds
    ''' before every base check, so legality is judged against current values.
    ''' </summary>
    Public Overrides Function IsPageLegal() As Boolean
        If Not WizardPageLoaded Then Return False

        ModifyMinMax()

        Return MyBase.IsPageLegal()
    End Function

    ''' <summary>
    ''' After the base reloads the parameters, the panels are redrawn to match the combo box's
    ''' possibly new selection.
    ''' </summary>
    Public Overrides Sub InitializePageParameters()
        MyBase.InitializePageParameters()

        ModifyVisible()
    End Sub

    ''' <summary>
    ''' Runs on AnalogValueUpdater and loops while UpdateAnalogValue is True. For volts it reads
    ''' parameter 20, for amps parameter 21, shows the text in AnalogValue and waits 500 ms, giving
    ''' about two refreshes a second. Any other selected source only waits.
    ''' </summary>
    Protected Sub AnalogValueUpdate()
        Dim valStr As String = ""

        While UpdateAnalogValue
            ' The index is -1 when nothing is selected or when the page has no handle yet.
            If GetSpeedControlComboBox_SelIndex() >= 0 Then
                If GetSpeedControlComboBox_SelItem.EnumValue = VOLTSINPUT Then
                    ' A return of 0 means the read succeeded; any other code clears the flag, so
                    ' the loop ends on its next check.
                    If (DeviceAccessObj.GetParameterEngineerValueString(portNumber, 20, valStr) = 0) Then
                        SetLabelText(AnalogValue, valStr)
                        Threading.Thread.Sleep(500)
                    Else
                        'there was a comm error so shut down thread
                        UpdateAnalogValue = False
                        ' A message appears only when the access object reports error text.
                        If DeviceAccessObj.LastError.Length > 0 Then
                            MsgBox(DeviceAccessObj.LastError)
                        End If
                    End If
                ElseIf GetSpeedControlComboBox_SelItem.EnumValue = AMPSINPUT Then
                    If (DeviceAccessObj.GetParameterEngineerValueString(portNumber, 21, valStr) = 0) Then
                        SetLabelText(AnalogValue, valStr)
                        Threading.Thread.Sleep(500)
                    Else
                        'there was a comm error so shut down thread
                        UpdateAnalogValue = False
                        If DeviceAccessObj.LastError.Length > 0 Then
                            MsgBox(DeviceAccessObj.LastError)
                        End If
                    End If
                Else
                    Threading.Thread.Sleep(500)
                End If
            End If
        End While
    End Sub

    ''' <summary>
    ''' This delegate lets the function invoke itself again on the UI thread.
    ''' </summary>
    Protected Delegate Function GetSpeedControlComboBox_SelIndex_Del() As Integer
    ''' <summary>
    ''' Reads the selection on the UI thread. If the page has no handle, it returns -1 (no selection)
    ''' instead of invoking.
    ''' </summary>
    Protected Function GetSpeedControlComboBox_SelIndex() As Integer
        Dim retVal As Integer = -1

        If speedcontrolComboBox.InvokeRequired Then
            'Create a delegate to call this function
            If Me.IsHandleCreated Then
                ' Invoke blocks the worker until the UI thread has read the index.
                retVal = Me.Invoke(New GetSpeedControlComboBox_SelIndex_Del(AddressOf GetSpeedControlComboBox_SelIndex))
            End If
        Else
            ' On the UI thread the index is read directly.
            retVal = Me.speedcontrolComboBox.SelectedIndex
        End If

        Return retVal
    End Function

    Protected Delegate Function GetSpeedControlComboBox_SelItem_Del() As Object
    ''' <summary>
    ''' Same pattern as the index reader, but returns the item itself, or Nothing when the page has
    ''' no handle.
    ''' </summary>
    Protected Function GetSpeedControlComboBox_SelItem() As Object
        Dim retVal As Object = Nothing

        If speedcontrolComboBox.InvokeRequired Then
            'Create a delegate to call this function
            If Me.IsHandleCreated Then
                retVal = Me.Invoke(New GetSpeedControlComboBox_SelItem_Del(AddressOf GetSpeedControlComboBox_SelItem))
            End If
        Else
            retVal = Me.speedcontrolComboBox.SelectedItem
        End If

        Return retVal
    End Function

    Protected Delegate Sub SetLabelText_Del(ByRef label As Label, ByRef Text As String)
    ''' <summary>
    ''' Sets the label's text on the UI thread; if the page has no handle, the update is dropped
    ''' without notice.
    ''' </summary>
    Protected Sub SetLabelText(ByRef label As Label, ByRef Text As String)
        If label.InvokeRequired Then
            'Create a delegate to call this function
            If Me.IsHandleCreated Then
                Me.Invoke(New SetLabelText_Del(AddressOf SetLabelText), label, Text)
            End If
        Else
            label.Text = Text
        End If
    End Sub

    ''' <summary>
    ''' Holds Nothing whenever no poll thread is owned; UpdateAnalogValue is the stop flag shared
    ''' between the UI thread and the worker.
    ''' </summary>
    Dim AnalogValueUpdater As Threading.Thread = Nothing
    Protected UpdateAnalogValue As Boolean = False

    ''' <summary>
    ''' The flag is set before the check, so a thread that is still alive keeps running and no
    ''' second one is started. The worker copies the UI culture, so the strings it displays follow
    ''' the same culture as the rest of the page.
    ''' </summary>
    Public Overloads Overrides Sub OnPageShow()
        'Start the update thread
        UpdateAnalogValue = True
        If AnalogValueUpdater Is Nothing Then
            AnalogValueUpdater = New Threading.Thread(AddressOf AnalogValueUpdate)
            AnalogValueUpdater.CurrentUICulture = System.Globalization.CultureInfo.CurrentUICulture
            AnalogValueUpdater.Start()
        End If
    End Sub

    Public Overloads Overrides Sub OnPageUnshow()
        'Stop the update thread
        CloseThread()
    End Sub

    ''' <summary>
    ''' Forces the thread to exit.  Used when the form that created it is being destroyed
    ''' </summary>
    ''' <remarks>Must be called when parent form is destroyed</remarks>
    Public Sub CloseThread()
        'stop update thread
        UpdateAnalogValue = False

        ' The flag was cleared first, so a running loop leaves at its next check. The 1000 ms join
        ' covers one 500 ms wait plus a read before Abort is tried, and any exception from Abort
        ' is ignored.
        If AnalogValueUpdater Is Nothing Then Exit Sub

        'Attempt to wait for exit normaly, otherwise kill the thread with extreme prejudice
        If AnalogValueUpdater.IsAlive() Then
            If Not AnalogValueUpdater.Join(1000) Then
                Try
                    'Didn't respond, abort!!!
                    AnalogValueUpdater.Abort()
                Catch ex As Exception

                End Try
            End If
        End If

        ' Clearing the reference lets the next OnPageShow create a fresh thread.
        AnalogValueUpdater = Nothing
    End Sub


    Protected Sub SetMinMax(ByRef myTextBox As ParameterTextBox, ByVal newMax As String, ByVal newMin As String)

        'Make sure we have a valid parameter number
        If myTextBox.ParameterNumber <= 0 Then Exit Sub

        'Check to see if the current min/max is out of range of the new max and min
        If Convert.ToDouble(Wizard.GetCachedParameter(portNumber, myTextBox.ParameterNumber).piEng.strEngValue) > Convert.ToDouble(newMax) Then
            myTextBox.Text = newMax
            Wizard.WizardInfoProvider.SetError(myTextBox, String.Format(My.Resources.PF4M_SpeedControl_Page2.NewMaxChange, Wizard.GetCachedParameter(portNumber, myTextBox.ParameterNumber).piEng.strEngValue, newMax))
            Wizard.SetCachedParameter(portNumber, myTextBox.ParameterNumber, newMax)
        ElseIf Convert.ToDouble(Wizard.GetCachedParameter(portNumber, myTextBox.ParameterNumber).piEng.strEngValue) < Convert.ToDouble(newMin) Then
            myTextBox.Text = newMin
            Wizard.WizardInfoProvider.SetError(myTextBox, String.Format(My.Resources.PF4M_SpeedControl_Page2.NewMinChange, Wizard.GetCachedParameter(portNumber, myTextBox.ParameterNumber).piEng.strEngValue, newMin))
            Wizard.SetCachedParameter(portNumber, myTextBox.ParameterNumber, newMin)
        End If

        'Set the min and max value
        myTextBox.UserEngMaxValue = newMax
        myTextBox.UserEngMinValue = newMin
    End Sub

    ''' <summary>
    ''' The upper bound is parameter 105's value, and the lower bound is parameter 35's value with
    ''' "-" prefixed. For example, "60" and "50" give a range of -50 to 60.
    ''' </summary>
    Protected Sub ModifyMinMax()
        'This function is dependent on the enum.  Hardcoding does not seem like the best way but it works.
        SetMinMax(minfreqTextBox, Wizard.GetCachedParameter(portNumber, 105).piEng.strEngValue, "-" & Wizard.GetCachedParameter(portNumber, 35).piEng.strEngValue)
    End Sub

    ''' <summary>
    ''' Editing any of these boxes removes the error note that SetMinMax may have attached;
    ''' internalfreqTextBox is not in the list.
    ''' </summary>
    Private Sub UnsetInfoDueToTextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles presetfreq1TextBox.TextChanged, presetfreq2TextBox.TextChanged, presetfreq3TextBox.TextChanged, voltshiTextBox.TextChanged, voltsloTextBox.TextChanged, ampshiTextBox.TextChanged, ampsloTextBox.TextChanged, maxfreqTextBox.TextChanged, minfreqTextBox.TextChanged, presetfreq0TextBox.TextChanged
        Wizard.WizardInfoProvider.SetError(sender, "")
    End Sub

    Protected Sub speedcontrolComboBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles speedcontrolComboBox.SelectedIndexChanged
        ModifyVisible()
    End Sub

    ''' <summary>
    ''' Shows only the panel for the selected source. It reads the combo box directly, so it must
    ''' run on the UI thread.
    ''' </summary>
    Protected Sub ModifyVisible()
        ' Everything is hidden first, so only one source's panel can be visible at a time.
        ClearVisible()
        If speedcontrolComboBox.SelectedIndex >= 0 Then
            If speedcontrolComboBox.SelectedItem.EnumValue = DRIVEPOT Then
                DrivePotPanel.Visible = True

            ElseIf speedcontrolComboBox.SelectedItem.EnumValue = INTERNALFREQ Then
                InternalFreqPanel.Visible = True
                InternalFreqPanel.Enabled = True

            ElseIf speedcontrolComboBox.SelectedItem.EnumValue = VOLTSINPUT Then
                analogPanel.Visible = True
                picturePanel.Visible = True
                analogPanel.Enabled = True
                picturePanel.Enabled = True
                ' Passing 1 selects the volts pair and passing 2 the amps pair, which matches what
                ' ToggleAnalog expects.
                ToggleAnalog(1)

            ElseIf speedcontrolComboBox.SelectedItem.EnumValue = AMPSINPUT Then
                analogPanel.Visible = True
                picturePanel.Visible = True
                analogPanel.Enabled = True
                picturePanel.Enabled = True
                ToggleAnalog(2)

            ElseIf speedcontrolComboBox.SelectedItem.EnumValue = PRESETFREQ Then
                presetPanel.Visible = True
                presetPanel.Enabled = True

            ElseIf speedcontrolComboBox.SelectedItem.EnumValue = COMMPORT Then
                CommPortPanel.Visible = True
            End If
        End If

        ' The result is discarded; the call is made so that ModifyMinMax runs again.
        IsPageLegal()
    End Sub

    ''' <summary>
    ''' Also hides the four analog text boxes one by one, because ToggleAnalog later shows only the
    ''' pair for the chosen input.
    ''' </summary>
    Public Sub ClearVisible()
        voltshiTextBox.Visible = False
        voltshiTextBox.Enabled = False
        voltsloTextBox.Visible = False
        voltsloTextBox.Enabled = False
        ampshiTextBox.Visible = False
        ampshiTextBox.Enabled = False
        ampsloTextBox.Visible = False
        ampsloTextBox.Enabled = False
        presetPanel.Visible = False
        analogPanel.Visible = False
        picturePanel.Visible = False
        presetPanel.Enabled = False
        analogPanel.Enabled = False
        picturePanel.Enabled = False
        DrivePotPanel.Visible = False
        InternalFreqPanel.Visible = False
        InternalFreqPanel.Enabled = False
        CommPortPanel.Visible = False
    End Sub

    ''' <summary>
    ''' With toggle 1 the volts boxes are shown and the tooltips name P212/P211; with toggle 2 the
    ''' amps boxes are shown and the tooltips name P214/P213. Any other value only refreshes the
    ''' graphic.
    ''' </summary>
    Protected Overridable Sub ToggleAnalog(ByVal toggle As Integer)
        'should be volts or amps
        If toggle = 1 Then ' volts
            voltshiTextBox.Visible = True
            voltshiTextBox.Enabled = True
            voltsloTextBox.Visible = True
            voltsloTextBox.Enabled = True
            Wizard.WizardToolTip.SetToolTip(Me.lnhiLabel, "[P212 - " & Wizard.GetCachedParameter(portNumber, 212).pi.strName & "]")
            Wizard.WizardToolTip.SetToolTip(Me.lnloLabel, "[P211 - " & Wizard.GetCachedParameter(portNumber, 211).pi.strName & "]")
            hiLabel2.Text = My.Resources.PF4M_SpeedControl_Page2.VoltsEquals
            loLabel2.Text = My.Resources.PF4M_SpeedControl_Page2.VoltsEquals
        ElseIf toggle = 2 Then   ' amps
            ampshiTextBox.Visible = True
            ampshiTextBox.Enabled = True
            ampsloTextBox.Visible = True
            ampsloTextBox.Enabled = True
            Wizard.WizardToolTip.SetToolTip(Me.lnhiLabel, "[P214 - " & Wizard.GetCachedParameter(portNumber, 214).pi.strName & "]")
            Wizard.WizardToolTip.SetToolTip(Me.lnloLabel, "[P213 - " & Wizard.GetCachedParameter(portNumber, 213).pi.strName & "]")
            hiLabel2.Text = My.Resources.PF4M_SpeedControl_Page2.AmpsEquals2
            loLabel2.Text = My.Resources.PF4M_SpeedControl_Page2.AmpsEquals2
        End If

        UpdateGraphicBox()

    End Sub

    ''' <summary>
    ''' For volts, number 1 is highlighted and number 3 dimmed, and the reverse for amps; with other
    ''' sources or no selection the colours stay as they were.
    ''' </summary>
    Protected Sub UpdateGraphicBox()
        If speedcontrolComboBox.SelectedIndex >= 0 Then
            If speedcontrolComboBox.SelectedItem.EnumValue = VOLTSINPUT Then
                voltstextplus.ForeColor = ACTIVECOLOR
                number1text.ForeColor = ACTIVECOLOR
                number1bar.BackColor = ACTIVECOLOR

                ampstextplus.ForeColor = INACTIVECOLOR
                number3text.ForeColor = INACTIVECOLOR
                number3bar.BackColor = INACTIVECOLOR

            ElseIf speedcontrolComboBox.SelectedItem.EnumValue = AMPSINPUT Then
                voltstextplus.ForeColor = INACTIVECOLOR
                number1text.ForeColor = INACTIVECOLOR
                number1bar.BackColor = INACTIVECOLOR

                ampstextplus.ForeColor = ACTIVECOLOR
                number3text.ForeColor = ACTIVECOLOR
                number3bar.BackColor = ACTIVECOLOR

            End If
        End If
    End Sub

End Class
