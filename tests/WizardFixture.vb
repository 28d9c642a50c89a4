Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>Opens the wizard as the host does, on a copy of the shipped drive file.</summary>
Public Class WizardFixture
    Implements IDisposable

    Public ReadOnly DrivePath As String = IO.Path.GetTempFileName()
    Public Wizard As PF4MStartupWizard.PF4MStartupWizard

    ''' <summary>Copies the shipped drive file; each change replaces the line that starts with the same "key|".</summary>
    Public Sub New(ParamArray changes As String())
        Dim lines As String() = IO.File.ReadAllLines(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "drive.txt"))
        For Each change As String In changes
            Dim key As String = change.Substring(0, change.IndexOf("|"c) + 1)
            lines = lines.Select(Function(line) If(line.StartsWith(key), change, line)).ToArray()
        Next
        IO.File.WriteAllLines(DrivePath, lines)
    End Sub

    ''' <summary>Makes the wizard as the host does and shows it with its first page.</summary>
    Public Function Open() As PF4MStartupWizard.PF4MStartupWizard
        Wizard = WizardHost.WizardHost.OpenWizard(DrivePath, "")
        Wizard.Show()
        Application.DoEvents()
        Return Wizard
    End Function

    ''' <summary>Pumps the wizard's messages until the condition holds or five seconds pass.</summary>
    Public Function WaitFor(ByVal condition As Func(Of Boolean)) As Boolean
        Dim watch As Diagnostics.Stopwatch = Diagnostics.Stopwatch.StartNew()
        While Not condition() AndAlso watch.ElapsedMilliseconds < 5000
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
        Return condition()
    End Function

    ''' <summary>Replaces the drive file's line of a parameter; an empty line removes it.</summary>
    Public Sub SetDriveLine(ByVal number As Integer, ByVal line As String)
        IO.File.WriteAllLines(DrivePath, IO.File.ReadAllLines(DrivePath).Select(Function(old) If(old.StartsWith(number & "|"), line, old)).Where(Function(kept) kept <> "").ToArray())
    End Sub

    Public Function Find(Of T As Control)(ByVal name As String) As T
        Return CType(Wizard.CurrentPage.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>The drive file's line of a parameter.</summary>
    Public Function DriveLine(ByVal number As Integer) As String
        Return IO.File.ReadAllLines(DrivePath).First(Function(line) line.StartsWith(number & "|"))
    End Function

    ''' <summary>Answers the next modal dialog with OK.</summary>
    Public Sub AnswerNextDialog()
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   Dim dialog As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Modal)
                                   If dialog IsNot Nothing Then
                                       timer.Stop()
                                       dialog.DialogResult = DialogResult.OK
                                   End If
                               End Sub
        timer.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If Wizard IsNot Nothing Then Wizard.Close()
        IO.File.Delete(DrivePath)
    End Sub
End Class
