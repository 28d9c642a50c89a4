''' <summary>
''' A wizard page that edits one drive port's ramp settings: maximum and minimum frequency,
''' acceleration and deceleration times, S-curve percentage (P403), and a reverse-operation check
''' box for P434. The base class handles the parameter text boxes, but the check box is converted by
''' hand to internal value 0 when checked and 1 when unchecked, in IsPageLegal, ApplyChanges,
''' GetPendingChanges and InitializePageParameters. Four TextChanged handlers keep each time box and
''' its computed partner in step by scaling with 1 + S-curve/100, and they share the Modify flag so
''' a write into the partner box does not bounce back. ModifyMinMax bounds minimum frequency by the
''' cached maximum frequency, and it runs on load, on every legality check and whenever maximum
''' frequency changes.
''' </summary>
Public Class PF4M_RampRates_Page
    Inherits RADrvWizardControls.WizardPage

#Region "Methods"
    Public Sub New()
        MyBase.New()

        'This call is required by the Wizard Page Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' The parent must be a PF4MStartupWizard, or the CType cast throws. Its port is copied into
    ''' the five parameter-bound boxes; the two computed time boxes are not given a port.
    ''' </summary>
    Public Sub New(ByVal parent As RADrvWizardControls.TreeWizardForm)
        MyBase.New()

        InitializeComponent()

        portNumber = CType(parent, PF4MStartupWizard).m_Port
        scurveTextBox.PortNumber = portNumber
        deceltime1TextBox.PortNumber = portNumber
        acceltime1TextBox.PortNumber = portNumber
        minfreqTextBox.PortNumber = portNumber
        maxfreqTextBox.PortNumber = portNumber


    End Sub

    Protected Overrides Sub OnLoad(ByVal e As EventArgs)

        ' In design mode the page touches no parameter cache and only runs the base OnLoad.
        If Me.DesignMode Then
            MyBase.OnLoad(e)
            Return
        End If

        'Tool Tip text
        Wizard.WizardToolTip.SetToolTip(maxfreqLabel, "[P105 - " & Wizard.GetCachedParameter(portNumber, 105).pi.strName & "]")
        ' Each label tooltip has the form "[P<number> - <cached parameter name>]", for example
        ' "[P104 - " followed by the name cached for parameter 104.
        Wizard.WizardToolTip.SetToolTip(minfreqLabel, "[P104 - " & Wizard.GetCachedParameter(portNumber, 104).pi.strName & "]")

        Wizard.WizardToolTip.SetToolTip(acceltime1Label, "[P109 - " & Wizard.GetCachedParameter(portNumber, 109).pi.strName & "]")

        ' The computed-time label and text box tooltips come from resource text rather than a
        ' parameter name.
        Wizard.WizardToolTip.SetToolTip(acceltime2Label, My.Resources.PF4M_RampRates_Page2.ActualAccelTime)

        Wizard.WizardToolTip.SetToolTip(deceltime1Label, "[P110 - " & Wizard.GetCachedParameter(portNumber, 110).pi.strName & "]")

        Wizard.WizardToolTip.SetToolTip(deceltime2Label, My.Resources.PF4M_RampRates_Page2.ActualDecelTime)

        Wizard.WizardToolTip.SetToolTip(scurveLabel, "[P403 - " & Wizard.GetCachedParameter(portNumber, 403).pi.strName & "]")

        Wizard.WizardToolTip.SetToolTip(revoperationCheckBox, "[P434 - " & Wizard.GetCachedParameter(portNumber, 434).pi.strName & "]")

        ' LegalValues is formatted with the current culture's decimal separator, so the hint shows
        ' the separator the user must type, "," or ".".
        Wizard.WizardToolTip.SetToolTip(acceltime2TextBox, _
                                        String.Format( _
                                            My.Resources.PF4M_RampRates_Page2.LegalValues, _
                                            System.Globalization.NumberFormatInfo.CurrentInfo.NumberDecimalSeparator))

        Wizard.WizardToolTip.SetToolTip(deceltime2TextBox, _
                                        String.Format( _
                                            My.Resources.PF4M_RampRates_Page2.LegalValues, _
                                            System.Globalization.NumberFormatInfo.CurrentInfo.NumberDecimalSeparator))

        'Set the dirty flag to false.
        Me.Dirty = False

        'Refresh the cached value of the parameter that is not bound to a parameter text box.
        Wizard.RefreshAndGetCachedParameter(portNumber, 434)

        ' Bound overriding is turned on before ModifyMinMax assigns the user minimum and maximum
        ' to the minimum frequency box.
        minfreqTextBox.OverrideParameterBounds = True
        ModifyMinMax()

        MyBase.OnLoad(e)
    End Sub

    Public Overrides Function IsPageLegal() As Boolean
        ' Until the page has loaded it is reported illegal, and ApplyChanges returns an empty
        ' WriteResult.
        If Not WizardPageLoaded Then
            Return False
        End If

        Dim legal As Boolean = True

        ' The limits are refreshed first, so the base check tests minimum frequency against the
        ' current cached maximum frequency.
        ModifyMinMax()

        'Let the base class check the parameter values on the page.
        legal = MyBase.IsPageLegal()

        Dim revoperationCheckBoxIV As Integer

        ' The mapping is inverted: unchecked is internal value 1 and checked is 0. The same
        ' mapping appears in every method that handles P434.
        If Me.revoperationCheckBox.Checked = False Then
            revoperationCheckBoxIV = 1
        Else
            revoperationCheckBoxIV = 0
        End If

        ' No parameter box is bound to P434, so its value is checked here, and it can only turn
        ' the base result from legal to illegal.
        If Not Wizard.IsParameterInternalValueLegal(revoperationCheckBoxIV, 434, Me.portNumber) Then
            legal = False
        End If

        Return legal

    End Function

    Public Overrides Function ApplyChanges() As RADrvWizardControls.WriteResult
        Dim result As RADrvWizardControls.WriteResult

        If Not WizardPageLoaded Then
            Return New RADrvWizardControls.WriteResult
        End If

        ' The bound parameters are written first. If they report major errors, P434 is not written
        ' at all.
        result = MyBase.ApplyChanges()

        If result.HasMajorErrors Then
            Return result
        End If

        Dim revoperationCheckBoxIV As Integer

        If Me.revoperationCheckBox.Checked = False Then
            revoperationCheckBoxIV = 1
        Else
            revoperationCheckBoxIV = 0
        End If

        ' WriteResult supports +, so the P434 outcome is combined with the base outcome into one
        ' result.
        result += Wizard.WriteInternalValueToParameter(revoperationCheckBoxIV, 434, Me.portNumber, False)
        Return result

    End Function

    Public Overrides Function GetPendingChanges() As System.Collections.ArrayList

        Dim revoperationCheckBoxIV As Integer
        Dim revoperationCheckBoxEV As String

        Dim tempList As New ArrayList

        tempList.AddRange(MyBase.GetPendingChanges)

        If Me.revoperationCheckBox.Checked = False Then
            revoperationCheckBoxIV = 1
        Else
            revoperationCheckBoxIV = 0
        End If

        revoperationCheckBoxEV = ""
        ' The pending change for P434 is listed using the enumeration text DeviceAccessObj gives
        ' for the internal value, not the raw number.
        DeviceAccessObj.GetEnumText(portNumber, 434, revoperationCheckBoxIV, revoperationCheckBoxEV)
        tempList.AddRange(Wizard.GetPendingChangesForParameter(434, revoperationCheckBoxEV, portNumber))

        Return tempList

    End Function

    Public Overrides Sub InitializePageParameters()
        Dim revoperationCheckBoxIV As Integer

        MyBase.InitializePageParameters()

        ' An internal value of 1 unchecks the box, and any other value checks it.
        revoperationCheckBoxIV = Wizard.GetCachedParameter(portNumber, 434).InternalValue

        If revoperationCheckBoxIV = 1 Then
            Me.revoperationCheckBox.Checked = False
        Else
            Me.revoperationCheckBox.Checked = True
        End If

        ' Running both handlers fills the computed time boxes from the freshly loaded times. They
        ' ignore sender and e, so passing Nothing is harmless.
        Call Me.acceltime1TextBox_TextChanged(Me, Nothing)
        Call Me.deceltime1TextBox_TextChanged(Me, Nothing)


    End Sub

    Protected Sub SetMinMax(ByRef myTextBox As RADrvWizardControls.ParameterTextBox, _
                            ByVal newMax As String, _
                            ByVal newMin As String)


        If myTextBox.ParameterNumber > 0 Then

            'Checking the current value against the new limits
            If Convert.ToDouble(Wizard.GetCachedParameter(portNumber, myTextBox.ParameterNumber).piEng.strEngValue) > Convert.ToDouble(newMax) Then

                ' If the current value is higher than the new max or lower than the new min, then modify the current value to the new max or min.
                myTextBox.Text = newMax
                ' This is set after the Text assignment because, for the minimum frequency box,
                ' that assignment fires UnsetInfoDueToTextChanged, which clears the message.
                ' Swapping the two steps would erase it at once.
                Wizard.WizardInfoProvider.SetError(myTextBox, _
                        String.Format(My.Resources.PF4M_RampRates_Page2.NewMaxChange, Wizard.GetCachedParameter(portNumber, myTextBox.ParameterNumber).piEng.strEngValue, newMax))
                Wizard.SetCachedParameter(portNumber, myTextBox.ParameterNumber, newMax)

            ElseIf Convert.ToDouble(Wizard.GetCachedParameter(portNumber, myTextBox.ParameterNumber).piEng.strEngValue) < Convert.ToDouble(newMin) Then

                myTextBox.Text = newMin
                Wizard.WizardInfoProvider.SetError(myTextBox, _
                        String.Format(My.Resources.PF4M_RampRates_Page2.NewMinChange, Wizard.GetCachedParameter(portNumber, myTextBox.ParameterNumber).piEng.strEngValue, newMin))
                Wizard.SetCachedParameter(portNumber, myTextBox.ParameterNumber, newMin)


            End If

            ' The new limits are stored even when the current value needed no clamping.
            myTextBox.UserEngMaxValue = newMax

            myTextBox.UserEngMinValue = newMin

        End If

    End Sub

    ''' <summary>
    ''' The minimum frequency range becomes 0 to the cached P105 value. Derived pages may override
    ''' this to bound other boxes.
    ''' </summary>
    Public Overridable Sub ModifyMinMax()

        Me.SetMinMax(Me.minfreqTextBox, Wizard.GetCachedParameter(portNumber, 105).piEng.strEngValue, "0")

    End Sub
#End Region
    ''' <summary>
    ''' Any edit to minimum frequency clears the message left by SetMinMax clamping.
    ''' </summary>
    Private Sub UnsetInfoDueToTextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles _
            minfreqTextBox.TextChanged
        Wizard.WizardInfoProvider.SetError(CType(sender, System.Windows.Forms.Control), "")
    End Sub

    Public Overridable Sub scurveTextBox_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles _
            scurveTextBox.TextChanged
        ' The cache and picture change only for non-empty valid text. The recalculation below runs
        ' in every case.
        If (scurveTextBox.Text <> String.Empty) And scurveTextBox.IsValid Then
            Dim allZeros As Boolean = True

            For index As Integer = 0 To (scurveTextBox.Text.Length - 1)
                ' Text made only of '0' and the decimal separator counts as zero. "0.0" shows the
                ' plain ramp picture, while "25" shows the S-ramp.
                If (scurveTextBox.Text.Chars(index) <> "0" And scurveTextBox.Text.Chars(index) <> Globalization.NumberFormatInfo.CurrentInfo.NumberDecimalSeparator) Then
                    allZeros = False
                End If
            Next

            If allZeros Then

                Me.srampPicture.Visible = False
                Me.rampPicture.Visible = True

            Else

                Me.srampPicture.Visible = True
                Me.rampPicture.Visible = False

            End If

            ' P403 is cached before the recalculation, because both time handlers read the S-curve
            ' percentage from the cache.
            Wizard.GetCachedParameter(portNumber, 403).SetValue(scurveTextBox.Text)
        End If

        Call acceltime1TextBox_TextChanged(sender, e)

        Call deceltime1TextBox_TextChanged(sender, e)

    End Sub

    Public Overridable Sub revoperationCheckBox_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles _
            revoperationCheckBox.CheckedChanged
        If WizardPageLoaded Then
            Me.Dirty = True
            If revoperationCheckBox.Checked Then
                Wizard.GetCachedParameter(portNumber, 434).SetInternalValue(0)
            Else
                Wizard.GetCachedParameter(portNumber, 434).SetInternalValue(1)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Shared re-entry guard for the four time handlers. It is False while one handler writes its
    ''' partner box, so the partner's TextChanged does nothing, and it is set back to True
    ''' afterwards.
    ''' </summary>
    Dim Modify As Boolean = True


    Protected Sub acceltime1TextBox_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles _
        acceltime1TextBox.TextChanged

        If Modify Then
            Modify = False

            Dim ramppercentage As Double

            If acceltime1TextBox.IsValid Then

                Dim num As Double = -1

                ' If the text is valid but TryParse fails, the computed box keeps its old text.
                If Double.TryParse(acceltime1TextBox.Text, num) Then

                    Dim roundedtenths As Integer

                    ramppercentage = Convert.ToDouble(Wizard.GetCachedParameter(portNumber, 403).piEng.strEngValue)

                    ' The result is rounded to tenths. For example, a time of 10 with S-curve 25
                    ' gives 10 × 1.25 × 10 = 125, which shows as 12.5. CInt rounds halves to even,
                    ' so 22.5 tenths becomes 22.
                    roundedtenths = CInt(Convert.ToDouble(acceltime1TextBox.Text) * (1 + (ramppercentage / 100)) * 10)

                    acceltime2TextBox.Text = (roundedtenths / 10).ToString


                    ' Whole results get a trailing separator and zero, so 12 is shown as "12.0"
                    ' (or "12,0" in a comma culture).
                    If acceltime2TextBox.Text.IndexOf(Globalization.NumberFormatInfo.CurrentInfo.NumberDecimalSeparator) < 0 Then
                        acceltime2TextBox.Text = acceltime2TextBox.Text & Globalization.NumberFormatInfo.CurrentInfo.NumberDecimalSeparator & "0"
                    End If

                End If

            Else

                ' An invalid entered time blanks the computed box.
                acceltime2TextBox.Text = ""

            End If

            Modify = True
        End If

    End Sub

    ''' <summary>
    ''' Mirrors the acceleration handler for deceleration, using the same P403 scaling and the same
    ''' Modify guard.
    ''' </summary>
    Protected Sub deceltime1TextBox_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles _
        deceltime1TextBox.TextChanged

        If Modify Then
            Modify = False

            Dim ramppercentage As Double

            If deceltime1TextBox.IsValid Then

                Dim num As Double = -1

                If Double.TryParse(deceltime1TextBox.Text, num) Then

                    Dim roundedtenths As Integer

                    ramppercentage = Convert.ToDouble(Wizard.GetCachedParameter(portNumber, 403).piEng.strEngValue)

                    roundedtenths = CInt(Convert.ToDouble(deceltime1TextBox.Text) * (1 + (ramppercentage / 100)) * 10)

                    deceltime2TextBox.Text = (roundedtenths / 10).ToString


                    If deceltime2TextBox.Text.IndexOf(Globalization.NumberFormatInfo.CurrentInfo.NumberDecimalSeparator) < 0 Then
                        deceltime2TextBox.Text = deceltime2TextBox.Text & Globalization.NumberFormatInfo.CurrentInfo.NumberDecimalSeparator & "0"
                    End If

                End If

            Else

                deceltime2TextBox.Text = ""

            End If

            Modify = True
        End If

    End Sub

    Protected Sub acceltime2TextBox_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles _
        acceltime2TextBox.TextChanged

        If Modify Then
            Modify = False

            Dim ramppercentage As Double

            ' The reverse direction accepts any numeric text shorter than 8 characters and blanks
            ' the entered time otherwise; Modify keeps that blanking from echoing back.
            If (IsNumeric(acceltime2TextBox.Text)) And (acceltime2TextBox.Text.Length < 8) Then

                ramppercentage = Convert.ToDouble(Wizard.GetCachedParameter(portNumber, 403).piEng.strEngValue)


                Dim roundedtenths As Integer

                ' Dividing undoes the scaling. For example, 12.5 with S-curve 25 gives 12.5 / 1.25
                ' × 10 = 100, which shows as "10.0".
                roundedtenths = CInt((Convert.ToDouble(acceltime2TextBox.Text) / (1 + (ramppercentage / 100))) * 10)

                acceltime1TextBox.Text = (roundedtenths / 10).ToString

                If acceltime1TextBox.Text.IndexOf(Globalization.NumberFormatInfo.CurrentInfo.NumberDecimalSeparator) < 0 Then
                    acceltime1TextBox.Text = acceltime1TextBox.Text & Globalization.NumberFormatInfo.CurrentInfo.NumberDecimalSeparator & "0"
                End If

            Else

                acceltime1TextBox.Text = ""

            End If

            Modify = True
        End If

    End Sub

    Protected Sub deceltime2TextBox_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles _
        deceltime2TextBox.TextChanged

        If Modify Then
            Modify = False

            Dim ramppercentage As Double

            ' Same reverse calculation as acceleration, writing back into the deceleration time
            ' box.
            If (IsNumeric(deceltime2TextBox.Text)) And (deceltime2TextBox.Text.Length < 8) Then

                ramppercentage = Convert.ToDouble(Wizard.GetCachedParameter(portNumber, 403).piEng.strEngValue)


                Dim roundedtenths As Integer

                roundedtenths = CInt((Convert.ToDouble(deceltime2TextBox.Text) / (1 + (ramppercentage / 100))) * 10)

                deceltime1TextBox.Text = (roundedtenths / 10).ToString

                If deceltime1TextBox.Text.IndexOf(Globalization.NumberFormatInfo.CurrentInfo.NumberDecimalSeparator) < 0 Then
                    deceltime1TextBox.Text = deceltime1TextBox.Text & Globalization.NumberFormatInfo.CurrentInfo.NumberDecimalSeparator & "0"
                End If

            Else

                deceltime1TextBox.Text = ""

            End If

            Modify = True
        End If

    End Sub

    ''' <summary>
    ''' A new maximum frequency triggers validation of the page's controls and then re-bounds
    ''' minimum frequency against the cached P105.
    ''' </summary>
    Private Sub maxfreqTextBox_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles _
        maxfreqTextBox.TextChanged
        maxfreqTextBox.IsValid()
        Call maxfreqTextBox.WizardPage.ValidateChildren()
        ModifyMinMax()
    End Sub
End Class
