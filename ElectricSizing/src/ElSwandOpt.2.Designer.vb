Partial Class ElSwandOpt
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ElSwandOpt))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.chkAPF = New System.Windows.Forms.CheckBox
		Me.RS232 = New System.Windows.Forms.CheckBox
		Me._btnLen_0 = New System.Windows.Forms.RadioButton
		Me._btnLen_1 = New System.Windows.Forms.RadioButton
		Me.BreakOut = New System.Windows.Forms.CheckBox
		Me.SIT = New System.Windows.Forms.CheckBox
		Me.JS = New System.Windows.Forms.CheckBox
		Me.AddSwitch = New System.Windows.Forms.Button
		Me.RemoveSwitch = New System.Windows.Forms.Button
		Me.APFOptions = New System.Windows.Forms.GroupBox
		Me._rbAPFVolt_1 = New System.Windows.Forms.RadioButton
		Me._rbAPFVolt_0 = New System.Windows.Forms.RadioButton
		Me.chkAPFCable = New System.Windows.Forms.CheckBox
		Me.Label6 = New System.Windows.Forms.Label
		Me.SensorPak = New System.Windows.Forms.CheckBox
		Me.Special = New System.Windows.Forms.GroupBox
		Me.PriceAdj = New System.Windows.Forms.TextBox
		Me.IsSpecial = New System.Windows.Forms.CheckBox
		Me.PriceDescr = New System.Windows.Forms.TextBox
		Me.Label3 = New System.Windows.Forms.Label
		Me.Label4 = New System.Windows.Forms.Label
		Me.Label5 = New System.Windows.Forms.Label
		Me.AxiomCabling = New System.Windows.Forms.GroupBox
		Me.SwitchSelection = New System.Windows.Forms.ComboBox
		Me.LeadTypes = New System.Windows.Forms.ComboBox
		Me.SwitchesAdded = New System.Windows.Forms.ListBox
		Me.TypeController = New System.Windows.Forms.GroupBox
		Me._Controller_4 = New System.Windows.Forms.RadioButton
		Me._Controller_1 = New System.Windows.Forms.RadioButton
		Me._Controller_3 = New System.Windows.Forms.RadioButton
		Me._Controller_2 = New System.Windows.Forms.RadioButton
		Me.MSSDescription = New System.Windows.Forms.Label
		Me.MSCDescription = New System.Windows.Forms.Label
		Me.SSCOptions = New System.Windows.Forms.GroupBox
		Me._axisCfg_1 = New System.Windows.Forms.ComboBox
		Me._axisCfg_2 = New System.Windows.Forms.ComboBox
		Me._axisCfg_3 = New System.Windows.Forms.ComboBox
		Me._optAxis_0 = New System.Windows.Forms.RadioButton
		Me._optAxis_1 = New System.Windows.Forms.RadioButton
		Me._optAxis_2 = New System.Windows.Forms.RadioButton
		Me._optAxis_3 = New System.Windows.Forms.RadioButton
		Me.SingleAxis = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me._Label1_1 = New System.Windows.Forms.Label
		Me._Label1_2 = New System.Windows.Forms.Label
		Me._Label1_3 = New System.Windows.Forms.Label
		Me.grpBOB = New System.Windows.Forms.GroupBox
		Me.chkBOB2 = New System.Windows.Forms.CheckBox
		Me.chkBOB1 = New System.Windows.Forms.CheckBox
		Me.MSCOptions = New System.Windows.Forms.GroupBox
		Me.MSCInterface = New System.Windows.Forms.CheckBox
		Me.Leadslbl = New System.Windows.Forms.Label
		Me._Switcheslbl_0 = New System.Windows.Forms.Label
		Me.lblActuatorSelected = New System.Windows.Forms.Label
		Me._Switcheslbl_1 = New System.Windows.Forms.Label
		Me.withalbl = New System.Windows.Forms.Label
		Me.Controller = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(components)
		Me.Label1 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(components)
		Me.Switcheslbl = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(components)
		Me.axisCfg = New Microsoft.VisualBasic.Compatibility.VB6.ComboBoxArray(components)
		Me.btnLen = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(components)
		Me.optAxis = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(components)
		Me.rbAPFVolt = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(components)
		Me.grpSwitches = New System.Windows.Forms.GroupBox
		Me.grpARO = New System.Windows.Forms.GroupBox
		Me.btnAntiRotate = New System.Windows.Forms.RadioButton
		Me.btnNoAntiRotate = New System.Windows.Forms.RadioButton
		Me.grpENC = New System.Windows.Forms.GroupBox
		Me.chkENC = New System.Windows.Forms.CheckBox
		Me.ICRCables = New System.Windows.Forms.GroupBox
		Me.ICRCableCNC0 = New System.Windows.Forms.CheckBox
		Me.ICRCableCDC5 = New System.Windows.Forms.CheckBox
		Me.ICRCableCDC1 = New System.Windows.Forms.CheckBox
		Me.ICRCableCIP = New System.Windows.Forms.CheckBox
		Me.ICRCableCPS = New System.Windows.Forms.CheckBox
		Me.ICRBrake = New System.Windows.Forms.GroupBox
		Me.ICRBrakeSAB = New System.Windows.Forms.CheckBox
		Me.ICRDriveType = New System.Windows.Forms.GroupBox
		Me.ICRDriveProg = New System.Windows.Forms.RadioButton
		Me.ICRDriveBasic = New System.Windows.Forms.RadioButton
		Me.ICRIPOption = New System.Windows.Forms.GroupBox
		Me.ICRIP = New System.Windows.Forms.RadioButton
		Me.ICRNoIP = New System.Windows.Forms.RadioButton
		Me.grpIMAMotorEncoderBrake = New System.Windows.Forms.GroupBox
		Me.grpIMACables = New System.Windows.Forms.GroupBox
		Me.chkIMACR6 = New System.Windows.Forms.CheckBox
		Me.grpIMAEncoder = New System.Windows.Forms.GroupBox
		Me.btnIMAA1 = New System.Windows.Forms.RadioButton
		Me.btnIMAR1 = New System.Windows.Forms.RadioButton
		Me.btnIMAD1 = New System.Windows.Forms.RadioButton
		Me.chkIMABrake = New System.Windows.Forms.CheckBox
		Me.grpIMAMotor = New System.Windows.Forms.GroupBox
		Me.btnIMADL1 = New System.Windows.Forms.RadioButton
		Me.btnIMADE2 = New System.Windows.Forms.RadioButton
		Me.btnIMADE1 = New System.Windows.Forms.RadioButton
		Me.btnIMADB1 = New System.Windows.Forms.RadioButton
		Me.btnIMADT1 = New System.Windows.Forms.RadioButton
		Me.chkERDGD2 = New System.Windows.Forms.CheckBox
		Me.grpERDIEC = New System.Windows.Forms.GroupBox
		Me.chkIEC3 = New System.Windows.Forms.CheckBox
		Me.chkIEC2 = New System.Windows.Forms.CheckBox
		Me.chkIEC1 = New System.Windows.Forms.CheckBox
		Me.grpACS = New System.Windows.Forms.GroupBox
		Me.chkACSStarterKit = New System.Windows.Forms.CheckBox
		Me.chkACSDriveContr = New System.Windows.Forms.CheckBox
		Me.grpACSMotorCables = New System.Windows.Forms.GroupBox
		Me.chkACSMotorCable5m = New System.Windows.Forms.CheckBox
		Me.chkACSMotorCable3m = New System.Windows.Forms.CheckBox
		Me.grpACSEncoderCables = New System.Windows.Forms.GroupBox
		Me.chkACSEncoderCable5m = New System.Windows.Forms.CheckBox
		Me.chkACSEncoderCable3m = New System.Windows.Forms.CheckBox
		Me.grpACSIOCables = New System.Windows.Forms.GroupBox
		Me.chkACSIOCable5m = New System.Windows.Forms.CheckBox
		Me.chkACSIOCable3m = New System.Windows.Forms.CheckBox
		Me.APFOptions.SuspendLayout()
		Me.Special.SuspendLayout()
		Me.AxiomCabling.SuspendLayout()
		Me.TypeController.SuspendLayout()
		Me.SSCOptions.SuspendLayout()
		Me.grpBOB.SuspendLayout()
		Me.MSCOptions.SuspendLayout()
		CType(Me.Controller, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Switcheslbl, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.axisCfg, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.btnLen, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.optAxis, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.rbAPFVolt, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.grpARO.SuspendLayout()
		Me.grpENC.SuspendLayout()
		Me.ICRCables.SuspendLayout()
		Me.ICRBrake.SuspendLayout()
		Me.ICRDriveType.SuspendLayout()
		Me.ICRIPOption.SuspendLayout()
		Me.grpIMAMotorEncoderBrake.SuspendLayout()
		Me.grpIMACables.SuspendLayout()
		Me.grpIMAEncoder.SuspendLayout()
		Me.grpIMAMotor.SuspendLayout()
		Me.grpERDIEC.SuspendLayout()
		Me.grpACS.SuspendLayout()
		Me.grpACSMotorCables.SuspendLayout()
		Me.grpACSEncoderCables.SuspendLayout()
		Me.grpACSIOCables.SuspendLayout()
		Me.SuspendLayout()
		'
		'chkAPF
		'
		Me.chkAPF.BackColor = System.Drawing.Color.White
		Me.chkAPF.Cursor = System.Windows.Forms.Cursors.Default
		Me.chkAPF.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me.chkAPF.ForeColor = System.Drawing.Color.Blue
		Me.chkAPF.Location = New System.Drawing.Point(357, 157)
		Me.chkAPF.Name = "chkAPF"
		Me.chkAPF.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkAPF.Size = New System.Drawing.Size(273, 17)
		Me.chkAPF.TabIndex = 52
		Me.chkAPF.Text = "Absolute Position Feedback - APF Option"
		Me.ToolTip1.SetToolTip(Me.chkAPF, "Closed loop feedback positioning device")
		Me.chkAPF.UseVisualStyleBackColor = False
		Me.chkAPF.Visible = False
		'
		'RS232
		'
		Me.RS232.BackColor = System.Drawing.Color.White
		Me.RS232.Cursor = System.Windows.Forms.Cursors.Default
		Me.RS232.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me.RS232.ForeColor = System.Drawing.Color.Blue
		Me.RS232.Location = New System.Drawing.Point(357, 143)
		Me.RS232.Name = "RS232"
		Me.RS232.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.RS232.Size = New System.Drawing.Size(244, 16)
		Me.RS232.TabIndex = 19
		Me.RS232.Text = "2 meter (6.6 ft) RS232 cable"
		Me.ToolTip1.SetToolTip(Me.RS232, "For programming on PC")
		Me.RS232.UseVisualStyleBackColor = False
		'
		'_btnLen_0
		'
		Me._btnLen_0.BackColor = System.Drawing.Color.White
		Me._btnLen_0.Checked = True
		Me._btnLen_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._btnLen_0.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me._btnLen_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.btnLen.SetIndex(Me._btnLen_0, CType(0, Short))
		Me._btnLen_0.Location = New System.Drawing.Point(13, 15)
		Me._btnLen_0.Name = "_btnLen_0"
		Me._btnLen_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._btnLen_0.Size = New System.Drawing.Size(240, 16)
		Me._btnLen_0.TabIndex = 8
		Me._btnLen_0.TabStop = True
		Me._btnLen_0.Text = "6 meter (19.7 ft) motor and encoder cable"
		Me.ToolTip1.SetToolTip(Me._btnLen_0, "From motor to drive")
		Me._btnLen_0.UseVisualStyleBackColor = False
		'
		'_btnLen_1
		'
		Me._btnLen_1.BackColor = System.Drawing.Color.White
		Me._btnLen_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._btnLen_1.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me._btnLen_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.btnLen.SetIndex(Me._btnLen_1, CType(1, Short))
		Me._btnLen_1.Location = New System.Drawing.Point(13, 37)
		Me._btnLen_1.Name = "_btnLen_1"
		Me._btnLen_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._btnLen_1.Size = New System.Drawing.Size(248, 22)
		Me._btnLen_1.TabIndex = 9
		Me._btnLen_1.TabStop = True
		Me._btnLen_1.Text = "15 meter (49.2 ft) motor and encoder cable"
		Me.ToolTip1.SetToolTip(Me._btnLen_1, "From motor to drive")
		Me._btnLen_1.UseVisualStyleBackColor = False
		'
		'BreakOut
		'
		Me.BreakOut.BackColor = System.Drawing.Color.White
		Me.BreakOut.Cursor = System.Windows.Forms.Cursors.Default
		Me.BreakOut.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me.BreakOut.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BreakOut.Location = New System.Drawing.Point(24, 110)
		Me.BreakOut.Name = "BreakOut"
		Me.BreakOut.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.BreakOut.Size = New System.Drawing.Size(127, 19)
		Me.BreakOut.TabIndex = 14
		Me.BreakOut.Text = "Break Out Terminal"
		Me.ToolTip1.SetToolTip(Me.BreakOut, "Converts ribbon cable connector to screw terminal")
		Me.BreakOut.UseVisualStyleBackColor = False
		'
		'SIT
		'
		Me.SIT.BackColor = System.Drawing.Color.White
		Me.SIT.Cursor = System.Windows.Forms.Cursors.Default
		Me.SIT.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me.SIT.ForeColor = System.Drawing.SystemColors.ControlText
		Me.SIT.Location = New System.Drawing.Point(24, 128)
		Me.SIT.Name = "SIT"
		Me.SIT.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.SIT.Size = New System.Drawing.Size(145, 19)
		Me.SIT.TabIndex = 15
		Me.SIT.Text = "Hand-held User Interface"
		Me.ToolTip1.SetToolTip(Me.SIT, "For displaying and entering parameters")
		Me.SIT.UseVisualStyleBackColor = False
		'
		'JS
		'
		Me.JS.BackColor = System.Drawing.Color.White
		Me.JS.Cursor = System.Windows.Forms.Cursors.Default
		Me.JS.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me.JS.ForeColor = System.Drawing.SystemColors.ControlText
		Me.JS.Location = New System.Drawing.Point(24, 146)
		Me.JS.Name = "JS"
		Me.JS.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.JS.Size = New System.Drawing.Size(115, 19)
		Me.JS.TabIndex = 16
		Me.JS.Text = "Joystick"
		Me.ToolTip1.SetToolTip(Me.JS, "Analog outputs for jogging or input")
		Me.JS.UseVisualStyleBackColor = False
		'
		'AddSwitch
		'
		Me.AddSwitch.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(245, Byte), Integer))
		Me.AddSwitch.Cursor = System.Windows.Forms.Cursors.Default
		Me.AddSwitch.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
		Me.AddSwitch.ForeColor = System.Drawing.SystemColors.ControlText
		Me.AddSwitch.Location = New System.Drawing.Point(512, 56)
		Me.AddSwitch.Name = "AddSwitch"
		Me.AddSwitch.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.AddSwitch.Size = New System.Drawing.Size(110, 35)
		Me.AddSwitch.TabIndex = 2
		Me.AddSwitch.Text = "ADD SWITCH"
		Me.ToolTip1.SetToolTip(Me.AddSwitch, "Add Switch")
		Me.AddSwitch.UseVisualStyleBackColor = False
		'
		'RemoveSwitch
		'
		Me.RemoveSwitch.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(245, Byte), Integer))
		Me.RemoveSwitch.Cursor = System.Windows.Forms.Cursors.Default
		Me.RemoveSwitch.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
		Me.RemoveSwitch.ForeColor = System.Drawing.SystemColors.ControlText
		Me.RemoveSwitch.Location = New System.Drawing.Point(512, 101)
		Me.RemoveSwitch.Name = "RemoveSwitch"
		Me.RemoveSwitch.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.RemoveSwitch.Size = New System.Drawing.Size(110, 35)
		Me.RemoveSwitch.TabIndex = 3
		Me.RemoveSwitch.Text = "REMOVE SWITCH"
		Me.ToolTip1.SetToolTip(Me.RemoveSwitch, "Remove Switch")
		Me.RemoveSwitch.UseVisualStyleBackColor = False
		'
		'APFOptions
		'
		Me.APFOptions.BackColor = System.Drawing.Color.White
		Me.APFOptions.Controls.Add(Me._rbAPFVolt_1)
		Me.APFOptions.Controls.Add(Me._rbAPFVolt_0)
		Me.APFOptions.Controls.Add(Me.chkAPFCable)
		Me.APFOptions.Controls.Add(Me.Label6)
		Me.APFOptions.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
		Me.APFOptions.ForeColor = System.Drawing.Color.Blue
		Me.APFOptions.Location = New System.Drawing.Point(357, 365)
		Me.APFOptions.Name = "APFOptions"
		Me.APFOptions.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.APFOptions.Size = New System.Drawing.Size(272, 97)
		Me.APFOptions.TabIndex = 47
		Me.APFOptions.TabStop = False
		Me.APFOptions.Text = "APF Options"
		Me.APFOptions.Visible = False
		'
		'_rbAPFVolt_1
		'
		Me._rbAPFVolt_1.BackColor = System.Drawing.Color.White
		Me._rbAPFVolt_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._rbAPFVolt_1.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me._rbAPFVolt_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.rbAPFVolt.SetIndex(Me._rbAPFVolt_1, CType(1, Short))
		Me._rbAPFVolt_1.Location = New System.Drawing.Point(39, 72)
		Me._rbAPFVolt_1.Name = "_rbAPFVolt_1"
		Me._rbAPFVolt_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._rbAPFVolt_1.Size = New System.Drawing.Size(137, 17)
		Me._rbAPFVolt_1.TabIndex = 50
		Me._rbAPFVolt_1.TabStop = True
		Me._rbAPFVolt_1.Text = "-10 to 10 Volt Output"
		Me._rbAPFVolt_1.UseVisualStyleBackColor = False
		'
		'_rbAPFVolt_0
		'
		Me._rbAPFVolt_0.BackColor = System.Drawing.Color.White
		Me._rbAPFVolt_0.Checked = True
		Me._rbAPFVolt_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._rbAPFVolt_0.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me._rbAPFVolt_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.rbAPFVolt.SetIndex(Me._rbAPFVolt_0, CType(0, Short))
		Me._rbAPFVolt_0.Location = New System.Drawing.Point(39, 52)
		Me._rbAPFVolt_0.Name = "_rbAPFVolt_0"
		Me._rbAPFVolt_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._rbAPFVolt_0.Size = New System.Drawing.Size(129, 17)
		Me._rbAPFVolt_0.TabIndex = 49
		Me._rbAPFVolt_0.TabStop = True
		Me._rbAPFVolt_0.Text = "0 - 10 Volt Output"
		Me._rbAPFVolt_0.UseVisualStyleBackColor = False
		'
		'chkAPFCable
		'
		Me.chkAPFCable.BackColor = System.Drawing.Color.White
		Me.chkAPFCable.Cursor = System.Windows.Forms.Cursors.Default
		Me.chkAPFCable.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me.chkAPFCable.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkAPFCable.Location = New System.Drawing.Point(13, 17)
		Me.chkAPFCable.Name = "chkAPFCable"
		Me.chkAPFCable.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkAPFCable.Size = New System.Drawing.Size(89, 17)
		Me.chkAPFCable.TabIndex = 48
		Me.chkAPFCable.Text = "APF Cable"
		Me.chkAPFCable.UseVisualStyleBackColor = False
		'
		'Label6
		'
		Me.Label6.BackColor = System.Drawing.Color.White
		Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label6.Location = New System.Drawing.Point(30, 35)
		Me.Label6.Name = "Label6"
		Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label6.Size = New System.Drawing.Size(146, 17)
		Me.Label6.TabIndex = 51
		Me.Label6.Text = "Select Output Voltage"
		'
		'SensorPak
		'
		Me.SensorPak.BackColor = System.Drawing.Color.White
		Me.SensorPak.Cursor = System.Windows.Forms.Cursors.Default
		Me.SensorPak.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me.SensorPak.ForeColor = System.Drawing.Color.Blue
		Me.SensorPak.Location = New System.Drawing.Point(63, 140)
		Me.SensorPak.Name = "SensorPak"
		Me.SensorPak.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.SensorPak.Size = New System.Drawing.Size(258, 35)
		Me.SensorPak.TabIndex = 43
		Me.SensorPak.Text = "Sensor Pak - Includes 2 Form C Reed Switches and 1 Sinking Hall Switch Installed " & _
		"on Actuator"
		Me.SensorPak.UseVisualStyleBackColor = False
		Me.SensorPak.Visible = False
		'
		'Special
		'
		Me.Special.BackColor = System.Drawing.Color.White
		Me.Special.Controls.Add(Me.PriceAdj)
		Me.Special.Controls.Add(Me.IsSpecial)
		Me.Special.Controls.Add(Me.PriceDescr)
		Me.Special.Controls.Add(Me.Label3)
		Me.Special.Controls.Add(Me.Label4)
		Me.Special.Controls.Add(Me.Label5)
		Me.Special.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
		Me.Special.ForeColor = System.Drawing.Color.Blue
		Me.Special.Location = New System.Drawing.Point(357, 377)
		Me.Special.Name = "Special"
		Me.Special.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Special.Size = New System.Drawing.Size(272, 85)
		Me.Special.TabIndex = 33
		Me.Special.TabStop = False
		Me.Special.Text = "Modified Standard"
		'
		'PriceAdj
		'
		Me.PriceAdj.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me.PriceAdj.Location = New System.Drawing.Point(147, 35)
		Me.PriceAdj.MaxLength = 40
		Me.PriceAdj.Name = "PriceAdj"
		Me.PriceAdj.ShortcutsEnabled = False
		Me.PriceAdj.Size = New System.Drawing.Size(90, 20)
		Me.PriceAdj.TabIndex = 37
		Me.PriceAdj.Text = "0.00"
		'
		'IsSpecial
		'
		Me.IsSpecial.BackColor = System.Drawing.Color.White
		Me.IsSpecial.Cursor = System.Windows.Forms.Cursors.Default
		Me.IsSpecial.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me.IsSpecial.ForeColor = System.Drawing.SystemColors.ControlText
		Me.IsSpecial.Location = New System.Drawing.Point(13, 17)
		Me.IsSpecial.Name = "IsSpecial"
		Me.IsSpecial.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.IsSpecial.Size = New System.Drawing.Size(224, 17)
		Me.IsSpecial.TabIndex = 10
		Me.IsSpecial.Text = "Is this a Modified Standard?"
		Me.IsSpecial.UseVisualStyleBackColor = False
		'
		'PriceDescr
		'
		Me.PriceDescr.AcceptsReturn = True
		Me.PriceDescr.BackColor = System.Drawing.Color.White
		Me.PriceDescr.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.PriceDescr.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me.PriceDescr.ForeColor = System.Drawing.SystemColors.WindowText
		Me.PriceDescr.Location = New System.Drawing.Point(39, 69)
		Me.PriceDescr.MaxLength = 0
		Me.PriceDescr.Multiline = True
		Me.PriceDescr.Name = "PriceDescr"
		Me.PriceDescr.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.PriceDescr.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.PriceDescr.Size = New System.Drawing.Size(198, 36)
		Me.PriceDescr.TabIndex = 22
		'
		'Label3
		'
		Me.Label3.BackColor = System.Drawing.Color.White
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Location = New System.Drawing.Point(36, 37)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Size = New System.Drawing.Size(92, 16)
		Me.Label3.TabIndex = 36
		Me.Label3.Text = "Price Adjustment"
		'
		'Label4
		'
		Me.Label4.BackColor = System.Drawing.Color.White
		Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label4.Location = New System.Drawing.Point(243, 37)
		Me.Label4.Name = "Label4"
		Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label4.Size = New System.Drawing.Size(22, 18)
		Me.Label4.TabIndex = 35
		Me.Label4.Text = "$"
		'
		'Label5
		'
		Me.Label5.BackColor = System.Drawing.Color.White
		Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label5.Location = New System.Drawing.Point(36, 52)
		Me.Label5.Name = "Label5"
		Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label5.Size = New System.Drawing.Size(66, 16)
		Me.Label5.TabIndex = 34
		Me.Label5.Text = "Description"
		'
		'AxiomCabling
		'
		Me.AxiomCabling.BackColor = System.Drawing.Color.White
		Me.AxiomCabling.Controls.Add(Me._btnLen_0)
		Me.AxiomCabling.Controls.Add(Me._btnLen_1)
		Me.AxiomCabling.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
		Me.AxiomCabling.ForeColor = System.Drawing.Color.Blue
		Me.AxiomCabling.Location = New System.Drawing.Point(357, 172)
		Me.AxiomCabling.Name = "AxiomCabling"
		Me.AxiomCabling.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.AxiomCabling.Size = New System.Drawing.Size(272, 63)
		Me.AxiomCabling.TabIndex = 26
		Me.AxiomCabling.TabStop = False
		Me.AxiomCabling.Text = " Cabling "
		Me.AxiomCabling.Visible = False
		'
		'SwitchSelection
		'
		Me.SwitchSelection.BackColor = System.Drawing.Color.White
		Me.SwitchSelection.Cursor = System.Windows.Forms.Cursors.Default
		Me.SwitchSelection.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.SwitchSelection.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me.SwitchSelection.ForeColor = System.Drawing.SystemColors.WindowText
		Me.SwitchSelection.Items.AddRange(New Object() {"Reed Switch - Form C", "Reed Switch - Form A", "AC Triac", "Hall-Effect - Sinking", "Hall-Effect - Sourcing", " "})
		Me.SwitchSelection.Location = New System.Drawing.Point(79, 56)
		Me.SwitchSelection.MaxDropDownItems = 20
		Me.SwitchSelection.Name = "SwitchSelection"
		Me.SwitchSelection.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.SwitchSelection.Size = New System.Drawing.Size(199, 21)
		Me.SwitchSelection.TabIndex = 0
		'
		'LeadTypes
		'
		Me.LeadTypes.BackColor = System.Drawing.Color.White
		Me.LeadTypes.Cursor = System.Windows.Forms.Cursors.Default
		Me.LeadTypes.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me.LeadTypes.ForeColor = System.Drawing.SystemColors.WindowText
		Me.LeadTypes.Items.AddRange(New Object() {"5 m (16.4 ft) Lead", "2 m (6.6 ft) Lead QD", "5 m (16.4 ft) Lead QD"})
		Me.LeadTypes.Location = New System.Drawing.Point(329, 56)
		Me.LeadTypes.Name = "LeadTypes"
		Me.LeadTypes.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LeadTypes.Size = New System.Drawing.Size(178, 21)
		Me.LeadTypes.TabIndex = 1
		'
		'SwitchesAdded
		'
		Me.SwitchesAdded.BackColor = System.Drawing.Color.White
		Me.SwitchesAdded.Cursor = System.Windows.Forms.Cursors.Default
		Me.SwitchesAdded.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me.SwitchesAdded.ForeColor = System.Drawing.SystemColors.WindowText
		Me.SwitchesAdded.Location = New System.Drawing.Point(79, 80)
		Me.SwitchesAdded.Name = "SwitchesAdded"
		Me.SwitchesAdded.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.SwitchesAdded.Size = New System.Drawing.Size(428, 56)
		Me.SwitchesAdded.TabIndex = 11
		'
		'TypeController
		'
		Me.TypeController.BackColor = System.Drawing.Color.White
		Me.TypeController.Controls.Add(Me._Controller_4)
		Me.TypeController.Controls.Add(Me._Controller_1)
		Me.TypeController.Controls.Add(Me._Controller_3)
		Me.TypeController.Controls.Add(Me._Controller_2)
		Me.TypeController.Controls.Add(Me.MSSDescription)
		Me.TypeController.Controls.Add(Me.MSCDescription)
		Me.TypeController.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
		Me.TypeController.ForeColor = System.Drawing.Color.Blue
		Me.TypeController.Location = New System.Drawing.Point(64, 172)
		Me.TypeController.Name = "TypeController"
		Me.TypeController.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TypeController.Size = New System.Drawing.Size(280, 98)
		Me.TypeController.TabIndex = 39
		Me.TypeController.TabStop = False
		Me.TypeController.Text = "Pick a Controller"
		'
		'_Controller_4
		'
		Me._Controller_4.BackColor = System.Drawing.Color.White
		Me._Controller_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._Controller_4.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me._Controller_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Controller.SetIndex(Me._Controller_4, CType(4, Short))
		Me._Controller_4.Location = New System.Drawing.Point(15, 35)
		Me._Controller_4.Name = "_Controller_4"
		Me._Controller_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Controller_4.Size = New System.Drawing.Size(262, 17)
		Me._Controller_4.TabIndex = 5
		Me._Controller_4.TabStop = True
		Me._Controller_4.Text = "1.5 Axis Axiom Plus Servo Controller"
		Me._Controller_4.UseVisualStyleBackColor = False
		'
		'_Controller_1
		'
		Me._Controller_1.BackColor = System.Drawing.Color.White
		Me._Controller_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Controller_1.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me._Controller_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Controller.SetIndex(Me._Controller_1, CType(1, Short))
		Me._Controller_1.Location = New System.Drawing.Point(15, 15)
		Me._Controller_1.Name = "_Controller_1"
		Me._Controller_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Controller_1.Size = New System.Drawing.Size(262, 17)
		Me._Controller_1.TabIndex = 4
		Me._Controller_1.TabStop = True
		Me._Controller_1.Text = "       "
		Me._Controller_1.UseVisualStyleBackColor = False
		'
		'_Controller_3
		'
		Me._Controller_3.BackColor = System.Drawing.Color.White
		Me._Controller_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._Controller_3.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me._Controller_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Controller.SetIndex(Me._Controller_3, CType(3, Short))
		Me._Controller_3.Location = New System.Drawing.Point(15, 77)
		Me._Controller_3.Name = "_Controller_3"
		Me._Controller_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Controller_3.Size = New System.Drawing.Size(262, 15)
		Me._Controller_3.TabIndex = 7
		Me._Controller_3.TabStop = True
		Me._Controller_3.Text = "No Controller "
		Me._Controller_3.UseVisualStyleBackColor = False
		'
		'_Controller_2
		'
		Me._Controller_2.BackColor = System.Drawing.Color.White
		Me._Controller_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._Controller_2.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me._Controller_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Controller.SetIndex(Me._Controller_2, CType(2, Short))
		Me._Controller_2.Location = New System.Drawing.Point(15, 54)
		Me._Controller_2.Name = "_Controller_2"
		Me._Controller_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Controller_2.Size = New System.Drawing.Size(262, 19)
		Me._Controller_2.TabIndex = 6
		Me._Controller_2.TabStop = True
		Me._Controller_2.Text = "MSC Single axis, Step/Direction "
		Me._Controller_2.UseVisualStyleBackColor = False
		'
		'MSSDescription
		'
		Me.MSSDescription.BackColor = System.Drawing.Color.White
		Me.MSSDescription.Cursor = System.Windows.Forms.Cursors.Default
		Me.MSSDescription.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.MSSDescription.ForeColor = System.Drawing.SystemColors.ControlText
		Me.MSSDescription.Location = New System.Drawing.Point(29, 59)
		Me.MSSDescription.Name = "MSSDescription"
		Me.MSSDescription.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.MSSDescription.Size = New System.Drawing.Size(232, 16)
		Me.MSSDescription.TabIndex = 41
		Me.MSSDescription.Text = "MC Single Axis Motion Controller/Drive, Stepper"
		Me.MSSDescription.Visible = False
		'
		'MSCDescription
		'
		Me.MSCDescription.BackColor = System.Drawing.Color.White
		Me.MSCDescription.Cursor = System.Windows.Forms.Cursors.Default
		Me.MSCDescription.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.MSCDescription.ForeColor = System.Drawing.SystemColors.ControlText
		Me.MSCDescription.Location = New System.Drawing.Point(36, 62)
		Me.MSCDescription.Name = "MSCDescription"
		Me.MSCDescription.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.MSCDescription.Size = New System.Drawing.Size(156, 16)
		Me.MSCDescription.TabIndex = 40
		Me.MSCDescription.Text = "MSC Single axis, Stepper"
		Me.MSCDescription.Visible = False
		'
		'SSCOptions
		'
		Me.SSCOptions.BackColor = System.Drawing.Color.White
		Me.SSCOptions.Controls.Add(Me._axisCfg_1)
		Me.SSCOptions.Controls.Add(Me._axisCfg_2)
		Me.SSCOptions.Controls.Add(Me._axisCfg_3)
		Me.SSCOptions.Controls.Add(Me._optAxis_0)
		Me.SSCOptions.Controls.Add(Me._optAxis_1)
		Me.SSCOptions.Controls.Add(Me._optAxis_2)
		Me.SSCOptions.Controls.Add(Me._optAxis_3)
		Me.SSCOptions.Controls.Add(Me.BreakOut)
		Me.SSCOptions.Controls.Add(Me.SIT)
		Me.SSCOptions.Controls.Add(Me.JS)
		Me.SSCOptions.Controls.Add(Me.SingleAxis)
		Me.SSCOptions.Controls.Add(Me.Label2)
		Me.SSCOptions.Controls.Add(Me._Label1_1)
		Me.SSCOptions.Controls.Add(Me._Label1_2)
		Me.SSCOptions.Controls.Add(Me._Label1_3)
		Me.SSCOptions.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
		Me.SSCOptions.ForeColor = System.Drawing.Color.Blue
		Me.SSCOptions.Location = New System.Drawing.Point(64, 272)
		Me.SSCOptions.Name = "SSCOptions"
		Me.SSCOptions.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.SSCOptions.Size = New System.Drawing.Size(280, 169)
		Me.SSCOptions.TabIndex = 27
		Me.SSCOptions.TabStop = False
		Me.SSCOptions.Text = " SSC Controller "
		Me.SSCOptions.Visible = False
		'
		'_axisCfg_1
		'
		Me._axisCfg_1.BackColor = System.Drawing.Color.White
		Me._axisCfg_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._axisCfg_1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me._axisCfg_1.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me._axisCfg_1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.axisCfg.SetIndex(Me._axisCfg_1, CType(1, Short))
		Me._axisCfg_1.Items.AddRange(New Object() {"Stepper", "Servo"})
		Me._axisCfg_1.Location = New System.Drawing.Point(143, 46)
		Me._axisCfg_1.Name = "_axisCfg_1"
		Me._axisCfg_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._axisCfg_1.Size = New System.Drawing.Size(85, 21)
		Me._axisCfg_1.TabIndex = 11
		'
		'_axisCfg_2
		'
		Me._axisCfg_2.BackColor = System.Drawing.Color.White
		Me._axisCfg_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._axisCfg_2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me._axisCfg_2.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me._axisCfg_2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.axisCfg.SetIndex(Me._axisCfg_2, CType(2, Short))
		Me._axisCfg_2.Items.AddRange(New Object() {"Stepper", "Servo"})
		Me._axisCfg_2.Location = New System.Drawing.Point(25, 86)
		Me._axisCfg_2.Name = "_axisCfg_2"
		Me._axisCfg_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._axisCfg_2.Size = New System.Drawing.Size(85, 21)
		Me._axisCfg_2.TabIndex = 12
		'
		'_axisCfg_3
		'
		Me._axisCfg_3.BackColor = System.Drawing.Color.White
		Me._axisCfg_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._axisCfg_3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me._axisCfg_3.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me._axisCfg_3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.axisCfg.SetIndex(Me._axisCfg_3, CType(3, Short))
		Me._axisCfg_3.Items.AddRange(New Object() {"Stepper", "Servo"})
		Me._axisCfg_3.Location = New System.Drawing.Point(142, 86)
		Me._axisCfg_3.Name = "_axisCfg_3"
		Me._axisCfg_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._axisCfg_3.Size = New System.Drawing.Size(85, 21)
		Me._axisCfg_3.TabIndex = 13
		'
		'_optAxis_0
		'
		Me._optAxis_0.BackColor = System.Drawing.Color.White
		Me._optAxis_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._optAxis_0.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me._optAxis_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optAxis.SetIndex(Me._optAxis_0, CType(0, Short))
		Me._optAxis_0.Location = New System.Drawing.Point(16, 15)
		Me._optAxis_0.Name = "_optAxis_0"
		Me._optAxis_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optAxis_0.Size = New System.Drawing.Size(57, 16)
		Me._optAxis_0.TabIndex = 7
		Me._optAxis_0.TabStop = True
		Me._optAxis_0.Text = "1 axis"
		Me._optAxis_0.UseVisualStyleBackColor = False
		'
		'_optAxis_1
		'
		Me._optAxis_1.BackColor = System.Drawing.Color.White
		Me._optAxis_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._optAxis_1.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me._optAxis_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optAxis.SetIndex(Me._optAxis_1, CType(1, Short))
		Me._optAxis_1.Location = New System.Drawing.Point(78, 15)
		Me._optAxis_1.Name = "_optAxis_1"
		Me._optAxis_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optAxis_1.Size = New System.Drawing.Size(67, 16)
		Me._optAxis_1.TabIndex = 8
		Me._optAxis_1.TabStop = True
		Me._optAxis_1.Text = "2 axis"
		Me._optAxis_1.UseVisualStyleBackColor = False
		'
		'_optAxis_2
		'
		Me._optAxis_2.BackColor = System.Drawing.Color.White
		Me._optAxis_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._optAxis_2.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me._optAxis_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optAxis.SetIndex(Me._optAxis_2, CType(2, Short))
		Me._optAxis_2.Location = New System.Drawing.Point(145, 15)
		Me._optAxis_2.Name = "_optAxis_2"
		Me._optAxis_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optAxis_2.Size = New System.Drawing.Size(72, 16)
		Me._optAxis_2.TabIndex = 9
		Me._optAxis_2.TabStop = True
		Me._optAxis_2.Text = "3 axis"
		Me._optAxis_2.UseVisualStyleBackColor = False
		'
		'_optAxis_3
		'
		Me._optAxis_3.BackColor = System.Drawing.Color.White
		Me._optAxis_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._optAxis_3.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me._optAxis_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optAxis.SetIndex(Me._optAxis_3, CType(3, Short))
		Me._optAxis_3.Location = New System.Drawing.Point(217, 15)
		Me._optAxis_3.Name = "_optAxis_3"
		Me._optAxis_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._optAxis_3.Size = New System.Drawing.Size(58, 16)
		Me._optAxis_3.TabIndex = 10
		Me._optAxis_3.TabStop = True
		Me._optAxis_3.Text = "4 axis"
		Me._optAxis_3.UseVisualStyleBackColor = False
		'
		'SingleAxis
		'
		Me.SingleAxis.BackColor = System.Drawing.Color.White
		Me.SingleAxis.Cursor = System.Windows.Forms.Cursors.Default
		Me.SingleAxis.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me.SingleAxis.ForeColor = System.Drawing.SystemColors.ControlText
		Me.SingleAxis.Location = New System.Drawing.Point(27, 52)
		Me.SingleAxis.Name = "SingleAxis"
		Me.SingleAxis.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.SingleAxis.Size = New System.Drawing.Size(95, 18)
		Me.SingleAxis.TabIndex = 32
		Me.SingleAxis.Text = "Servo"
		'
		'Label2
		'
		Me.Label2.BackColor = System.Drawing.Color.White
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me.Label2.ForeColor = System.Drawing.Color.Blue
		Me.Label2.Location = New System.Drawing.Point(26, 34)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(94, 13)
		Me.Label2.TabIndex = 31
		Me.Label2.Text = "1st Axis"
		'
		'_Label1_1
		'
		Me._Label1_1.BackColor = System.Drawing.Color.White
		Me._Label1_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_1.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me._Label1_1.ForeColor = System.Drawing.Color.Blue
		Me.Label1.SetIndex(Me._Label1_1, CType(1, Short))
		Me._Label1_1.Location = New System.Drawing.Point(142, 32)
		Me._Label1_1.Name = "_Label1_1"
		Me._Label1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_1.Size = New System.Drawing.Size(79, 16)
		Me._Label1_1.TabIndex = 30
		Me._Label1_1.Text = "2nd Axis"
		'
		'_Label1_2
		'
		Me._Label1_2.BackColor = System.Drawing.Color.White
		Me._Label1_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_2.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me._Label1_2.ForeColor = System.Drawing.Color.Blue
		Me.Label1.SetIndex(Me._Label1_2, CType(2, Short))
		Me._Label1_2.Location = New System.Drawing.Point(26, 69)
		Me._Label1_2.Name = "_Label1_2"
		Me._Label1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_2.Size = New System.Drawing.Size(79, 16)
		Me._Label1_2.TabIndex = 29
		Me._Label1_2.Text = "3rd Axis"
		'
		'_Label1_3
		'
		Me._Label1_3.BackColor = System.Drawing.Color.White
		Me._Label1_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_3.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me._Label1_3.ForeColor = System.Drawing.Color.Blue
		Me.Label1.SetIndex(Me._Label1_3, CType(3, Short))
		Me._Label1_3.Location = New System.Drawing.Point(144, 70)
		Me._Label1_3.Name = "_Label1_3"
		Me._Label1_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_3.Size = New System.Drawing.Size(79, 16)
		Me._Label1_3.TabIndex = 28
		Me._Label1_3.Text = "4th Axis"
		'
		'grpBOB
		'
		Me.grpBOB.Controls.Add(Me.chkBOB2)
		Me.grpBOB.Controls.Add(Me.chkBOB1)
		Me.grpBOB.Location = New System.Drawing.Point(64, 382)
		Me.grpBOB.Name = "grpBOB"
		Me.grpBOB.Size = New System.Drawing.Size(280, 66)
		Me.grpBOB.TabIndex = 57
		Me.grpBOB.TabStop = False
		Me.grpBOB.Text = "Break Out Board"
		Me.grpBOB.Visible = False
		'
		'chkBOB2
		'
		Me.chkBOB2.AutoSize = True
		Me.chkBOB2.Location = New System.Drawing.Point(6, 43)
		Me.chkBOB2.Name = "chkBOB2"
		Me.chkBOB2.Size = New System.Drawing.Size(144, 17)
		Me.chkBOB2.TabIndex = 1
		Me.chkBOB2.Text = "BOB2 SI Controller/Drive"
		Me.chkBOB2.UseVisualStyleBackColor = True
		'
		'chkBOB1
		'
		Me.chkBOB1.AutoSize = True
		Me.chkBOB1.Location = New System.Drawing.Point(6, 19)
		Me.chkBOB1.Name = "chkBOB1"
		Me.chkBOB1.Size = New System.Drawing.Size(100, 17)
		Me.chkBOB1.TabIndex = 0
		Me.chkBOB1.Text = "BOB1 DS Drive"
		Me.chkBOB1.UseVisualStyleBackColor = True
		'
		'MSCOptions
		'
		Me.MSCOptions.BackColor = System.Drawing.Color.White
		Me.MSCOptions.Controls.Add(Me.MSCInterface)
		Me.MSCOptions.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.MSCOptions.ForeColor = System.Drawing.Color.Blue
		Me.MSCOptions.Location = New System.Drawing.Point(64, 276)
		Me.MSCOptions.Name = "MSCOptions"
		Me.MSCOptions.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.MSCOptions.Size = New System.Drawing.Size(280, 49)
		Me.MSCOptions.TabIndex = 37
		Me.MSCOptions.TabStop = False
		Me.MSCOptions.Text = "Stepper Control"
		'
		'MSCInterface
		'
		Me.MSCInterface.BackColor = System.Drawing.Color.White
		Me.MSCInterface.Cursor = System.Windows.Forms.Cursors.Default
		Me.MSCInterface.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.MSCInterface.ForeColor = System.Drawing.SystemColors.ControlText
		Me.MSCInterface.Location = New System.Drawing.Point(23, 22)
		Me.MSCInterface.Name = "MSCInterface"
		Me.MSCInterface.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.MSCInterface.Size = New System.Drawing.Size(231, 19)
		Me.MSCInterface.TabIndex = 38
		Me.MSCInterface.Text = "MMI"
		Me.MSCInterface.UseVisualStyleBackColor = False
		'
		'Leadslbl
		'
		Me.Leadslbl.BackColor = System.Drawing.Color.White
		Me.Leadslbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.Leadslbl.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me.Leadslbl.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Leadslbl.Location = New System.Drawing.Point(327, 42)
		Me.Leadslbl.Name = "Leadslbl"
		Me.Leadslbl.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Leadslbl.Size = New System.Drawing.Size(45, 14)
		Me.Leadslbl.TabIndex = 45
		Me.Leadslbl.Text = "Leads"
		'
		'_Switcheslbl_0
		'
		Me._Switcheslbl_0.AutoSize = True
		Me._Switcheslbl_0.BackColor = System.Drawing.Color.White
		Me._Switcheslbl_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Switcheslbl_0.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me._Switcheslbl_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Switcheslbl.SetIndex(Me._Switcheslbl_0, CType(0, Short))
		Me._Switcheslbl_0.Location = New System.Drawing.Point(77, 42)
		Me._Switcheslbl_0.Name = "_Switcheslbl_0"
		Me._Switcheslbl_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Switcheslbl_0.Size = New System.Drawing.Size(49, 13)
		Me._Switcheslbl_0.TabIndex = 44
		Me._Switcheslbl_0.Text = "Switches"
		'
		'lblActuatorSelected
		'
		Me.lblActuatorSelected.AutoSize = True
		Me.lblActuatorSelected.BackColor = System.Drawing.Color.White
		Me.lblActuatorSelected.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblActuatorSelected.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me.lblActuatorSelected.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblActuatorSelected.Location = New System.Drawing.Point(61, 4)
		Me.lblActuatorSelected.Name = "lblActuatorSelected"
		Me.lblActuatorSelected.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblActuatorSelected.Size = New System.Drawing.Size(88, 13)
		Me.lblActuatorSelected.TabIndex = 42
		Me.lblActuatorSelected.Text = "Actuator Chosen"
		'
		'_Switcheslbl_1
		'
		Me._Switcheslbl_1.BackColor = System.Drawing.Color.White
		Me._Switcheslbl_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Switcheslbl_1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
		Me._Switcheslbl_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Switcheslbl.SetIndex(Me._Switcheslbl_1, CType(1, Short))
		Me._Switcheslbl_1.Location = New System.Drawing.Point(584, 9)
		Me._Switcheslbl_1.Name = "_Switcheslbl_1"
		Me._Switcheslbl_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Switcheslbl_1.Size = New System.Drawing.Size(60, 10)
		Me._Switcheslbl_1.TabIndex = 25
		Me._Switcheslbl_1.Text = "Switches"
		Me._Switcheslbl_1.Visible = False
		'
		'withalbl
		'
		Me.withalbl.BackColor = System.Drawing.Color.White
		Me.withalbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.withalbl.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me.withalbl.ForeColor = System.Drawing.SystemColors.ControlText
		Me.withalbl.Location = New System.Drawing.Point(290, 58)
		Me.withalbl.Name = "withalbl"
		Me.withalbl.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.withalbl.Size = New System.Drawing.Size(35, 22)
		Me.withalbl.TabIndex = 24
		Me.withalbl.Text = "with a"
		'
		'grpSwitches
		'
		Me.grpSwitches.BackColor = System.Drawing.Color.White
		Me.grpSwitches.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
		Me.grpSwitches.ForeColor = System.Drawing.Color.Blue
		Me.grpSwitches.Location = New System.Drawing.Point(63, 23)
		Me.grpSwitches.Name = "grpSwitches"
		Me.grpSwitches.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.grpSwitches.Size = New System.Drawing.Size(566, 117)
		Me.grpSwitches.TabIndex = 55
		Me.grpSwitches.TabStop = False
		Me.grpSwitches.Text = "Switches and Leads"
		'
		'grpARO
		'
		Me.grpARO.Controls.Add(Me.btnAntiRotate)
		Me.grpARO.Controls.Add(Me.btnNoAntiRotate)
		Me.grpARO.Location = New System.Drawing.Point(63, 23)
		Me.grpARO.Name = "grpARO"
		Me.grpARO.Size = New System.Drawing.Size(280, 71)
		Me.grpARO.TabIndex = 63
		Me.grpARO.TabStop = False
		Me.grpARO.Text = "Anti Rotate"
		'
		'btnAntiRotate
		'
		Me.btnAntiRotate.AutoSize = True
		Me.btnAntiRotate.Location = New System.Drawing.Point(6, 41)
		Me.btnAntiRotate.Name = "btnAntiRotate"
		Me.btnAntiRotate.Size = New System.Drawing.Size(78, 17)
		Me.btnAntiRotate.TabIndex = 3
		Me.btnAntiRotate.TabStop = True
		Me.btnAntiRotate.Text = "Anti Rotate"
		Me.btnAntiRotate.UseVisualStyleBackColor = True
		'
		'btnNoAntiRotate
		'
		Me.btnNoAntiRotate.AutoSize = True
		Me.btnNoAntiRotate.Location = New System.Drawing.Point(6, 17)
		Me.btnNoAntiRotate.Name = "btnNoAntiRotate"
		Me.btnNoAntiRotate.Size = New System.Drawing.Size(95, 17)
		Me.btnNoAntiRotate.TabIndex = 2
		Me.btnNoAntiRotate.TabStop = True
		Me.btnNoAntiRotate.Text = "No Anti Rotate"
		Me.btnNoAntiRotate.UseVisualStyleBackColor = True
		'
		'grpENC
		'
		Me.grpENC.Controls.Add(Me.chkENC)
		Me.grpENC.Location = New System.Drawing.Point(64, 330)
		Me.grpENC.Name = "grpENC"
		Me.grpENC.Size = New System.Drawing.Size(280, 46)
		Me.grpENC.TabIndex = 56
		Me.grpENC.TabStop = False
		Me.grpENC.Text = "Encoder"
		Me.grpENC.Visible = False
		'
		'chkENC
		'
		Me.chkENC.AutoSize = True
		Me.chkENC.Location = New System.Drawing.Point(6, 19)
		Me.chkENC.Name = "chkENC"
		Me.chkENC.Size = New System.Drawing.Size(190, 17)
		Me.chkENC.TabIndex = 0
		Me.chkENC.Text = "ENC, 2000 line encoder with cable"
		Me.chkENC.UseVisualStyleBackColor = True
		'
		'ICRCables
		'
		Me.ICRCables.Controls.Add(Me.ICRCableCNC0)
		Me.ICRCables.Controls.Add(Me.ICRCableCDC5)
		Me.ICRCables.Controls.Add(Me.ICRCableCDC1)
		Me.ICRCables.Controls.Add(Me.ICRCableCIP)
		Me.ICRCables.Controls.Add(Me.ICRCableCPS)
		Me.ICRCables.Location = New System.Drawing.Point(357, 172)
		Me.ICRCables.Name = "ICRCables"
		Me.ICRCables.Size = New System.Drawing.Size(272, 140)
		Me.ICRCables.TabIndex = 58
		Me.ICRCables.TabStop = False
		Me.ICRCables.Text = "Cables - SmartActuator"
		'
		'ICRCableCNC0
		'
		Me.ICRCableCNC0.AutoSize = True
		Me.ICRCableCNC0.Location = New System.Drawing.Point(7, 115)
		Me.ICRCableCNC0.Name = "ICRCableCNC0"
		Me.ICRCableCNC0.Size = New System.Drawing.Size(175, 17)
		Me.ICRCableCNC0.TabIndex = 4
		Me.ICRCableCNC0.Text = "CANopen/DeviceNet No Cable"
		Me.ICRCableCNC0.UseVisualStyleBackColor = True
		'
		'ICRCableCDC5
		'
		Me.ICRCableCDC5.AutoSize = True
		Me.ICRCableCDC5.Location = New System.Drawing.Point(7, 90)
		Me.ICRCableCDC5.Name = "ICRCableCDC5"
		Me.ICRCableCDC5.Size = New System.Drawing.Size(250, 17)
		Me.ICRCableCDC5.TabIndex = 3
		Me.ICRCableCDC5.Text = "5m CANopen/DeviceNet Communication Cable"
		Me.ICRCableCDC5.UseVisualStyleBackColor = True
		'
		'ICRCableCDC1
		'
		Me.ICRCableCDC1.AutoSize = True
		Me.ICRCableCDC1.Location = New System.Drawing.Point(7, 65)
		Me.ICRCableCDC1.Name = "ICRCableCDC1"
		Me.ICRCableCDC1.Size = New System.Drawing.Size(250, 17)
		Me.ICRCableCDC1.TabIndex = 2
		Me.ICRCableCDC1.Text = "1m CANopen/DeviceNet Communication Cable"
		Me.ICRCableCDC1.UseVisualStyleBackColor = True
		'
		'ICRCableCIP
		'
		Me.ICRCableCIP.AutoSize = True
		Me.ICRCableCIP.Location = New System.Drawing.Point(7, 40)
		Me.ICRCableCIP.Name = "ICRCableCIP"
		Me.ICRCableCIP.Size = New System.Drawing.Size(174, 17)
		Me.ICRCableCIP.TabIndex = 1
		Me.ICRCableCIP.Text = "CIP: IP65 Cables, power & signal"
		Me.ICRCableCIP.UseVisualStyleBackColor = True
		'
		'ICRCableCPS
		'
		Me.ICRCableCPS.AutoSize = True
		Me.ICRCableCPS.Location = New System.Drawing.Point(7, 15)
		Me.ICRCableCPS.Name = "ICRCableCPS"
		Me.ICRCableCPS.Size = New System.Drawing.Size(199, 17)
		Me.ICRCableCPS.TabIndex = 0
		Me.ICRCableCPS.Text = "CPS: Standard Cables, power & signal"
		Me.ICRCableCPS.UseVisualStyleBackColor = True
		'
		'ICRBrake
		'
		Me.ICRBrake.Controls.Add(Me.ICRBrakeSAB)
		Me.ICRBrake.Location = New System.Drawing.Point(357, 319)
		Me.ICRBrake.Name = "ICRBrake"
		Me.ICRBrake.Size = New System.Drawing.Size(272, 56)
		Me.ICRBrake.TabIndex = 59
		Me.ICRBrake.TabStop = False
		Me.ICRBrake.Text = "Brake Option - Smart Acuator"
		'
		'ICRBrakeSAB
		'
		Me.ICRBrakeSAB.AutoSize = True
		Me.ICRBrakeSAB.Location = New System.Drawing.Point(7, 20)
		Me.ICRBrakeSAB.Name = "ICRBrakeSAB"
		Me.ICRBrakeSAB.Size = New System.Drawing.Size(125, 17)
		Me.ICRBrakeSAB.TabIndex = 0
		Me.ICRBrakeSAB.Text = "Spring Applied Brake"
		Me.ICRBrakeSAB.UseVisualStyleBackColor = True
		'
		'ICRDriveType
		'
		Me.ICRDriveType.Controls.Add(Me.ICRDriveProg)
		Me.ICRDriveType.Controls.Add(Me.ICRDriveBasic)
		Me.ICRDriveType.Location = New System.Drawing.Point(64, 172)
		Me.ICRDriveType.Name = "ICRDriveType"
		Me.ICRDriveType.Size = New System.Drawing.Size(280, 71)
		Me.ICRDriveType.TabIndex = 60
		Me.ICRDriveType.TabStop = False
		Me.ICRDriveType.Text = "Drive Type"
		'
		'ICRDriveProg
		'
		Me.ICRDriveProg.AutoSize = True
		Me.ICRDriveProg.Location = New System.Drawing.Point(7, 45)
		Me.ICRDriveProg.Name = "ICRDriveProg"
		Me.ICRDriveProg.Size = New System.Drawing.Size(45, 17)
		Me.ICRDriveProg.TabIndex = 1
		Me.ICRDriveProg.TabStop = True
		Me.ICRDriveProg.Text = "Plus"
		Me.ICRDriveProg.UseVisualStyleBackColor = True
		'
		'ICRDriveBasic
		'
		Me.ICRDriveBasic.AutoSize = True
		Me.ICRDriveBasic.Location = New System.Drawing.Point(7, 20)
		Me.ICRDriveBasic.Name = "ICRDriveBasic"
		Me.ICRDriveBasic.Size = New System.Drawing.Size(51, 17)
		Me.ICRDriveBasic.TabIndex = 0
		Me.ICRDriveBasic.TabStop = True
		Me.ICRDriveBasic.Text = "Basic"
		Me.ICRDriveBasic.UseVisualStyleBackColor = True
		'
		'ICRIPOption
		'
		Me.ICRIPOption.Controls.Add(Me.ICRIP)
		Me.ICRIPOption.Controls.Add(Me.ICRNoIP)
		Me.ICRIPOption.Location = New System.Drawing.Point(64, 250)
		Me.ICRIPOption.Name = "ICRIPOption"
		Me.ICRIPOption.Size = New System.Drawing.Size(280, 71)
		Me.ICRIPOption.TabIndex = 61
		Me.ICRIPOption.TabStop = False
		Me.ICRIPOption.Text = "IP Option"
		'
		'ICRIP
		'
		Me.ICRIP.AutoSize = True
		Me.ICRIP.Location = New System.Drawing.Point(7, 45)
		Me.ICRIP.Name = "ICRIP"
		Me.ICRIP.Size = New System.Drawing.Size(47, 17)
		Me.ICRIP.TabIndex = 1
		Me.ICRIP.TabStop = True
		Me.ICRIP.Text = "IP65"
		Me.ICRIP.UseVisualStyleBackColor = True
		'
		'ICRNoIP
		'
		Me.ICRNoIP.AutoSize = True
		Me.ICRNoIP.Location = New System.Drawing.Point(7, 20)
		Me.ICRNoIP.Name = "ICRNoIP"
		Me.ICRNoIP.Size = New System.Drawing.Size(99, 17)
		Me.ICRNoIP.TabIndex = 0
		Me.ICRNoIP.TabStop = True
		Me.ICRNoIP.Text = "Standard (IP40)"
		Me.ICRNoIP.UseVisualStyleBackColor = True
		'
		'grpIMAMotorEncoderBrake
		'
		Me.grpIMAMotorEncoderBrake.Controls.Add(Me.grpIMACables)
		Me.grpIMAMotorEncoderBrake.Controls.Add(Me.grpIMAEncoder)
		Me.grpIMAMotorEncoderBrake.Controls.Add(Me.chkIMABrake)
		Me.grpIMAMotorEncoderBrake.Controls.Add(Me.grpIMAMotor)
		Me.grpIMAMotorEncoderBrake.Location = New System.Drawing.Point(357, 23)
		Me.grpIMAMotorEncoderBrake.Name = "grpIMAMotorEncoderBrake"
		Me.grpIMAMotorEncoderBrake.Size = New System.Drawing.Size(272, 425)
		Me.grpIMAMotorEncoderBrake.TabIndex = 62
		Me.grpIMAMotorEncoderBrake.TabStop = False
		Me.grpIMAMotorEncoderBrake.Text = "Motor Connectors/Encoder/Brake"
		Me.grpIMAMotorEncoderBrake.Visible = False
		'
		'grpIMACables
		'
		Me.grpIMACables.Controls.Add(Me.chkIMACR6)
		Me.grpIMACables.Location = New System.Drawing.Point(5, 364)
		Me.grpIMACables.Name = "grpIMACables"
		Me.grpIMACables.Size = New System.Drawing.Size(262, 54)
		Me.grpIMACables.TabIndex = 3
		Me.grpIMACables.TabStop = False
		Me.grpIMACables.Text = "Cables"
		'
		'chkIMACR6
		'
		Me.chkIMACR6.AutoSize = True
		Me.chkIMACR6.Location = New System.Drawing.Point(7, 17)
		Me.chkIMACR6.Name = "chkIMACR6"
		Me.chkIMACR6.Size = New System.Drawing.Size(219, 17)
		Me.chkIMACR6.TabIndex = 0
		Me.chkIMACR6.Text = "Fenlenex Standard 6m flying lead cables"
		Me.chkIMACR6.UseVisualStyleBackColor = True
		'
		'grpIMAEncoder
		'
		Me.grpIMAEncoder.Controls.Add(Me.btnIMAA1)
		Me.grpIMAEncoder.Controls.Add(Me.btnIMAR1)
		Me.grpIMAEncoder.Controls.Add(Me.btnIMAD1)
		Me.grpIMAEncoder.Location = New System.Drawing.Point(5, 162)
		Me.grpIMAEncoder.Name = "grpIMAEncoder"
		Me.grpIMAEncoder.Size = New System.Drawing.Size(262, 100)
		Me.grpIMAEncoder.TabIndex = 2
		Me.grpIMAEncoder.TabStop = False
		Me.grpIMAEncoder.Text = "Encoder"
		'
		'btnIMAA1
		'
		Me.btnIMAA1.AutoSize = True
		Me.btnIMAA1.Location = New System.Drawing.Point(7, 45)
		Me.btnIMAA1.Name = "btnIMAA1"
		Me.btnIMAA1.Size = New System.Drawing.Size(214, 17)
		Me.btnIMAA1.TabIndex = 2
		Me.btnIMAA1.TabStop = True
		Me.btnIMAA1.Text = "Stegmann Hiperface Multi-turn ABS (A1)"
		Me.btnIMAA1.UseVisualStyleBackColor = True
		'
		'btnIMAR1
		'
		Me.btnIMAR1.AutoSize = True
		Me.btnIMAR1.Location = New System.Drawing.Point(7, 70)
		Me.btnIMAR1.Name = "btnIMAR1"
		Me.btnIMAR1.Size = New System.Drawing.Size(115, 17)
		Me.btnIMAR1.TabIndex = 1
		Me.btnIMAR1.TabStop = True
		Me.btnIMAR1.Text = "Resolver BRX (R1)"
		Me.btnIMAR1.UseVisualStyleBackColor = True
		'
		'btnIMAD1
		'
		Me.btnIMAD1.AutoSize = True
		Me.btnIMAD1.Location = New System.Drawing.Point(7, 20)
		Me.btnIMAD1.Name = "btnIMAD1"
		Me.btnIMAD1.Size = New System.Drawing.Size(183, 17)
		Me.btnIMAD1.TabIndex = 0
		Me.btnIMAD1.TabStop = True
		Me.btnIMAD1.Text = "Digital Quadrature 2000 Line (D1)"
		Me.btnIMAD1.UseVisualStyleBackColor = True
		'
		'chkIMABrake
		'
		Me.chkIMABrake.AutoSize = True
		Me.chkIMABrake.Location = New System.Drawing.Point(5, 267)
		Me.chkIMABrake.Name = "chkIMABrake"
		Me.chkIMABrake.Size = New System.Drawing.Size(54, 17)
		Me.chkIMABrake.TabIndex = 1
		Me.chkIMABrake.Text = "Brake"
		Me.chkIMABrake.UseVisualStyleBackColor = True
		'
		'grpIMAMotor
		'
		Me.grpIMAMotor.Controls.Add(Me.btnIMADL1)
		Me.grpIMAMotor.Controls.Add(Me.btnIMADE2)
		Me.grpIMAMotor.Controls.Add(Me.btnIMADE1)
		Me.grpIMAMotor.Controls.Add(Me.btnIMADB1)
		Me.grpIMAMotor.Controls.Add(Me.btnIMADT1)
		Me.grpIMAMotor.Location = New System.Drawing.Point(5, 20)
		Me.grpIMAMotor.Name = "grpIMAMotor"
		Me.grpIMAMotor.Size = New System.Drawing.Size(262, 138)
		Me.grpIMAMotor.TabIndex = 0
		Me.grpIMAMotor.TabStop = False
		Me.grpIMAMotor.Text = "Motor Connector"
		'
		'btnIMADL1
		'
		Me.btnIMADL1.AutoSize = True
		Me.btnIMADL1.Location = New System.Drawing.Point(7, 114)
		Me.btnIMADL1.Name = "btnIMADL1"
		Me.btnIMADL1.Size = New System.Drawing.Size(141, 17)
		Me.btnIMADL1.TabIndex = 4
		Me.btnIMADL1.TabStop = True
		Me.btnIMADL1.Text = "Lenze MCS Series (DL1)"
		Me.btnIMADL1.UseVisualStyleBackColor = True
		'
		'btnIMADE2
		'
		Me.btnIMADE2.AutoSize = True
		Me.btnIMADE2.Location = New System.Drawing.Point(7, 91)
		Me.btnIMADE2.Name = "btnIMADE2"
		Me.btnIMADE2.Size = New System.Drawing.Size(146, 17)
		Me.btnIMADE2.TabIndex = 3
		Me.btnIMADE2.TabStop = True
		Me.btnIMADE2.Text = "Emerson NT Series (DE2)"
		Me.btnIMADE2.UseVisualStyleBackColor = True
		'
		'btnIMADE1
		'
		Me.btnIMADE1.AutoSize = True
		Me.btnIMADE1.Location = New System.Drawing.Point(7, 66)
		Me.btnIMADE1.Name = "btnIMADE1"
		Me.btnIMADE1.Size = New System.Drawing.Size(146, 17)
		Me.btnIMADE1.TabIndex = 2
		Me.btnIMADE1.TabStop = True
		Me.btnIMADE1.Text = "Emerson FM Series (DE1)"
		Me.btnIMADE1.UseVisualStyleBackColor = True
		'
		'btnIMADB1
		'
		Me.btnIMADB1.AutoSize = True
		Me.btnIMADB1.Location = New System.Drawing.Point(7, 41)
		Me.btnIMADB1.Name = "btnIMADB1"
		Me.btnIMADB1.Size = New System.Drawing.Size(183, 17)
		Me.btnIMADB1.TabIndex = 1
		Me.btnIMADB1.TabStop = True
		Me.btnIMADB1.Text = "Bosch Rexroth MSK Series (DB1)"
		Me.btnIMADB1.UseVisualStyleBackColor = True
		'
		'btnIMADT1
		'
		Me.btnIMADT1.AutoSize = True
		Me.btnIMADT1.Location = New System.Drawing.Point(7, 16)
		Me.btnIMADT1.Name = "btnIMADT1"
		Me.btnIMADT1.Size = New System.Drawing.Size(147, 17)
		Me.btnIMADT1.TabIndex = 0
		Me.btnIMADT1.TabStop = True
		Me.btnIMADT1.Text = "Fenlenex Standard (DT1)"
		Me.btnIMADT1.UseVisualStyleBackColor = True
		'
		'chkERDGD2
		'
		Me.chkERDGD2.BackColor = System.Drawing.Color.White
		Me.chkERDGD2.Cursor = System.Windows.Forms.Cursors.Default
		Me.chkERDGD2.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me.chkERDGD2.ForeColor = System.Drawing.Color.Black
		Me.chkERDGD2.Location = New System.Drawing.Point(63, 140)
		Me.chkERDGD2.Name = "chkERDGD2"
		Me.chkERDGD2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkERDGD2.Size = New System.Drawing.Size(258, 27)
		Me.chkERDGD2.TabIndex = 64
		Me.chkERDGD2.Text = "GD2 - Actuator Guide"
		Me.chkERDGD2.UseVisualStyleBackColor = False
		Me.chkERDGD2.Visible = False
		'
		'grpERDIEC
		'
		Me.grpERDIEC.Controls.Add(Me.chkIEC3)
		Me.grpERDIEC.Controls.Add(Me.chkIEC2)
		Me.grpERDIEC.Controls.Add(Me.chkIEC1)
		Me.grpERDIEC.Location = New System.Drawing.Point(64, 165)
		Me.grpERDIEC.Name = "grpERDIEC"
		Me.grpERDIEC.Size = New System.Drawing.Size(280, 85)
		Me.grpERDIEC.TabIndex = 61
		Me.grpERDIEC.TabStop = False
		Me.grpERDIEC.Text = "IEC Motor Mount"
		Me.grpERDIEC.Visible = False
		'
		'chkIEC3
		'
		Me.chkIEC3.AutoSize = True
		Me.chkIEC3.Location = New System.Drawing.Point(7, 57)
		Me.chkIEC3.Name = "chkIEC3"
		Me.chkIEC3.Size = New System.Drawing.Size(189, 17)
		Me.chkIEC3.TabIndex = 2
		Me.chkIEC3.Text = "IEC3 - 60mm B.C., 13mm shaft dia."
		Me.chkIEC3.UseVisualStyleBackColor = True
		'
		'chkIEC2
		'
		Me.chkIEC2.AutoSize = True
		Me.chkIEC2.Location = New System.Drawing.Point(7, 37)
		Me.chkIEC2.Name = "chkIEC2"
		Me.chkIEC2.Size = New System.Drawing.Size(189, 17)
		Me.chkIEC2.TabIndex = 1
		Me.chkIEC2.Text = "IEC2 - 60mm B.C., 12mm shaft dia."
		Me.chkIEC2.UseVisualStyleBackColor = True
		'
		'chkIEC1
		'
		Me.chkIEC1.AutoSize = True
		Me.chkIEC1.Location = New System.Drawing.Point(7, 17)
		Me.chkIEC1.Name = "chkIEC1"
		Me.chkIEC1.Size = New System.Drawing.Size(189, 17)
		Me.chkIEC1.TabIndex = 0
		Me.chkIEC1.Text = "IEC1 - 60mm B.C., 11mm shaft dia."
		Me.chkIEC1.UseVisualStyleBackColor = True
		'
		'grpACS
		'
		Me.grpACS.Controls.Add(Me.chkACSStarterKit)
		Me.grpACS.Controls.Add(Me.chkACSDriveContr)
		Me.grpACS.Controls.Add(Me.grpACSMotorCables)
		Me.grpACS.Controls.Add(Me.grpACSEncoderCables)
		Me.grpACS.Controls.Add(Me.grpACSIOCables)
		Me.grpACS.Location = New System.Drawing.Point(357, 140)
		Me.grpACS.Name = "grpACS"
		Me.grpACS.Size = New System.Drawing.Size(272, 322)
		Me.grpACS.TabIndex = 65
		Me.grpACS.TabStop = False
		Me.grpACS.Text = "ACS and Cables"
		Me.grpACS.Visible = False
		'
		'chkACSStarterKit
		'
		Me.chkACSStarterKit.AutoSize = True
		Me.chkACSStarterKit.Location = New System.Drawing.Point(14, 247)
		Me.chkACSStarterKit.Name = "chkACSStarterKit"
		Me.chkACSStarterKit.Size = New System.Drawing.Size(235, 43)
		Me.chkACSStarterKit.TabIndex = 3
		Me.chkACSStarterKit.Text = "Starter Kit (includes RJ12 cable; D-Sub to " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "RJ converter; USB to RS232 converter and " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Fenlenex Motion Interface CD)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
		Me.chkACSStarterKit.UseVisualStyleBackColor = True
		'
		'chkACSDriveContr
		'
		Me.chkACSDriveContr.AutoSize = True
		Me.chkACSDriveContr.Location = New System.Drawing.Point(12, 20)
		Me.chkACSDriveContr.Name = "chkACSDriveContr"
		Me.chkACSDriveContr.Size = New System.Drawing.Size(164, 17)
		Me.chkACSDriveContr.TabIndex = 2
		Me.chkACSDriveContr.Text = "ACS Stepper Drive/Controller"
		Me.chkACSDriveContr.UseVisualStyleBackColor = True
		'
		'grpACSMotorCables
		'
		Me.grpACSMotorCables.Controls.Add(Me.chkACSMotorCable5m)
		Me.grpACSMotorCables.Controls.Add(Me.chkACSMotorCable3m)
		Me.grpACSMotorCables.Location = New System.Drawing.Point(7, 44)
		Me.grpACSMotorCables.Name = "grpACSMotorCables"
		Me.grpACSMotorCables.Size = New System.Drawing.Size(200, 62)
		Me.grpACSMotorCables.TabIndex = 1
		Me.grpACSMotorCables.TabStop = False
		Me.grpACSMotorCables.Text = "Motor Power Cables"
		'
		'chkACSMotorCable5m
		'
		Me.chkACSMotorCable5m.AutoSize = True
		Me.chkACSMotorCable5m.Location = New System.Drawing.Point(7, 38)
		Me.chkACSMotorCable5m.Name = "chkACSMotorCable5m"
		Me.chkACSMotorCable5m.Size = New System.Drawing.Size(139, 17)
		Me.chkACSMotorCable5m.TabIndex = 1
		Me.chkACSMotorCable5m.Text = "Motor Power Cable (5m)"
		Me.chkACSMotorCable5m.UseVisualStyleBackColor = True
		'
		'chkACSMotorCable3m
		'
		Me.chkACSMotorCable3m.AutoSize = True
		Me.chkACSMotorCable3m.Location = New System.Drawing.Point(7, 20)
		Me.chkACSMotorCable3m.Name = "chkACSMotorCable3m"
		Me.chkACSMotorCable3m.Size = New System.Drawing.Size(139, 17)
		Me.chkACSMotorCable3m.TabIndex = 0
		Me.chkACSMotorCable3m.Text = "Motor Power Cable (3m)"
		Me.chkACSMotorCable3m.UseVisualStyleBackColor = True
		'
		'grpACSEncoderCables
		'
		Me.grpACSEncoderCables.Controls.Add(Me.chkACSEncoderCable5m)
		Me.grpACSEncoderCables.Controls.Add(Me.chkACSEncoderCable3m)
		Me.grpACSEncoderCables.Location = New System.Drawing.Point(6, 113)
		Me.grpACSEncoderCables.Name = "grpACSEncoderCables"
		Me.grpACSEncoderCables.Size = New System.Drawing.Size(200, 62)
		Me.grpACSEncoderCables.TabIndex = 1
		Me.grpACSEncoderCables.TabStop = False
		Me.grpACSEncoderCables.Text = "Encoder Cables"
		'
		'chkACSEncoderCable5m
		'
		Me.chkACSEncoderCable5m.AutoSize = True
		Me.chkACSEncoderCable5m.Location = New System.Drawing.Point(7, 36)
		Me.chkACSEncoderCable5m.Name = "chkACSEncoderCable5m"
		Me.chkACSEncoderCable5m.Size = New System.Drawing.Size(119, 17)
		Me.chkACSEncoderCable5m.TabIndex = 1
		Me.chkACSEncoderCable5m.Text = "Encoder Cable (5m)"
		Me.chkACSEncoderCable5m.UseVisualStyleBackColor = True
		'
		'chkACSEncoderCable3m
		'
		Me.chkACSEncoderCable3m.AutoSize = True
		Me.chkACSEncoderCable3m.Location = New System.Drawing.Point(7, 15)
		Me.chkACSEncoderCable3m.Name = "chkACSEncoderCable3m"
		Me.chkACSEncoderCable3m.Size = New System.Drawing.Size(119, 17)
		Me.chkACSEncoderCable3m.TabIndex = 0
		Me.chkACSEncoderCable3m.Text = "Encoder Cable (3m)"
		Me.chkACSEncoderCable3m.UseVisualStyleBackColor = True
		'
		'grpACSIOCables
		'
		Me.grpACSIOCables.Controls.Add(Me.chkACSIOCable5m)
		Me.grpACSIOCables.Controls.Add(Me.chkACSIOCable3m)
		Me.grpACSIOCables.Location = New System.Drawing.Point(7, 181)
		Me.grpACSIOCables.Name = "grpACSIOCables"
		Me.grpACSIOCables.Size = New System.Drawing.Size(200, 62)
		Me.grpACSIOCables.TabIndex = 1
		Me.grpACSIOCables.TabStop = False
		Me.grpACSIOCables.Text = "I/O Cables"
		'
		'chkACSIOCable5m
		'
		Me.chkACSIOCable5m.AutoSize = True
		Me.chkACSIOCable5m.Location = New System.Drawing.Point(7, 38)
		Me.chkACSIOCable5m.Name = "chkACSIOCable5m"
		Me.chkACSIOCable5m.Size = New System.Drawing.Size(95, 17)
		Me.chkACSIOCable5m.TabIndex = 1
		Me.chkACSIOCable5m.Text = "I/O Cable (5m)"
		Me.chkACSIOCable5m.UseVisualStyleBackColor = True
		'
		'chkACSIOCable3m
		'
		Me.chkACSIOCable3m.AutoSize = True
		Me.chkACSIOCable3m.Location = New System.Drawing.Point(7, 16)
		Me.chkACSIOCable3m.Name = "chkACSIOCable3m"
		Me.chkACSIOCable3m.Size = New System.Drawing.Size(95, 17)
		Me.chkACSIOCable3m.TabIndex = 0
		Me.chkACSIOCable3m.Text = "I/O Cable (3m)"
		Me.chkACSIOCable3m.UseVisualStyleBackColor = True
		'
		'ElSwandOpt
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.White
		Me.ClientSize = New System.Drawing.Size(694, 465)
		Me.ControlBox = False
		Me.Controls.Add(Me.grpACS)
		Me.Controls.Add(Me.grpERDIEC)
		Me.Controls.Add(Me.chkERDGD2)
		Me.Controls.Add(Me.grpARO)
		Me.Controls.Add(Me.grpIMAMotorEncoderBrake)
		Me.Controls.Add(Me.ICRIPOption)
		Me.Controls.Add(Me.ICRDriveType)
		Me.Controls.Add(Me.ICRBrake)
		Me.Controls.Add(Me.ICRCables)
		Me.Controls.Add(Me.grpBOB)
		Me.Controls.Add(Me.grpENC)
		Me.Controls.Add(Me.TypeController)
		Me.Controls.Add(Me.SSCOptions)
		Me.Controls.Add(Me.APFOptions)
		Me.Controls.Add(Me.Special)
		Me.Controls.Add(Me.chkAPF)
		Me.Controls.Add(Me.SensorPak)
		Me.Controls.Add(Me.RS232)
		Me.Controls.Add(Me.AxiomCabling)
		Me.Controls.Add(Me.SwitchSelection)
		Me.Controls.Add(Me.LeadTypes)
		Me.Controls.Add(Me.SwitchesAdded)
		Me.Controls.Add(Me.AddSwitch)
		Me.Controls.Add(Me.RemoveSwitch)
		Me.Controls.Add(Me.MSCOptions)
		Me.Controls.Add(Me.Leadslbl)
		Me.Controls.Add(Me._Switcheslbl_0)
		Me.Controls.Add(Me.lblActuatorSelected)
		Me.Controls.Add(Me._Switcheslbl_1)
		Me.Controls.Add(Me.withalbl)
		Me.Controls.Add(Me.grpSwitches)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(3, 22)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "ElSwandOpt"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Switches, Controllers, Cables"
		Me.APFOptions.ResumeLayout(False)
		Me.Special.ResumeLayout(False)
		Me.Special.PerformLayout()
		Me.AxiomCabling.ResumeLayout(False)
		Me.TypeController.ResumeLayout(False)
		Me.SSCOptions.ResumeLayout(False)
		Me.grpBOB.ResumeLayout(False)
		Me.grpBOB.PerformLayout()
		Me.MSCOptions.ResumeLayout(False)
		CType(Me.Controller, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Switcheslbl, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.axisCfg, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.btnLen, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.optAxis, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.rbAPFVolt, System.ComponentModel.ISupportInitialize).EndInit()
		Me.grpARO.ResumeLayout(False)
		Me.grpARO.PerformLayout()
		Me.grpENC.ResumeLayout(False)
		Me.grpENC.PerformLayout()
		Me.ICRCables.ResumeLayout(False)
		Me.ICRCables.PerformLayout()
		Me.ICRBrake.ResumeLayout(False)
		Me.ICRBrake.PerformLayout()
		Me.ICRDriveType.ResumeLayout(False)
		Me.ICRDriveType.PerformLayout()
		Me.ICRIPOption.ResumeLayout(False)
		Me.ICRIPOption.PerformLayout()
		Me.grpIMAMotorEncoderBrake.ResumeLayout(False)
		Me.grpIMAMotorEncoderBrake.PerformLayout()
		Me.grpIMACables.ResumeLayout(False)
		Me.grpIMACables.PerformLayout()
		Me.grpIMAEncoder.ResumeLayout(False)
		Me.grpIMAEncoder.PerformLayout()
		Me.grpIMAMotor.ResumeLayout(False)
		Me.grpIMAMotor.PerformLayout()
		Me.grpERDIEC.ResumeLayout(False)
		Me.grpERDIEC.PerformLayout()
		Me.grpACS.ResumeLayout(False)
		Me.grpACS.PerformLayout()
		Me.grpACSMotorCables.ResumeLayout(False)
		Me.grpACSMotorCables.PerformLayout()
		Me.grpACSEncoderCables.ResumeLayout(False)
		Me.grpACSEncoderCables.PerformLayout()
		Me.grpACSIOCables.ResumeLayout(False)
		Me.grpACSIOCables.PerformLayout()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
#End Region 
End Class
