' Stand-in for the drive software's wizard framework (RADrvWizardControls): the wizard window with
' its pages, Back, Next, Finish and Cancel. Next and Finish stay on a page that is not legal; Finish
' lists the pending changes of the pages that were shown and, once confirmed, writes them.
Public Class TreeWizardForm
    Inherits RADrvAPIForm

    Public ReadOnly Pages As New List(Of WizardPage)
    Public CurrentPage As WizardPage
    Public ReadOnly BackButton As New Button With {.Text = "< Back"}
    Public ReadOnly NextButton As New Button With {.Text = "Next >"}
    Public ReadOnly FinishButton As New Button With {.Text = "Finish"}
    Public ReadOnly CancelWizardButton As New Button With {.Text = "Cancel"}
    Public ReadOnly MessageLabel As New Label With {.AutoSize = True, .ForeColor = Color.Red, .Padding = New Padding(0, 8, 0, 0)}
    Private ReadOnly m_PagePanel As New Panel With {.Dock = DockStyle.Fill}

    Public Sub New(ByVal deviceAccess As RADrvAPI.DriveAccess)
        MyBase.New(deviceAccess)
        Dim buttons As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 34, .FlowDirection = FlowDirection.RightToLeft}
        buttons.Controls.AddRange(New Control() {CancelWizardButton, FinishButton, NextButton, BackButton, MessageLabel})
        Controls.Add(m_PagePanel)
        Controls.Add(buttons)
        AddHandler BackButton.Click, Sub() ShowPage(Pages.IndexOf(CurrentPage) - 1)
        AddHandler NextButton.Click, Sub() If CurrentPageIsLegal() Then ShowPage(Pages.IndexOf(CurrentPage) + 1)
        AddHandler FinishButton.Click, Sub() FinishWizard()
        AddHandler CancelWizardButton.Click, Sub() Close()
    End Sub

    Public Sub AddPage(ByVal page As WizardPage)
        page.Wizard = Me
        Pages.Add(page)
    End Sub

    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        ClientSize = New Size(Pages(0).Width, Pages(0).Height + 34)
        MyBase.OnLoad(e)
        ShowPage(0)
    End Sub

    ''' <summary>Puts the page in the window: its OnLoad runs the first time, later showings refill it.</summary>
    Public Sub ShowPage(ByVal index As Integer)
        If CurrentPage IsNot Nothing Then
            CurrentPage.OnPageUnshow()
            m_PagePanel.Controls.Remove(CurrentPage)
        End If
        CurrentPage = Pages(index)
        If CurrentPage.WizardPageLoaded Then CurrentPage.InitializePageParameters()
        m_PagePanel.Controls.Add(CurrentPage)
        CurrentPage.OnPageShow()
        BackButton.Enabled = index > 0
        NextButton.Enabled = index < Pages.Count - 1
        MessageLabel.Text = ""
    End Sub

    Private Function CurrentPageIsLegal() As Boolean
        CurrentPage.ValidateChildren()
        If CurrentPage.IsPageLegal() Then Return True
        MessageLabel.Text = "A value on this page is not legal."
        Return False
    End Function

    Private Sub FinishWizard()
        If Not CurrentPageIsLegal() Then Return
        Dim changes As New ArrayList
        For Each page As WizardPage In Pages
            If page.WizardPageLoaded Then
                For Each change As Object In page.GetPendingChanges()
                    If Not changes.Contains(change) Then changes.Add(change)
                Next
            End If
        Next
        If changes.Count > 0 Then
            If MessageBox.Show(String.Join(Environment.NewLine, changes.ToArray()), "Write these changes to the drive?", MessageBoxButtons.OKCancel) <> DialogResult.OK Then Return
            Dim result As New WriteResult
            For Each page As WizardPage In Pages
                result += page.ApplyChanges()
            Next
            If result.HasMajorErrors Then
                MessageBox.Show(String.Join(Environment.NewLine, result.Errors), "The drive did not take every change")
                Return
            End If
        End If
        Close()
    End Sub

    ''' <summary>Closing disposes every page, so their threads end.</summary>
    Protected Overrides Sub OnFormClosed(ByVal e As FormClosedEventArgs)
        For Each page As WizardPage In Pages
            page.Dispose()
        Next
        MyBase.OnFormClosed(e)
    End Sub
End Class
