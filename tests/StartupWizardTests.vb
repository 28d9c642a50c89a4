Imports Xunit

''' <summary>
''' These tests run the wizard as the host opens it, through WizardFixture, on a temporary copy of
''' the shipped drive file, and then check both the page controls and the rewritten drive file.
''' </summary>
Public Class StartupWizardTests
    <Fact>
    Public Sub StartShowsThePagesFilledFromTheDriveOnItsPort()
        ' The fixture replaces the "port|" line and the line for parameter 105, so the expected
        ' "55.0" below traces back to the value field 550.
        Using drive As New WizardFixture("port|3", "105|Top Speed|550|0|4000|1")
            Dim wizard = drive.Open()

            Assert.Equal({"PF4M_SpeedControl_Page", "PF4M_RampRates_Page", "PF4M_StopBrakeModes_Page"}, wizard.Pages.Select(Function(page) page.Name))
            Dim maxfreq = drive.Find(Of RADrvWizardControls.ParameterTextBox)("maxfreqTextBox")
            ' The port number comes from "port|3" and is compared as a Short.
            Assert.Equal(3S, maxfreq.PortNumber)
            Assert.Equal("55.0", maxfreq.Text)
            Assert.Equal("Drive pot", drive.Find(Of ComboBox)("speedcontrolComboBox").Text)
            ' The tooltip text joins the parameter number and the name taken from the drive line.
            Assert.Equal("[P105 - Top Speed]", wizard.WizardToolTip.GetToolTip(drive.Find(Of Label)("hiLabel2")))
        End Using
    End Sub

    <Fact>
    Public Sub FinishWritesTheChangeToTheDrive()
        Using drive As New WizardFixture()
            Dim wizard = drive.Open()
            wizard.NextButton.PerformClick()
            drive.Find(Of TextBox)("acceltime1TextBox").Text = "12.5"

            ' The timer has to be armed before Finish, because the click waits on a modal dialog
            ' until the timer answers it with OK.
            drive.AnswerNextDialog()
            wizard.FinishButton.PerformClick()

            ' The entry 12.5 is written to the drive line as 125.
            Assert.StartsWith("109|Accel Time 1|125|", drive.DriveLine(109))
            Assert.False(wizard.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub FinishStaysOnAPageWithAnOutOfRangeValue()
        Using drive As New WizardFixture()
            Dim wizard = drive.Open()
            wizard.NextButton.PerformClick()
            drive.Find(Of TextBox)("acceltime1TextBox").Text = "700.0"

            wizard.FinishButton.PerformClick()
            wizard.NextButton.PerformClick()

            Assert.Equal("PF4M_RampRates_Page", wizard.CurrentPage.Name)
            Assert.NotEqual("", wizard.MessageLabel.Text)
            Assert.StartsWith("109|Accel Time 1|100|", drive.DriveLine(109))
        End Using
    End Sub
End Class
