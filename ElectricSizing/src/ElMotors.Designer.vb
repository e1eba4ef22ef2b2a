Imports Microsoft.VisualBasic.Compatibility
Partial Class ElMotors
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ElMotors))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me._MountOption_0 = New System.Windows.Forms.CheckBox
		Me._MountOption_1 = New System.Windows.Forms.CheckBox
		Me._MotorType_0 = New System.Windows.Forms.CheckBox
		Me._MotorType_1 = New System.Windows.Forms.CheckBox
		Me._MotorType_2 = New System.Windows.Forms.CheckBox
		Me._MotorType_3 = New System.Windows.Forms.CheckBox
		Me._DriveVoltage_3 = New System.Windows.Forms.CheckBox
		Me._DriveVoltage_2 = New System.Windows.Forms.CheckBox
		Me._DriveVoltage_1 = New System.Windows.Forms.CheckBox
		Me._DriveVoltage_0 = New System.Windows.Forms.CheckBox
		Me.MotorTypeFrame = New System.Windows.Forms.GroupBox
		Me.grpERDCan = New System.Windows.Forms.GroupBox
		Me.btnCan = New System.Windows.Forms.RadioButton
		Me.btnNoCan = New System.Windows.Forms.RadioButton
		Me.grpVoltDC = New System.Windows.Forms.GroupBox
		Me._DriveVoltage_4 = New System.Windows.Forms.CheckBox
		Me._DriveVoltage_5 = New System.Windows.Forms.CheckBox
		Me._MotorType_4 = New System.Windows.Forms.CheckBox
		Me.Label3 = New System.Windows.Forms.Label
		Me.VoltOther = New System.Windows.Forms.Label
		Me.grpBrushlessVoltages = New System.Windows.Forms.GroupBox
		Me.BrushlessVoltages = New System.Windows.Forms.Panel
		Me._DriveVoltage_6 = New System.Windows.Forms.CheckBox
		Me.NotOurMotor = New System.Windows.Forms.GroupBox
		Me._NonMotorMount_2 = New System.Windows.Forms.RadioButton
		Me._NonMotorMount_1 = New System.Windows.Forms.RadioButton
		Me._NonMotorMount_0 = New System.Windows.Forms.RadioButton
		Me.MotorMountFrame = New System.Windows.Forms.GroupBox
		Me.MotorOption = New System.Windows.Forms.GroupBox
		Me.ERDWarning = New System.Windows.Forms.Label
		Me.NoMotor = New System.Windows.Forms.RadioButton
		Me.IncludeMotor = New System.Windows.Forms.RadioButton
		Me.InertiaRatios = New System.Windows.Forms.GroupBox
		Me.HighICRIM = New System.Windows.Forms.TextBox
		Me.LowICRIM = New System.Windows.Forms.TextBox
		Me.lblICR = New System.Windows.Forms.Label
		Me.HighServoIM = New System.Windows.Forms.TextBox
		Me.HighStepIM = New System.Windows.Forms.TextBox
		Me.LowStepIM = New System.Windows.Forms.TextBox
		Me.LowServoIM = New System.Windows.Forms.TextBox
		Me.InertiaMessage = New System.Windows.Forms.Label
		Me.lblStepper = New System.Windows.Forms.Label
		Me.lblServo = New System.Windows.Forms.Label
		Me._Label1_4 = New System.Windows.Forms.Label
		Me.Line1 = New System.Windows.Forms.Label
		Me._Label2_2 = New System.Windows.Forms.Label
		Me._Label2_0 = New System.Windows.Forms.Label
		Me._Label1_3 = New System.Windows.Forms.Label
		Me._Label1_1 = New System.Windows.Forms.Label
		Me._Label1_0 = New System.Windows.Forms.Label
		Me.TorqueMargins = New System.Windows.Forms.GroupBox
		Me.tmICR = New System.Windows.Forms.Label
		Me.ICRTM = New System.Windows.Forms.TextBox
		Me.BrushTM = New System.Windows.Forms.TextBox
		Me.StepperTM = New System.Windows.Forms.TextBox
		Me.MountWarning = New System.Windows.Forms.Label
		Me.BrushlessTM = New System.Windows.Forms.TextBox
		Me.MarginMessage = New System.Windows.Forms.Label
		Me.tmDC = New System.Windows.Forms.Label
		Me.tmStepper = New System.Windows.Forms.Label
		Me.tmServo = New System.Windows.Forms.Label
		Me.FrameType = New System.Windows.Forms.Label
		Me.DriveVoltage = New AxfpBooleanArray.AxfpBooleanArray(Me.components)
		Me.Label1 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
		Me.MotorType = New AxfpBooleanArray.AxfpBooleanArray(Me.components)
		Me.MountOption = New AxfpBooleanArray.AxfpBooleanArray(Me.components)
		Me.Label2 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
		Me.NonMotorMount = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
		Me.MotorTypeFrame.SuspendLayout()
		Me.grpERDCan.SuspendLayout()
		Me.grpVoltDC.SuspendLayout()
		Me.grpBrushlessVoltages.SuspendLayout()
		Me.BrushlessVoltages.SuspendLayout()
		Me.NotOurMotor.SuspendLayout()
		Me.MotorMountFrame.SuspendLayout()
		Me.MotorOption.SuspendLayout()
		Me.InertiaRatios.SuspendLayout()
		Me.TorqueMargins.SuspendLayout()
		CType(Me.DriveVoltage, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.MotorType, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.MountOption, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.NonMotorMount, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'_MountOption_0
		'
		Me._MountOption_0.BackColor = System.Drawing.Color.White
		Me._MountOption_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._MountOption_0.Font = New System.Drawing.Font("Tahoma", 8!)
		Me._MountOption_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._MountOption_0.Location = New System.Drawing.Point(56, 23)
		Me._MountOption_0.Name = "_MountOption_0"
		Me._MountOption_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._MountOption_0.Size = New System.Drawing.Size(81, 17)
		Me._MountOption_0.TabIndex = 6
		Me._MountOption_0.Text = "Inline"
		Me.ToolTip1.SetToolTip(Me._MountOption_0, "Gearheads included here")
		Me._MountOption_0.UseVisualStyleBackColor = False
		'
		'_MountOption_1
		'
		Me._MountOption_1.BackColor = System.Drawing.Color.White
		Me._MountOption_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._MountOption_1.Font = New System.Drawing.Font("Tahoma", 8!)
		Me._MountOption_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._MountOption_1.Location = New System.Drawing.Point(328, 23)
		Me._MountOption_1.Name = "_MountOption_1"
		Me._MountOption_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._MountOption_1.Size = New System.Drawing.Size(151, 17)
		Me._MountOption_1.TabIndex = 7
		Me._MountOption_1.Text = "Timing Belt Reduction"
		Me.ToolTip1.SetToolTip(Me._MountOption_1, "Reverse Parallel for Screw")
		Me._MountOption_1.UseVisualStyleBackColor = False
		'
		'_MotorType_0
		'
		Me._MotorType_0.BackColor = System.Drawing.Color.White
		Me._MotorType_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._MotorType_0.Font = New System.Drawing.Font("Tahoma", 8!)
		Me._MotorType_0.ForeColor = System.Drawing.Color.Red
		Me._MotorType_0.Location = New System.Drawing.Point(11, 14)
		Me._MotorType_0.Name = "_MotorType_0"
		Me._MotorType_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._MotorType_0.Size = New System.Drawing.Size(109, 17)
		Me._MotorType_0.TabIndex = 8
		Me._MotorType_0.Text = "Brushless Servo"
		Me.ToolTip1.SetToolTip(Me._MotorType_0, "High Torque, High Speed, Closed Loop")
		Me._MotorType_0.UseVisualStyleBackColor = False
		'
		'_MotorType_1
		'
		Me._MotorType_1.BackColor = System.Drawing.Color.White
		Me._MotorType_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._MotorType_1.Font = New System.Drawing.Font("Tahoma", 8!)
		Me._MotorType_1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me._MotorType_1.Location = New System.Drawing.Point(11, 36)
		Me._MotorType_1.Name = "_MotorType_1"
		Me._MotorType_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._MotorType_1.Size = New System.Drawing.Size(70, 17)
		Me._MotorType_1.TabIndex = 9
		Me._MotorType_1.Text = "Stepper"
		Me.ToolTip1.SetToolTip(Me._MotorType_1, "Applied Motion Stepper Package")
		Me._MotorType_1.UseVisualStyleBackColor = False
		'
		'_MotorType_2
		'
		Me._MotorType_2.BackColor = System.Drawing.Color.White
		Me._MotorType_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._MotorType_2.Font = New System.Drawing.Font("Tahoma", 8!)
		Me._MotorType_2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._MotorType_2.Location = New System.Drawing.Point(11, 83)
		Me._MotorType_2.Name = "_MotorType_2"
		Me._MotorType_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._MotorType_2.Size = New System.Drawing.Size(109, 17)
		Me._MotorType_2.TabIndex = 10
		Me._MotorType_2.Text = "Brushed Servo"
		Me.ToolTip1.SetToolTip(Me._MotorType_2, "Closed Loop,upto 4000 rpm,lower cost,less robust")
		Me._MotorType_2.UseVisualStyleBackColor = False
		'
		'_MotorType_3
		'
		Me._MotorType_3.BackColor = System.Drawing.Color.White
		Me._MotorType_3.Checked = True
		Me._MotorType_3.CheckState = System.Windows.Forms.CheckState.Checked
		Me._MotorType_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._MotorType_3.Font = New System.Drawing.Font("Tahoma", 8!)
		Me._MotorType_3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._MotorType_3.Location = New System.Drawing.Point(451, 30)
		Me._MotorType_3.Name = "_MotorType_3"
		Me._MotorType_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._MotorType_3.Size = New System.Drawing.Size(82, 17)
		Me._MotorType_3.TabIndex = 46
		Me._MotorType_3.Text = "IMA Motor"
		Me.ToolTip1.SetToolTip(Me._MotorType_3, "Closed Loop,upto 4000 rpm,lower cost,less robust")
		Me._MotorType_3.UseVisualStyleBackColor = False
		Me._MotorType_3.Visible = False
		'
		'_DriveVoltage_3
		'
		Me._DriveVoltage_3.BackColor = System.Drawing.Color.White
		Me._DriveVoltage_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._DriveVoltage_3.Font = New System.Drawing.Font("Tahoma", 8!)
		Me._DriveVoltage_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me._DriveVoltage_3.Location = New System.Drawing.Point(14, 54)
		Me._DriveVoltage_3.Name = "_DriveVoltage_3"
		Me._DriveVoltage_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._DriveVoltage_3.Size = New System.Drawing.Size(150, 15)
		Me._DriveVoltage_3.TabIndex = 14
		Me._DriveVoltage_3.Text = "230 Volt Three Phase"
		Me._DriveVoltage_3.UseVisualStyleBackColor = False
		'
		'_DriveVoltage_2
		'
		Me._DriveVoltage_2.BackColor = System.Drawing.Color.White
		Me._DriveVoltage_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._DriveVoltage_2.Font = New System.Drawing.Font("Tahoma", 8!)
		Me._DriveVoltage_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me._DriveVoltage_2.Location = New System.Drawing.Point(14, 37)
		Me._DriveVoltage_2.Name = "_DriveVoltage_2"
		Me._DriveVoltage_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._DriveVoltage_2.Size = New System.Drawing.Size(150, 15)
		Me._DriveVoltage_2.TabIndex = 13
		Me._DriveVoltage_2.Text = "208 Volt Three Phase"
		Me._DriveVoltage_2.UseVisualStyleBackColor = False
		'
		'_DriveVoltage_1
		'
		Me._DriveVoltage_1.BackColor = System.Drawing.Color.White
		Me._DriveVoltage_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._DriveVoltage_1.Font = New System.Drawing.Font("Tahoma", 8!)
		Me._DriveVoltage_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._DriveVoltage_1.Location = New System.Drawing.Point(14, 20)
		Me._DriveVoltage_1.Name = "_DriveVoltage_1"
		Me._DriveVoltage_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._DriveVoltage_1.Size = New System.Drawing.Size(150, 15)
		Me._DriveVoltage_1.TabIndex = 12
		Me._DriveVoltage_1.Text = "230 Volt Single Phase"
		Me._DriveVoltage_1.UseVisualStyleBackColor = False
		'
		'_DriveVoltage_0
		'
		Me._DriveVoltage_0.BackColor = System.Drawing.Color.White
		Me._DriveVoltage_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._DriveVoltage_0.Font = New System.Drawing.Font("Tahoma", 8!)
		Me._DriveVoltage_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._DriveVoltage_0.Location = New System.Drawing.Point(14, 3)
		Me._DriveVoltage_0.Name = "_DriveVoltage_0"
		Me._DriveVoltage_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._DriveVoltage_0.Size = New System.Drawing.Size(150, 15)
		Me._DriveVoltage_0.TabIndex = 11
		Me._DriveVoltage_0.Text = "110 Volt Single Phase"
		Me._DriveVoltage_0.UseVisualStyleBackColor = False
		'
		'MotorTypeFrame
		'
		Me.MotorTypeFrame.BackColor = System.Drawing.Color.White
		Me.MotorTypeFrame.Controls.Add(Me.grpERDCan)
		Me.MotorTypeFrame.Controls.Add(Me.grpVoltDC)
		Me.MotorTypeFrame.Controls.Add(Me._MotorType_4)
		Me.MotorTypeFrame.Controls.Add(Me._MotorType_3)
		Me.MotorTypeFrame.Controls.Add(Me._MotorType_2)
		Me.MotorTypeFrame.Controls.Add(Me._MotorType_1)
		Me.MotorTypeFrame.Controls.Add(Me._MotorType_0)
		Me.MotorTypeFrame.Controls.Add(Me.Label3)
		Me.MotorTypeFrame.Controls.Add(Me.VoltOther)
		Me.MotorTypeFrame.Controls.Add(Me.grpBrushlessVoltages)
		Me.MotorTypeFrame.Font = New System.Drawing.Font("Tahoma", 8!, System.Drawing.FontStyle.Bold)
		Me.MotorTypeFrame.ForeColor = System.Drawing.Color.Blue
		Me.MotorTypeFrame.Location = New System.Drawing.Point(77, 120)
		Me.MotorTypeFrame.Name = "MotorTypeFrame"
		Me.MotorTypeFrame.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.MotorTypeFrame.Size = New System.Drawing.Size(544, 189)
		Me.MotorTypeFrame.TabIndex = 9
		Me.MotorTypeFrame.TabStop = False
		Me.MotorTypeFrame.Text = " Motor Type "
		'
		'grpERDCan
		'
		Me.grpERDCan.Controls.Add(Me.btnCan)
		Me.grpERDCan.Controls.Add(Me.btnNoCan)
		Me.grpERDCan.Location = New System.Drawing.Point(333, 120)
		Me.grpERDCan.Name = "grpERDCan"
		Me.grpERDCan.Size = New System.Drawing.Size(205, 65)
		Me.grpERDCan.TabIndex = 51
		Me.grpERDCan.TabStop = False
		Me.grpERDCan.Text = "ERD Motor Type"
		Me.grpERDCan.Visible = False
		'
		'btnCan
		'
		Me.btnCan.AutoSize = True
		Me.btnCan.Location = New System.Drawing.Point(6, 41)
		Me.btnCan.Name = "btnCan"
		Me.btnCan.Size = New System.Drawing.Size(194, 17)
		Me.btnCan.TabIndex = 1
		Me.btnCan.Text = "Motor Protection (SS2 option)"
		Me.btnCan.UseVisualStyleBackColor = True
		'
		'btnNoCan
		'
		Me.btnNoCan.AutoSize = True
		Me.btnNoCan.Location = New System.Drawing.Point(6, 19)
		Me.btnNoCan.Name = "btnNoCan"
		Me.btnNoCan.Size = New System.Drawing.Size(54, 17)
		Me.btnNoCan.TabIndex = 0
		Me.btnNoCan.Text = "Basic"
		Me.btnNoCan.UseVisualStyleBackColor = True
		'
		'grpVoltDC
		'
		Me.grpVoltDC.Controls.Add(Me._DriveVoltage_4)
		Me.grpVoltDC.Controls.Add(Me._DriveVoltage_5)
		Me.grpVoltDC.Location = New System.Drawing.Point(126, 120)
		Me.grpVoltDC.Name = "grpVoltDC"
		Me.grpVoltDC.Size = New System.Drawing.Size(200, 65)
		Me.grpVoltDC.TabIndex = 50
		Me.grpVoltDC.TabStop = False
		Me.grpVoltDC.Text = "DC Power Supply"
		'
		'_DriveVoltage_4
		'
		Me._DriveVoltage_4.AutoSize = True
		Me._DriveVoltage_4.Checked = True
		Me._DriveVoltage_4.CheckState = System.Windows.Forms.CheckState.Checked
		Me._DriveVoltage_4.Location = New System.Drawing.Point(24, 19)
		Me._DriveVoltage_4.Name = "_DriveVoltage_4"
		Me._DriveVoltage_4.Size = New System.Drawing.Size(62, 17)
		Me._DriveVoltage_4.TabIndex = 48
		Me._DriveVoltage_4.Text = "24VDC"
		Me._DriveVoltage_4.UseVisualStyleBackColor = True
		'
		'_DriveVoltage_5
		'
		Me._DriveVoltage_5.AutoSize = True
		Me._DriveVoltage_5.Location = New System.Drawing.Point(24, 42)
		Me._DriveVoltage_5.Name = "_DriveVoltage_5"
		Me._DriveVoltage_5.Size = New System.Drawing.Size(62, 17)
		Me._DriveVoltage_5.TabIndex = 49
		Me._DriveVoltage_5.Text = "48VDC"
		Me._DriveVoltage_5.UseVisualStyleBackColor = True
		'
		'_MotorType_4
		'
		Me._MotorType_4.AutoSize = True
		Me._MotorType_4.Checked = True
		Me._MotorType_4.CheckState = System.Windows.Forms.CheckState.Checked
		Me._MotorType_4.Font = New System.Drawing.Font("Tahoma", 8!)
		Me._MotorType_4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me._MotorType_4.Location = New System.Drawing.Point(11, 60)
		Me._MotorType_4.Name = "_MotorType_4"
		Me._MotorType_4.Size = New System.Drawing.Size(109, 17)
		Me._MotorType_4.TabIndex = 47
		Me._MotorType_4.Text = "Integrated Motor"
		Me._MotorType_4.UseVisualStyleBackColor = True
		'
		'Label3
		'
		Me.Label3.BackColor = System.Drawing.Color.White
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.Font = New System.Drawing.Font("Tahoma", 8!)
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Location = New System.Drawing.Point(336, 64)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Size = New System.Drawing.Size(202, 32)
		Me.Label3.TabIndex = 44
		Me.Label3.Text = "208 or 230 Volt will improve motor/drive performance for brushless systems"
		'
		'VoltOther
		'
		Me.VoltOther.AutoSize = True
		Me.VoltOther.BackColor = System.Drawing.Color.White
		Me.VoltOther.Cursor = System.Windows.Forms.Cursors.Default
		Me.VoltOther.Font = New System.Drawing.Font("Tahoma", 8!)
		Me.VoltOther.ForeColor = System.Drawing.SystemColors.ControlText
		Me.VoltOther.Location = New System.Drawing.Point(336, 30)
		Me.VoltOther.Name = "VoltOther"
		Me.VoltOther.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.VoltOther.Size = New System.Drawing.Size(109, 13)
		Me.VoltOther.TabIndex = 43
		Me.VoltOther.Text = "110 Volt Single Phase"
		Me.VoltOther.Visible = False
		'
		'grpBrushlessVoltages
		'
		Me.grpBrushlessVoltages.Controls.Add(Me.BrushlessVoltages)
		Me.grpBrushlessVoltages.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
		Me.grpBrushlessVoltages.Location = New System.Drawing.Point(126, 10)
		Me.grpBrushlessVoltages.Name = "grpBrushlessVoltages"
		Me.grpBrushlessVoltages.Size = New System.Drawing.Size(200, 108)
		Me.grpBrushlessVoltages.TabIndex = 45
		Me.grpBrushlessVoltages.TabStop = False
		Me.grpBrushlessVoltages.Text = "AC Power Supply"
		'
		'BrushlessVoltages
		'
		Me.BrushlessVoltages.BackColor = System.Drawing.Color.White
		Me.BrushlessVoltages.Controls.Add(Me._DriveVoltage_6)
		Me.BrushlessVoltages.Controls.Add(Me._DriveVoltage_3)
		Me.BrushlessVoltages.Controls.Add(Me._DriveVoltage_2)
		Me.BrushlessVoltages.Controls.Add(Me._DriveVoltage_1)
		Me.BrushlessVoltages.Controls.Add(Me._DriveVoltage_0)
		Me.BrushlessVoltages.Cursor = System.Windows.Forms.Cursors.Default
		Me.BrushlessVoltages.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.BrushlessVoltages.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BrushlessVoltages.Location = New System.Drawing.Point(10, 12)
		Me.BrushlessVoltages.Name = "BrushlessVoltages"
		Me.BrushlessVoltages.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.BrushlessVoltages.Size = New System.Drawing.Size(184, 90)
		Me.BrushlessVoltages.TabIndex = 26
		Me.BrushlessVoltages.Text = "Frame1"
		'
		'_DriveVoltage_6
		'
		Me._DriveVoltage_6.BackColor = System.Drawing.Color.White
		Me._DriveVoltage_6.Cursor = System.Windows.Forms.Cursors.Default
		Me._DriveVoltage_6.Font = New System.Drawing.Font("Tahoma", 8!)
		Me._DriveVoltage_6.ForeColor = System.Drawing.SystemColors.ControlText
		Me._DriveVoltage_6.Location = New System.Drawing.Point(14, 72)
		Me._DriveVoltage_6.Name = "_DriveVoltage_6"
		Me._DriveVoltage_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._DriveVoltage_6.Size = New System.Drawing.Size(150, 15)
		Me._DriveVoltage_6.TabIndex = 15
		Me._DriveVoltage_6.Text = "460 Volt Three Phase"
		Me._DriveVoltage_6.UseVisualStyleBackColor = False
		'
		'NotOurMotor
		'
		Me.NotOurMotor.BackColor = System.Drawing.Color.White
		Me.NotOurMotor.Controls.Add(Me._NonMotorMount_2)
		Me.NotOurMotor.Controls.Add(Me._NonMotorMount_1)
		Me.NotOurMotor.Controls.Add(Me._NonMotorMount_0)
		Me.NotOurMotor.Font = New System.Drawing.Font("Tahoma", 8!, System.Drawing.FontStyle.Bold)
		Me.NotOurMotor.ForeColor = System.Drawing.Color.Blue
		Me.NotOurMotor.Location = New System.Drawing.Point(77, 120)
		Me.NotOurMotor.Name = "NotOurMotor"
		Me.NotOurMotor.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.NotOurMotor.Size = New System.Drawing.Size(544, 121)
		Me.NotOurMotor.TabIndex = 27
		Me.NotOurMotor.TabStop = False
		Me.NotOurMotor.Text = "Non-Fenlenex Motor Mounting"
		'
		'_NonMotorMount_2
		'
		Me._NonMotorMount_2.BackColor = System.Drawing.Color.White
		Me._NonMotorMount_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._NonMotorMount_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._NonMotorMount_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me._NonMotorMount_2.Location = New System.Drawing.Point(56, 76)
		Me._NonMotorMount_2.Name = "_NonMotorMount_2"
		Me._NonMotorMount_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._NonMotorMount_2.Size = New System.Drawing.Size(274, 20)
		Me._NonMotorMount_2.TabIndex = 32
		Me._NonMotorMount_2.Text = "No Motor Mount or Reduction Desired"
		Me._NonMotorMount_2.UseVisualStyleBackColor = False
		'
		'_NonMotorMount_1
		'
		Me._NonMotorMount_1.BackColor = System.Drawing.Color.White
		Me._NonMotorMount_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._NonMotorMount_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._NonMotorMount_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._NonMotorMount_1.Location = New System.Drawing.Point(56, 51)
		Me._NonMotorMount_1.Name = "_NonMotorMount_1"
		Me._NonMotorMount_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._NonMotorMount_1.Size = New System.Drawing.Size(274, 20)
		Me._NonMotorMount_1.TabIndex = 31
		Me._NonMotorMount_1.Text = "Motor will be Mounted by Customer"
		Me._NonMotorMount_1.UseVisualStyleBackColor = False
		'
		'_NonMotorMount_0
		'
		Me._NonMotorMount_0.BackColor = System.Drawing.Color.White
		Me._NonMotorMount_0.Checked = True
		Me._NonMotorMount_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._NonMotorMount_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._NonMotorMount_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._NonMotorMount_0.Location = New System.Drawing.Point(56, 27)
		Me._NonMotorMount_0.Name = "_NonMotorMount_0"
		Me._NonMotorMount_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._NonMotorMount_0.Size = New System.Drawing.Size(274, 20)
		Me._NonMotorMount_0.TabIndex = 30
		Me._NonMotorMount_0.TabStop = True
		Me._NonMotorMount_0.Text = "Motor will be shipped to Fenlenex to be Mounted"
		Me._NonMotorMount_0.UseVisualStyleBackColor = False
		'
		'MotorMountFrame
		'
		Me.MotorMountFrame.BackColor = System.Drawing.Color.White
		Me.MotorMountFrame.Controls.Add(Me._MountOption_1)
		Me.MotorMountFrame.Controls.Add(Me._MountOption_0)
		Me.MotorMountFrame.Font = New System.Drawing.Font("Tahoma", 8!, System.Drawing.FontStyle.Bold)
		Me.MotorMountFrame.ForeColor = System.Drawing.Color.Blue
		Me.MotorMountFrame.Location = New System.Drawing.Point(77, 2)
		Me.MotorMountFrame.Name = "MotorMountFrame"
		Me.MotorMountFrame.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.MotorMountFrame.Size = New System.Drawing.Size(544, 52)
		Me.MotorMountFrame.TabIndex = 25
		Me.MotorMountFrame.TabStop = False
		Me.MotorMountFrame.Text = " Mounting Orientation "
		'
		'MotorOption
		'
		Me.MotorOption.BackColor = System.Drawing.Color.White
		Me.MotorOption.Controls.Add(Me.ERDWarning)
		Me.MotorOption.Controls.Add(Me.NoMotor)
		Me.MotorOption.Controls.Add(Me.IncludeMotor)
		Me.MotorOption.Font = New System.Drawing.Font("Tahoma", 8!, System.Drawing.FontStyle.Bold)
		Me.MotorOption.ForeColor = System.Drawing.Color.Blue
		Me.MotorOption.Location = New System.Drawing.Point(77, 56)
		Me.MotorOption.Name = "MotorOption"
		Me.MotorOption.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.MotorOption.Size = New System.Drawing.Size(544, 46)
		Me.MotorOption.TabIndex = 19
		Me.MotorOption.TabStop = False
		Me.MotorOption.Text = " Motor Option "
		'
		'ERDWarning
		'
		Me.ERDWarning.AutoSize = True
		Me.ERDWarning.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ERDWarning.ForeColor = System.Drawing.Color.Black
		Me.ERDWarning.Location = New System.Drawing.Point(197, 13)
		Me.ERDWarning.Name = "ERDWarning"
		Me.ERDWarning.Size = New System.Drawing.Size(95, 26)
		Me.ERDWarning.TabIndex = 2
		Me.ERDWarning.Text = "ERD only available" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "without motor"
		Me.ERDWarning.Visible = False
		'
		'NoMotor
		'
		Me.NoMotor.BackColor = System.Drawing.Color.White
		Me.NoMotor.Cursor = System.Windows.Forms.Cursors.Default
		Me.NoMotor.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me.NoMotor.ForeColor = System.Drawing.SystemColors.ControlText
		Me.NoMotor.Location = New System.Drawing.Point(328, 19)
		Me.NoMotor.Name = "NoMotor"
		Me.NoMotor.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.NoMotor.Size = New System.Drawing.Size(145, 20)
		Me.NoMotor.TabIndex = 1
		Me.NoMotor.TabStop = True
		Me.NoMotor.Text = "Non - Fenlenex Motor"
		Me.NoMotor.UseVisualStyleBackColor = False
		'
		'IncludeMotor
		'
		Me.IncludeMotor.BackColor = System.Drawing.Color.White
		Me.IncludeMotor.Cursor = System.Windows.Forms.Cursors.Default
		Me.IncludeMotor.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me.IncludeMotor.ForeColor = System.Drawing.SystemColors.ControlText
		Me.IncludeMotor.Location = New System.Drawing.Point(56, 19)
		Me.IncludeMotor.Name = "IncludeMotor"
		Me.IncludeMotor.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.IncludeMotor.Size = New System.Drawing.Size(117, 20)
		Me.IncludeMotor.TabIndex = 0
		Me.IncludeMotor.TabStop = True
		Me.IncludeMotor.Text = "Fenlenex Motor"
		Me.IncludeMotor.UseVisualStyleBackColor = False
		'
		'InertiaRatios
		'
		Me.InertiaRatios.BackColor = System.Drawing.Color.White
		Me.InertiaRatios.Controls.Add(Me.HighICRIM)
		Me.InertiaRatios.Controls.Add(Me.LowICRIM)
		Me.InertiaRatios.Controls.Add(Me.lblICR)
		Me.InertiaRatios.Controls.Add(Me.HighServoIM)
		Me.InertiaRatios.Controls.Add(Me.HighStepIM)
		Me.InertiaRatios.Controls.Add(Me.LowStepIM)
		Me.InertiaRatios.Controls.Add(Me.LowServoIM)
		Me.InertiaRatios.Controls.Add(Me.InertiaMessage)
		Me.InertiaRatios.Controls.Add(Me.lblStepper)
		Me.InertiaRatios.Controls.Add(Me.lblServo)
		Me.InertiaRatios.Controls.Add(Me._Label1_4)
		Me.InertiaRatios.Controls.Add(Me.Line1)
		Me.InertiaRatios.Controls.Add(Me._Label2_2)
		Me.InertiaRatios.Controls.Add(Me._Label2_0)
		Me.InertiaRatios.Controls.Add(Me._Label1_3)
		Me.InertiaRatios.Controls.Add(Me._Label1_1)
		Me.InertiaRatios.Controls.Add(Me._Label1_0)
		Me.InertiaRatios.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
		Me.InertiaRatios.ForeColor = System.Drawing.Color.Blue
		Me.InertiaRatios.Location = New System.Drawing.Point(77, 419)
		Me.InertiaRatios.Name = "InertiaRatios"
		Me.InertiaRatios.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.InertiaRatios.Size = New System.Drawing.Size(544, 98)
		Me.InertiaRatios.TabIndex = 13
		Me.InertiaRatios.TabStop = False
		Me.InertiaRatios.Text = " Range of Motor Inertia Match "
		'
		'HighICRIM
		'
		Me.HighICRIM.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me.HighICRIM.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.HighICRIM.Location = New System.Drawing.Point(211, 66)
		Me.HighICRIM.MaxLength = 40
		Me.HighICRIM.Name = "HighICRIM"
		Me.HighICRIM.ShortcutsEnabled = False
		Me.HighICRIM.Size = New System.Drawing.Size(46, 20)
		Me.HighICRIM.TabIndex = 45
		Me.HighICRIM.Text = "10.00"
		'
		'LowICRIM
		'
		Me.LowICRIM.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me.LowICRIM.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.LowICRIM.Location = New System.Drawing.Point(82, 65)
		Me.LowICRIM.MaxLength = 40
		Me.LowICRIM.Name = "LowICRIM"
		Me.LowICRIM.ShortcutsEnabled = False
		Me.LowICRIM.Size = New System.Drawing.Size(46, 20)
		Me.LowICRIM.TabIndex = 44
		Me.LowICRIM.Text = "0.010"
		'
		'lblICR
		'
		Me.lblICR.AutoSize = True
		Me.lblICR.BackColor = System.Drawing.Color.White
		Me.lblICR.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblICR.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me.lblICR.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.lblICR.Location = New System.Drawing.Point(19, 67)
		Me.lblICR.Name = "lblICR"
		Me.lblICR.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblICR.Size = New System.Drawing.Size(59, 13)
		Me.lblICR.TabIndex = 46
		Me.lblICR.Text = "Integrated"
		'
		'HighServoIM
		'
		Me.HighServoIM.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me.HighServoIM.ForeColor = System.Drawing.Color.Red
		Me.HighServoIM.Location = New System.Drawing.Point(211, 15)
		Me.HighServoIM.MaxLength = 40
		Me.HighServoIM.Name = "HighServoIM"
		Me.HighServoIM.ShortcutsEnabled = False
		Me.HighServoIM.Size = New System.Drawing.Size(46, 20)
		Me.HighServoIM.TabIndex = 3
		Me.HighServoIM.Text = "10.00"
		'
		'HighStepIM
		'
		Me.HighStepIM.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me.HighStepIM.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.HighStepIM.Location = New System.Drawing.Point(211, 40)
		Me.HighStepIM.MaxLength = 40
		Me.HighStepIM.Name = "HighStepIM"
		Me.HighStepIM.ShortcutsEnabled = False
		Me.HighStepIM.Size = New System.Drawing.Size(46, 20)
		Me.HighStepIM.TabIndex = 5
		Me.HighStepIM.Text = "10.00"
		'
		'LowStepIM
		'
		Me.LowStepIM.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me.LowStepIM.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.LowStepIM.Location = New System.Drawing.Point(82, 39)
		Me.LowStepIM.MaxLength = 40
		Me.LowStepIM.Name = "LowStepIM"
		Me.LowStepIM.ShortcutsEnabled = False
		Me.LowStepIM.Size = New System.Drawing.Size(46, 20)
		Me.LowStepIM.TabIndex = 4
		Me.LowStepIM.Text = "0.010"
		'
		'LowServoIM
		'
		Me.LowServoIM.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me.LowServoIM.ForeColor = System.Drawing.Color.Red
		Me.LowServoIM.Location = New System.Drawing.Point(82, 15)
		Me.LowServoIM.MaxLength = 40
		Me.LowServoIM.Name = "LowServoIM"
		Me.LowServoIM.ShortcutsEnabled = False
		Me.LowServoIM.Size = New System.Drawing.Size(46, 20)
		Me.LowServoIM.TabIndex = 2
		Me.LowServoIM.Text = "0.010"
		'
		'InertiaMessage
		'
		Me.InertiaMessage.BackColor = System.Drawing.Color.White
		Me.InertiaMessage.Cursor = System.Windows.Forms.Cursors.Default
		Me.InertiaMessage.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me.InertiaMessage.ForeColor = System.Drawing.SystemColors.ControlText
		Me.InertiaMessage.Location = New System.Drawing.Point(263, 18)
		Me.InertiaMessage.Name = "InertiaMessage"
		Me.InertiaMessage.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.InertiaMessage.Size = New System.Drawing.Size(274, 46)
		Me.InertiaMessage.TabIndex = 42
		Me.InertiaMessage.Text = "It is ideal for the load and the motor to respond in the same way to change in mot" & _
			"ion. 1 is ideal for system for sharp responses. "
		'
		'lblStepper
		'
		Me.lblStepper.BackColor = System.Drawing.Color.White
		Me.lblStepper.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblStepper.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me.lblStepper.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.lblStepper.Location = New System.Drawing.Point(5, 41)
		Me.lblStepper.Name = "lblStepper"
		Me.lblStepper.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblStepper.Size = New System.Drawing.Size(72, 13)
		Me.lblStepper.TabIndex = 24
		Me.lblStepper.Text = "Stepper"
		Me.lblStepper.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'lblServo
		'
		Me.lblServo.AutoSize = True
		Me.lblServo.BackColor = System.Drawing.Color.White
		Me.lblServo.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblServo.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me.lblServo.ForeColor = System.Drawing.Color.Red
		Me.lblServo.Location = New System.Drawing.Point(41, 19)
		Me.lblServo.Name = "lblServo"
		Me.lblServo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblServo.Size = New System.Drawing.Size(35, 13)
		Me.lblServo.TabIndex = 23
		Me.lblServo.Text = "Servo"
		'
		'_Label1_4
		'
		Me._Label1_4.AutoSize = True
		Me._Label1_4.BackColor = System.Drawing.Color.White
		Me._Label1_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label1_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.SetIndex(Me._Label1_4, CType(4, Short))
		Me._Label1_4.Location = New System.Drawing.Point(138, 45)
		Me._Label1_4.Name = "_Label1_4"
		Me._Label1_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_4.Size = New System.Drawing.Size(19, 16)
		Me._Label1_4.TabIndex = 21
		Me._Label1_4.Text = " J"
		'
		'Line1
		'
		Me.Line1.BackColor = System.Drawing.SystemColors.WindowText
		Me.Line1.Location = New System.Drawing.Point(139, 36)
		Me.Line1.Name = "Line1"
		Me.Line1.Size = New System.Drawing.Size(66, 1)
		Me.Line1.TabIndex = 43
		'
		'_Label2_2
		'
		Me._Label2_2.AutoSize = True
		Me._Label2_2.BackColor = System.Drawing.Color.White
		Me._Label2_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_2.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me._Label2_2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
		Me._Label2_2.Location = New System.Drawing.Point(157, 18)
		Me._Label2_2.Name = "_Label2_2"
		Me._Label2_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_2.Size = New System.Drawing.Size(50, 13)
		Me._Label2_2.TabIndex = 18
		Me._Label2_2.Text = "reflected"
		'
		'_Label2_0
		'
		Me._Label2_0.AutoSize = True
		Me._Label2_0.BackColor = System.Drawing.Color.White
		Me._Label2_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_0.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me._Label2_0.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
		Me._Label2_0.Location = New System.Drawing.Point(162, 45)
		Me._Label2_0.Name = "_Label2_0"
		Me._Label2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_0.Size = New System.Drawing.Size(31, 13)
		Me._Label2_0.TabIndex = 17
		Me._Label2_0.Text = "rotor"
		'
		'_Label1_3
		'
		Me._Label1_3.AutoSize = True
		Me._Label1_3.BackColor = System.Drawing.Color.White
		Me._Label1_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label1_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.SetIndex(Me._Label1_3, CType(3, Short))
		Me._Label1_3.Location = New System.Drawing.Point(137, 15)
		Me._Label1_3.Name = "_Label1_3"
		Me._Label1_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_3.Size = New System.Drawing.Size(19, 16)
		Me._Label1_3.TabIndex = 16
		Me._Label1_3.Text = " J"
		'
		'_Label1_1
		'
		Me._Label1_1.BackColor = System.Drawing.Color.White
		Me._Label1_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_1.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me._Label1_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.SetIndex(Me._Label1_1, CType(1, Short))
		Me._Label1_1.Location = New System.Drawing.Point(204, 30)
		Me._Label1_1.Name = "_Label1_1"
		Me._Label1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_1.Size = New System.Drawing.Size(10, 16)
		Me._Label1_1.TabIndex = 15
		Me._Label1_1.Text = "&<"
		'
		'_Label1_0
		'
		Me._Label1_0.BackColor = System.Drawing.Color.White
		Me._Label1_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_0.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me._Label1_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.SetIndex(Me._Label1_0, CType(0, Short))
		Me._Label1_0.Location = New System.Drawing.Point(127, 27)
		Me._Label1_0.Name = "_Label1_0"
		Me._Label1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_0.Size = New System.Drawing.Size(13, 16)
		Me._Label1_0.TabIndex = 14
		Me._Label1_0.Text = "&<"
		'
		'TorqueMargins
		'
		Me.TorqueMargins.BackColor = System.Drawing.Color.White
		Me.TorqueMargins.Controls.Add(Me.tmICR)
		Me.TorqueMargins.Controls.Add(Me.ICRTM)
		Me.TorqueMargins.Controls.Add(Me.BrushTM)
		Me.TorqueMargins.Controls.Add(Me.StepperTM)
		Me.TorqueMargins.Controls.Add(Me.MountWarning)
		Me.TorqueMargins.Controls.Add(Me.BrushlessTM)
		Me.TorqueMargins.Controls.Add(Me.MarginMessage)
		Me.TorqueMargins.Controls.Add(Me.tmDC)
		Me.TorqueMargins.Controls.Add(Me.tmStepper)
		Me.TorqueMargins.Controls.Add(Me.tmServo)
		Me.TorqueMargins.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
		Me.TorqueMargins.ForeColor = System.Drawing.Color.Blue
		Me.TorqueMargins.Location = New System.Drawing.Point(77, 315)
		Me.TorqueMargins.Name = "TorqueMargins"
		Me.TorqueMargins.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TorqueMargins.Size = New System.Drawing.Size(544, 98)
		Me.TorqueMargins.TabIndex = 10
		Me.TorqueMargins.TabStop = False
		Me.TorqueMargins.Text = " Torque Margin "
		'
		'tmICR
		'
		Me.tmICR.BackColor = System.Drawing.Color.White
		Me.tmICR.Cursor = System.Windows.Forms.Cursors.Default
		Me.tmICR.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me.tmICR.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.tmICR.Location = New System.Drawing.Point(441, 16)
		Me.tmICR.Name = "tmICR"
		Me.tmICR.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.tmICR.Size = New System.Drawing.Size(90, 13)
		Me.tmICR.TabIndex = 38
		Me.tmICR.Text = "Integrated"
		'
		'ICRTM
		'
		Me.ICRTM.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me.ICRTM.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.ICRTM.Location = New System.Drawing.Point(443, 38)
		Me.ICRTM.MaxLength = 40
		Me.ICRTM.Name = "ICRTM"
		Me.ICRTM.ShortcutsEnabled = False
		Me.ICRTM.Size = New System.Drawing.Size(46, 20)
		Me.ICRTM.TabIndex = 37
		Me.ICRTM.Text = "1.15"
		'
		'BrushTM
		'
		Me.BrushTM.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me.BrushTM.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.BrushTM.Location = New System.Drawing.Point(328, 38)
		Me.BrushTM.MaxLength = 40
		Me.BrushTM.Name = "BrushTM"
		Me.BrushTM.ShortcutsEnabled = False
		Me.BrushTM.Size = New System.Drawing.Size(46, 20)
		Me.BrushTM.TabIndex = 36
		Me.BrushTM.Text = "1.15"
		'
		'StepperTM
		'
		Me.StepperTM.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me.StepperTM.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.StepperTM.Location = New System.Drawing.Point(200, 38)
		Me.StepperTM.MaxLength = 40
		Me.StepperTM.Name = "StepperTM"
		Me.StepperTM.ShortcutsEnabled = False
		Me.StepperTM.Size = New System.Drawing.Size(46, 20)
		Me.StepperTM.TabIndex = 35
		Me.StepperTM.Text = "1.15"
		'
		'MountWarning
		'
		Me.MountWarning.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(51, Byte), Integer))
		Me.MountWarning.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.MountWarning.Cursor = System.Windows.Forms.Cursors.Default
		Me.MountWarning.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Italic)
		Me.MountWarning.ForeColor = System.Drawing.Color.Black
		Me.MountWarning.Location = New System.Drawing.Point(59, 29)
		Me.MountWarning.Name = "MountWarning"
		Me.MountWarning.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.MountWarning.Size = New System.Drawing.Size(400, 60)
		Me.MountWarning.TabIndex = 32
		Me.MountWarning.Text = resources.GetString("MountWarning.Text")
		Me.MountWarning.Visible = False
		'
		'BrushlessTM
		'
		Me.BrushlessTM.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me.BrushlessTM.ForeColor = System.Drawing.Color.Red
		Me.BrushlessTM.Location = New System.Drawing.Point(56, 38)
		Me.BrushlessTM.MaxLength = 40
		Me.BrushlessTM.Name = "BrushlessTM"
		Me.BrushlessTM.ShortcutsEnabled = False
		Me.BrushlessTM.Size = New System.Drawing.Size(46, 20)
		Me.BrushlessTM.TabIndex = 34
		Me.BrushlessTM.Text = "1.15"
		'
		'MarginMessage
		'
		Me.MarginMessage.BackColor = System.Drawing.Color.White
		Me.MarginMessage.Cursor = System.Windows.Forms.Cursors.Default
		Me.MarginMessage.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me.MarginMessage.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
		Me.MarginMessage.Location = New System.Drawing.Point(56, 63)
		Me.MarginMessage.Name = "MarginMessage"
		Me.MarginMessage.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.MarginMessage.Size = New System.Drawing.Size(305, 31)
		Me.MarginMessage.TabIndex = 22
		Me.MarginMessage.Text = "i.e. Torque margin 1.15 allows for 15% safety torque above application specific to" & _
			"rque."
		'
		'tmDC
		'
		Me.tmDC.BackColor = System.Drawing.Color.White
		Me.tmDC.Cursor = System.Windows.Forms.Cursors.Default
		Me.tmDC.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me.tmDC.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.tmDC.Location = New System.Drawing.Point(325, 16)
		Me.tmDC.Name = "tmDC"
		Me.tmDC.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.tmDC.Size = New System.Drawing.Size(103, 13)
		Me.tmDC.TabIndex = 20
		Me.tmDC.Text = "Brush Servo"
		'
		'tmStepper
		'
		Me.tmStepper.BackColor = System.Drawing.Color.White
		Me.tmStepper.Cursor = System.Windows.Forms.Cursors.Default
		Me.tmStepper.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me.tmStepper.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.tmStepper.Location = New System.Drawing.Point(197, 16)
		Me.tmStepper.Name = "tmStepper"
		Me.tmStepper.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.tmStepper.Size = New System.Drawing.Size(102, 16)
		Me.tmStepper.TabIndex = 12
		Me.tmStepper.Text = "Stepper"
		'
		'tmServo
		'
		Me.tmServo.BackColor = System.Drawing.Color.White
		Me.tmServo.Cursor = System.Windows.Forms.Cursors.Default
		Me.tmServo.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me.tmServo.ForeColor = System.Drawing.Color.Red
		Me.tmServo.Location = New System.Drawing.Point(53, 18)
		Me.tmServo.Name = "tmServo"
		Me.tmServo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.tmServo.Size = New System.Drawing.Size(101, 13)
		Me.tmServo.TabIndex = 11
		Me.tmServo.Text = "Brushless Servo"
		'
		'FrameType
		'
		Me.FrameType.AutoSize = True
		Me.FrameType.BackColor = System.Drawing.Color.White
		Me.FrameType.Cursor = System.Windows.Forms.Cursors.Default
		Me.FrameType.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me.FrameType.ForeColor = System.Drawing.SystemColors.ControlText
		Me.FrameType.Location = New System.Drawing.Point(74, 103)
		Me.FrameType.Name = "FrameType"
		Me.FrameType.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.FrameType.Size = New System.Drawing.Size(143, 13)
		Me.FrameType.TabIndex = 31
		Me.FrameType.Text = "Choose a Motor Frame Type"
		'
		'ElMotors
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.White
		Me.ClientSize = New System.Drawing.Size(694, 518)
		Me.ControlBox = False
		Me.Controls.Add(Me.InertiaRatios)
		Me.Controls.Add(Me.TorqueMargins)
		Me.Controls.Add(Me.MotorMountFrame)
		Me.Controls.Add(Me.MotorOption)
		Me.Controls.Add(Me.FrameType)
		Me.Controls.Add(Me.MotorTypeFrame)
		Me.Controls.Add(Me.NotOurMotor)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(179, 132)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "ElMotors"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Motor Selection"
		Me.MotorTypeFrame.ResumeLayout(False)
		Me.MotorTypeFrame.PerformLayout()
		Me.grpERDCan.ResumeLayout(False)
		Me.grpERDCan.PerformLayout()
		Me.grpVoltDC.ResumeLayout(False)
		Me.grpVoltDC.PerformLayout()
		Me.grpBrushlessVoltages.ResumeLayout(False)
		Me.BrushlessVoltages.ResumeLayout(False)
		Me.NotOurMotor.ResumeLayout(False)
		Me.MotorMountFrame.ResumeLayout(False)
		Me.MotorOption.ResumeLayout(False)
		Me.MotorOption.PerformLayout()
		Me.InertiaRatios.ResumeLayout(False)
		Me.InertiaRatios.PerformLayout()
		Me.TorqueMargins.ResumeLayout(False)
		Me.TorqueMargins.PerformLayout()
		CType(Me.DriveVoltage, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.MotorType, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.MountOption, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NonMotorMount, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
#End Region 
End Class
