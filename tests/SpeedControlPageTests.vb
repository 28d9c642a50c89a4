Imports Xunit

''' <summary>
''' ChooseSource opens the wizard on its first page and picks a reference source by value. The combo
''' box selects the item whose EnumValue matches, and its SelectedIndexChanged stores the value in
''' the wizard's cache before the page's own handlers react.
''' </summary>
Public Class SpeedControlPageTests
    Private Shared Function ChooseSource(ByVal drive As WizardFixture, ByVal source As Integer) As PF4MStartupWizard.PF4MStartupWizard
        Dim wizard = drive.Open()
        drive.Find(Of RADrvWizardControls.ParameterComboBox)("speedcontrolComboBox").SelectedEnum = source
        Return wizard
    End Function

    <Fact>
    Public Sub EachReferenceSourceShowsOnlyItsPanel()
        ' Sources 2 and 3 share the analog panel and its picture. Where keeps the order of panels,
        ' so each expected array lists its names in that same order.
        Dim panels As String() = {"DrivePotPanel", "InternalFreqPanel", "analogPanel", "picturePanel", "presetPanel", "CommPortPanel"}
        Dim expected As String()() = {New String() {"DrivePotPanel"}, New String() {"InternalFreqPanel"}, New String() {"analogPanel", "picturePanel"},
                                      New String() {"analogPanel", "picturePanel"}, New String() {"presetPanel"}, New String() {"CommPortPanel"}}
        Using drive As New WizardFixture()
            ChooseSource(drive, 0)
            For source As Integer = 0 To 5
                drive.Find(Of RADrvWizardControls.ParameterComboBox)("speedcontrolComboBox").SelectedEnum = source
                Assert.Equal(expected(source), panels.Where(Function(name) drive.Find(Of Panel)(name).Visible))
            Next
        End Using
    End Sub

    ''' <summary>
    ''' Source 2 selects the 0-10 V input and 3 the 4-20 mA input. Each shows its own high box and
    ''' names its own high and low parameters in the tool tips. Its terminal label is drawn in
    ''' ControlText while the other is drawn in ActiveBorder. The high label is expected to hold the
    ''' format string with its placeholders unfilled.
    ''' </summary>
    <Theory>
    <InlineData(2, "voltshiTextBox", "ampshiTextBox", "[P212 - Analog In 0-10V Hi]", "[P211 - Analog In 0-10V Lo]", "{0} = {1} volts", "number1text", "number3text")>
    <InlineData(3, "ampshiTextBox", "voltshiTextBox", "[P214 - Analog In 4-20mA Hi]", "[P213 - Analog In 4-20mA Lo]", "{0} = {1} Amps", "number3text", "number1text")>
    Public Sub VoltsAndAmpsShowTheirOwnBoxesLabelsAndTerminal(ByVal source As Integer, ByVal shown As String, ByVal hidden As String, ByVal hiTip As String, ByVal loTip As String,
                                                               ByVal hiText As String, ByVal activeTerminal As String, ByVal inactiveTerminal As String)
        Using drive As New WizardFixture()
            Dim wizard = ChooseSource(drive, source)

            Assert.True(drive.Find(Of TextBox)(shown).Visible)
            Assert.False(drive.Find(Of TextBox)(hidden).Visible)
            Assert.Equal(hiTip, wizard.WizardToolTip.GetToolTip(drive.Find(Of Label)("lnhiLabel")))
            Assert.Equal(loTip, wizard.WizardToolTip.GetToolTip(drive.Find(Of Label)("lnloLabel")))
            Assert.Equal(hiText, drive.Find(Of Label)("hiLabel2").Text)
            Assert.Equal(SystemColors.ControlText, drive.Find(Of Label)(activeTerminal).ForeColor)
            Assert.Equal(SystemColors.ActiveBorder, drive.Find(Of Label)(inactiveTerminal).ForeColor)
        End Using
    End Sub

    <Theory>
    <InlineData(2, 20, "51.2", "20|Analog In 0-10V|600|0|1000|1", "60.0")>
    <InlineData(3, 21, "12.0", "21|Analog In 4-20mA|150|0|200|1", "15.0")>
    Public Sub TheAnalogInputIsFollowedUntilThePageIsLeft(ByVal source As Integer, ByVal number As Integer, ByVal first As String, ByVal changed As String, ByVal second As String)
        Using drive As New WizardFixture()
            Dim wizard = ChooseSource(drive, source)
            Dim value = drive.Find(Of Label)("AnalogValue")
            Assert.True(drive.WaitFor(Function() value.Text = first))

            drive.SetDriveLine(number, changed)
            Assert.True(drive.WaitFor(Function() value.Text = second))

            wizard.NextButton.PerformClick()
            drive.SetDriveLine(number, number & "|Analog In|0|0|1000|1")
            Assert.False(drive.WaitFor(Function() value.Text <> second))
        End Using
    End Sub

    <Fact>
    Public Sub AFailedReadStopsThePollingAndShowsTheDrivesErrorOnce()
        Using drive As New WizardFixture()
            ChooseSource(drive, 2)
            Dim value = drive.Find(Of Label)("AnalogValue")
            Assert.True(drive.WaitFor(Function() value.Text = "51.2"))

            drive.SetDriveLine(20, "")
            Dim dialog As Form = Nothing
            Assert.True(drive.WaitFor(Function()
                                          dialog = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Modal)
                                          Return dialog IsNot Nothing
                                      End Function))
            ' The box's text is read by reflection from the modal form's non-public field
            ' msgbox_text.
            Assert.Equal("The drive has no parameter 20.", dialog.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(dialog))
            ' The box is closed on its own thread through Invoke, because it runs on another
            ' thread than the test.
            dialog.Invoke(Sub() dialog.DialogResult = DialogResult.OK)

            ' The replacement line brings back a P20 that would read 60.0. The label must stay at
            ' 51.2 and no second box may open, which shows that polling stopped after the one
            ' failed read.
            drive.SetDriveLine(21, "21|Analog In 4-20mA|120|0|200|1" & vbLf & "20|Analog In 0-10V|600|0|1000|1")
            Assert.False(drive.WaitFor(Function() value.Text <> "51.2" OrElse Application.OpenForms.Cast(Of Form)().Any(Function(f) f.Modal)))
        End Using
    End Sub

    ''' <summary>
    ''' 70.0 lies above 60.0 and -20.0 below -10.0, so on opening both the text and the cached value
    ''' move to the limit and the error provider carries the notice. A legal entry such as 1.0
    ''' clears the notice.
    ''' </summary>
    <Theory>
    <InlineData("104|Minimum Freq|700|-4000|4000|1", "60.0", "The value of 70.0 was too high and will be changed to 60.0.")>
    <InlineData("104|Minimum Freq|-200|-4000|4000|1", "-10.0", "The value of -20.0 was too low and will be changed to -10.0.")>
    Public Sub TheMinimumFrequencyIsPulledIntoItsLimitsWithANotice(ByVal driveLine As String, ByVal limit As String, ByVal notice As String)
        Using drive As New WizardFixture(driveLine)
            Dim wizard = drive.Open()
            Dim minfreq = drive.Find(Of TextBox)("minfreqTextBox")

            Assert.Equal(limit, minfreq.Text)
            Assert.Equal(limit, wizard.GetCachedParameter(1, 104).piEng.strEngValue)
            Assert.Equal(notice, wizard.WizardInfoProvider.GetError(minfreq))

            minfreq.Text = "1.0"
            Assert.Equal("", wizard.WizardInfoProvider.GetError(minfreq))
        End Using
    End Sub

    ''' <summary>
    ''' The clamp is checked after Next. The legality check's ValidateChildren first puts each valid
    ''' text, 55.0 included, into the cache, and the cached P104 is expected at 50.0 afterwards.
    ''' </summary>
    <Fact>
    Public Sub AnEditedMaximumFrequencyLimitsTheMinimumAtTheLegalityCheck()
        Using drive As New WizardFixture()
            Dim wizard = ChooseSource(drive, 2)
            drive.Find(Of TextBox)("maxfreqTextBox").Text = "50.0"
            drive.Find(Of TextBox)("minfreqTextBox").Text = "55.0"

            wizard.NextButton.PerformClick()

            Assert.Equal("50.0", wizard.GetCachedParameter(1, 104).piEng.strEngValue)
        End Using
    End Sub
End Class
