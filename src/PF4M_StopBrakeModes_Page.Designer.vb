<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PF4M_StopBrakeModes_Page
    Inherits RADrvWizardControls.WizardPage

    'Overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If (disposing) Then
            If (Not components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Control Designer
    Private components As System.ComponentModel.IContainer

    ' NOTE: The following procedure is required by the Windows Form Designer
    ' It can be modified using the Windows Form Designer.  
    ' Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PF4M_StopBrakeModes_Page))
        Me.titleLabel = New System.Windows.Forms.Label
        Me.dcbraketimeLabel2 = New System.Windows.Forms.Label
        Me.dcbrakelevelLabel2 = New System.Windows.Forms.Label
        Me.dbresistorSelLabel = New System.Windows.Forms.Label
        Me.dcbraketimeLabel = New System.Windows.Forms.Label
        Me.dcbrakelevelLabel = New System.Windows.Forms.Label
        Me.dcbraketimeTextBox = New RADrvWizardControls.ParameterTextBox
        Me.dbresistorSelComboBox = New RADrvWizardControls.ParameterComboBox
        Me.dcbrakelevelTextBox = New RADrvWizardControls.ParameterTextBox
        Me.stopmodeComboBox = New RADrvWizardControls.ParameterComboBox
        Me.stopmodeLabel = New System.Windows.Forms.Label
        Me.dbdutycycleLabel2 = New System.Windows.Forms.Label
        Me.dbdutycycleLabel = New System.Windows.Forms.Label
        Me.dbdutycycleTextBox = New RADrvWizardControls.ParameterTextBox
        Me.SuspendLayout()
        '
        'titleLabel
        '
        Me.titleLabel.AccessibleDescription = Nothing
        Me.titleLabel.AccessibleName = Nothing
        resources.ApplyResources(Me.titleLabel, "titleLabel")
        Me.titleLabel.Name = "titleLabel"
        '
        'dcbraketimeLabel2
        '
        Me.dcbraketimeLabel2.AccessibleDescription = Nothing
        Me.dcbraketimeLabel2.AccessibleName = Nothing
        resources.ApplyResources(Me.dcbraketimeLabel2, "dcbraketimeLabel2")
        Me.dcbraketimeLabel2.Font = Nothing
        Me.dcbraketimeLabel2.Name = "dcbraketimeLabel2"
        '
        'dcbrakelevelLabel2
        '
        Me.dcbrakelevelLabel2.AccessibleDescription = Nothing
        Me.dcbrakelevelLabel2.AccessibleName = Nothing
        resources.ApplyResources(Me.dcbrakelevelLabel2, "dcbrakelevelLabel2")
        Me.dcbrakelevelLabel2.Font = Nothing
        Me.dcbrakelevelLabel2.Name = "dcbrakelevelLabel2"
        '
        'dbresistorSelLabel
        '
        Me.dbresistorSelLabel.AccessibleDescription = Nothing
        Me.dbresistorSelLabel.AccessibleName = Nothing
        resources.ApplyResources(Me.dbresistorSelLabel, "dbresistorSelLabel")
        Me.dbresistorSelLabel.Font = Nothing
        Me.dbresistorSelLabel.Name = "dbresistorSelLabel"
        '
        'dcbraketimeLabel
        '
        Me.dcbraketimeLabel.AccessibleDescription = Nothing
        Me.dcbraketimeLabel.AccessibleName = Nothing
        resources.ApplyResources(Me.dcbraketimeLabel, "dcbraketimeLabel")
        Me.dcbraketimeLabel.Font = Nothing
        Me.dcbraketimeLabel.Name = "dcbraketimeLabel"
        '
        'dcbrakelevelLabel
        '
        Me.dcbrakelevelLabel.AccessibleDescription = Nothing
        Me.dcbrakelevelLabel.AccessibleName = Nothing
        resources.ApplyResources(Me.dcbrakelevelLabel, "dcbrakelevelLabel")
        Me.dcbrakelevelLabel.Font = Nothing
        Me.dcbrakelevelLabel.Name = "dcbrakelevelLabel"
        '
        'dcbraketimeTextBox
        '
        Me.dcbraketimeTextBox.AccessibleDescription = Nothing
        Me.dcbraketimeTextBox.AccessibleName = Nothing
        resources.ApplyResources(Me.dcbraketimeTextBox, "dcbraketimeTextBox")
        Me.dcbraketimeTextBox.BackgroundImage = Nothing
        Me.dcbraketimeTextBox.Font = Nothing
        Me.dcbraketimeTextBox.KeepFocusWhenInvalid = False
        Me.dcbraketimeTextBox.Name = "dcbraketimeTextBox"
        Me.dcbraketimeTextBox.OverrideParameterBounds = False
        Me.dcbraketimeTextBox.ParameterNumber = 424
        Me.dcbraketimeTextBox.PortNumber = 0
        Me.dcbraketimeTextBox.UserEngMaxValue = "0"
        Me.dcbraketimeTextBox.UserEngMinValue = "0"
        Me.dcbraketimeTextBox.UserInternalMaxValue = 0
        Me.dcbraketimeTextBox.UserInternalMinValue = 0
        '
        'dbresistorSelComboBox
        '
        Me.dbresistorSelComboBox.AccessibleDescription = Nothing
        Me.dbresistorSelComboBox.AccessibleName = Nothing
        Me.dbresistorSelComboBox.AllowReserved = False
        resources.ApplyResources(Me.dbresistorSelComboBox, "dbresistorSelComboBox")
        Me.dbresistorSelComboBox.BackgroundImage = Nothing
        Me.dbresistorSelComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.dbresistorSelComboBox.Font = Nothing
        Me.dbresistorSelComboBox.HideReserved = True
        Me.dbresistorSelComboBox.KeepFocusWhenInvalid = False
        Me.dbresistorSelComboBox.Name = "dbresistorSelComboBox"
        Me.dbresistorSelComboBox.ParameterNumber = 427
        Me.dbresistorSelComboBox.PortNumber = 0
        Me.dbresistorSelComboBox.SelectedEnum = -1
        '
        'dcbrakelevelTextBox
        '
        Me.dcbrakelevelTextBox.AccessibleDescription = Nothing
        Me.dcbrakelevelTextBox.AccessibleName = Nothing
        resources.ApplyResources(Me.dcbrakelevelTextBox, "dcbrakelevelTextBox")
        Me.dcbrakelevelTextBox.BackgroundImage = Nothing
        Me.dcbrakelevelTextBox.Font = Nothing
        Me.dcbrakelevelTextBox.KeepFocusWhenInvalid = False
        Me.dcbrakelevelTextBox.Name = "dcbrakelevelTextBox"
        Me.dcbrakelevelTextBox.OverrideParameterBounds = False
        Me.dcbrakelevelTextBox.ParameterNumber = 425
        Me.dcbrakelevelTextBox.PortNumber = 0
        Me.dcbrakelevelTextBox.UserEngMaxValue = "0"
        Me.dcbrakelevelTextBox.UserEngMinValue = "0"
        Me.dcbrakelevelTextBox.UserInternalMaxValue = 0
        Me.dcbrakelevelTextBox.UserInternalMinValue = 0
        '
        'stopmodeComboBox
        '
        Me.stopmodeComboBox.AccessibleDescription = Nothing
        Me.stopmodeComboBox.AccessibleName = Nothing
        Me.stopmodeComboBox.AllowReserved = False
        resources.ApplyResources(Me.stopmodeComboBox, "stopmodeComboBox")
        Me.stopmodeComboBox.BackgroundImage = Nothing
        Me.stopmodeComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.stopmodeComboBox.Font = Nothing
        Me.stopmodeComboBox.HideReserved = True
        Me.stopmodeComboBox.KeepFocusWhenInvalid = False
        Me.stopmodeComboBox.Name = "stopmodeComboBox"
        Me.stopmodeComboBox.ParameterNumber = 107
        Me.stopmodeComboBox.PortNumber = 0
        Me.stopmodeComboBox.SelectedEnum = -1
        '
        'stopmodeLabel
        '
        Me.stopmodeLabel.AccessibleDescription = Nothing
        Me.stopmodeLabel.AccessibleName = Nothing
        resources.ApplyResources(Me.stopmodeLabel, "stopmodeLabel")
        Me.stopmodeLabel.Font = Nothing
        Me.stopmodeLabel.Name = "stopmodeLabel"
        '
        'dbdutycycleLabel2
        '
        Me.dbdutycycleLabel2.AccessibleDescription = Nothing
        Me.dbdutycycleLabel2.AccessibleName = Nothing
        resources.ApplyResources(Me.dbdutycycleLabel2, "dbdutycycleLabel2")
        Me.dbdutycycleLabel2.Font = Nothing
        Me.dbdutycycleLabel2.Name = "dbdutycycleLabel2"
        '
        'dbdutycycleLabel
        '
        Me.dbdutycycleLabel.AccessibleDescription = Nothing
        Me.dbdutycycleLabel.AccessibleName = Nothing
        resources.ApplyResources(Me.dbdutycycleLabel, "dbdutycycleLabel")
        Me.dbdutycycleLabel.Font = Nothing
        Me.dbdutycycleLabel.Name = "dbdutycycleLabel"
        '
        'dbdutycycleTextBox
        '
        Me.dbdutycycleTextBox.AccessibleDescription = Nothing
        Me.dbdutycycleTextBox.AccessibleName = Nothing
        resources.ApplyResources(Me.dbdutycycleTextBox, "dbdutycycleTextBox")
        Me.dbdutycycleTextBox.BackgroundImage = Nothing
        Me.dbdutycycleTextBox.Font = Nothing
        Me.dbdutycycleTextBox.KeepFocusWhenInvalid = False
        Me.dbdutycycleTextBox.Name = "dbdutycycleTextBox"
        Me.dbdutycycleTextBox.OverrideParameterBounds = False
        Me.dbdutycycleTextBox.ParameterNumber = 428
        Me.dbdutycycleTextBox.PortNumber = 0
        Me.dbdutycycleTextBox.UserEngMaxValue = "0"
        Me.dbdutycycleTextBox.UserEngMinValue = "0"
        Me.dbdutycycleTextBox.UserInternalMaxValue = 0
        Me.dbdutycycleTextBox.UserInternalMinValue = 0
        '
        'PF4M_StopBrakeModes_Page
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.BackgroundImage = Nothing
        Me.Controls.Add(Me.dbdutycycleLabel2)
        Me.Controls.Add(Me.dbdutycycleLabel)
        Me.Controls.Add(Me.dbdutycycleTextBox)
        Me.Controls.Add(Me.dcbraketimeLabel2)
        Me.Controls.Add(Me.dcbrakelevelLabel2)
        Me.Controls.Add(Me.dbresistorSelLabel)
        Me.Controls.Add(Me.dcbraketimeLabel)
        Me.Controls.Add(Me.dcbrakelevelLabel)
        Me.Controls.Add(Me.dcbraketimeTextBox)
        Me.Controls.Add(Me.dbresistorSelComboBox)
        Me.Controls.Add(Me.dcbrakelevelTextBox)
        Me.Controls.Add(Me.stopmodeLabel)
        Me.Controls.Add(Me.stopmodeComboBox)
        Me.Controls.Add(Me.titleLabel)
        Me.Font = Nothing
        Me.Name = "PF4M_StopBrakeModes_Page"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Protected WithEvents titleLabel As System.Windows.Forms.Label
    Protected WithEvents dcbraketimeLabel2 As System.Windows.Forms.Label
    Protected WithEvents dcbrakelevelLabel2 As System.Windows.Forms.Label
    Protected WithEvents dbresistorSelLabel As System.Windows.Forms.Label
    Protected WithEvents dcbraketimeLabel As System.Windows.Forms.Label
    Protected WithEvents dcbrakelevelLabel As System.Windows.Forms.Label
    Protected WithEvents dcbraketimeTextBox As RADrvWizardControls.ParameterTextBox
    Protected WithEvents dbresistorSelComboBox As RADrvWizardControls.ParameterComboBox
    Protected WithEvents dcbrakelevelTextBox As RADrvWizardControls.ParameterTextBox
    Protected WithEvents stopmodeComboBox As RADrvWizardControls.ParameterComboBox
    Protected WithEvents dbdutycycleLabel2 As System.Windows.Forms.Label
    Protected WithEvents dbdutycycleLabel As System.Windows.Forms.Label
    Protected WithEvents dbdutycycleTextBox As RADrvWizardControls.ParameterTextBox
    Protected WithEvents stopmodeLabel As System.Windows.Forms.Label

End Class
