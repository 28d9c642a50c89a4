Imports Xunit

Public Class StopBrakeModesPageTests
    ''' <summary>
    ''' The third page, Stop/Brake Modes, is reached with two Next clicks from the first page,
    ''' following the page order checked in StartupWizardTests.
    ''' </summary>
    Private Shared Function OpenStopBrakeModes(ByVal drive As WizardFixture) As PF4MStartupWizard.PF4MStartupWizard
        Dim wizard = drive.Open()
        wizard.NextButton.PerformClick()
        wizard.NextButton.PerformClick()
        Return wizard
    End Function

    ''' <summary>A page built on the Stop/Brake Modes page, as MultInternaltoEng is meant for.</summary>
    Private Class PageWithFactor
        Inherits PF4MStartupWizard.PF4M_StopBrakeModes_Page

        ''' <summary>
        ''' The page is built with the wizard as its parent form, like the real Stop/Brake Modes
        ''' page.
        ''' </summary>
        Public Sub New(ByVal parent As RADrvWizardControls.TreeWizardForm)
            MyBase.New(parent)
        End Sub

        ''' <summary>
        ''' Mult only forwards to MultInternaltoEng, so the tests can call it directly.
        ''' </summary>
        Public Function Mult(ByVal parameter As Integer, ByVal factor As Double) As String
            Return MultInternaltoEng(parameter, factor)
        End Function
    End Class

    <Fact>
    Public Sub StopModeAndResistorEnableTheirFieldsAlsoWhenShownAgain()
        Using drive As New WizardFixture()
            Dim wizard = OpenStopBrakeModes(drive)
            Dim stopMode = drive.Find(Of RADrvWizardControls.ParameterComboBox)("stopmodeComboBox")
            Dim resistor = drive.Find(Of RADrvWizardControls.ParameterComboBox)("dbresistorSelComboBox")
            Dim level = drive.Find(Of TextBox)("dcbrakelevelTextBox")
            Dim time = drive.Find(Of TextBox)("dcbraketimeTextBox")
            Dim duty = drive.Find(Of TextBox)("dbdutycycleTextBox")
            ' With the shipped drive values, all three fields start disabled.
            Assert.False(level.Enabled Or time.Enabled Or duty.Enabled)

            ' Each of the stop modes 2, 3, 6 and 7 enables the DC brake level and time fields
            ' together with their labels, while mode 4 disables them again.
            For Each mode As Integer In {2, 3, 6, 7}
                stopMode.SelectedEnum = mode
                Assert.True(level.Enabled And time.Enabled And drive.Find(Of Label)("dcbrakelevelLabel").Enabled)
            Next
            stopMode.SelectedEnum = 4
            Assert.False(level.Enabled Or time.Enabled Or drive.Find(Of Label)("dcbraketimeLabel2").Enabled)
            ' Resistor selection 3 enables the duty cycle field, and selection 1 disables it.
            resistor.SelectedEnum = 3
            Assert.True(duty.Enabled And drive.Find(Of Label)("dbdutycycleLabel").Enabled)
            resistor.SelectedEnum = 1
            Assert.False(duty.Enabled)

            ' Here 107 and 427 are changed in the cache while a different page is showing, so only
            ' the page's own refresh on Next can enable the fields, since no combo event fires.
            wizard.BackButton.PerformClick()
            wizard.GetCachedParameter(1, 107).SetInternalValue(6)
            wizard.GetCachedParameter(1, 427).SetInternalValue(3)
            wizard.NextButton.PerformClick()
            Assert.True(level.Enabled And time.Enabled And duty.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub TheRatedCurrentPullsTheDCBrakeLevelDownWithANotice()
        ' The drive line holds 170, which the notice reads as 17.0; the rated current in the
        ' shipped file caps it at 15.
        Using drive As New WizardFixture("425|DC Brake Level|170|0|180|1")
            Dim wizard = OpenStopBrakeModes(drive)
            Dim level = drive.Find(Of TextBox)("dcbrakelevelTextBox")

            Assert.Equal("15", level.Text)
            ' The cap is applied to the cached parameter as well as to the text box.
            Assert.Equal("15.0", wizard.GetCachedParameter(1, 425).piEng.strEngValue)
            Assert.Equal("The value of 17.0 was too high and will be changed to 15.", wizard.WizardInfoProvider.GetError(level))
        End Using
    End Sub

    ''' <summary>
    ''' With a rating of "240V 10A", 16.0 is out of range while 0.0 is legal; a rating without an
    ''' ampere figure leaves 17.0 legal.
    ''' </summary>
    <Theory>
    <InlineData("config|240V 10A", "16.0", False)>
    <InlineData("config|240V 10A", "0.0", True)>
    <InlineData("config|240V", "17.0", True)>
    <InlineData("config|240V A", "17.0", True)>
    Public Sub TheDCBrakeLevelBoundComesFromTheRatingWhereItHasACurrent(ByVal config As String, ByVal entry As String, ByVal legal As Boolean)
        ' Stop mode 2 keeps the DC brake level box enabled, so the entry counts toward legality.
        Using drive As New WizardFixture(config, "107|Stop Mode|2|0|7|0|Ramp, clear fault|Coast, clear fault|DC brake, clear fault")
            Dim wizard = OpenStopBrakeModes(drive)
            drive.Find(Of TextBox)("dcbrakelevelTextBox").Text = entry

            Assert.Equal(legal, wizard.CurrentPage.IsPageLegal())
        End Using
    End Sub

    <Fact>
    Public Sub MultInternaltoEngGivesTheRoundedProductAsEngineeringText()
        Using drive As New WizardFixture()
            Dim wizard = drive.Open()
            ' The page is added to the wizard so that MultInternaltoEng can reach the wizard's
            ' parameters.
            Dim page As New PageWithFactor(wizard)
            wizard.AddPage(page)

            ' The output follows each parameter's own format: 428 is shown without decimals and
            ' rounded, while 425 keeps one decimal.
            Assert.Equal("4", page.Mult(428, 1.5))
            Assert.Equal("7.5", page.Mult(425, 1.5))
        End Using
    End Sub
End Class
