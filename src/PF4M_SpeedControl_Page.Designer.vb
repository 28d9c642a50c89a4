Partial Class PF4M_SpeedControl_Page
    Inherits RADrvWizardControls.WizardPage

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            'Make sure the thread is gone
            CloseThread()

            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

#Region " WINDOWS FORM DESIGNER GENERATED CODE "

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Protected WithEvents titleLabel As System.Windows.Forms.Label
    Protected WithEvents speedcontrolComboBox As RADrvWizardControls.ParameterComboBox
    Protected WithEvents speedcontrolLabel As System.Windows.Forms.Label
    Protected WithEvents presetfreq1Label As System.Windows.Forms.Label
    Protected WithEvents presetfreq2Label As System.Windows.Forms.Label
    Protected WithEvents presetfreq3Label As System.Windows.Forms.Label
    Protected WithEvents presetfreq1TextBox As RADrvWizardControls.ParameterTextBox
    Protected WithEvents presetfreq2TextBox As RADrvWizardControls.ParameterTextBox
    Protected WithEvents presetfreq3TextBox As RADrvWizardControls.ParameterTextBox
    Protected WithEvents voltshiTextBox As RADrvWizardControls.ParameterTextBox
    Protected WithEvents voltsloTextBox As RADrvWizardControls.ParameterTextBox
    Protected WithEvents ampshiTextBox As RADrvWizardControls.ParameterTextBox
    Protected WithEvents ampsloTextBox As RADrvWizardControls.ParameterTextBox
    Protected WithEvents maxfreqTextBox As RADrvWizardControls.ParameterTextBox
    Protected WithEvents minfreqTextBox As RADrvWizardControls.ParameterTextBox
    Protected WithEvents speedrefaloLabel2 As System.Windows.Forms.Label
    Protected WithEvents speedrefahiLabel2 As System.Windows.Forms.Label
    Protected WithEvents hiLabel2 As System.Windows.Forms.Label
    Protected WithEvents loLabel2 As System.Windows.Forms.Label
    Protected WithEvents analogPanel As System.Windows.Forms.Panel
    Protected WithEvents presetPanel As System.Windows.Forms.Panel
    Protected WithEvents commonTerminal As System.Windows.Forms.Label
    Protected WithEvents voltstextplus As System.Windows.Forms.Label
    Protected WithEvents ampstextplus As System.Windows.Forms.Label
    Protected WithEvents number3bar As System.Windows.Forms.PictureBox
    Protected WithEvents number2bar As System.Windows.Forms.PictureBox
    Protected WithEvents number1bar As System.Windows.Forms.PictureBox
    Protected WithEvents number3text As System.Windows.Forms.Label
    Protected WithEvents number2text As System.Windows.Forms.Label
    Protected WithEvents number1text As System.Windows.Forms.Label
    Protected WithEvents digin1Label As System.Windows.Forms.Label
    Protected WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Protected WithEvents lnhiLabel As System.Windows.Forms.Label
    Protected WithEvents lnloLabel As System.Windows.Forms.Label
    Protected WithEvents picturePanel As System.Windows.Forms.Panel
    Protected WithEvents scalingPanel As System.Windows.Forms.Panel
    Protected WithEvents DrivePotPanel As System.Windows.Forms.Panel
    Protected WithEvents infoLabel As System.Windows.Forms.Label
    Protected WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents analogValueLabel As System.Windows.Forms.Label
    Protected WithEvents InternalFreqPanel As System.Windows.Forms.Panel
    Protected WithEvents CommPortPanel As System.Windows.Forms.Panel
    Protected WithEvents presetfreq1Label2 As System.Windows.Forms.Label
    Protected WithEvents presetfreq2Label2 As System.Windows.Forms.Label
    Protected WithEvents presetfreq3Label2 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Protected WithEvents presetfreq0Label2 As System.Windows.Forms.Label
    Protected WithEvents presetfreq0TextBox As RADrvWizardControls.ParameterTextBox
    Protected WithEvents presetfreq0Label As System.Windows.Forms.Label
    Protected WithEvents internalfreqLabel As System.Windows.Forms.Label
    Friend WithEvents internalfreqTextBox As RADrvWizardControls.ParameterTextBox
    Protected WithEvents internalfreqLabel2 As System.Windows.Forms.Label
    Friend WithEvents AnalogValue As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PF4M_SpeedControl_Page))
        Me.titleLabel = New System.Windows.Forms.Label
        Me.speedcontrolComboBox = New RADrvWizardControls.ParameterComboBox
        Me.speedcontrolLabel = New System.Windows.Forms.Label
        Me.presetfreq1Label = New System.Windows.Forms.Label
        Me.presetfreq2Label = New System.Windows.Forms.Label
        Me.presetfreq3Label = New System.Windows.Forms.Label
        Me.presetfreq1TextBox = New RADrvWizardControls.ParameterTextBox
        Me.presetfreq2TextBox = New RADrvWizardControls.ParameterTextBox
        Me.presetfreq3TextBox = New RADrvWizardControls.ParameterTextBox
        Me.lnhiLabel = New System.Windows.Forms.Label
        Me.lnloLabel = New System.Windows.Forms.Label
        Me.voltshiTextBox = New RADrvWizardControls.ParameterTextBox
        Me.voltsloTextBox = New RADrvWizardControls.ParameterTextBox
        Me.ampshiTextBox = New RADrvWizardControls.ParameterTextBox
        Me.ampsloTextBox = New RADrvWizardControls.ParameterTextBox
        Me.maxfreqTextBox = New RADrvWizardControls.ParameterTextBox
        Me.minfreqTextBox = New RADrvWizardControls.ParameterTextBox
        Me.hiLabel2 = New System.Windows.Forms.Label
        Me.loLabel2 = New System.Windows.Forms.Label
        Me.speedrefaloLabel2 = New System.Windows.Forms.Label
        Me.speedrefahiLabel2 = New System.Windows.Forms.Label
        Me.analogPanel = New System.Windows.Forms.Panel
        Me.scalingPanel = New System.Windows.Forms.Panel
        Me.digin1Label = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.AnalogValue = New System.Windows.Forms.Label
        Me.analogValueLabel = New System.Windows.Forms.Label
        Me.number3bar = New System.Windows.Forms.PictureBox
        Me.number2bar = New System.Windows.Forms.PictureBox
        Me.number1bar = New System.Windows.Forms.PictureBox
        Me.number3text = New System.Windows.Forms.Label
        Me.number2text = New System.Windows.Forms.Label
        Me.number1text = New System.Windows.Forms.Label
        Me.commonTerminal = New System.Windows.Forms.Label
        Me.voltstextplus = New System.Windows.Forms.Label
        Me.ampstextplus = New System.Windows.Forms.Label
        Me.presetPanel = New System.Windows.Forms.Panel
        Me.presetfreq0Label2 = New System.Windows.Forms.Label
        Me.presetfreq0TextBox = New RADrvWizardControls.ParameterTextBox
        Me.presetfreq0Label = New System.Windows.Forms.Label
        Me.presetfreq2Label2 = New System.Windows.Forms.Label
        Me.presetfreq3Label2 = New System.Windows.Forms.Label
        Me.presetfreq1Label2 = New System.Windows.Forms.Label
        Me.picturePanel = New System.Windows.Forms.Panel
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.DrivePotPanel = New System.Windows.Forms.Panel
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.infoLabel = New System.Windows.Forms.Label
        Me.InternalFreqPanel = New System.Windows.Forms.Panel
        Me.internalfreqLabel2 = New System.Windows.Forms.Label
        Me.internalfreqLabel = New System.Windows.Forms.Label
        Me.internalfreqTextBox = New RADrvWizardControls.ParameterTextBox
        Me.CommPortPanel = New System.Windows.Forms.Panel
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.analogPanel.SuspendLayout()
        Me.scalingPanel.SuspendLayout()
        CType(Me.number3bar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.number2bar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.number1bar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.presetPanel.SuspendLayout()
        Me.picturePanel.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DrivePotPanel.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.InternalFreqPanel.SuspendLayout()
        Me.CommPortPanel.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'titleLabel
        '
        Me.titleLabel.AccessibleDescription = Nothing
        Me.titleLabel.AccessibleName = Nothing
        resources.ApplyResources(Me.titleLabel, "titleLabel")
        Me.titleLabel.Name = "titleLabel"
        '
        'speedcontrolComboBox
        '
        Me.speedcontrolComboBox.AccessibleDescription = Nothing
        Me.speedcontrolComboBox.AccessibleName = Nothing
        Me.speedcontrolComboBox.AllowReserved = False
        resources.ApplyResources(Me.speedcontrolComboBox, "speedcontrolComboBox")
        Me.speedcontrolComboBox.BackgroundImage = Nothing
        Me.speedcontrolComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.speedcontrolComboBox.Font = Nothing
        Me.speedcontrolComboBox.HideReserved = True
        Me.speedcontrolComboBox.KeepFocusWhenInvalid = False
        Me.speedcontrolComboBox.Name = "speedcontrolComboBox"
        Me.speedcontrolComboBox.ParameterNumber = 108
        Me.speedcontrolComboBox.PortNumber = 0
        Me.speedcontrolComboBox.SelectedEnum = -1
        '
        'speedcontrolLabel
        '
        Me.speedcontrolLabel.AccessibleDescription = Nothing
        Me.speedcontrolLabel.AccessibleName = Nothing
        resources.ApplyResources(Me.speedcontrolLabel, "speedcontrolLabel")
        Me.speedcontrolLabel.Font = Nothing
        Me.speedcontrolLabel.Name = "speedcontrolLabel"
        '
        'presetfreq1Label
        '
        Me.presetfreq1Label.AccessibleDescription = Nothing
        Me.presetfreq1Label.AccessibleName = Nothing
        resources.ApplyResources(Me.presetfreq1Label, "presetfreq1Label")
        Me.presetfreq1Label.Font = Nothing
        Me.presetfreq1Label.Name = "presetfreq1Label"
        '
        'presetfreq2Label
        '
        Me.presetfreq2Label.AccessibleDescription = Nothing
        Me.presetfreq2Label.AccessibleName = Nothing
        resources.ApplyResources(Me.presetfreq2Label, "presetfreq2Label")
        Me.presetfreq2Label.Font = Nothing
        Me.presetfreq2Label.Name = "presetfreq2Label"
        '
        'presetfreq3Label
        '
        Me.presetfreq3Label.AccessibleDescription = Nothing
        Me.presetfreq3Label.AccessibleName = Nothing
        resources.ApplyResources(Me.presetfreq3Label, "presetfreq3Label")
        Me.presetfreq3Label.Font = Nothing
        Me.presetfreq3Label.Name = "presetfreq3Label"
        '
        'presetfreq1TextBox
        '
        Me.presetfreq1TextBox.AccessibleDescription = Nothing
        Me.presetfreq1TextBox.AccessibleName = Nothing
        resources.ApplyResources(Me.presetfreq1TextBox, "presetfreq1TextBox")
        Me.presetfreq1TextBox.BackgroundImage = Nothing
        Me.presetfreq1TextBox.Font = Nothing
        Me.presetfreq1TextBox.KeepFocusWhenInvalid = False
        Me.presetfreq1TextBox.Name = "presetfreq1TextBox"
        Me.presetfreq1TextBox.OverrideParameterBounds = False
        Me.presetfreq1TextBox.ParameterNumber = 411
        Me.presetfreq1TextBox.PortNumber = 0
        Me.presetfreq1TextBox.UserEngMaxValue = "0"
        Me.presetfreq1TextBox.UserEngMinValue = "0"
        Me.presetfreq1TextBox.UserInternalMaxValue = 0
        Me.presetfreq1TextBox.UserInternalMinValue = 0
        '
        'presetfreq2TextBox
        '
        Me.presetfreq2TextBox.AccessibleDescription = Nothing
        Me.presetfreq2TextBox.AccessibleName = Nothing
        resources.ApplyResources(Me.presetfreq2TextBox, "presetfreq2TextBox")
        Me.presetfreq2TextBox.BackgroundImage = Nothing
        Me.presetfreq2TextBox.Font = Nothing
        Me.presetfreq2TextBox.KeepFocusWhenInvalid = False
        Me.presetfreq2TextBox.Name = "presetfreq2TextBox"
        Me.presetfreq2TextBox.OverrideParameterBounds = False
        Me.presetfreq2TextBox.ParameterNumber = 412
        Me.presetfreq2TextBox.PortNumber = 0
        Me.presetfreq2TextBox.UserEngMaxValue = "0"
        Me.presetfreq2TextBox.UserEngMinValue = "0"
        Me.presetfreq2TextBox.UserInternalMaxValue = 0
        Me.presetfreq2TextBox.UserInternalMinValue = 0
        '
        'presetfreq3TextBox
        '
        Me.presetfreq3TextBox.AccessibleDescription = Nothing
        Me.presetfreq3TextBox.AccessibleName = Nothing
        resources.ApplyResources(Me.presetfreq3TextBox, "presetfreq3TextBox")
        Me.presetfreq3TextBox.BackgroundImage = Nothing
        Me.presetfreq3TextBox.Font = Nothing
        Me.presetfreq3TextBox.KeepFocusWhenInvalid = False
        Me.presetfreq3TextBox.Name = "presetfreq3TextBox"
        Me.presetfreq3TextBox.OverrideParameterBounds = False
        Me.presetfreq3TextBox.ParameterNumber = 413
        Me.presetfreq3TextBox.PortNumber = 0
        Me.presetfreq3TextBox.UserEngMaxValue = "0"
        Me.presetfreq3TextBox.UserEngMinValue = "0"
        Me.presetfreq3TextBox.UserInternalMaxValue = 0
        Me.presetfreq3TextBox.UserInternalMinValue = 0
        '
        'lnhiLabel
        '
        Me.lnhiLabel.AccessibleDescription = Nothing
        Me.lnhiLabel.AccessibleName = Nothing
        resources.ApplyResources(Me.lnhiLabel, "lnhiLabel")
        Me.lnhiLabel.Font = Nothing
        Me.lnhiLabel.Name = "lnhiLabel"
        '
        'lnloLabel
        '
        Me.lnloLabel.AccessibleDescription = Nothing
        Me.lnloLabel.AccessibleName = Nothing
        resources.ApplyResources(Me.lnloLabel, "lnloLabel")
        Me.lnloLabel.Font = Nothing
        Me.lnloLabel.Name = "lnloLabel"
        '
        'voltshiTextBox
        '
        Me.voltshiTextBox.AccessibleDescription = Nothing
        Me.voltshiTextBox.AccessibleName = Nothing
        resources.ApplyResources(Me.voltshiTextBox, "voltshiTextBox")
        Me.voltshiTextBox.BackgroundImage = Nothing
        Me.voltshiTextBox.Font = Nothing
        Me.voltshiTextBox.KeepFocusWhenInvalid = False
        Me.voltshiTextBox.Name = "voltshiTextBox"
        Me.voltshiTextBox.OverrideParameterBounds = False
        Me.voltshiTextBox.ParameterNumber = 212
        Me.voltshiTextBox.PortNumber = 0
        Me.voltshiTextBox.UserEngMaxValue = "0"
        Me.voltshiTextBox.UserEngMinValue = "0"
        Me.voltshiTextBox.UserInternalMaxValue = 0
        Me.voltshiTextBox.UserInternalMinValue = 0
        '
        'voltsloTextBox
        '
        Me.voltsloTextBox.AccessibleDescription = Nothing
        Me.voltsloTextBox.AccessibleName = Nothing
        resources.ApplyResources(Me.voltsloTextBox, "voltsloTextBox")
        Me.voltsloTextBox.BackgroundImage = Nothing
        Me.voltsloTextBox.Font = Nothing
        Me.voltsloTextBox.KeepFocusWhenInvalid = False
        Me.voltsloTextBox.Name = "voltsloTextBox"
        Me.voltsloTextBox.OverrideParameterBounds = False
        Me.voltsloTextBox.ParameterNumber = 211
        Me.voltsloTextBox.PortNumber = 0
        Me.voltsloTextBox.UserEngMaxValue = "0"
        Me.voltsloTextBox.UserEngMinValue = "0"
        Me.voltsloTextBox.UserInternalMaxValue = 0
        Me.voltsloTextBox.UserInternalMinValue = 0
        '
        'ampshiTextBox
        '
        Me.ampshiTextBox.AccessibleDescription = Nothing
        Me.ampshiTextBox.AccessibleName = Nothing
        resources.ApplyResources(Me.ampshiTextBox, "ampshiTextBox")
        Me.ampshiTextBox.BackgroundImage = Nothing
        Me.ampshiTextBox.Font = Nothing
        Me.ampshiTextBox.KeepFocusWhenInvalid = False
        Me.ampshiTextBox.Name = "ampshiTextBox"
        Me.ampshiTextBox.OverrideParameterBounds = False
        Me.ampshiTextBox.ParameterNumber = 214
        Me.ampshiTextBox.PortNumber = 0
        Me.ampshiTextBox.UserEngMaxValue = "0"
        Me.ampshiTextBox.UserEngMinValue = "0"
        Me.ampshiTextBox.UserInternalMaxValue = 0
        Me.ampshiTextBox.UserInternalMinValue = 0
        '
        'ampsloTextBox
        '
        Me.ampsloTextBox.AccessibleDescription = Nothing
        Me.ampsloTextBox.AccessibleName = Nothing
        resources.ApplyResources(Me.ampsloTextBox, "ampsloTextBox")
        Me.ampsloTextBox.BackgroundImage = Nothing
        Me.ampsloTextBox.Font = Nothing
        Me.ampsloTextBox.KeepFocusWhenInvalid = False
        Me.ampsloTextBox.Name = "ampsloTextBox"
        Me.ampsloTextBox.OverrideParameterBounds = False
        Me.ampsloTextBox.ParameterNumber = 213
        Me.ampsloTextBox.PortNumber = 0
        Me.ampsloTextBox.UserEngMaxValue = "0"
        Me.ampsloTextBox.UserEngMinValue = "0"
        Me.ampsloTextBox.UserInternalMaxValue = 0
        Me.ampsloTextBox.UserInternalMinValue = 0
        '
        'maxfreqTextBox
        '
        Me.maxfreqTextBox.AccessibleDescription = Nothing
        Me.maxfreqTextBox.AccessibleName = Nothing
        resources.ApplyResources(Me.maxfreqTextBox, "maxfreqTextBox")
        Me.maxfreqTextBox.BackgroundImage = Nothing
        Me.maxfreqTextBox.Font = Nothing
        Me.maxfreqTextBox.KeepFocusWhenInvalid = False
        Me.maxfreqTextBox.Name = "maxfreqTextBox"
        Me.maxfreqTextBox.OverrideParameterBounds = False
        Me.maxfreqTextBox.ParameterNumber = 105
        Me.maxfreqTextBox.PortNumber = 0
        Me.maxfreqTextBox.UserEngMaxValue = "0"
        Me.maxfreqTextBox.UserEngMinValue = "0"
        Me.maxfreqTextBox.UserInternalMaxValue = 0
        Me.maxfreqTextBox.UserInternalMinValue = 0
        '
        'minfreqTextBox
        '
        Me.minfreqTextBox.AccessibleDescription = Nothing
        Me.minfreqTextBox.AccessibleName = Nothing
        resources.ApplyResources(Me.minfreqTextBox, "minfreqTextBox")
        Me.minfreqTextBox.BackgroundImage = Nothing
        Me.minfreqTextBox.Font = Nothing
        Me.minfreqTextBox.KeepFocusWhenInvalid = False
        Me.minfreqTextBox.Name = "minfreqTextBox"
        Me.minfreqTextBox.OverrideParameterBounds = False
        Me.minfreqTextBox.ParameterNumber = 104
        Me.minfreqTextBox.PortNumber = 0
        Me.minfreqTextBox.UserEngMaxValue = "0"
        Me.minfreqTextBox.UserEngMinValue = "0"
        Me.minfreqTextBox.UserInternalMaxValue = 0
        Me.minfreqTextBox.UserInternalMinValue = 0
        '
        'hiLabel2
        '
        Me.hiLabel2.AccessibleDescription = Nothing
        Me.hiLabel2.AccessibleName = Nothing
        resources.ApplyResources(Me.hiLabel2, "hiLabel2")
        Me.hiLabel2.Font = Nothing
        Me.hiLabel2.Name = "hiLabel2"
        '
        'loLabel2
        '
        Me.loLabel2.AccessibleDescription = Nothing
        Me.loLabel2.AccessibleName = Nothing
        resources.ApplyResources(Me.loLabel2, "loLabel2")
        Me.loLabel2.Font = Nothing
        Me.loLabel2.Name = "loLabel2"
        '
        'speedrefaloLabel2
        '
        Me.speedrefaloLabel2.AccessibleDescription = Nothing
        Me.speedrefaloLabel2.AccessibleName = Nothing
        resources.ApplyResources(Me.speedrefaloLabel2, "speedrefaloLabel2")
        Me.speedrefaloLabel2.Font = Nothing
        Me.speedrefaloLabel2.Name = "speedrefaloLabel2"
        '
        'speedrefahiLabel2
        '
        Me.speedrefahiLabel2.AccessibleDescription = Nothing
        Me.speedrefahiLabel2.AccessibleName = Nothing
        resources.ApplyResources(Me.speedrefahiLabel2, "speedrefahiLabel2")
        Me.speedrefahiLabel2.Font = Nothing
        Me.speedrefahiLabel2.Name = "speedrefahiLabel2"
        '
        'analogPanel
        '
        Me.analogPanel.AccessibleDescription = Nothing
        Me.analogPanel.AccessibleName = Nothing
        resources.ApplyResources(Me.analogPanel, "analogPanel")
        Me.analogPanel.BackgroundImage = Nothing
        Me.analogPanel.Controls.Add(Me.scalingPanel)
        Me.analogPanel.Controls.Add(Me.AnalogValue)
        Me.analogPanel.Controls.Add(Me.analogValueLabel)
        Me.analogPanel.Font = Nothing
        Me.analogPanel.Name = "analogPanel"
        '
        'scalingPanel
        '
        Me.scalingPanel.AccessibleDescription = Nothing
        Me.scalingPanel.AccessibleName = Nothing
        resources.ApplyResources(Me.scalingPanel, "scalingPanel")
        Me.scalingPanel.BackgroundImage = Nothing
        Me.scalingPanel.Controls.Add(Me.lnloLabel)
        Me.scalingPanel.Controls.Add(Me.minfreqTextBox)
        Me.scalingPanel.Controls.Add(Me.speedrefahiLabel2)
        Me.scalingPanel.Controls.Add(Me.digin1Label)
        Me.scalingPanel.Controls.Add(Me.lnhiLabel)
        Me.scalingPanel.Controls.Add(Me.speedrefaloLabel2)
        Me.scalingPanel.Controls.Add(Me.GroupBox2)
        Me.scalingPanel.Controls.Add(Me.maxfreqTextBox)
        Me.scalingPanel.Controls.Add(Me.voltshiTextBox)
        Me.scalingPanel.Controls.Add(Me.voltsloTextBox)
        Me.scalingPanel.Controls.Add(Me.ampshiTextBox)
        Me.scalingPanel.Controls.Add(Me.ampsloTextBox)
        Me.scalingPanel.Controls.Add(Me.hiLabel2)
        Me.scalingPanel.Controls.Add(Me.loLabel2)
        Me.scalingPanel.Font = Nothing
        Me.scalingPanel.Name = "scalingPanel"
        '
        'digin1Label
        '
        Me.digin1Label.AccessibleDescription = Nothing
        Me.digin1Label.AccessibleName = Nothing
        resources.ApplyResources(Me.digin1Label, "digin1Label")
        Me.digin1Label.Name = "digin1Label"
        '
        'GroupBox2
        '
        Me.GroupBox2.AccessibleDescription = Nothing
        Me.GroupBox2.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.BackgroundImage = Nothing
        Me.GroupBox2.Font = Nothing
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        '
        'AnalogValue
        '
        Me.AnalogValue.AccessibleDescription = Nothing
        Me.AnalogValue.AccessibleName = Nothing
        resources.ApplyResources(Me.AnalogValue, "AnalogValue")
        Me.AnalogValue.Name = "AnalogValue"
        '
        'analogValueLabel
        '
        Me.analogValueLabel.AccessibleDescription = Nothing
        Me.analogValueLabel.AccessibleName = Nothing
        resources.ApplyResources(Me.analogValueLabel, "analogValueLabel")
        Me.analogValueLabel.Font = Nothing
        Me.analogValueLabel.Name = "analogValueLabel"
        '
        'number3bar
        '
        Me.number3bar.AccessibleDescription = Nothing
        Me.number3bar.AccessibleName = Nothing
        resources.ApplyResources(Me.number3bar, "number3bar")
        Me.number3bar.BackColor = System.Drawing.SystemColors.Control
        Me.number3bar.BackgroundImage = Nothing
        Me.number3bar.Font = Nothing
        Me.number3bar.ImageLocation = Nothing
        Me.number3bar.Name = "number3bar"
        Me.number3bar.TabStop = False
        '
        'number2bar
        '
        Me.number2bar.AccessibleDescription = Nothing
        Me.number2bar.AccessibleName = Nothing
        resources.ApplyResources(Me.number2bar, "number2bar")
        Me.number2bar.BackColor = System.Drawing.SystemColors.Control
        Me.number2bar.BackgroundImage = Nothing
        Me.number2bar.Font = Nothing
        Me.number2bar.ImageLocation = Nothing
        Me.number2bar.Name = "number2bar"
        Me.number2bar.TabStop = False
        '
        'number1bar
        '
        Me.number1bar.AccessibleDescription = Nothing
        Me.number1bar.AccessibleName = Nothing
        resources.ApplyResources(Me.number1bar, "number1bar")
        Me.number1bar.BackColor = System.Drawing.SystemColors.Control
        Me.number1bar.BackgroundImage = Nothing
        Me.number1bar.Font = Nothing
        Me.number1bar.ImageLocation = Nothing
        Me.number1bar.Name = "number1bar"
        Me.number1bar.TabStop = False
        '
        'number3text
        '
        Me.number3text.AccessibleDescription = Nothing
        Me.number3text.AccessibleName = Nothing
        resources.ApplyResources(Me.number3text, "number3text")
        Me.number3text.Name = "number3text"
        '
        'number2text
        '
        Me.number2text.AccessibleDescription = Nothing
        Me.number2text.AccessibleName = Nothing
        resources.ApplyResources(Me.number2text, "number2text")
        Me.number2text.Name = "number2text"
        '
        'number1text
        '
        Me.number1text.AccessibleDescription = Nothing
        Me.number1text.AccessibleName = Nothing
        resources.ApplyResources(Me.number1text, "number1text")
        Me.number1text.Name = "number1text"
        '
        'commonTerminal
        '
        Me.commonTerminal.AccessibleDescription = Nothing
        Me.commonTerminal.AccessibleName = Nothing
        resources.ApplyResources(Me.commonTerminal, "commonTerminal")
        Me.commonTerminal.Name = "commonTerminal"
        '
        'voltstextplus
        '
        Me.voltstextplus.AccessibleDescription = Nothing
        Me.voltstextplus.AccessibleName = Nothing
        resources.ApplyResources(Me.voltstextplus, "voltstextplus")
        Me.voltstextplus.Name = "voltstextplus"
        '
        'ampstextplus
        '
        Me.ampstextplus.AccessibleDescription = Nothing
        Me.ampstextplus.AccessibleName = Nothing
        resources.ApplyResources(Me.ampstextplus, "ampstextplus")
        Me.ampstextplus.Name = "ampstextplus"
        '
        'presetPanel
        '
        Me.presetPanel.AccessibleDescription = Nothing
        Me.presetPanel.AccessibleName = Nothing
        resources.ApplyResources(Me.presetPanel, "presetPanel")
        Me.presetPanel.BackgroundImage = Nothing
        Me.presetPanel.Controls.Add(Me.presetfreq0Label2)
        Me.presetPanel.Controls.Add(Me.presetfreq0TextBox)
        Me.presetPanel.Controls.Add(Me.presetfreq0Label)
        Me.presetPanel.Controls.Add(Me.presetfreq2Label2)
        Me.presetPanel.Controls.Add(Me.presetfreq3Label2)
        Me.presetPanel.Controls.Add(Me.presetfreq1Label2)
        Me.presetPanel.Controls.Add(Me.presetfreq3TextBox)
        Me.presetPanel.Controls.Add(Me.presetfreq2TextBox)
        Me.presetPanel.Controls.Add(Me.presetfreq1TextBox)
        Me.presetPanel.Controls.Add(Me.presetfreq3Label)
        Me.presetPanel.Controls.Add(Me.presetfreq2Label)
        Me.presetPanel.Controls.Add(Me.presetfreq1Label)
        Me.presetPanel.Font = Nothing
        Me.presetPanel.Name = "presetPanel"
        '
        'presetfreq0Label2
        '
        Me.presetfreq0Label2.AccessibleDescription = Nothing
        Me.presetfreq0Label2.AccessibleName = Nothing
        resources.ApplyResources(Me.presetfreq0Label2, "presetfreq0Label2")
        Me.presetfreq0Label2.Font = Nothing
        Me.presetfreq0Label2.Name = "presetfreq0Label2"
        '
        'presetfreq0TextBox
        '
        Me.presetfreq0TextBox.AccessibleDescription = Nothing
        Me.presetfreq0TextBox.AccessibleName = Nothing
        resources.ApplyResources(Me.presetfreq0TextBox, "presetfreq0TextBox")
        Me.presetfreq0TextBox.BackgroundImage = Nothing
        Me.presetfreq0TextBox.Font = Nothing
        Me.presetfreq0TextBox.KeepFocusWhenInvalid = False
        Me.presetfreq0TextBox.Name = "presetfreq0TextBox"
        Me.presetfreq0TextBox.OverrideParameterBounds = False
        Me.presetfreq0TextBox.ParameterNumber = 410
        Me.presetfreq0TextBox.PortNumber = 0
        Me.presetfreq0TextBox.UserEngMaxValue = "0"
        Me.presetfreq0TextBox.UserEngMinValue = "0"
        Me.presetfreq0TextBox.UserInternalMaxValue = 0
        Me.presetfreq0TextBox.UserInternalMinValue = 0
        '
        'presetfreq0Label
        '
        Me.presetfreq0Label.AccessibleDescription = Nothing
        Me.presetfreq0Label.AccessibleName = Nothing
        resources.ApplyResources(Me.presetfreq0Label, "presetfreq0Label")
        Me.presetfreq0Label.Font = Nothing
        Me.presetfreq0Label.Name = "presetfreq0Label"
        '
        'presetfreq2Label2
        '
        Me.presetfreq2Label2.AccessibleDescription = Nothing
        Me.presetfreq2Label2.AccessibleName = Nothing
        resources.ApplyResources(Me.presetfreq2Label2, "presetfreq2Label2")
        Me.presetfreq2Label2.Font = Nothing
        Me.presetfreq2Label2.Name = "presetfreq2Label2"
        '
        'presetfreq3Label2
        '
        Me.presetfreq3Label2.AccessibleDescription = Nothing
        Me.presetfreq3Label2.AccessibleName = Nothing
        resources.ApplyResources(Me.presetfreq3Label2, "presetfreq3Label2")
        Me.presetfreq3Label2.Font = Nothing
        Me.presetfreq3Label2.Name = "presetfreq3Label2"
        '
        'presetfreq1Label2
        '
        Me.presetfreq1Label2.AccessibleDescription = Nothing
        Me.presetfreq1Label2.AccessibleName = Nothing
        resources.ApplyResources(Me.presetfreq1Label2, "presetfreq1Label2")
        Me.presetfreq1Label2.Font = Nothing
        Me.presetfreq1Label2.Name = "presetfreq1Label2"
        '
        'picturePanel
        '
        Me.picturePanel.AccessibleDescription = Nothing
        Me.picturePanel.AccessibleName = Nothing
        resources.ApplyResources(Me.picturePanel, "picturePanel")
        Me.picturePanel.BackgroundImage = Nothing
        Me.picturePanel.Controls.Add(Me.commonTerminal)
        Me.picturePanel.Controls.Add(Me.PictureBox2)
        Me.picturePanel.Controls.Add(Me.number3bar)
        Me.picturePanel.Controls.Add(Me.number2bar)
        Me.picturePanel.Controls.Add(Me.number1bar)
        Me.picturePanel.Controls.Add(Me.number3text)
        Me.picturePanel.Controls.Add(Me.number2text)
        Me.picturePanel.Controls.Add(Me.number1text)
        Me.picturePanel.Controls.Add(Me.voltstextplus)
        Me.picturePanel.Controls.Add(Me.ampstextplus)
        Me.picturePanel.Font = Nothing
        Me.picturePanel.Name = "picturePanel"
        '
        'PictureBox2
        '
        Me.PictureBox2.AccessibleDescription = Nothing
        Me.PictureBox2.AccessibleName = Nothing
        resources.ApplyResources(Me.PictureBox2, "PictureBox2")
        Me.PictureBox2.BackgroundImage = Nothing
        Me.PictureBox2.Font = Nothing
        Me.PictureBox2.ImageLocation = Nothing
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.TabStop = False
        '
        'DrivePotPanel
        '
        Me.DrivePotPanel.AccessibleDescription = Nothing
        Me.DrivePotPanel.AccessibleName = Nothing
        resources.ApplyResources(Me.DrivePotPanel, "DrivePotPanel")
        Me.DrivePotPanel.BackgroundImage = Nothing
        Me.DrivePotPanel.Controls.Add(Me.PictureBox3)
        Me.DrivePotPanel.Controls.Add(Me.infoLabel)
        Me.DrivePotPanel.Font = Nothing
        Me.DrivePotPanel.Name = "DrivePotPanel"
        '
        'PictureBox3
        '
        Me.PictureBox3.AccessibleDescription = Nothing
        Me.PictureBox3.AccessibleName = Nothing
        resources.ApplyResources(Me.PictureBox3, "PictureBox3")
        Me.PictureBox3.BackgroundImage = Nothing
        Me.PictureBox3.Font = Nothing
        Me.PictureBox3.ImageLocation = Nothing
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.TabStop = False
        '
        'infoLabel
        '
        Me.infoLabel.AccessibleDescription = Nothing
        Me.infoLabel.AccessibleName = Nothing
        resources.ApplyResources(Me.infoLabel, "infoLabel")
        Me.infoLabel.Font = Nothing
        Me.infoLabel.Name = "infoLabel"
        '
        'InternalFreqPanel
        '
        Me.InternalFreqPanel.AccessibleDescription = Nothing
        Me.InternalFreqPanel.AccessibleName = Nothing
        resources.ApplyResources(Me.InternalFreqPanel, "InternalFreqPanel")
        Me.InternalFreqPanel.BackgroundImage = Nothing
        Me.InternalFreqPanel.Controls.Add(Me.internalfreqLabel2)
        Me.InternalFreqPanel.Controls.Add(Me.internalfreqLabel)
        Me.InternalFreqPanel.Controls.Add(Me.internalfreqTextBox)
        Me.InternalFreqPanel.Font = Nothing
        Me.InternalFreqPanel.Name = "InternalFreqPanel"
        '
        'internalfreqLabel2
        '
        Me.internalfreqLabel2.AccessibleDescription = Nothing
        Me.internalfreqLabel2.AccessibleName = Nothing
        resources.ApplyResources(Me.internalfreqLabel2, "internalfreqLabel2")
        Me.internalfreqLabel2.Font = Nothing
        Me.internalfreqLabel2.Name = "internalfreqLabel2"
        '
        'internalfreqLabel
        '
        Me.internalfreqLabel.AccessibleDescription = Nothing
        Me.internalfreqLabel.AccessibleName = Nothing
        resources.ApplyResources(Me.internalfreqLabel, "internalfreqLabel")
        Me.internalfreqLabel.Font = Nothing
        Me.internalfreqLabel.Name = "internalfreqLabel"
        '
        'internalfreqTextBox
        '
        Me.internalfreqTextBox.AccessibleDescription = Nothing
        Me.internalfreqTextBox.AccessibleName = Nothing
        resources.ApplyResources(Me.internalfreqTextBox, "internalfreqTextBox")
        Me.internalfreqTextBox.BackgroundImage = Nothing
        Me.internalfreqTextBox.Font = Nothing
        Me.internalfreqTextBox.KeepFocusWhenInvalid = False
        Me.internalfreqTextBox.Name = "internalfreqTextBox"
        Me.internalfreqTextBox.OverrideParameterBounds = False
        Me.internalfreqTextBox.ParameterNumber = 409
        Me.internalfreqTextBox.PortNumber = 0
        Me.internalfreqTextBox.UserEngMaxValue = "0"
        Me.internalfreqTextBox.UserEngMinValue = "0"
        Me.internalfreqTextBox.UserInternalMaxValue = 0
        Me.internalfreqTextBox.UserInternalMinValue = 0
        '
        'CommPortPanel
        '
        Me.CommPortPanel.AccessibleDescription = Nothing
        Me.CommPortPanel.AccessibleName = Nothing
        resources.ApplyResources(Me.CommPortPanel, "CommPortPanel")
        Me.CommPortPanel.BackgroundImage = Nothing
        Me.CommPortPanel.Controls.Add(Me.Label7)
        Me.CommPortPanel.Controls.Add(Me.Label6)
        Me.CommPortPanel.Controls.Add(Me.Label5)
        Me.CommPortPanel.Controls.Add(Me.Label4)
        Me.CommPortPanel.Controls.Add(Me.Label3)
        Me.CommPortPanel.Controls.Add(Me.Label2)
        Me.CommPortPanel.Controls.Add(Me.PictureBox1)
        Me.CommPortPanel.Font = Nothing
        Me.CommPortPanel.Name = "CommPortPanel"
        '
        'Label7
        '
        Me.Label7.AccessibleDescription = Nothing
        Me.Label7.AccessibleName = Nothing
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.Font = Nothing
        Me.Label7.Name = "Label7"
        '
        'Label6
        '
        Me.Label6.AccessibleDescription = Nothing
        Me.Label6.AccessibleName = Nothing
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.Font = Nothing
        Me.Label6.Name = "Label6"
        '
        'Label5
        '
        Me.Label5.AccessibleDescription = Nothing
        Me.Label5.AccessibleName = Nothing
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Font = Nothing
        Me.Label5.Name = "Label5"
        '
        'Label4
        '
        Me.Label4.AccessibleDescription = Nothing
        Me.Label4.AccessibleName = Nothing
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Font = Nothing
        Me.Label4.Name = "Label4"
        '
        'Label3
        '
        Me.Label3.AccessibleDescription = Nothing
        Me.Label3.AccessibleName = Nothing
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Font = Nothing
        Me.Label3.Name = "Label3"
        '
        'Label2
        '
        Me.Label2.AccessibleDescription = Nothing
        Me.Label2.AccessibleName = Nothing
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Font = Nothing
        Me.Label2.Name = "Label2"
        '
        'PictureBox1
        '
        Me.PictureBox1.AccessibleDescription = Nothing
        Me.PictureBox1.AccessibleName = Nothing
        resources.ApplyResources(Me.PictureBox1, "PictureBox1")
        Me.PictureBox1.BackgroundImage = Nothing
        Me.PictureBox1.Font = Nothing
        Me.PictureBox1.ImageLocation = Nothing
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabStop = False
        '
        'PF4M_SpeedControl_Page
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.BackgroundImage = Nothing
        Me.Controls.Add(Me.speedcontrolLabel)
        Me.Controls.Add(Me.speedcontrolComboBox)
        Me.Controls.Add(Me.titleLabel)
        Me.Controls.Add(Me.picturePanel)
        Me.Controls.Add(Me.analogPanel)
        Me.Controls.Add(Me.DrivePotPanel)
        Me.Controls.Add(Me.InternalFreqPanel)
        Me.Controls.Add(Me.presetPanel)
        Me.Controls.Add(Me.CommPortPanel)
        Me.Font = Nothing
        Me.Name = "PF4M_SpeedControl_Page"
        Me.analogPanel.ResumeLayout(False)
        Me.scalingPanel.ResumeLayout(False)
        Me.scalingPanel.PerformLayout()
        CType(Me.number3bar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.number2bar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.number1bar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.presetPanel.ResumeLayout(False)
        Me.presetPanel.PerformLayout()
        Me.picturePanel.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DrivePotPanel.ResumeLayout(False)
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.InternalFreqPanel.ResumeLayout(False)
        Me.InternalFreqPanel.PerformLayout()
        Me.CommPortPanel.ResumeLayout(False)
        Me.CommPortPanel.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
