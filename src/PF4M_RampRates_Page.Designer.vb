Partial Class PF4M_RampRates_Page
    Inherits RADrvWizardControls.WizardPage

    'Wizard Page overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Wizard Page Designer
    Private components As System.ComponentModel.IContainer

    Protected WithEvents titleLabel As System.Windows.Forms.Label
    Protected WithEvents scurveLabel2 As System.Windows.Forms.Label
    Protected WithEvents acceltime1Label2 As System.Windows.Forms.Label
    Protected WithEvents deceltime1Label2 As System.Windows.Forms.Label
    Protected WithEvents scurveTextBox As RADrvWizardControls.ParameterTextBox
    Protected WithEvents deceltime1TextBox As RADrvWizardControls.ParameterTextBox
    Protected WithEvents acceltime1TextBox As RADrvWizardControls.ParameterTextBox
    Protected WithEvents scurveLabel As System.Windows.Forms.Label
    Protected WithEvents minfreqLabel2 As System.Windows.Forms.Label
    Protected WithEvents maxfreqLabel2 As System.Windows.Forms.Label
    Protected WithEvents minfreqTextBox As RADrvWizardControls.ParameterTextBox
    Protected WithEvents maxfreqTextBox As RADrvWizardControls.ParameterTextBox
    Protected WithEvents minfreqLabel As System.Windows.Forms.Label
    Protected WithEvents maxfreqLabel As System.Windows.Forms.Label
    Protected WithEvents rampPicture As System.Windows.Forms.PictureBox
    Protected WithEvents srampPicture As System.Windows.Forms.PictureBox
    Protected WithEvents revoperationCheckBox As System.Windows.Forms.CheckBox
    Protected WithEvents Label3 As System.Windows.Forms.Label
    Protected WithEvents Label4 As System.Windows.Forms.Label
    Protected WithEvents acceltime2TextBox As System.Windows.Forms.TextBox
    Protected WithEvents deceltime2TextBox As System.Windows.Forms.TextBox
    Protected WithEvents deceltimeLabel As System.Windows.Forms.Label
    Protected WithEvents acceltimeLabel As System.Windows.Forms.Label
    Protected WithEvents acceltime1Label As System.Windows.Forms.Label
    Protected WithEvents acceltime2Label As System.Windows.Forms.Label
    Protected WithEvents deceltime2Label As System.Windows.Forms.Label
    Protected WithEvents deceltime1Label As System.Windows.Forms.Label

    'NOTE: The following procedure is required by the Wizard Page Designer
    'It can be modified using the Wizard Page Designer.  Do not modify it
    'using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PF4M_RampRates_Page))

        titleLabel = New System.Windows.Forms.Label()
        scurveLabel2 = New System.Windows.Forms.Label()
        acceltime1Label2 = New System.Windows.Forms.Label()
        deceltime1Label2 = New System.Windows.Forms.Label()
        scurveTextBox = New RADrvWizardControls.ParameterTextBox()
        deceltime1TextBox = New RADrvWizardControls.ParameterTextBox()
        acceltime1TextBox = New RADrvWizardControls.ParameterTextBox()
        scurveLabel = New System.Windows.Forms.Label()
        deceltimeLabel = New System.Windows.Forms.Label()
        acceltimeLabel = New System.Windows.Forms.Label()
        minfreqLabel2 = New System.Windows.Forms.Label()
        maxfreqLabel2 = New System.Windows.Forms.Label()
        minfreqTextBox = New RADrvWizardControls.ParameterTextBox()
        maxfreqTextBox = New RADrvWizardControls.ParameterTextBox()
        minfreqLabel = New System.Windows.Forms.Label()
        maxfreqLabel = New System.Windows.Forms.Label()
        rampPicture = New System.Windows.Forms.PictureBox()
        srampPicture = New System.Windows.Forms.PictureBox()
        revoperationCheckBox = New System.Windows.Forms.CheckBox()
        acceltime1Label = New System.Windows.Forms.Label()
        acceltime2Label = New System.Windows.Forms.Label()
        acceltime2TextBox = New System.Windows.Forms.TextBox()
        Label3 = New System.Windows.Forms.Label()
        Label4 = New System.Windows.Forms.Label()
        deceltime2TextBox = New System.Windows.Forms.TextBox()
        deceltime2Label = New System.Windows.Forms.Label()
        deceltime1Label = New System.Windows.Forms.Label()
        CType(rampPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(srampPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        '
        'titleLabel
        '
        titleLabel.AccessibleDescription = Nothing
        titleLabel.AccessibleName = Nothing
        resources.ApplyResources(titleLabel, "titleLabel")
        titleLabel.Name = "titleLabel"
        '
        'scurveLabel2
        '
        scurveLabel2.AccessibleDescription = Nothing
        scurveLabel2.AccessibleName = Nothing
        resources.ApplyResources(scurveLabel2, "scurveLabel2")
        scurveLabel2.Font = Nothing
        scurveLabel2.Name = "scurveLabel2"
        '
        'acceltime1Label2
        '
        acceltime1Label2.AccessibleDescription = Nothing
        acceltime1Label2.AccessibleName = Nothing
        resources.ApplyResources(acceltime1Label2, "acceltime1Label2")
        acceltime1Label2.Font = Nothing
        acceltime1Label2.Name = "acceltime1Label2"
        '
        'deceltime1Label2
        '
        deceltime1Label2.AccessibleDescription = Nothing
        deceltime1Label2.AccessibleName = Nothing
        resources.ApplyResources(deceltime1Label2, "deceltime1Label2")
        deceltime1Label2.Font = Nothing
        deceltime1Label2.Name = "deceltime1Label2"
        '
        'scurveTextBox
        '
        scurveTextBox.AccessibleDescription = Nothing
        scurveTextBox.AccessibleName = Nothing
        resources.ApplyResources(scurveTextBox, "scurveTextBox")
        scurveTextBox.BackgroundImage = Nothing
        scurveTextBox.Font = Nothing
        scurveTextBox.KeepFocusWhenInvalid = False
        scurveTextBox.Name = "scurveTextBox"
        scurveTextBox.OverrideParameterBounds = False
        scurveTextBox.ParameterNumber = 403
        scurveTextBox.PortNumber = CType(0, Short)
        scurveTextBox.UserEngMaxValue = "0"
        scurveTextBox.UserEngMinValue = "0"
        scurveTextBox.UserInternalMaxValue = 0
        scurveTextBox.UserInternalMinValue = 0
        '
        'deceltime1TextBox
        '
        deceltime1TextBox.AccessibleDescription = Nothing
        deceltime1TextBox.AccessibleName = Nothing
        resources.ApplyResources(deceltime1TextBox, "deceltime1TextBox")
        deceltime1TextBox.BackgroundImage = Nothing
        deceltime1TextBox.Font = Nothing
        deceltime1TextBox.KeepFocusWhenInvalid = False
        deceltime1TextBox.Name = "deceltime1TextBox"
        deceltime1TextBox.OverrideParameterBounds = False
        deceltime1TextBox.ParameterNumber = 110
        deceltime1TextBox.PortNumber = CType(0, Short)
        deceltime1TextBox.UserEngMaxValue = "0"
        deceltime1TextBox.UserEngMinValue = "0"
        deceltime1TextBox.UserInternalMaxValue = 0
        deceltime1TextBox.UserInternalMinValue = 0
        '
        'acceltime1TextBox
        '
        acceltime1TextBox.AccessibleDescription = Nothing
        acceltime1TextBox.AccessibleName = Nothing
        resources.ApplyResources(acceltime1TextBox, "acceltime1TextBox")
        acceltime1TextBox.BackgroundImage = Nothing
        acceltime1TextBox.Font = Nothing
        acceltime1TextBox.KeepFocusWhenInvalid = False
        acceltime1TextBox.Name = "acceltime1TextBox"
        acceltime1TextBox.OverrideParameterBounds = False
        acceltime1TextBox.ParameterNumber = 109
        acceltime1TextBox.PortNumber = CType(0, Short)
        acceltime1TextBox.UserEngMaxValue = "0"
        acceltime1TextBox.UserEngMinValue = "0"
        acceltime1TextBox.UserInternalMaxValue = 0
        acceltime1TextBox.UserInternalMinValue = 0
        '
        'scurveLabel
        '
        scurveLabel.AccessibleDescription = Nothing
        scurveLabel.AccessibleName = Nothing
        resources.ApplyResources(scurveLabel, "scurveLabel")
        scurveLabel.Font = Nothing
        scurveLabel.Name = "scurveLabel"
        '
        'deceltimeLabel
        '
        deceltimeLabel.AccessibleDescription = Nothing
        deceltimeLabel.AccessibleName = Nothing
        resources.ApplyResources(deceltimeLabel, "deceltimeLabel")
        deceltimeLabel.BackColor = System.Drawing.Color.Transparent
        deceltimeLabel.Font = Nothing
        deceltimeLabel.ForeColor = System.Drawing.Color.Red
        deceltimeLabel.Name = "deceltimeLabel"
        '
        'acceltimeLabel
        '
        acceltimeLabel.AccessibleDescription = Nothing
        acceltimeLabel.AccessibleName = Nothing
        resources.ApplyResources(acceltimeLabel, "acceltimeLabel")
        acceltimeLabel.BackColor = System.Drawing.Color.Transparent
        acceltimeLabel.Font = Nothing
        acceltimeLabel.ForeColor = System.Drawing.Color.Green
        acceltimeLabel.Name = "acceltimeLabel"
        '
        'minfreqLabel2
        '
        minfreqLabel2.AccessibleDescription = Nothing
        minfreqLabel2.AccessibleName = Nothing
        resources.ApplyResources(minfreqLabel2, "minfreqLabel2")
        minfreqLabel2.Font = Nothing
        minfreqLabel2.Name = "minfreqLabel2"
        '
        'maxfreqLabel2
        '
        maxfreqLabel2.AccessibleDescription = Nothing
        maxfreqLabel2.AccessibleName = Nothing
        resources.ApplyResources(maxfreqLabel2, "maxfreqLabel2")
        maxfreqLabel2.Font = Nothing
        maxfreqLabel2.Name = "maxfreqLabel2"
        '
        'minfreqTextBox
        '
        minfreqTextBox.AccessibleDescription = Nothing
        minfreqTextBox.AccessibleName = Nothing
        resources.ApplyResources(minfreqTextBox, "minfreqTextBox")
        minfreqTextBox.BackgroundImage = Nothing
        minfreqTextBox.Font = Nothing
        minfreqTextBox.KeepFocusWhenInvalid = False
        minfreqTextBox.Name = "minfreqTextBox"
        minfreqTextBox.OverrideParameterBounds = False
        minfreqTextBox.ParameterNumber = 104
        minfreqTextBox.PortNumber = CType(0, Short)
        minfreqTextBox.UserEngMaxValue = "0"
        minfreqTextBox.UserEngMinValue = "0"
        minfreqTextBox.UserInternalMaxValue = 0
        minfreqTextBox.UserInternalMinValue = 0
        '
        'maxfreqTextBox
        '
        maxfreqTextBox.AccessibleDescription = Nothing
        maxfreqTextBox.AccessibleName = Nothing
        resources.ApplyResources(maxfreqTextBox, "maxfreqTextBox")
        maxfreqTextBox.BackgroundImage = Nothing
        maxfreqTextBox.Font = Nothing
        maxfreqTextBox.KeepFocusWhenInvalid = False
        maxfreqTextBox.Name = "maxfreqTextBox"
        maxfreqTextBox.OverrideParameterBounds = False
        maxfreqTextBox.ParameterNumber = 105
        maxfreqTextBox.PortNumber = CType(0, Short)
        maxfreqTextBox.UserEngMaxValue = "0"
        maxfreqTextBox.UserEngMinValue = "0"
        maxfreqTextBox.UserInternalMaxValue = 0
        maxfreqTextBox.UserInternalMinValue = 0
        '
        'minfreqLabel
        '
        minfreqLabel.AccessibleDescription = Nothing
        minfreqLabel.AccessibleName = Nothing
        resources.ApplyResources(minfreqLabel, "minfreqLabel")
        minfreqLabel.Font = Nothing
        minfreqLabel.Name = "minfreqLabel"
        '
        'maxfreqLabel
        '
        maxfreqLabel.AccessibleDescription = Nothing
        maxfreqLabel.AccessibleName = Nothing
        resources.ApplyResources(maxfreqLabel, "maxfreqLabel")
        maxfreqLabel.Font = Nothing
        maxfreqLabel.ForeColor = System.Drawing.Color.MediumBlue
        maxfreqLabel.Name = "maxfreqLabel"
        '
        'rampPicture
        '
        rampPicture.AccessibleDescription = Nothing
        rampPicture.AccessibleName = Nothing
        resources.ApplyResources(rampPicture, "rampPicture")
        rampPicture.BackgroundImage = Nothing
        rampPicture.Font = Nothing
        rampPicture.ImageLocation = Nothing
        rampPicture.Name = "rampPicture"
        rampPicture.TabStop = False
        '
        'srampPicture
        '
        srampPicture.AccessibleDescription = Nothing
        srampPicture.AccessibleName = Nothing
        resources.ApplyResources(srampPicture, "srampPicture")
        srampPicture.BackgroundImage = Nothing
        srampPicture.Font = Nothing
        srampPicture.ImageLocation = Nothing
        srampPicture.Name = "srampPicture"
        srampPicture.TabStop = False
        '
        'revoperationCheckBox
        '
        revoperationCheckBox.AccessibleDescription = Nothing
        revoperationCheckBox.AccessibleName = Nothing
        resources.ApplyResources(revoperationCheckBox, "revoperationCheckBox")
        revoperationCheckBox.BackgroundImage = Nothing
        revoperationCheckBox.Font = Nothing
        revoperationCheckBox.Name = "revoperationCheckBox"
        '
        'acceltime1Label
        '
        acceltime1Label.AccessibleDescription = Nothing
        acceltime1Label.AccessibleName = Nothing
        resources.ApplyResources(acceltime1Label, "acceltime1Label")
        acceltime1Label.BackColor = System.Drawing.Color.Transparent
        acceltime1Label.Font = Nothing
        acceltime1Label.ForeColor = System.Drawing.Color.Green
        acceltime1Label.Name = "acceltime1Label"
        '
        'acceltime2Label
        '
        acceltime2Label.AccessibleDescription = Nothing
        acceltime2Label.AccessibleName = Nothing
        resources.ApplyResources(acceltime2Label, "acceltime2Label")
        acceltime2Label.BackColor = System.Drawing.Color.Transparent
        acceltime2Label.Font = Nothing
        acceltime2Label.ForeColor = System.Drawing.Color.Green
        acceltime2Label.Name = "acceltime2Label"
        '
        'acceltime2TextBox
        '
        acceltime2TextBox.AccessibleDescription = Nothing
        acceltime2TextBox.AccessibleName = Nothing
        resources.ApplyResources(acceltime2TextBox, "acceltime2TextBox")
        acceltime2TextBox.BackgroundImage = Nothing
        acceltime2TextBox.Font = Nothing
        acceltime2TextBox.Name = "acceltime2TextBox"
        '
        'Label3
        '
        Label3.AccessibleDescription = Nothing
        Label3.AccessibleName = Nothing
        resources.ApplyResources(Label3, "Label3")
        Label3.Font = Nothing
        Label3.Name = "Label3"
        '
        'Label4
        '
        Label4.AccessibleDescription = Nothing
        Label4.AccessibleName = Nothing
        resources.ApplyResources(Label4, "Label4")
        Label4.Font = Nothing
        Label4.Name = "Label4"
        '
        'deceltime2TextBox
        '
        deceltime2TextBox.AccessibleDescription = Nothing
        deceltime2TextBox.AccessibleName = Nothing
        resources.ApplyResources(deceltime2TextBox, "deceltime2TextBox")
        deceltime2TextBox.BackgroundImage = Nothing
        deceltime2TextBox.Font = Nothing
        deceltime2TextBox.Name = "deceltime2TextBox"
        '
        'deceltime2Label
        '
        deceltime2Label.AccessibleDescription = Nothing
        deceltime2Label.AccessibleName = Nothing
        resources.ApplyResources(deceltime2Label, "deceltime2Label")
        deceltime2Label.BackColor = System.Drawing.Color.Transparent
        deceltime2Label.Font = Nothing
        deceltime2Label.ForeColor = System.Drawing.Color.Red
        deceltime2Label.Name = "deceltime2Label"
        '
        'deceltime1Label
        '
        deceltime1Label.AccessibleDescription = Nothing
        deceltime1Label.AccessibleName = Nothing
        resources.ApplyResources(deceltime1Label, "deceltime1Label")
        deceltime1Label.BackColor = System.Drawing.Color.Transparent
        deceltime1Label.Font = Nothing
        deceltime1Label.ForeColor = System.Drawing.Color.Red
        deceltime1Label.Name = "deceltime1Label"
        '
        'PF4M_RampRates_Page
        '
        AccessibleDescription = Nothing
        AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        BackgroundImage = Nothing
        Controls.Add(maxfreqLabel2)
        Controls.Add(deceltime2Label)
        Controls.Add(deceltime1Label)
        Controls.Add(Label4)
        Controls.Add(deceltime2TextBox)
        Controls.Add(Label3)
        Controls.Add(acceltime2TextBox)
        Controls.Add(acceltime2Label)
        Controls.Add(acceltime1Label)
        Controls.Add(revoperationCheckBox)
        Controls.Add(scurveLabel2)
        Controls.Add(scurveTextBox)
        Controls.Add(scurveLabel)
        Controls.Add(minfreqLabel2)
        Controls.Add(minfreqTextBox)
        Controls.Add(maxfreqTextBox)
        Controls.Add(minfreqLabel)
        Controls.Add(maxfreqLabel)
        Controls.Add(acceltime1Label2)
        Controls.Add(deceltime1Label2)
        Controls.Add(deceltime1TextBox)
        Controls.Add(acceltime1TextBox)
        Controls.Add(deceltimeLabel)
        Controls.Add(acceltimeLabel)
        Controls.Add(titleLabel)
        Controls.Add(rampPicture)
        Controls.Add(srampPicture)
        Font = Nothing
        Name = "PF4M_RampRates_Page"
        CType(rampPicture, System.ComponentModel.ISupportInitialize).EndInit()
        CType(srampPicture, System.ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
        PerformLayout()

    End Sub

End Class
