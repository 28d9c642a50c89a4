''' <summary>
''' The PF4M startup wizard: the Speed Control, Ramp Rates and Stop/Brake Modes pages on the drive
''' at m_Port. The drive software makes it with its drive access and the drive's port.
''' </summary>
Public Class PF4MStartupWizard
    Inherits RADrvWizardControls.TreeWizardForm

    Public m_Port As Short

    Public Sub New(ByVal deviceAccess As RADrvAPI.DriveAccess, ByVal port As Short)
        MyBase.New(deviceAccess)
        m_Port = port
        Text = "PF4M Startup Wizard"
        AddPage(New PF4M_SpeedControl_Page(Me))
        AddPage(New PF4M_RampRates_Page(Me))
        AddPage(New PF4M_StopBrakeModes_Page(Me))
    End Sub
End Class
