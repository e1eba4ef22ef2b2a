<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InLineSizing
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
		Me.MdiParent = ElMDIForm
		ElMDIForm.Show()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents Title As System.Windows.Forms.Label
	Public WithEvents Comment As System.Windows.Forms.Label
	Public WithEvents Mfglbl As System.Windows.Forms.Label
	Public WithEvents Modellbl As System.Windows.Forms.Label
	Public WithEvents Framelbl As System.Windows.Forms.Label
	Public WithEvents PilotDialbl As System.Windows.Forms.Label
	Public WithEvents BoltHolelbl As System.Windows.Forms.Label
	Public WithEvents BoltCirclelbl As System.Windows.Forms.Label
	Public WithEvents ShaftDialbl As System.Windows.Forms.Label
	Public WithEvents ShaftLengthlbl As System.Windows.Forms.Label
	Public WithEvents PilotHeightlbl As System.Windows.Forms.Label
	Public WithEvents _LengthUnit_0 As System.Windows.Forms.Label
	Public WithEvents _LengthUnit_1 As System.Windows.Forms.Label
	Public WithEvents _LengthUnit_2 As System.Windows.Forms.Label
	Public WithEvents _LengthUnit_3 As System.Windows.Forms.Label
	Public WithEvents _LengthUnit_4 As System.Windows.Forms.Label
	Public WithEvents PeakTorquelbl As System.Windows.Forms.Label
	Public WithEvents PeakTorque As System.Windows.Forms.Label
	Public WithEvents MomentUnit As System.Windows.Forms.Label
	Public WithEvents MotorSpeedlbl As System.Windows.Forms.Label
	Public WithEvents MotorSpeed As System.Windows.Forms.Label
	Public WithEvents SpeedUnit As System.Windows.Forms.Label
	Public WithEvents lblOutcome As System.Windows.Forms.Label
	Public WithEvents lblCoupler As System.Windows.Forms.Label
	Public WithEvents lblSpacer As System.Windows.Forms.Label
	Public WithEvents Mfg As System.Windows.Forms.TextBox
	Public WithEvents Model As System.Windows.Forms.TextBox
	Public WithEvents PilotDia As System.Windows.Forms.TextBox
	Public WithEvents BoltHole As System.Windows.Forms.TextBox
	Public WithEvents BoltCircle As System.Windows.Forms.TextBox
	Public WithEvents ShaftDia As System.Windows.Forms.TextBox
	Public WithEvents ShaftLength As System.Windows.Forms.TextBox
	Public WithEvents PilotHeight As System.Windows.Forms.TextBox
	Public WithEvents UnitsFrame As System.Windows.Forms.GroupBox
	Public WithEvents DimsFrame As System.Windows.Forms.GroupBox
	Public WithEvents ReqFrame As System.Windows.Forms.GroupBox
	Public WithEvents ResultFrame As System.Windows.Forms.GroupBox
	Public WithEvents optInches As System.Windows.Forms.RadioButton
	Public WithEvents optMM As System.Windows.Forms.RadioButton
	Public WithEvents cboFrame As System.Windows.Forms.ComboBox
	Public WithEvents btnSize As System.Windows.Forms.Button
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.Title = New System.Windows.Forms.Label
		Me.Comment = New System.Windows.Forms.Label
		Me.Mfglbl = New System.Windows.Forms.Label
		Me.Modellbl = New System.Windows.Forms.Label
		Me.Framelbl = New System.Windows.Forms.Label
		Me.PilotDialbl = New System.Windows.Forms.Label
		Me.BoltHolelbl = New System.Windows.Forms.Label
		Me.BoltCirclelbl = New System.Windows.Forms.Label
		Me.ShaftDialbl = New System.Windows.Forms.Label
		Me.ShaftLengthlbl = New System.Windows.Forms.Label
		Me.PilotHeightlbl = New System.Windows.Forms.Label
		Me._LengthUnit_0 = New System.Windows.Forms.Label
		Me._LengthUnit_1 = New System.Windows.Forms.Label
		Me._LengthUnit_2 = New System.Windows.Forms.Label
		Me._LengthUnit_3 = New System.Windows.Forms.Label
		Me._LengthUnit_4 = New System.Windows.Forms.Label
		Me.PeakTorquelbl = New System.Windows.Forms.Label
		Me.PeakTorque = New System.Windows.Forms.Label
		Me.MomentUnit = New System.Windows.Forms.Label
		Me.MotorSpeedlbl = New System.Windows.Forms.Label
		Me.MotorSpeed = New System.Windows.Forms.Label
		Me.SpeedUnit = New System.Windows.Forms.Label
		Me.lblOutcome = New System.Windows.Forms.Label
		Me.lblCoupler = New System.Windows.Forms.Label
		Me.lblSpacer = New System.Windows.Forms.Label
		Me.Mfg = New System.Windows.Forms.TextBox
		Me.Model = New System.Windows.Forms.TextBox
		Me.PilotDia = New System.Windows.Forms.TextBox
		Me.BoltHole = New System.Windows.Forms.TextBox
		Me.BoltCircle = New System.Windows.Forms.TextBox
		Me.ShaftDia = New System.Windows.Forms.TextBox
		Me.ShaftLength = New System.Windows.Forms.TextBox
		Me.PilotHeight = New System.Windows.Forms.TextBox
		Me.UnitsFrame = New System.Windows.Forms.GroupBox
		Me.DimsFrame = New System.Windows.Forms.GroupBox
		Me.ReqFrame = New System.Windows.Forms.GroupBox
		Me.ResultFrame = New System.Windows.Forms.GroupBox
		Me.optInches = New System.Windows.Forms.RadioButton
		Me.optMM = New System.Windows.Forms.RadioButton
		Me.cboFrame = New System.Windows.Forms.ComboBox
		Me.btnSize = New System.Windows.Forms.Button
		Me.UnitsFrame.SuspendLayout()
		Me.DimsFrame.SuspendLayout()
		Me.ReqFrame.SuspendLayout()
		Me.ResultFrame.SuspendLayout()
		Me.SuspendLayout()
		'
		'Title
		'
		Me.Title.BackColor = System.Drawing.Color.White
		Me.Title.Font = New System.Drawing.Font("Tahoma", 12.0!)
		Me.Title.ForeColor = System.Drawing.Color.Red
		Me.Title.Location = New System.Drawing.Point(13, 2)
		Me.Title.Name = "Title"
		Me.Title.Size = New System.Drawing.Size(417, 24)
		Me.Title.TabIndex = 40
		Me.Title.Text = "Customer Motor Mount"
		'
		'Comment
		'
		Me.Comment.BackColor = System.Drawing.Color.White
		Me.Comment.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me.Comment.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Comment.Location = New System.Drawing.Point(16, 32)
		Me.Comment.Name = "Comment"
		Me.Comment.Size = New System.Drawing.Size(560, 16)
		Me.Comment.TabIndex = 41
		Me.Comment.Text = "Enter the motor the customer will mount, or pick a listed motor frame"
		'
		'Mfglbl
		'
		Me.Mfglbl.BackColor = System.Drawing.Color.White
		Me.Mfglbl.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me.Mfglbl.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Mfglbl.Location = New System.Drawing.Point(16, 60)
		Me.Mfglbl.Name = "Mfglbl"
		Me.Mfglbl.Size = New System.Drawing.Size(100, 17)
		Me.Mfglbl.TabIndex = 42
		Me.Mfglbl.Text = "Manufacturer"
		'
		'Modellbl
		'
		Me.Modellbl.BackColor = System.Drawing.Color.White
		Me.Modellbl.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me.Modellbl.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Modellbl.Location = New System.Drawing.Point(16, 86)
		Me.Modellbl.Name = "Modellbl"
		Me.Modellbl.Size = New System.Drawing.Size(100, 17)
		Me.Modellbl.TabIndex = 43
		Me.Modellbl.Text = "Model"
		'
		'Framelbl
		'
		Me.Framelbl.BackColor = System.Drawing.Color.White
		Me.Framelbl.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me.Framelbl.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Framelbl.Location = New System.Drawing.Point(16, 112)
		Me.Framelbl.Name = "Framelbl"
		Me.Framelbl.Size = New System.Drawing.Size(100, 17)
		Me.Framelbl.TabIndex = 44
		Me.Framelbl.Text = "Motor Frame"
		'
		'PilotDialbl
		'
		Me.PilotDialbl.BackColor = System.Drawing.Color.White
		Me.PilotDialbl.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me.PilotDialbl.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PilotDialbl.Location = New System.Drawing.Point(12, 22)
		Me.PilotDialbl.Name = "PilotDialbl"
		Me.PilotDialbl.Size = New System.Drawing.Size(130, 17)
		Me.PilotDialbl.TabIndex = 45
		Me.PilotDialbl.Text = "(B) Pilot Diameter -"
		'
		'BoltHolelbl
		'
		Me.BoltHolelbl.BackColor = System.Drawing.Color.White
		Me.BoltHolelbl.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me.BoltHolelbl.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BoltHolelbl.Location = New System.Drawing.Point(12, 48)
		Me.BoltHolelbl.Name = "BoltHolelbl"
		Me.BoltHolelbl.Size = New System.Drawing.Size(130, 17)
		Me.BoltHolelbl.TabIndex = 46
		Me.BoltHolelbl.Text = "(C) Mounting Bolt -"
		'
		'BoltCirclelbl
		'
		Me.BoltCirclelbl.BackColor = System.Drawing.Color.White
		Me.BoltCirclelbl.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me.BoltCirclelbl.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BoltCirclelbl.Location = New System.Drawing.Point(12, 74)
		Me.BoltCirclelbl.Name = "BoltCirclelbl"
		Me.BoltCirclelbl.Size = New System.Drawing.Size(130, 17)
		Me.BoltCirclelbl.TabIndex = 47
		Me.BoltCirclelbl.Text = "(D) Bolt Circle -"
		'
		'ShaftDialbl
		'
		Me.ShaftDialbl.BackColor = System.Drawing.Color.White
		Me.ShaftDialbl.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me.ShaftDialbl.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ShaftDialbl.Location = New System.Drawing.Point(12, 100)
		Me.ShaftDialbl.Name = "ShaftDialbl"
		Me.ShaftDialbl.Size = New System.Drawing.Size(130, 17)
		Me.ShaftDialbl.TabIndex = 48
		Me.ShaftDialbl.Text = "(E) Shaft Diameter -"
		'
		'ShaftLengthlbl
		'
		Me.ShaftLengthlbl.BackColor = System.Drawing.Color.White
		Me.ShaftLengthlbl.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me.ShaftLengthlbl.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ShaftLengthlbl.Location = New System.Drawing.Point(12, 126)
		Me.ShaftLengthlbl.Name = "ShaftLengthlbl"
		Me.ShaftLengthlbl.Size = New System.Drawing.Size(130, 17)
		Me.ShaftLengthlbl.TabIndex = 49
		Me.ShaftLengthlbl.Text = "(F) Shaft Length -"
		'
		'PilotHeightlbl
		'
		Me.PilotHeightlbl.BackColor = System.Drawing.Color.White
		Me.PilotHeightlbl.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me.PilotHeightlbl.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PilotHeightlbl.Location = New System.Drawing.Point(12, 152)
		Me.PilotHeightlbl.Name = "PilotHeightlbl"
		Me.PilotHeightlbl.Size = New System.Drawing.Size(130, 17)
		Me.PilotHeightlbl.TabIndex = 50
		Me.PilotHeightlbl.Text = "(H) Pilot Height -"
		'
		'_LengthUnit_0
		'
		Me._LengthUnit_0.BackColor = System.Drawing.Color.White
		Me._LengthUnit_0.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me._LengthUnit_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._LengthUnit_0.Location = New System.Drawing.Point(218, 22)
		Me._LengthUnit_0.Name = "_LengthUnit_0"
		Me._LengthUnit_0.Size = New System.Drawing.Size(40, 17)
		Me._LengthUnit_0.TabIndex = 51
		Me._LengthUnit_0.Text = "in"
		'
		'_LengthUnit_1
		'
		Me._LengthUnit_1.BackColor = System.Drawing.Color.White
		Me._LengthUnit_1.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me._LengthUnit_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._LengthUnit_1.Location = New System.Drawing.Point(218, 74)
		Me._LengthUnit_1.Name = "_LengthUnit_1"
		Me._LengthUnit_1.Size = New System.Drawing.Size(40, 17)
		Me._LengthUnit_1.TabIndex = 52
		Me._LengthUnit_1.Text = "in"
		'
		'_LengthUnit_2
		'
		Me._LengthUnit_2.BackColor = System.Drawing.Color.White
		Me._LengthUnit_2.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me._LengthUnit_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me._LengthUnit_2.Location = New System.Drawing.Point(218, 100)
		Me._LengthUnit_2.Name = "_LengthUnit_2"
		Me._LengthUnit_2.Size = New System.Drawing.Size(40, 17)
		Me._LengthUnit_2.TabIndex = 53
		Me._LengthUnit_2.Text = "in"
		'
		'_LengthUnit_3
		'
		Me._LengthUnit_3.BackColor = System.Drawing.Color.White
		Me._LengthUnit_3.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me._LengthUnit_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me._LengthUnit_3.Location = New System.Drawing.Point(218, 126)
		Me._LengthUnit_3.Name = "_LengthUnit_3"
		Me._LengthUnit_3.Size = New System.Drawing.Size(40, 17)
		Me._LengthUnit_3.TabIndex = 54
		Me._LengthUnit_3.Text = "in"
		'
		'_LengthUnit_4
		'
		Me._LengthUnit_4.BackColor = System.Drawing.Color.White
		Me._LengthUnit_4.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me._LengthUnit_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me._LengthUnit_4.Location = New System.Drawing.Point(218, 152)
		Me._LengthUnit_4.Name = "_LengthUnit_4"
		Me._LengthUnit_4.Size = New System.Drawing.Size(40, 17)
		Me._LengthUnit_4.TabIndex = 55
		Me._LengthUnit_4.Text = "in"
		'
		'PeakTorquelbl
		'
		Me.PeakTorquelbl.BackColor = System.Drawing.Color.White
		Me.PeakTorquelbl.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me.PeakTorquelbl.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PeakTorquelbl.Location = New System.Drawing.Point(12, 22)
		Me.PeakTorquelbl.Name = "PeakTorquelbl"
		Me.PeakTorquelbl.Size = New System.Drawing.Size(100, 17)
		Me.PeakTorquelbl.TabIndex = 56
		Me.PeakTorquelbl.Text = "Peak Torque"
		'
		'PeakTorque
		'
		Me.PeakTorque.BackColor = System.Drawing.Color.White
		Me.PeakTorque.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me.PeakTorque.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PeakTorque.Location = New System.Drawing.Point(112, 22)
		Me.PeakTorque.Name = "PeakTorque"
		Me.PeakTorque.Size = New System.Drawing.Size(60, 17)
		Me.PeakTorque.TabIndex = 57
		Me.PeakTorque.Text = "0.00"
		'
		'MomentUnit
		'
		Me.MomentUnit.BackColor = System.Drawing.Color.White
		Me.MomentUnit.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me.MomentUnit.ForeColor = System.Drawing.SystemColors.ControlText
		Me.MomentUnit.Location = New System.Drawing.Point(176, 22)
		Me.MomentUnit.Name = "MomentUnit"
		Me.MomentUnit.Size = New System.Drawing.Size(50, 17)
		Me.MomentUnit.TabIndex = 58
		Me.MomentUnit.Text = "lb-in"
		'
		'MotorSpeedlbl
		'
		Me.MotorSpeedlbl.BackColor = System.Drawing.Color.White
		Me.MotorSpeedlbl.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me.MotorSpeedlbl.ForeColor = System.Drawing.SystemColors.ControlText
		Me.MotorSpeedlbl.Location = New System.Drawing.Point(12, 46)
		Me.MotorSpeedlbl.Name = "MotorSpeedlbl"
		Me.MotorSpeedlbl.Size = New System.Drawing.Size(100, 17)
		Me.MotorSpeedlbl.TabIndex = 59
		Me.MotorSpeedlbl.Text = "Speed"
		'
		'MotorSpeed
		'
		Me.MotorSpeed.BackColor = System.Drawing.Color.White
		Me.MotorSpeed.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me.MotorSpeed.ForeColor = System.Drawing.SystemColors.ControlText
		Me.MotorSpeed.Location = New System.Drawing.Point(112, 46)
		Me.MotorSpeed.Name = "MotorSpeed"
		Me.MotorSpeed.Size = New System.Drawing.Size(60, 17)
		Me.MotorSpeed.TabIndex = 60
		Me.MotorSpeed.Text = "0"
		'
		'SpeedUnit
		'
		Me.SpeedUnit.BackColor = System.Drawing.Color.White
		Me.SpeedUnit.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me.SpeedUnit.ForeColor = System.Drawing.SystemColors.ControlText
		Me.SpeedUnit.Location = New System.Drawing.Point(176, 46)
		Me.SpeedUnit.Name = "SpeedUnit"
		Me.SpeedUnit.Size = New System.Drawing.Size(50, 17)
		Me.SpeedUnit.TabIndex = 61
		Me.SpeedUnit.Text = "rpm"
		'
		'lblOutcome
		'
		Me.lblOutcome.BackColor = System.Drawing.Color.White
		Me.lblOutcome.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
		Me.lblOutcome.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblOutcome.Location = New System.Drawing.Point(12, 22)
		Me.lblOutcome.Name = "lblOutcome"
		Me.lblOutcome.Size = New System.Drawing.Size(236, 34)
		Me.lblOutcome.TabIndex = 62
		Me.lblOutcome.Text = ""
		'
		'lblCoupler
		'
		Me.lblCoupler.BackColor = System.Drawing.Color.White
		Me.lblCoupler.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me.lblCoupler.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblCoupler.Location = New System.Drawing.Point(12, 60)
		Me.lblCoupler.Name = "lblCoupler"
		Me.lblCoupler.Size = New System.Drawing.Size(236, 17)
		Me.lblCoupler.TabIndex = 63
		Me.lblCoupler.Text = ""
		'
		'lblSpacer
		'
		Me.lblSpacer.BackColor = System.Drawing.Color.White
		Me.lblSpacer.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me.lblSpacer.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblSpacer.Location = New System.Drawing.Point(12, 82)
		Me.lblSpacer.Name = "lblSpacer"
		Me.lblSpacer.Size = New System.Drawing.Size(236, 17)
		Me.lblSpacer.TabIndex = 64
		Me.lblSpacer.Text = ""
		'
		'Mfg
		'
		Me.Mfg.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me.Mfg.Location = New System.Drawing.Point(120, 57)
		Me.Mfg.MaxLength = 40
		Me.Mfg.Name = "Mfg"
		Me.Mfg.Size = New System.Drawing.Size(180, 20)
		Me.Mfg.TabIndex = 0
		'
		'Model
		'
		Me.Model.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me.Model.Location = New System.Drawing.Point(120, 83)
		Me.Model.MaxLength = 40
		Me.Model.Name = "Model"
		Me.Model.Size = New System.Drawing.Size(180, 20)
		Me.Model.TabIndex = 1
		'
		'PilotDia
		'
		Me.PilotDia.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me.PilotDia.Location = New System.Drawing.Point(148, 20)
		Me.PilotDia.MaxLength = 40
		Me.PilotDia.Name = "PilotDia"
		Me.PilotDia.Size = New System.Drawing.Size(65, 20)
		Me.PilotDia.TabIndex = 2
		Me.PilotDia.Text = "0.000"
		'
		'BoltHole
		'
		Me.BoltHole.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me.BoltHole.Location = New System.Drawing.Point(148, 46)
		Me.BoltHole.MaxLength = 40
		Me.BoltHole.Name = "BoltHole"
		Me.BoltHole.Size = New System.Drawing.Size(65, 20)
		Me.BoltHole.TabIndex = 3
		'
		'BoltCircle
		'
		Me.BoltCircle.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me.BoltCircle.Location = New System.Drawing.Point(148, 72)
		Me.BoltCircle.MaxLength = 40
		Me.BoltCircle.Name = "BoltCircle"
		Me.BoltCircle.Size = New System.Drawing.Size(65, 20)
		Me.BoltCircle.TabIndex = 4
		Me.BoltCircle.Text = "0.000"
		'
		'ShaftDia
		'
		Me.ShaftDia.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me.ShaftDia.Location = New System.Drawing.Point(148, 98)
		Me.ShaftDia.MaxLength = 40
		Me.ShaftDia.Name = "ShaftDia"
		Me.ShaftDia.Size = New System.Drawing.Size(65, 20)
		Me.ShaftDia.TabIndex = 5
		Me.ShaftDia.Text = "0.000"
		'
		'ShaftLength
		'
		Me.ShaftLength.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me.ShaftLength.Location = New System.Drawing.Point(148, 124)
		Me.ShaftLength.MaxLength = 40
		Me.ShaftLength.Name = "ShaftLength"
		Me.ShaftLength.Size = New System.Drawing.Size(65, 20)
		Me.ShaftLength.TabIndex = 6
		Me.ShaftLength.Text = "0.000"
		'
		'PilotHeight
		'
		Me.PilotHeight.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me.PilotHeight.Location = New System.Drawing.Point(148, 150)
		Me.PilotHeight.MaxLength = 40
		Me.PilotHeight.Name = "PilotHeight"
		Me.PilotHeight.Size = New System.Drawing.Size(65, 20)
		Me.PilotHeight.TabIndex = 7
		Me.PilotHeight.Text = "0.000"
		'
		'optInches
		'
		Me.optInches.BackColor = System.Drawing.Color.White
		Me.optInches.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me.optInches.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optInches.Location = New System.Drawing.Point(12, 20)
		Me.optInches.Name = "optInches"
		Me.optInches.Size = New System.Drawing.Size(100, 20)
		Me.optInches.TabIndex = 8
		Me.optInches.Text = "Inches"
		Me.optInches.UseVisualStyleBackColor = False
		'
		'optMM
		'
		Me.optMM.BackColor = System.Drawing.Color.White
		Me.optMM.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me.optMM.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optMM.Location = New System.Drawing.Point(120, 20)
		Me.optMM.Name = "optMM"
		Me.optMM.Size = New System.Drawing.Size(120, 20)
		Me.optMM.TabIndex = 9
		Me.optMM.Text = "Millimeters"
		Me.optMM.UseVisualStyleBackColor = False
		'
		'cboFrame
		'
		Me.cboFrame.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboFrame.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me.cboFrame.Location = New System.Drawing.Point(120, 109)
		Me.cboFrame.Name = "cboFrame"
		Me.cboFrame.Size = New System.Drawing.Size(120, 21)
		Me.cboFrame.TabIndex = 10
		'
		'btnSize
		'
		Me.btnSize.BackColor = System.Drawing.Color.LightGray
		Me.btnSize.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
		Me.btnSize.Location = New System.Drawing.Point(505, 312)
		Me.btnSize.Name = "btnSize"
		Me.btnSize.Size = New System.Drawing.Size(75, 35)
		Me.btnSize.TabIndex = 11
		Me.btnSize.Text = "&SIZE"
		Me.ToolTip1.SetToolTip(Me.btnSize, "Find the mount and coupler for this motor")
		Me.btnSize.UseVisualStyleBackColor = False
		'
		'UnitsFrame
		'
		Me.UnitsFrame.BackColor = System.Drawing.Color.White
		Me.UnitsFrame.Controls.Add(Me.optInches)
		Me.UnitsFrame.Controls.Add(Me.optMM)
		Me.UnitsFrame.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
		Me.UnitsFrame.ForeColor = System.Drawing.Color.Blue
		Me.UnitsFrame.Location = New System.Drawing.Point(320, 52)
		Me.UnitsFrame.Name = "UnitsFrame"
		Me.UnitsFrame.Size = New System.Drawing.Size(260, 50)
		Me.UnitsFrame.TabStop = False
		Me.UnitsFrame.Text = " Motor Dimensions In"
		'
		'DimsFrame
		'
		Me.DimsFrame.BackColor = System.Drawing.Color.White
		Me.DimsFrame.Controls.Add(Me.PilotDialbl)
		Me.DimsFrame.Controls.Add(Me.BoltHolelbl)
		Me.DimsFrame.Controls.Add(Me.BoltCirclelbl)
		Me.DimsFrame.Controls.Add(Me.ShaftDialbl)
		Me.DimsFrame.Controls.Add(Me.ShaftLengthlbl)
		Me.DimsFrame.Controls.Add(Me.PilotHeightlbl)
		Me.DimsFrame.Controls.Add(Me._LengthUnit_0)
		Me.DimsFrame.Controls.Add(Me._LengthUnit_1)
		Me.DimsFrame.Controls.Add(Me._LengthUnit_2)
		Me.DimsFrame.Controls.Add(Me._LengthUnit_3)
		Me.DimsFrame.Controls.Add(Me._LengthUnit_4)
		Me.DimsFrame.Controls.Add(Me.PilotDia)
		Me.DimsFrame.Controls.Add(Me.BoltHole)
		Me.DimsFrame.Controls.Add(Me.BoltCircle)
		Me.DimsFrame.Controls.Add(Me.ShaftDia)
		Me.DimsFrame.Controls.Add(Me.ShaftLength)
		Me.DimsFrame.Controls.Add(Me.PilotHeight)
		Me.DimsFrame.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
		Me.DimsFrame.ForeColor = System.Drawing.Color.Blue
		Me.DimsFrame.Location = New System.Drawing.Point(16, 140)
		Me.DimsFrame.Name = "DimsFrame"
		Me.DimsFrame.Size = New System.Drawing.Size(280, 184)
		Me.DimsFrame.TabStop = False
		Me.DimsFrame.Text = " Motor Dimensions"
		'
		'ReqFrame
		'
		Me.ReqFrame.BackColor = System.Drawing.Color.White
		Me.ReqFrame.Controls.Add(Me.PeakTorquelbl)
		Me.ReqFrame.Controls.Add(Me.PeakTorque)
		Me.ReqFrame.Controls.Add(Me.MomentUnit)
		Me.ReqFrame.Controls.Add(Me.MotorSpeedlbl)
		Me.ReqFrame.Controls.Add(Me.MotorSpeed)
		Me.ReqFrame.Controls.Add(Me.SpeedUnit)
		Me.ReqFrame.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
		Me.ReqFrame.ForeColor = System.Drawing.Color.Blue
		Me.ReqFrame.Location = New System.Drawing.Point(320, 110)
		Me.ReqFrame.Name = "ReqFrame"
		Me.ReqFrame.Size = New System.Drawing.Size(260, 74)
		Me.ReqFrame.TabStop = False
		Me.ReqFrame.Text = " Required at the Actuator"
		'
		'ResultFrame
		'
		Me.ResultFrame.BackColor = System.Drawing.Color.White
		Me.ResultFrame.Controls.Add(Me.lblOutcome)
		Me.ResultFrame.Controls.Add(Me.lblCoupler)
		Me.ResultFrame.Controls.Add(Me.lblSpacer)
		Me.ResultFrame.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
		Me.ResultFrame.ForeColor = System.Drawing.Color.Blue
		Me.ResultFrame.Location = New System.Drawing.Point(320, 192)
		Me.ResultFrame.Name = "ResultFrame"
		Me.ResultFrame.Size = New System.Drawing.Size(260, 110)
		Me.ResultFrame.TabStop = False
		Me.ResultFrame.Text = " Mount"
		'
		'InLineSizing
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.White
		Me.ClientSize = New System.Drawing.Size(592, 385)
		Me.ControlBox = False
		Me.Controls.Add(Me.UnitsFrame)
		Me.Controls.Add(Me.DimsFrame)
		Me.Controls.Add(Me.ReqFrame)
		Me.Controls.Add(Me.ResultFrame)
		Me.Controls.Add(Me.Title)
		Me.Controls.Add(Me.Comment)
		Me.Controls.Add(Me.Mfglbl)
		Me.Controls.Add(Me.Modellbl)
		Me.Controls.Add(Me.Framelbl)
		Me.Controls.Add(Me.Mfg)
		Me.Controls.Add(Me.Model)
		Me.Controls.Add(Me.cboFrame)
		Me.Controls.Add(Me.btnSize)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.KeyPreview = True
		Me.Location = New System.Drawing.Point(162, 0)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "InLineSizing"
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "Customer Motor Mount"
		Me.UnitsFrame.ResumeLayout(False)
		Me.DimsFrame.ResumeLayout(False)
		Me.ReqFrame.ResumeLayout(False)
		Me.ResultFrame.ResumeLayout(False)
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Friend WithEvents HelpProviderFenlenex As System.Windows.Forms.HelpProvider
#End Region
End Class
