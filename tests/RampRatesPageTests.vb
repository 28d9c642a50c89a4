Imports Xunit

''' <summary>
''' The strings given to WizardFixture follow the drive file's line form
''' number|name|value|min|max|decimals|enum texts, so "110|Decel Time 1|50|1|6000|1" is P110 holding
''' 50 with one decimal, shown as 5.0.
''' </summary>
Public Class RampRatesPageTests
    ''' <summary>
    ''' Next is clicked once from the first page, Speed Control, so that page must be legal with
    ''' these values or the wizard stays on it and the Ramp Rates boxes are not the ones on show.
    ''' </summary>
    Private Shared Function OpenRampRates(ByVal drive As WizardFixture) As PF4MStartupWizard.PF4MStartupWizard
        Dim wizard = drive.Open()
        wizard.NextButton.PerformClick()
        Return wizard
    End Function

    ''' <summary>
    ''' The assertions expect each actual time to be the set time stretched by 1.2 while the S curve
    ''' is on (5.0 -&gt; 6.0, 20.0 -&gt; 24.0; the 12.0 shown first implies a set time of 10.0), and
    ''' equal to the set time once the S curve is 0, with the plain ramp picture shown instead.
    ''' </summary>
    <Fact>
    Public Sub TheActualTimesAreTheSetTimesStretchedByTheSCurve()
        Using drive As New WizardFixture("110|Decel Time 1|50|1|6000|1")
            OpenRampRates(drive)
            Dim accel = drive.Find(Of TextBox)("acceltime2TextBox")
            Dim decel = drive.Find(Of TextBox)("deceltime2TextBox")
            Assert.Equal("12.0", accel.Text)
            Assert.Equal("6.0", decel.Text)
            Assert.True(drive.Find(Of PictureBox)("srampPicture").Visible)

            ' Setting Text alone is expected to update the actual time at once, without any
            ' Validating event.
            drive.Find(Of TextBox)("acceltime1TextBox").Text = "20.0"
            Assert.Equal("24.0", accel.Text)

            drive.Find(Of TextBox)("scurveTextBox").Text = "0"
            Assert.Equal("20.0", accel.Text)
            Assert.Equal("5.0", decel.Text)
            Assert.True(drive.Find(Of PictureBox)("rampPicture").Visible)
            Assert.False(drive.Find(Of PictureBox)("srampPicture").Visible)
        End Using
    End Sub

    ''' <summary>
    ''' This is the inverse of the stretch. An actual time of 12.0 gives back a set time of 10.0
    ''' (12.0 / 1.2). Text that is not a number empties the set time instead of leaving the old
    ''' value.
    ''' </summary>
    <Theory>
    <InlineData("acceltime2TextBox", "acceltime1TextBox")>
    <InlineData("deceltime2TextBox", "deceltime1TextBox")>
    Public Sub AnActualTimeSetsTheSetTimeBackAndANonNumberClearsIt(ByVal actual As String, ByVal setTime As String)
        Using drive As New WizardFixture("109|Accel Time 1|50|0|6000|1", "110|Decel Time 1|50|1|6000|1")
            OpenRampRates(drive)

            drive.Find(Of TextBox)(actual).Text = "12.0"
            Assert.Equal("10.0", drive.Find(Of TextBox)(setTime).Text)

            drive.Find(Of TextBox)(actual).Text = "twelve"
            Assert.Equal("", drive.Find(Of TextBox)(setTime).Text)
        End Using
    End Sub

    ''' <summary>
    ''' P434 holds 1, whose enumeration text is Rev disabled, so the box starts unchecked. Checking
    ''' it puts 0 into the cache. The pending line has the form P{n} [name]: drive text -&gt; new
    ''' text, where the drive text comes from the file and not from the cache.
    ''' </summary>
    <Fact>
    Public Sub ReverseOperationIsTheInverseOfP434AndIsWrittenOnFinish()
        Using drive As New WizardFixture("434|Reverse Disable|1|0|1|0|Rev enabled|Rev disabled")
            Dim wizard = OpenRampRates(drive)
            Dim reverse = drive.Find(Of CheckBox)("revoperationCheckBox")
            Assert.False(reverse.Checked)

            reverse.Checked = True
            Assert.Equal(0L, wizard.GetCachedParameter(1, 434).InternalValue)
            Assert.Contains("P434 [Reverse Disable]: Rev disabled -> Rev enabled", wizard.CurrentPage.GetPendingChanges().Cast(Of String)())

            ' Finish lists the changes in an OK/Cancel box and writes only on OK. The write
            ' replaces the value field of P434's line in the drive file with 0.
            drive.AnswerNextDialog()
            wizard.FinishButton.PerformClick()
            Assert.StartsWith("434|Reverse Disable|0|", drive.DriveLine(434))
        End Using
    End Sub

    ''' <summary>
    ''' Here P434 is limited to 0 .. 0. Unchecking asks for 1, which the drive cannot take, so
    ''' Next's legality check fails and the wizard stays on this page.
    ''' </summary>
    <Fact>
    Public Sub AReverseSettingTheDriveWouldNotTakeMakesThePageIllegal()
        Using drive As New WizardFixture("434|Reverse Disable|0|0|0|0|Rev enabled|Rev disabled")
            Dim wizard = OpenRampRates(drive)
            drive.Find(Of CheckBox)("revoperationCheckBox").Checked = False

            wizard.NextButton.PerformClick()

            Assert.Equal("PF4M_RampRates_Page", wizard.CurrentPage.Name)
        End Using
    End Sub

    ''' <summary>
    ''' P104 holds 70.0 (700 with one decimal), but the page shows 60.0 because the minimum is held
    ''' to the maximum frequency. Lowering the maximum to 50.0 pulls both the text and the cached
    ''' value down at once, and replaces the notice.
    ''' </summary>
    <Fact>
    Public Sub TheMinimumFrequencyIsLimitedAgainWhenTheMaximumChanges()
        Using drive As New WizardFixture("104|Minimum Freq|700|-4000|4000|1")
            Dim wizard = OpenRampRates(drive)
            Dim minfreq = drive.Find(Of TextBox)("minfreqTextBox")
            Assert.Equal("60.0", minfreq.Text)

            drive.Find(Of TextBox)("maxfreqTextBox").Text = "50.0"

            Assert.Equal("50.0", minfreq.Text)
            Assert.Equal("50.0", wizard.GetCachedParameter(1, 104).piEng.strEngValue)
            Assert.Equal("The value of 60.0 was too high and will be changed to 50.0.", wizard.WizardInfoProvider.GetError(minfreq))
        End Using
    End Sub
End Class
