' Stand-in for the drive software that loads the wizard plug-in: it opens the simulated drive (the
' drive file named as the first argument, else drive.txt beside this program) and runs
' PF4MStartupWizard on the drive's port.
Public Module WizardHost
    ''' <summary>Opens the drive in the file and makes the wizard on its port; Nothing, with the drive's error, when it cannot.</summary>
    Public Function OpenWizard(ByVal drivePath As String, ByRef lastError As String) As PF4MStartupWizard.PF4MStartupWizard
        Dim access As New RADrvAPI.DriveAccess(drivePath)
        Dim port As Short
        If access.GetDevicePort(port) <> 0 Then
            lastError = access.LastError
            Return Nothing
        End If
        Return New PF4MStartupWizard.PF4MStartupWizard(access, port)
    End Function

    Public Function Main(ByVal args As String()) As Integer
        Dim lastError As String = ""
        Dim wizard As PF4MStartupWizard.PF4MStartupWizard = OpenWizard(If(args.Length > 0, args(0), IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "drive.txt")), lastError)
        If wizard Is Nothing Then
            Console.Error.WriteLine(lastError)
            Return 1
        End If
        Application.Run(wizard)
        Return 0
    End Function
End Module
