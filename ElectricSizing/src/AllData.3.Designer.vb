Partial Class AllData
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AllData))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.txtDescript = New System.Windows.Forms.TextBox()
		Me.txtName = New System.Windows.Forms.TextBox()
		Me.Picture1 = New System.Windows.Forms.Panel()
		Me.LubIntUnit = New System.Windows.Forms.Label()
		Me.LubInt = New System.Windows.Forms.Label()
		Me.LubIntlbl = New System.Windows.Forms.Label()
		Me.WattsRMSUnit = New System.Windows.Forms.Label()
		Me.WattsRMS = New System.Windows.Forms.Label()
		Me.WattsPeakUnit = New System.Windows.Forms.Label()
		Me.WattsPeak = New System.Windows.Forms.Label()
		Me.WattsRMSlbl = New System.Windows.Forms.Label()
		Me.WattsPeaklbl = New System.Windows.Forms.Label()
		Me.ICRTemp = New System.Windows.Forms.Label()
		Me.Label5 = New System.Windows.Forms.Label()
		Me.Label4 = New System.Windows.Forms.Label()
		Me.Label3 = New System.Windows.Forms.Label()
		Me.Label2 = New System.Windows.Forms.Label()
		Me._Line1_1 = New System.Windows.Forms.Label()
		Me.picHeader = New System.Windows.Forms.PictureBox()
		Me.PeakLoading = New System.Windows.Forms.GroupBox()
		Me._LoadUnit_0 = New System.Windows.Forms.Label()
		Me._MomentUnit_0 = New System.Windows.Forms.Label()
		Me._ForceUnit_0 = New System.Windows.Forms.Label()
		Me.MomentsLbl = New System.Windows.Forms.Label()
		Me.Loadlbl = New System.Windows.Forms.Label()
		Me.Load_Renamed = New System.Windows.Forms.Label()
		Me.Moments = New System.Windows.Forms.Label()
		Me.Forces = New System.Windows.Forms.Label()
		Me.ForcesLbl = New System.Windows.Forms.Label()
		Me.APFWarning = New System.Windows.Forms.Label()
		Me.CouplerWarning = New System.Windows.Forms.Label()
		Me.Label1 = New System.Windows.Forms.Label()
		Me._Line1_2 = New System.Windows.Forms.Label()
		Me.Label11 = New System.Windows.Forms.Label()
		Me.CantiMotor = New System.Windows.Forms.Label()
		Me.Line2 = New System.Windows.Forms.Label()
		Me.Line3 = New System.Windows.Forms.Label()
		Me.AppEnteredData = New System.Windows.Forms.Label()
		Me.Computedlbl = New System.Windows.Forms.Label()
		Me._LengthUnit_0 = New System.Windows.Forms.Label()
		Me.Orientation = New System.Windows.Forms.Label()
		Me.StrokeLength = New System.Windows.Forms.Label()
		Me.StrokeUsedlbl = New System.Windows.Forms.Label()
		Me.StrokeUsed = New System.Windows.Forms.Label()
		Me._LengthUnit_1 = New System.Windows.Forms.Label()
		Me.PeakSpeedlbl = New System.Windows.Forms.Label()
		Me.PeakSpeed = New System.Windows.Forms.Label()
		Me.VelocityUnit = New System.Windows.Forms.Label()
		Me.Line4 = New System.Windows.Forms.Label()
		Me.Configlbl = New System.Windows.Forms.Label()
		Me.Config = New System.Windows.Forms.Label()
		Me.StrokeLengthLbl = New System.Windows.Forms.Label()
		Me.OrientationLbl = New System.Windows.Forms.Label()
		Me.CycleTimelbl = New System.Windows.Forms.Label()
		Me.CycleTime = New System.Windows.Forms.Label()
		Me.TimeUnit = New System.Windows.Forms.Label()
		Me.Line5 = New System.Windows.Forms.Label()
		Me.OtherNotes = New System.Windows.Forms.Label()
		Me.DriveVoltage = New System.Windows.Forms.Label()
		Me.DriveVoltagelbl = New System.Windows.Forms.Label()
		Me.Engineerlbl = New System.Windows.Forms.Label()
		Me.AppDescriptlbl = New System.Windows.Forms.Label()
		Me._MomentUnit_3 = New System.Windows.Forms.Label()
		Me.RotateUnit = New System.Windows.Forms.Label()
		Me._LengthUnit_3 = New System.Windows.Forms.Label()
		Me._LengthUnit_2 = New System.Windows.Forms.Label()
		Me.spr = New System.Windows.Forms.Label()
		Me.PowerUnit = New System.Windows.Forms.Label()
		Me._MomentUnit_2 = New System.Windows.Forms.Label()
		Me._MomentUnit_1 = New System.Windows.Forms.Label()
		Me.InertiaUnit = New System.Windows.Forms.Label()
		Me._ForceUnit_1 = New System.Windows.Forms.Label()
		Me._LoadUnit_1 = New System.Windows.Forms.Label()
		Me.BackDrive = New System.Windows.Forms.Label()
		Me.BackDriveLbl = New System.Windows.Forms.Label()
		Me.TM = New System.Windows.Forms.Label()
		Me.PeakTM = New System.Windows.Forms.Label()
		Me.Reductionlbl = New System.Windows.Forms.Label()
		Me.Weightlbl = New System.Windows.Forms.Label()
		Me.Deflection = New System.Windows.Forms.Label()
		Me.Deflectionlbl = New System.Windows.Forms.Label()
		Me.Resolution = New System.Windows.Forms.Label()
		Me.Resolutionlbl = New System.Windows.Forms.Label()
		Me.StepPerRev = New System.Windows.Forms.Label()
		Me.StepPerRevlbl = New System.Windows.Forms.Label()
		Me.MotorHP = New System.Windows.Forms.Label()
		Me.MotorHPlbl = New System.Windows.Forms.Label()
		Me.RMSTorque = New System.Windows.Forms.Label()
		Me.RMSTorquelbl = New System.Windows.Forms.Label()
		Me.PeakTorque = New System.Windows.Forms.Label()
		Me.PeakTorquelbl = New System.Windows.Forms.Label()
		Me.Ratio = New System.Windows.Forms.Label()
		Me.Ratiolbl = New System.Windows.Forms.Label()
		Me.MotorSpeed = New System.Windows.Forms.Label()
		Me.MotorSpeedlbl = New System.Windows.Forms.Label()
		Me.NutLoad = New System.Windows.Forms.Label()
		Me.PeakNut = New System.Windows.Forms.Label()
		Me.Reduction = New System.Windows.Forms.Label()
		Me.Weight = New System.Windows.Forms.Label()
		Me.Header = New System.Windows.Forms.Label()
		Me.txtRef = New System.Windows.Forms.Label()
		Me.Filelbl = New System.Windows.Forms.Label()
		Me.Versionlbl = New System.Windows.Forms.Label()
		Me.ForceUnit = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(components)
		Me.LengthUnit = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(components)
		Me.Line1 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(components)
		Me.LoadUnit = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(components)
		Me.MomentUnit = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(components)
		Me.title = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(components)
		Me.Picture1.SuspendLayout()
		CType(Me.picHeader, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.PeakLoading.SuspendLayout()
		CType(Me.ForceUnit, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LengthUnit, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Line1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LoadUnit, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.MomentUnit, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.title, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		Me.txtDescript.AcceptsReturn = True
		Me.txtDescript.BackColor = System.Drawing.SystemColors.Window
		Me.txtDescript.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txtDescript.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtDescript.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtDescript.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
		Me.txtDescript.Location = New System.Drawing.Point(181, 175)
		Me.txtDescript.MaxLength = 0
		Me.txtDescript.Multiline = True
		Me.txtDescript.Name = "txtDescript"
		Me.txtDescript.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtDescript.Size = New System.Drawing.Size(421, 99)
		Me.txtDescript.TabIndex = 12
		Me.ToolTip1.SetToolTip(Me.txtDescript, "Enter information about the application as detailed as possible")
		Me.txtName.AcceptsReturn = True
		Me.txtName.BackColor = System.Drawing.SystemColors.Window
		Me.txtName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txtName.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtName.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
		Me.txtName.Location = New System.Drawing.Point(181, 135)
		Me.txtName.MaxLength = 0
		Me.txtName.Multiline = True
		Me.txtName.Name = "txtName"
		Me.txtName.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtName.Size = New System.Drawing.Size(218, 21)
		Me.txtName.TabIndex = 11
		Me.ToolTip1.SetToolTip(Me.txtName, "Enter who did the sizing")
		Me.Picture1.BackColor = System.Drawing.Color.White
		Me.Picture1.Controls.Add(Me.LubIntUnit)
		Me.Picture1.Controls.Add(Me.LubInt)
		Me.Picture1.Controls.Add(Me.LubIntlbl)
		Me.Picture1.Controls.Add(Me.WattsRMSUnit)
		Me.Picture1.Controls.Add(Me.WattsRMS)
		Me.Picture1.Controls.Add(Me.WattsPeakUnit)
		Me.Picture1.Controls.Add(Me.WattsPeak)
		Me.Picture1.Controls.Add(Me.WattsRMSlbl)
		Me.Picture1.Controls.Add(Me.WattsPeaklbl)
		Me.Picture1.Controls.Add(Me.ICRTemp)
		Me.Picture1.Controls.Add(Me.Label5)
		Me.Picture1.Controls.Add(Me.Label4)
		Me.Picture1.Controls.Add(Me.Label3)
		Me.Picture1.Controls.Add(Me.Label2)
		Me.Picture1.Controls.Add(Me._Line1_1)
		Me.Picture1.Controls.Add(Me.picHeader)
		Me.Picture1.Controls.Add(Me.txtDescript)
		Me.Picture1.Controls.Add(Me.txtName)
		Me.Picture1.Controls.Add(Me.PeakLoading)
		Me.Picture1.Controls.Add(Me.APFWarning)
		Me.Picture1.Controls.Add(Me.CouplerWarning)
		Me.Picture1.Controls.Add(Me.Label1)
		Me.Picture1.Controls.Add(Me._Line1_2)
		Me.Picture1.Controls.Add(Me.Label11)
		Me.Picture1.Controls.Add(Me.CantiMotor)
		Me.Picture1.Controls.Add(Me.Line2)
		Me.Picture1.Controls.Add(Me.Line3)
		Me.Picture1.Controls.Add(Me.AppEnteredData)
		Me.Picture1.Controls.Add(Me.Computedlbl)
		Me.Picture1.Controls.Add(Me._LengthUnit_0)
		Me.Picture1.Controls.Add(Me.Orientation)
		Me.Picture1.Controls.Add(Me.StrokeLength)
		Me.Picture1.Controls.Add(Me.StrokeUsedlbl)
		Me.Picture1.Controls.Add(Me.StrokeUsed)
		Me.Picture1.Controls.Add(Me._LengthUnit_1)
		Me.Picture1.Controls.Add(Me.PeakSpeedlbl)
		Me.Picture1.Controls.Add(Me.PeakSpeed)
		Me.Picture1.Controls.Add(Me.VelocityUnit)
		Me.Picture1.Controls.Add(Me.Line4)
		Me.Picture1.Controls.Add(Me.Configlbl)
		Me.Picture1.Controls.Add(Me.Config)
		Me.Picture1.Controls.Add(Me.StrokeLengthLbl)
		Me.Picture1.Controls.Add(Me.OrientationLbl)
		Me.Picture1.Controls.Add(Me.CycleTimelbl)
		Me.Picture1.Controls.Add(Me.CycleTime)
		Me.Picture1.Controls.Add(Me.TimeUnit)
		Me.Picture1.Controls.Add(Me.Line5)
		Me.Picture1.Controls.Add(Me.OtherNotes)
		Me.Picture1.Controls.Add(Me.DriveVoltage)
		Me.Picture1.Controls.Add(Me.DriveVoltagelbl)
		Me.Picture1.Controls.Add(Me.Engineerlbl)
		Me.Picture1.Controls.Add(Me.AppDescriptlbl)
		Me.Picture1.Controls.Add(Me._MomentUnit_3)
		Me.Picture1.Controls.Add(Me.RotateUnit)
		Me.Picture1.Controls.Add(Me._LengthUnit_3)
		Me.Picture1.Controls.Add(Me._LengthUnit_2)
		Me.Picture1.Controls.Add(Me.spr)
		Me.Picture1.Controls.Add(Me.PowerUnit)
		Me.Picture1.Controls.Add(Me._MomentUnit_2)
		Me.Picture1.Controls.Add(Me._MomentUnit_1)
		Me.Picture1.Controls.Add(Me.InertiaUnit)
		Me.Picture1.Controls.Add(Me._ForceUnit_1)
		Me.Picture1.Controls.Add(Me._LoadUnit_1)
		Me.Picture1.Controls.Add(Me.BackDrive)
		Me.Picture1.Controls.Add(Me.BackDriveLbl)
		Me.Picture1.Controls.Add(Me.TM)
		Me.Picture1.Controls.Add(Me.PeakTM)
		Me.Picture1.Controls.Add(Me.Reductionlbl)
		Me.Picture1.Controls.Add(Me.Weightlbl)
		Me.Picture1.Controls.Add(Me.Deflection)
		Me.Picture1.Controls.Add(Me.Deflectionlbl)
		Me.Picture1.Controls.Add(Me.Resolution)
		Me.Picture1.Controls.Add(Me.Resolutionlbl)
		Me.Picture1.Controls.Add(Me.StepPerRev)
		Me.Picture1.Controls.Add(Me.StepPerRevlbl)
		Me.Picture1.Controls.Add(Me.MotorHP)
		Me.Picture1.Controls.Add(Me.MotorHPlbl)
		Me.Picture1.Controls.Add(Me.RMSTorque)
		Me.Picture1.Controls.Add(Me.RMSTorquelbl)
		Me.Picture1.Controls.Add(Me.PeakTorque)
		Me.Picture1.Controls.Add(Me.PeakTorquelbl)
		Me.Picture1.Controls.Add(Me.Ratio)
		Me.Picture1.Controls.Add(Me.Ratiolbl)
		Me.Picture1.Controls.Add(Me.MotorSpeed)
		Me.Picture1.Controls.Add(Me.MotorSpeedlbl)
		Me.Picture1.Controls.Add(Me.NutLoad)
		Me.Picture1.Controls.Add(Me.PeakNut)
		Me.Picture1.Controls.Add(Me.Reduction)
		Me.Picture1.Controls.Add(Me.Weight)
		Me.Picture1.Controls.Add(Me.Header)
		Me.Picture1.Controls.Add(Me.txtRef)
		Me.Picture1.Controls.Add(Me.Filelbl)
		Me.Picture1.Controls.Add(Me.Versionlbl)
		Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Picture1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture1.Location = New System.Drawing.Point(12, -11)
		Me.Picture1.Name = "Picture1"
		Me.Picture1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Picture1.Size = New System.Drawing.Size(690, 770)
		Me.Picture1.TabIndex = 0
		Me.Picture1.TabStop = True
		Me.LubIntUnit.BackColor = System.Drawing.Color.White
		Me.LubIntUnit.Cursor = System.Windows.Forms.Cursors.Default
		Me.LubIntUnit.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LubIntUnit.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LubIntUnit.Location = New System.Drawing.Point(276, 521)
		Me.LubIntUnit.Name = "LubIntUnit"
		Me.LubIntUnit.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LubIntUnit.Size = New System.Drawing.Size(43, 18)
		Me.LubIntUnit.TabIndex = 108
		Me.LubIntUnit.Text = "hours"
		Me.LubIntUnit.Visible = False
		Me.LubInt.AutoSize = True
		Me.LubInt.BackColor = System.Drawing.Color.White
		Me.LubInt.Cursor = System.Windows.Forms.Cursors.Default
		Me.LubInt.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LubInt.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LubInt.Location = New System.Drawing.Point(169, 523)
		Me.LubInt.Name = "LubInt"
		Me.LubInt.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LubInt.Size = New System.Drawing.Size(33, 16)
		Me.LubInt.TabIndex = 107
		Me.LubInt.Text = "0.00"
		Me.LubInt.Visible = False
		Me.LubIntlbl.BackColor = System.Drawing.Color.White
		Me.LubIntlbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.LubIntlbl.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LubIntlbl.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LubIntlbl.Location = New System.Drawing.Point(30, 522)
		Me.LubIntlbl.Name = "LubIntlbl"
		Me.LubIntlbl.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LubIntlbl.Size = New System.Drawing.Size(124, 17)
		Me.LubIntlbl.TabIndex = 106
		Me.LubIntlbl.Text = "Lubrication Interval"
		Me.LubIntlbl.Visible = False
		Me.WattsRMSUnit.BackColor = System.Drawing.Color.White
		Me.WattsRMSUnit.Cursor = System.Windows.Forms.Cursors.Default
		Me.WattsRMSUnit.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.WattsRMSUnit.ForeColor = System.Drawing.SystemColors.ControlText
		Me.WattsRMSUnit.Location = New System.Drawing.Point(276, 504)
		Me.WattsRMSUnit.Name = "WattsRMSUnit"
		Me.WattsRMSUnit.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.WattsRMSUnit.Size = New System.Drawing.Size(43, 18)
		Me.WattsRMSUnit.TabIndex = 105
		Me.WattsRMSUnit.Text = "w"
		Me.WattsRMSUnit.Visible = False
		Me.WattsRMS.AutoSize = True
		Me.WattsRMS.BackColor = System.Drawing.Color.White
		Me.WattsRMS.Cursor = System.Windows.Forms.Cursors.Default
		Me.WattsRMS.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.WattsRMS.ForeColor = System.Drawing.SystemColors.ControlText
		Me.WattsRMS.Location = New System.Drawing.Point(169, 504)
		Me.WattsRMS.Name = "WattsRMS"
		Me.WattsRMS.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.WattsRMS.Size = New System.Drawing.Size(33, 16)
		Me.WattsRMS.TabIndex = 104
		Me.WattsRMS.Text = "0.00"
		Me.WattsRMS.Visible = False
		Me.WattsPeakUnit.BackColor = System.Drawing.Color.White
		Me.WattsPeakUnit.Cursor = System.Windows.Forms.Cursors.Default
		Me.WattsPeakUnit.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.WattsPeakUnit.ForeColor = System.Drawing.SystemColors.ControlText
		Me.WattsPeakUnit.Location = New System.Drawing.Point(276, 484)
		Me.WattsPeakUnit.Name = "WattsPeakUnit"
		Me.WattsPeakUnit.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.WattsPeakUnit.Size = New System.Drawing.Size(43, 18)
		Me.WattsPeakUnit.TabIndex = 103
		Me.WattsPeakUnit.Text = "w"
		Me.WattsPeakUnit.Visible = False
		Me.WattsPeak.AutoSize = True
		Me.WattsPeak.BackColor = System.Drawing.Color.White
		Me.WattsPeak.Cursor = System.Windows.Forms.Cursors.Default
		Me.WattsPeak.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.WattsPeak.ForeColor = System.Drawing.SystemColors.ControlText
		Me.WattsPeak.Location = New System.Drawing.Point(169, 484)
		Me.WattsPeak.Name = "WattsPeak"
		Me.WattsPeak.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.WattsPeak.Size = New System.Drawing.Size(33, 16)
		Me.WattsPeak.TabIndex = 102
		Me.WattsPeak.Text = "0.00"
		Me.WattsPeak.Visible = False
		Me.WattsRMSlbl.BackColor = System.Drawing.Color.White
		Me.WattsRMSlbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.WattsRMSlbl.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.WattsRMSlbl.ForeColor = System.Drawing.SystemColors.ControlText
		Me.WattsRMSlbl.Location = New System.Drawing.Point(29, 503)
		Me.WattsRMSlbl.Name = "WattsRMSlbl"
		Me.WattsRMSlbl.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.WattsRMSlbl.Size = New System.Drawing.Size(124, 17)
		Me.WattsRMSlbl.TabIndex = 101
		Me.WattsRMSlbl.Text = "RMS Watts"
		Me.WattsRMSlbl.Visible = False
		Me.WattsPeaklbl.BackColor = System.Drawing.Color.White
		Me.WattsPeaklbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.WattsPeaklbl.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.WattsPeaklbl.ForeColor = System.Drawing.SystemColors.ControlText
		Me.WattsPeaklbl.Location = New System.Drawing.Point(29, 483)
		Me.WattsPeaklbl.Name = "WattsPeaklbl"
		Me.WattsPeaklbl.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.WattsPeaklbl.Size = New System.Drawing.Size(124, 17)
		Me.WattsPeaklbl.TabIndex = 100
		Me.WattsPeaklbl.Text = "Peak Watts"
		Me.WattsPeaklbl.Visible = False
		Me.ICRTemp.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ICRTemp.ForeColor = System.Drawing.Color.Red
		Me.ICRTemp.Location = New System.Drawing.Point(347, 630)
		Me.ICRTemp.Name = "ICRTemp"
		Me.ICRTemp.Size = New System.Drawing.Size(338, 63)
		Me.ICRTemp.TabIndex = 99
		Me.ICRTemp.Text = resources.GetString("ICRTemp.Text")
		Me.Label5.BackColor = System.Drawing.SystemColors.WindowText
		Me.Label5.Location = New System.Drawing.Point(320, 312)
		Me.Label5.Name = "Label5"
		Me.Label5.Size = New System.Drawing.Size(1, 310)
		Me.Label5.TabIndex = 98
		Me.Label4.BackColor = System.Drawing.SystemColors.WindowText
		Me.Label4.Location = New System.Drawing.Point(5, 621)
		Me.Label4.Name = "Label4"
		Me.Label4.Size = New System.Drawing.Size(681, 1)
		Me.Label4.TabIndex = 97
		Me.Label3.BackColor = System.Drawing.SystemColors.WindowText
		Me.Label3.Location = New System.Drawing.Point(5, 311)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(681, 1)
		Me.Label3.TabIndex = 96
		Me.Label2.BackColor = System.Drawing.SystemColors.WindowText
		Me.Label2.Location = New System.Drawing.Point(5, 279)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(681, 1)
		Me.Label2.TabIndex = 95
		Me._Line1_1.BackColor = System.Drawing.SystemColors.WindowText
		Me._Line1_1.Location = New System.Drawing.Point(4, 129)
		Me._Line1_1.Name = "_Line1_1"
		Me._Line1_1.Size = New System.Drawing.Size(681, 1)
		Me._Line1_1.TabIndex = 94
		Me.picHeader.Cursor = System.Windows.Forms.Cursors.Default
		Me.picHeader.Image = My.Resources.Resources.FenlenexHeader
		Me.picHeader.Location = New System.Drawing.Point(3, 30)
		Me.picHeader.Name = "picHeader"
		Me.picHeader.Size = New System.Drawing.Size(684, 96)
		Me.picHeader.TabIndex = 93
		Me.picHeader.TabStop = False
		Me.PeakLoading.BackColor = System.Drawing.Color.White
		Me.PeakLoading.Controls.Add(Me._LoadUnit_0)
		Me.PeakLoading.Controls.Add(Me._MomentUnit_0)
		Me.PeakLoading.Controls.Add(Me._ForceUnit_0)
		Me.PeakLoading.Controls.Add(Me.MomentsLbl)
		Me.PeakLoading.Controls.Add(Me.Loadlbl)
		Me.PeakLoading.Controls.Add(Me.Load_Renamed)
		Me.PeakLoading.Controls.Add(Me.Moments)
		Me.PeakLoading.Controls.Add(Me.Forces)
		Me.PeakLoading.Controls.Add(Me.ForcesLbl)
		Me.PeakLoading.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PeakLoading.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PeakLoading.Location = New System.Drawing.Point(20, 540)
		Me.PeakLoading.Name = "PeakLoading"
		Me.PeakLoading.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.PeakLoading.Size = New System.Drawing.Size(297, 80)
		Me.PeakLoading.TabIndex = 1
		Me.PeakLoading.TabStop = False
		Me.PeakLoading.Text = "Peak Loading In Profile #"
		Me._LoadUnit_0.BackColor = System.Drawing.Color.White
		Me._LoadUnit_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._LoadUnit_0.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._LoadUnit_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LoadUnit.SetIndex(Me._LoadUnit_0, CType(0, Short))
		Me._LoadUnit_0.Location = New System.Drawing.Point(247, 17)
		Me._LoadUnit_0.Name = "_LoadUnit_0"
		Me._LoadUnit_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._LoadUnit_0.Size = New System.Drawing.Size(30, 18)
		Me._LoadUnit_0.TabIndex = 10
		Me._LoadUnit_0.Text = "lbs"
		Me._MomentUnit_0.BackColor = System.Drawing.Color.White
		Me._MomentUnit_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._MomentUnit_0.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._MomentUnit_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.MomentUnit.SetIndex(Me._MomentUnit_0, CType(0, Short))
		Me._MomentUnit_0.Location = New System.Drawing.Point(247, 38)
		Me._MomentUnit_0.Name = "_MomentUnit_0"
		Me._MomentUnit_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._MomentUnit_0.Size = New System.Drawing.Size(30, 18)
		Me._MomentUnit_0.TabIndex = 9
		Me._MomentUnit_0.Text = "inlbs"
		Me._ForceUnit_0.BackColor = System.Drawing.Color.White
		Me._ForceUnit_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._ForceUnit_0.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._ForceUnit_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ForceUnit.SetIndex(Me._ForceUnit_0, CType(0, Short))
		Me._ForceUnit_0.Location = New System.Drawing.Point(247, 58)
		Me._ForceUnit_0.Name = "_ForceUnit_0"
		Me._ForceUnit_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._ForceUnit_0.Size = New System.Drawing.Size(30, 18)
		Me._ForceUnit_0.TabIndex = 8
		Me._ForceUnit_0.Text = "lbs"
		Me.MomentsLbl.AutoSize = True
		Me.MomentsLbl.BackColor = System.Drawing.Color.White
		Me.MomentsLbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.MomentsLbl.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.MomentsLbl.ForeColor = System.Drawing.SystemColors.ControlText
		Me.MomentsLbl.Location = New System.Drawing.Point(9, 38)
		Me.MomentsLbl.Name = "MomentsLbl"
		Me.MomentsLbl.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.MomentsLbl.Size = New System.Drawing.Size(70, 16)
		Me.MomentsLbl.TabIndex = 7
		Me.MomentsLbl.Text = "Mx,My,Mz"
		Me.Loadlbl.AutoSize = True
		Me.Loadlbl.BackColor = System.Drawing.Color.White
		Me.Loadlbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.Loadlbl.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Loadlbl.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Loadlbl.Location = New System.Drawing.Point(9, 17)
		Me.Loadlbl.Name = "Loadlbl"
		Me.Loadlbl.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Loadlbl.Size = New System.Drawing.Size(36, 16)
		Me.Loadlbl.TabIndex = 6
		Me.Loadlbl.Text = "Load"
		Me.Load_Renamed.AutoSize = True
		Me.Load_Renamed.BackColor = System.Drawing.Color.White
		Me.Load_Renamed.Cursor = System.Windows.Forms.Cursors.Default
		Me.Load_Renamed.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Load_Renamed.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Load_Renamed.Location = New System.Drawing.Point(133, 17)
		Me.Load_Renamed.Name = "Load_Renamed"
		Me.Load_Renamed.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Load_Renamed.Size = New System.Drawing.Size(29, 16)
		Me.Load_Renamed.TabIndex = 5
		Me.Load_Renamed.Text = "400"
		Me.Moments.AutoSize = True
		Me.Moments.BackColor = System.Drawing.Color.White
		Me.Moments.Cursor = System.Windows.Forms.Cursors.Default
		Me.Moments.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Moments.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Moments.Location = New System.Drawing.Point(133, 38)
		Me.Moments.Name = "Moments"
		Me.Moments.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Moments.Size = New System.Drawing.Size(79, 16)
		Me.Moments.TabIndex = 4
		Me.Moments.Text = "200,300,400"
		Me.Forces.AutoSize = True
		Me.Forces.BackColor = System.Drawing.Color.White
		Me.Forces.Cursor = System.Windows.Forms.Cursors.Default
		Me.Forces.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Forces.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Forces.Location = New System.Drawing.Point(133, 58)
		Me.Forces.Name = "Forces"
		Me.Forces.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Forces.Size = New System.Drawing.Size(58, 16)
		Me.Forces.TabIndex = 3
		Me.Forces.Text = "23,34,56"
		Me.ForcesLbl.AutoSize = True
		Me.ForcesLbl.BackColor = System.Drawing.Color.White
		Me.ForcesLbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.ForcesLbl.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ForcesLbl.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ForcesLbl.Location = New System.Drawing.Point(9, 58)
		Me.ForcesLbl.Name = "ForcesLbl"
		Me.ForcesLbl.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ForcesLbl.Size = New System.Drawing.Size(61, 16)
		Me.ForcesLbl.TabIndex = 2
		Me.ForcesLbl.Text = "Fx,Fy,Fz"
		Me.APFWarning.BackColor = System.Drawing.Color.White
		Me.APFWarning.Cursor = System.Windows.Forms.Cursors.Default
		Me.APFWarning.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.APFWarning.ForeColor = System.Drawing.Color.Red
		Me.APFWarning.Location = New System.Drawing.Point(24, 718)
		Me.APFWarning.Name = "APFWarning"
		Me.APFWarning.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.APFWarning.Size = New System.Drawing.Size(648, 28)
		Me.APFWarning.TabIndex = 86
		Me.APFWarning.Text = "The APF Option is not recommended as a replacement for closed-loop servo systems." & "  Please contact a Fenlenex application Engineer with questions regarding your " & "application."
		Me.APFWarning.Visible = False
		Me.CouplerWarning.BackColor = System.Drawing.Color.White
		Me.CouplerWarning.Cursor = System.Windows.Forms.Cursors.Default
		Me.CouplerWarning.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CouplerWarning.ForeColor = System.Drawing.Color.Red
		Me.CouplerWarning.Location = New System.Drawing.Point(24, 690)
		Me.CouplerWarning.Name = "CouplerWarning"
		Me.CouplerWarning.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CouplerWarning.Size = New System.Drawing.Size(648, 28)
		Me.CouplerWarning.TabIndex = 85
		Me.CouplerWarning.Text = "Caution: This motor/gearhead combination may be capable of exceeding the torque " & "capabilities of the actuator and/or coupling.  Contact Fenlenex for assistance."
		Me.CouplerWarning.Visible = False
		Me.Label1.AutoSize = True
		Me.Label1.BackColor = System.Drawing.Color.White
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(376, 352)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(203, 14)
		Me.Label1.TabIndex = 84
		Me.Label1.Text = "(Includes motor, motor mount if selected)"
		Me._Line1_2.BackColor = System.Drawing.SystemColors.WindowText
		Me.Line1.SetIndex(Me._Line1_2, CType(2, Short))
		Me._Line1_2.Location = New System.Drawing.Point(32767, 32751)
		Me._Line1_2.Name = "_Line1_2"
		Me._Line1_2.Size = New System.Drawing.Size(1, 504000)
		Me._Line1_2.TabIndex = 87
		Me.Label11.AutoSize = True
		Me.Label11.BackColor = System.Drawing.Color.White
		Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label11.Font = New System.Drawing.Font("Arial", 10!)
		Me.Label11.ForeColor = System.Drawing.Color.Red
		Me.Label11.Location = New System.Drawing.Point(5, 622)
		Me.Label11.Name = "Label11"
		Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label11.Size = New System.Drawing.Size(48, 16)
		Me.Label11.TabIndex = 83
		Me.Label11.Text = "Notes:"
		Me.CantiMotor.BackColor = System.Drawing.Color.White
		Me.CantiMotor.Cursor = System.Windows.Forms.Cursors.Default
		Me.CantiMotor.Font = New System.Drawing.Font("Arial", 9!)
		Me.CantiMotor.ForeColor = System.Drawing.Color.Red
		Me.CantiMotor.Location = New System.Drawing.Point(5, 639)
		Me.CantiMotor.Name = "CantiMotor"
		Me.CantiMotor.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CantiMotor.Size = New System.Drawing.Size(346, 30)
		Me.CantiMotor.TabIndex = 82
		Me.CantiMotor.Text = "Cantilevered motor to be supported, if subjected to continuous rapid reversing du" & "ty and/or under dynamic conditions"
		Me.Line2.BackColor = System.Drawing.SystemColors.WindowText
		Me.Line2.Location = New System.Drawing.Point(32767, 32751)
		Me.Line2.Name = "Line2"
		Me.Line2.Size = New System.Drawing.Size(871392, 1)
		Me.Line2.TabIndex = 89
		Me.Line3.BackColor = System.Drawing.Color.Red
		Me.Line3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Line3.ForeColor = System.Drawing.Color.Black
		Me.Line3.Location = New System.Drawing.Point(32767, 32751)
		Me.Line3.Name = "Line3"
		Me.Line3.Size = New System.Drawing.Size(872736, 1536)
		Me.Line3.TabIndex = 90
		Me.Line3.Text = "Line3"
		Me.AppEnteredData.BackColor = System.Drawing.Color.White
		Me.AppEnteredData.Cursor = System.Windows.Forms.Cursors.Default
		Me.AppEnteredData.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.AppEnteredData.ForeColor = System.Drawing.SystemColors.ControlText
		Me.AppEnteredData.Location = New System.Drawing.Point(24, 319)
		Me.AppEnteredData.Name = "AppEnteredData"
		Me.AppEnteredData.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.AppEnteredData.Size = New System.Drawing.Size(230, 19)
		Me.AppEnteredData.TabIndex = 77
		Me.AppEnteredData.Text = "Application Entered Data"
		Me.Computedlbl.BackColor = System.Drawing.Color.White
		Me.Computedlbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.Computedlbl.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Computedlbl.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Computedlbl.Location = New System.Drawing.Point(329, 319)
		Me.Computedlbl.Name = "Computedlbl"
		Me.Computedlbl.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Computedlbl.Size = New System.Drawing.Size(231, 20)
		Me.Computedlbl.TabIndex = 76
		Me.Computedlbl.Text = "Computed Outputs"
		Me._LengthUnit_0.BackColor = System.Drawing.Color.White
		Me._LengthUnit_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._LengthUnit_0.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._LengthUnit_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LengthUnit.SetIndex(Me._LengthUnit_0, CType(0, Short))
		Me._LengthUnit_0.Location = New System.Drawing.Point(276, 344)
		Me._LengthUnit_0.Name = "_LengthUnit_0"
		Me._LengthUnit_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._LengthUnit_0.Size = New System.Drawing.Size(30, 18)
		Me._LengthUnit_0.TabIndex = 75
		Me._LengthUnit_0.Text = "in"
		Me.Orientation.AutoSize = True
		Me.Orientation.BackColor = System.Drawing.Color.White
		Me.Orientation.Cursor = System.Windows.Forms.Cursors.Default
		Me.Orientation.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Orientation.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Orientation.Location = New System.Drawing.Point(169, 369)
		Me.Orientation.Name = "Orientation"
		Me.Orientation.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Orientation.Size = New System.Drawing.Size(52, 16)
		Me.Orientation.TabIndex = 74
		Me.Orientation.Text = "Vertical"
		Me.StrokeLength.AutoSize = True
		Me.StrokeLength.BackColor = System.Drawing.Color.White
		Me.StrokeLength.Cursor = System.Windows.Forms.Cursors.Default
		Me.StrokeLength.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.StrokeLength.ForeColor = System.Drawing.SystemColors.ControlText
		Me.StrokeLength.Location = New System.Drawing.Point(169, 344)
		Me.StrokeLength.Name = "StrokeLength"
		Me.StrokeLength.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StrokeLength.Size = New System.Drawing.Size(29, 16)
		Me.StrokeLength.TabIndex = 73
		Me.StrokeLength.Text = "100"
		Me.StrokeUsedlbl.BackColor = System.Drawing.Color.White
		Me.StrokeUsedlbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.StrokeUsedlbl.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.StrokeUsedlbl.ForeColor = System.Drawing.SystemColors.ControlText
		Me.StrokeUsedlbl.Location = New System.Drawing.Point(30, 393)
		Me.StrokeUsedlbl.Name = "StrokeUsedlbl"
		Me.StrokeUsedlbl.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StrokeUsedlbl.Size = New System.Drawing.Size(107, 18)
		Me.StrokeUsedlbl.TabIndex = 72
		Me.StrokeUsedlbl.Text = "Stroke Used"
		Me.StrokeUsed.AutoSize = True
		Me.StrokeUsed.BackColor = System.Drawing.Color.White
		Me.StrokeUsed.Cursor = System.Windows.Forms.Cursors.Default
		Me.StrokeUsed.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.StrokeUsed.ForeColor = System.Drawing.SystemColors.ControlText
		Me.StrokeUsed.Location = New System.Drawing.Point(169, 393)
		Me.StrokeUsed.Name = "StrokeUsed"
		Me.StrokeUsed.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StrokeUsed.Size = New System.Drawing.Size(40, 16)
		Me.StrokeUsed.TabIndex = 71
		Me.StrokeUsed.Text = "0.000"
		Me._LengthUnit_1.BackColor = System.Drawing.Color.White
		Me._LengthUnit_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._LengthUnit_1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._LengthUnit_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LengthUnit.SetIndex(Me._LengthUnit_1, CType(1, Short))
		Me._LengthUnit_1.Location = New System.Drawing.Point(276, 393)
		Me._LengthUnit_1.Name = "_LengthUnit_1"
		Me._LengthUnit_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._LengthUnit_1.Size = New System.Drawing.Size(45, 18)
		Me._LengthUnit_1.TabIndex = 70
		Me._LengthUnit_1.Text = "in"
		Me.PeakSpeedlbl.BackColor = System.Drawing.Color.White
		Me.PeakSpeedlbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.PeakSpeedlbl.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PeakSpeedlbl.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PeakSpeedlbl.Location = New System.Drawing.Point(30, 442)
		Me.PeakSpeedlbl.Name = "PeakSpeedlbl"
		Me.PeakSpeedlbl.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.PeakSpeedlbl.Size = New System.Drawing.Size(112, 18)
		Me.PeakSpeedlbl.TabIndex = 69
		Me.PeakSpeedlbl.Text = "Peak Speed"
		Me.PeakSpeed.AutoSize = True
		Me.PeakSpeed.BackColor = System.Drawing.Color.White
		Me.PeakSpeed.Cursor = System.Windows.Forms.Cursors.Default
		Me.PeakSpeed.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PeakSpeed.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PeakSpeed.Location = New System.Drawing.Point(169, 442)
		Me.PeakSpeed.Name = "PeakSpeed"
		Me.PeakSpeed.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.PeakSpeed.Size = New System.Drawing.Size(33, 16)
		Me.PeakSpeed.TabIndex = 68
		Me.PeakSpeed.Text = "0.00"
		Me.VelocityUnit.BackColor = System.Drawing.Color.White
		Me.VelocityUnit.Cursor = System.Windows.Forms.Cursors.Default
		Me.VelocityUnit.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.VelocityUnit.ForeColor = System.Drawing.SystemColors.ControlText
		Me.VelocityUnit.Location = New System.Drawing.Point(276, 442)
		Me.VelocityUnit.Name = "VelocityUnit"
		Me.VelocityUnit.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.VelocityUnit.Size = New System.Drawing.Size(43, 18)
		Me.VelocityUnit.TabIndex = 67
		Me.VelocityUnit.Text = "in/s"
		Me.Line4.BackColor = System.Drawing.Color.Red
		Me.Line4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Line4.ForeColor = System.Drawing.Color.Black
		Me.Line4.Location = New System.Drawing.Point(32767, 32751)
		Me.Line4.Name = "Line4"
		Me.Line4.Size = New System.Drawing.Size(872736, 1440)
		Me.Line4.TabIndex = 91
		Me.Line4.Text = "Line4"
		Me.Configlbl.BackColor = System.Drawing.Color.White
		Me.Configlbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.Configlbl.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold)
		Me.Configlbl.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Configlbl.Location = New System.Drawing.Point(18, 284)
		Me.Configlbl.Name = "Configlbl"
		Me.Configlbl.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Configlbl.Size = New System.Drawing.Size(93, 18)
		Me.Configlbl.TabIndex = 66
		Me.Configlbl.Text = "Order String:"
		Me.Config.AutoSize = True
		Me.Config.BackColor = System.Drawing.Color.White
		Me.Config.Cursor = System.Windows.Forms.Cursors.Default
		Me.Config.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Config.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Config.Location = New System.Drawing.Point(114, 285)
		Me.Config.Name = "Config"
		Me.Config.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Config.Size = New System.Drawing.Size(44, 15)
		Me.Config.TabIndex = 65
		Me.Config.Text = "B3S10"
		Me.StrokeLengthLbl.AutoSize = True
		Me.StrokeLengthLbl.BackColor = System.Drawing.Color.White
		Me.StrokeLengthLbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.StrokeLengthLbl.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.StrokeLengthLbl.ForeColor = System.Drawing.SystemColors.ControlText
		Me.StrokeLengthLbl.Location = New System.Drawing.Point(30, 344)
		Me.StrokeLengthLbl.Name = "StrokeLengthLbl"
		Me.StrokeLengthLbl.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StrokeLengthLbl.Size = New System.Drawing.Size(99, 16)
		Me.StrokeLengthLbl.TabIndex = 64
		Me.StrokeLengthLbl.Text = "Actuator Stroke"
		Me.OrientationLbl.AutoSize = True
		Me.OrientationLbl.BackColor = System.Drawing.Color.White
		Me.OrientationLbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.OrientationLbl.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.OrientationLbl.ForeColor = System.Drawing.SystemColors.ControlText
		Me.OrientationLbl.Location = New System.Drawing.Point(30, 369)
		Me.OrientationLbl.Name = "OrientationLbl"
		Me.OrientationLbl.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.OrientationLbl.Size = New System.Drawing.Size(71, 16)
		Me.OrientationLbl.TabIndex = 63
		Me.OrientationLbl.Text = "Orientation"
		Me.CycleTimelbl.BackColor = System.Drawing.Color.White
		Me.CycleTimelbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.CycleTimelbl.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CycleTimelbl.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CycleTimelbl.Location = New System.Drawing.Point(30, 418)
		Me.CycleTimelbl.Name = "CycleTimelbl"
		Me.CycleTimelbl.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CycleTimelbl.Size = New System.Drawing.Size(111, 18)
		Me.CycleTimelbl.TabIndex = 62
		Me.CycleTimelbl.Text = "Total Cycle Time"
		Me.CycleTime.AutoSize = True
		Me.CycleTime.BackColor = System.Drawing.Color.White
		Me.CycleTime.Cursor = System.Windows.Forms.Cursors.Default
		Me.CycleTime.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CycleTime.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CycleTime.Location = New System.Drawing.Point(169, 418)
		Me.CycleTime.Name = "CycleTime"
		Me.CycleTime.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CycleTime.Size = New System.Drawing.Size(15, 16)
		Me.CycleTime.TabIndex = 61
		Me.CycleTime.Text = "0"
		Me.TimeUnit.BackColor = System.Drawing.Color.White
		Me.TimeUnit.Cursor = System.Windows.Forms.Cursors.Default
		Me.TimeUnit.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TimeUnit.ForeColor = System.Drawing.SystemColors.ControlText
		Me.TimeUnit.Location = New System.Drawing.Point(276, 418)
		Me.TimeUnit.Name = "TimeUnit"
		Me.TimeUnit.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TimeUnit.Size = New System.Drawing.Size(41, 18)
		Me.TimeUnit.TabIndex = 60
		Me.TimeUnit.Text = "s"
		Me.Line5.BackColor = System.Drawing.Color.Red
		Me.Line5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Line5.ForeColor = System.Drawing.Color.Black
		Me.Line5.Location = New System.Drawing.Point(32767, 32751)
		Me.Line5.Name = "Line5"
		Me.Line5.Size = New System.Drawing.Size(872736, 1440)
		Me.Line5.TabIndex = 92
		Me.Line5.Text = "Line5"
		Me.OtherNotes.AutoSize = True
		Me.OtherNotes.BackColor = System.Drawing.Color.White
		Me.OtherNotes.Cursor = System.Windows.Forms.Cursors.Default
		Me.OtherNotes.Font = New System.Drawing.Font("Arial", 9!)
		Me.OtherNotes.ForeColor = System.Drawing.Color.Red
		Me.OtherNotes.Location = New System.Drawing.Point(20, 670)
		Me.OtherNotes.Name = "OtherNotes"
		Me.OtherNotes.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.OtherNotes.Size = New System.Drawing.Size(73, 15)
		Me.OtherNotes.TabIndex = 59
		Me.OtherNotes.Text = "Other Notes"
		Me.OtherNotes.Visible = False
		Me.DriveVoltage.AutoSize = True
		Me.DriveVoltage.BackColor = System.Drawing.Color.White
		Me.DriveVoltage.Cursor = System.Windows.Forms.Cursors.Default
		Me.DriveVoltage.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.DriveVoltage.ForeColor = System.Drawing.SystemColors.ControlText
		Me.DriveVoltage.Location = New System.Drawing.Point(169, 463)
		Me.DriveVoltage.Name = "DriveVoltage"
		Me.DriveVoltage.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.DriveVoltage.Size = New System.Drawing.Size(110, 16)
		Me.DriveVoltage.TabIndex = 58
		Me.DriveVoltage.Text = "110 Single Phase"
		Me.DriveVoltagelbl.BackColor = System.Drawing.Color.White
		Me.DriveVoltagelbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.DriveVoltagelbl.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.DriveVoltagelbl.ForeColor = System.Drawing.SystemColors.ControlText
		Me.DriveVoltagelbl.Location = New System.Drawing.Point(30, 463)
		Me.DriveVoltagelbl.Name = "DriveVoltagelbl"
		Me.DriveVoltagelbl.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.DriveVoltagelbl.Size = New System.Drawing.Size(124, 17)
		Me.DriveVoltagelbl.TabIndex = 57
		Me.DriveVoltagelbl.Text = "Drive Voltage"
		Me.Engineerlbl.BackColor = System.Drawing.Color.White
		Me.Engineerlbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.Engineerlbl.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Engineerlbl.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Engineerlbl.Location = New System.Drawing.Point(20, 135)
		Me.Engineerlbl.Name = "Engineerlbl"
		Me.Engineerlbl.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Engineerlbl.Size = New System.Drawing.Size(158, 18)
		Me.Engineerlbl.TabIndex = 56
		Me.Engineerlbl.Text = "Engineering Performed By:"
		Me.AppDescriptlbl.BackColor = System.Drawing.Color.White
		Me.AppDescriptlbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.AppDescriptlbl.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.AppDescriptlbl.ForeColor = System.Drawing.SystemColors.ControlText
		Me.AppDescriptlbl.Location = New System.Drawing.Point(19, 175)
		Me.AppDescriptlbl.Name = "AppDescriptlbl"
		Me.AppDescriptlbl.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.AppDescriptlbl.Size = New System.Drawing.Size(159, 18)
		Me.AppDescriptlbl.TabIndex = 55
		Me.AppDescriptlbl.Text = "Application Description:"
		Me._MomentUnit_3.AutoSize = True
		Me._MomentUnit_3.BackColor = System.Drawing.Color.White
		Me._MomentUnit_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._MomentUnit_3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._MomentUnit_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.MomentUnit.SetIndex(Me._MomentUnit_3, CType(3, Short))
		Me._MomentUnit_3.Location = New System.Drawing.Point(576, 605)
		Me._MomentUnit_3.Name = "_MomentUnit_3"
		Me._MomentUnit_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._MomentUnit_3.Size = New System.Drawing.Size(32, 16)
		Me._MomentUnit_3.TabIndex = 53
		Me._MomentUnit_3.Text = "in-lb"
		Me._MomentUnit_3.Visible = False
		Me.RotateUnit.BackColor = System.Drawing.Color.White
		Me.RotateUnit.Cursor = System.Windows.Forms.Cursors.Default
		Me.RotateUnit.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.RotateUnit.ForeColor = System.Drawing.SystemColors.ControlText
		Me.RotateUnit.Location = New System.Drawing.Point(578, 413)
		Me.RotateUnit.Name = "RotateUnit"
		Me.RotateUnit.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.RotateUnit.Size = New System.Drawing.Size(37, 16)
		Me.RotateUnit.TabIndex = 52
		Me.RotateUnit.Text = "RPM"
		Me._LengthUnit_3.BackColor = System.Drawing.Color.White
		Me._LengthUnit_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._LengthUnit_3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._LengthUnit_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LengthUnit.SetIndex(Me._LengthUnit_3, CType(3, Short))
		Me._LengthUnit_3.Location = New System.Drawing.Point(577, 584)
		Me._LengthUnit_3.Name = "_LengthUnit_3"
		Me._LengthUnit_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._LengthUnit_3.Size = New System.Drawing.Size(61, 16)
		Me._LengthUnit_3.TabIndex = 51
		Me._LengthUnit_3.Text = "in"
		Me._LengthUnit_2.BackColor = System.Drawing.Color.White
		Me._LengthUnit_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._LengthUnit_2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._LengthUnit_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LengthUnit.SetIndex(Me._LengthUnit_2, CType(2, Short))
		Me._LengthUnit_2.Location = New System.Drawing.Point(577, 564)
		Me._LengthUnit_2.Name = "_LengthUnit_2"
		Me._LengthUnit_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._LengthUnit_2.Size = New System.Drawing.Size(60, 16)
		Me._LengthUnit_2.TabIndex = 50
		Me._LengthUnit_2.Text = "in"
		Me._LengthUnit_2.Visible = False
		Me.spr.BackColor = System.Drawing.Color.White
		Me.spr.Cursor = System.Windows.Forms.Cursors.Default
		Me.spr.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.spr.ForeColor = System.Drawing.SystemColors.ControlText
		Me.spr.Location = New System.Drawing.Point(577, 543)
		Me.spr.Name = "spr"
		Me.spr.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.spr.Size = New System.Drawing.Size(60, 16)
		Me.spr.TabIndex = 49
		Me.spr.Text = "steps/s"
		Me.PowerUnit.BackColor = System.Drawing.Color.White
		Me.PowerUnit.Cursor = System.Windows.Forms.Cursors.Default
		Me.PowerUnit.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PowerUnit.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PowerUnit.Location = New System.Drawing.Point(577, 522)
		Me.PowerUnit.Name = "PowerUnit"
		Me.PowerUnit.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.PowerUnit.Size = New System.Drawing.Size(60, 16)
		Me.PowerUnit.TabIndex = 48
		Me.PowerUnit.Text = "hp"
		Me._MomentUnit_2.BackColor = System.Drawing.Color.White
		Me._MomentUnit_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._MomentUnit_2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._MomentUnit_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.MomentUnit.SetIndex(Me._MomentUnit_2, CType(2, Short))
		Me._MomentUnit_2.Location = New System.Drawing.Point(577, 499)
		Me._MomentUnit_2.Name = "_MomentUnit_2"
		Me._MomentUnit_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._MomentUnit_2.Size = New System.Drawing.Size(60, 16)
		Me._MomentUnit_2.TabIndex = 47
		Me._MomentUnit_2.Text = "in-lb"
		Me._MomentUnit_1.BackColor = System.Drawing.Color.White
		Me._MomentUnit_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._MomentUnit_1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._MomentUnit_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.MomentUnit.SetIndex(Me._MomentUnit_1, CType(1, Short))
		Me._MomentUnit_1.Location = New System.Drawing.Point(577, 476)
		Me._MomentUnit_1.Name = "_MomentUnit_1"
		Me._MomentUnit_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._MomentUnit_1.Size = New System.Drawing.Size(61, 16)
		Me._MomentUnit_1.TabIndex = 46
		Me._MomentUnit_1.Text = "in-lb"
		Me.InertiaUnit.AutoSize = True
		Me.InertiaUnit.BackColor = System.Drawing.Color.White
		Me.InertiaUnit.Cursor = System.Windows.Forms.Cursors.Default
		Me.InertiaUnit.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.InertiaUnit.ForeColor = System.Drawing.SystemColors.ControlText
		Me.InertiaUnit.Location = New System.Drawing.Point(578, 432)
		Me.InertiaUnit.Name = "InertiaUnit"
		Me.InertiaUnit.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.InertiaUnit.Size = New System.Drawing.Size(44, 16)
		Me.InertiaUnit.TabIndex = 45
		Me.InertiaUnit.Text = "in^2-lb"
		Me.InertiaUnit.Visible = False
		Me._ForceUnit_1.BackColor = System.Drawing.Color.White
		Me._ForceUnit_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._ForceUnit_1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._ForceUnit_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ForceUnit.SetIndex(Me._ForceUnit_1, CType(1, Short))
		Me._ForceUnit_1.Location = New System.Drawing.Point(578, 391)
		Me._ForceUnit_1.Name = "_ForceUnit_1"
		Me._ForceUnit_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._ForceUnit_1.Size = New System.Drawing.Size(56, 16)
		Me._ForceUnit_1.TabIndex = 44
		Me._ForceUnit_1.Text = "lbs"
		Me._LoadUnit_1.BackColor = System.Drawing.Color.White
		Me._LoadUnit_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._LoadUnit_1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._LoadUnit_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LoadUnit.SetIndex(Me._LoadUnit_1, CType(1, Short))
		Me._LoadUnit_1.Location = New System.Drawing.Point(576, 339)
		Me._LoadUnit_1.Name = "_LoadUnit_1"
		Me._LoadUnit_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._LoadUnit_1.Size = New System.Drawing.Size(37, 16)
		Me._LoadUnit_1.TabIndex = 43
		Me._LoadUnit_1.Text = "lbs"
		Me.BackDrive.BackColor = System.Drawing.Color.White
		Me.BackDrive.Cursor = System.Windows.Forms.Cursors.Default
		Me.BackDrive.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.BackDrive.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BackDrive.Location = New System.Drawing.Point(506, 605)
		Me.BackDrive.Name = "BackDrive"
		Me.BackDrive.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.BackDrive.Size = New System.Drawing.Size(46, 16)
		Me.BackDrive.TabIndex = 42
		Me.BackDrive.Text = "0.00"
		Me.BackDrive.Visible = False
		Me.BackDriveLbl.AutoSize = True
		Me.BackDriveLbl.BackColor = System.Drawing.Color.White
		Me.BackDriveLbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.BackDriveLbl.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.BackDriveLbl.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BackDriveLbl.Location = New System.Drawing.Point(344, 605)
		Me.BackDriveLbl.Name = "BackDriveLbl"
		Me.BackDriveLbl.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.BackDriveLbl.Size = New System.Drawing.Size(122, 16)
		Me.BackDriveLbl.TabIndex = 41
		Me.BackDriveLbl.Text = "Back Drive at Motor"
		Me.BackDriveLbl.Visible = False
		Me.TM.AutoSize = True
		Me.TM.BackColor = System.Drawing.Color.White
		Me.TM.Cursor = System.Windows.Forms.Cursors.Default
		Me.TM.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TM.ForeColor = System.Drawing.SystemColors.ControlText
		Me.TM.Location = New System.Drawing.Point(506, 454)
		Me.TM.Name = "TM"
		Me.TM.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TM.Size = New System.Drawing.Size(33, 16)
		Me.TM.TabIndex = 40
		Me.TM.Text = "0.00"
		Me.PeakTM.AutoSize = True
		Me.PeakTM.BackColor = System.Drawing.Color.White
		Me.PeakTM.Cursor = System.Windows.Forms.Cursors.Default
		Me.PeakTM.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PeakTM.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PeakTM.Location = New System.Drawing.Point(344, 454)
		Me.PeakTM.Name = "PeakTM"
		Me.PeakTM.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.PeakTM.Size = New System.Drawing.Size(124, 16)
		Me.PeakTM.TabIndex = 39
		Me.PeakTM.Text = "Peak Torque Margin"
		Me.Reductionlbl.BackColor = System.Drawing.Color.White
		Me.Reductionlbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.Reductionlbl.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Reductionlbl.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Reductionlbl.Location = New System.Drawing.Point(344, 369)
		Me.Reductionlbl.Name = "Reductionlbl"
		Me.Reductionlbl.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Reductionlbl.Size = New System.Drawing.Size(100, 16)
		Me.Reductionlbl.TabIndex = 38
		Me.Reductionlbl.Text = "Reduction Ratio"
		Me.Weightlbl.AutoSize = True
		Me.Weightlbl.BackColor = System.Drawing.Color.White
		Me.Weightlbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.Weightlbl.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Weightlbl.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Weightlbl.Location = New System.Drawing.Point(343, 338)
		Me.Weightlbl.Name = "Weightlbl"
		Me.Weightlbl.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Weightlbl.Size = New System.Drawing.Size(90, 16)
		Me.Weightlbl.TabIndex = 37
		Me.Weightlbl.Text = "Weight of Unit"
		Me.Deflection.AutoSize = True
		Me.Deflection.BackColor = System.Drawing.Color.White
		Me.Deflection.Cursor = System.Windows.Forms.Cursors.Default
		Me.Deflection.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Deflection.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Deflection.Location = New System.Drawing.Point(506, 584)
		Me.Deflection.Name = "Deflection"
		Me.Deflection.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Deflection.Size = New System.Drawing.Size(40, 16)
		Me.Deflection.TabIndex = 36
		Me.Deflection.Text = "0.000"
		Me.Deflectionlbl.AutoSize = True
		Me.Deflectionlbl.BackColor = System.Drawing.Color.White
		Me.Deflectionlbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.Deflectionlbl.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Deflectionlbl.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Deflectionlbl.Location = New System.Drawing.Point(344, 584)
		Me.Deflectionlbl.Name = "Deflectionlbl"
		Me.Deflectionlbl.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Deflectionlbl.Size = New System.Drawing.Size(112, 16)
		Me.Deflectionlbl.TabIndex = 35
		Me.Deflectionlbl.Text = "Largest Deflection"
		Me.Resolution.AutoSize = True
		Me.Resolution.BackColor = System.Drawing.Color.White
		Me.Resolution.Cursor = System.Windows.Forms.Cursors.Default
		Me.Resolution.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Resolution.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Resolution.Location = New System.Drawing.Point(506, 564)
		Me.Resolution.Name = "Resolution"
		Me.Resolution.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Resolution.Size = New System.Drawing.Size(40, 16)
		Me.Resolution.TabIndex = 34
		Me.Resolution.Text = "0.000"
		Me.Resolution.Visible = False
		Me.Resolutionlbl.BackColor = System.Drawing.Color.White
		Me.Resolutionlbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.Resolutionlbl.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Resolutionlbl.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Resolutionlbl.Location = New System.Drawing.Point(344, 564)
		Me.Resolutionlbl.Name = "Resolutionlbl"
		Me.Resolutionlbl.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Resolutionlbl.Size = New System.Drawing.Size(130, 16)
		Me.Resolutionlbl.TabIndex = 33
		Me.Resolutionlbl.Text = "Available Resolution"
		Me.Resolutionlbl.Visible = False
		Me.StepPerRev.AutoSize = True
		Me.StepPerRev.BackColor = System.Drawing.Color.White
		Me.StepPerRev.Cursor = System.Windows.Forms.Cursors.Default
		Me.StepPerRev.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.StepPerRev.ForeColor = System.Drawing.SystemColors.ControlText
		Me.StepPerRev.Location = New System.Drawing.Point(506, 543)
		Me.StepPerRev.Name = "StepPerRev"
		Me.StepPerRev.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StepPerRev.Size = New System.Drawing.Size(15, 16)
		Me.StepPerRev.TabIndex = 32
		Me.StepPerRev.Text = "0"
		Me.StepPerRevlbl.BackColor = System.Drawing.Color.White
		Me.StepPerRevlbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.StepPerRevlbl.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.StepPerRevlbl.ForeColor = System.Drawing.SystemColors.ControlText
		Me.StepPerRevlbl.Location = New System.Drawing.Point(344, 543)
		Me.StepPerRevlbl.Name = "StepPerRevlbl"
		Me.StepPerRevlbl.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StepPerRevlbl.Size = New System.Drawing.Size(120, 16)
		Me.StepPerRevlbl.TabIndex = 31
		Me.StepPerRevlbl.Text = "Steps Per Second"
		Me.MotorHP.AutoSize = True
		Me.MotorHP.BackColor = System.Drawing.Color.White
		Me.MotorHP.Cursor = System.Windows.Forms.Cursors.Default
		Me.MotorHP.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.MotorHP.ForeColor = System.Drawing.SystemColors.ControlText
		Me.MotorHP.Location = New System.Drawing.Point(506, 522)
		Me.MotorHP.Name = "MotorHP"
		Me.MotorHP.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.MotorHP.Size = New System.Drawing.Size(33, 16)
		Me.MotorHP.TabIndex = 30
		Me.MotorHP.Text = "0.00"
		Me.MotorHPlbl.BackColor = System.Drawing.Color.White
		Me.MotorHPlbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.MotorHPlbl.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.MotorHPlbl.ForeColor = System.Drawing.SystemColors.ControlText
		Me.MotorHPlbl.Location = New System.Drawing.Point(344, 522)
		Me.MotorHPlbl.Name = "MotorHPlbl"
		Me.MotorHPlbl.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.MotorHPlbl.Size = New System.Drawing.Size(119, 16)
		Me.MotorHPlbl.TabIndex = 29
		Me.MotorHPlbl.Text = "Peak Motor Power"
		Me.RMSTorque.AutoSize = True
		Me.RMSTorque.BackColor = System.Drawing.Color.White
		Me.RMSTorque.Cursor = System.Windows.Forms.Cursors.Default
		Me.RMSTorque.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.RMSTorque.ForeColor = System.Drawing.SystemColors.ControlText
		Me.RMSTorque.Location = New System.Drawing.Point(506, 499)
		Me.RMSTorque.Name = "RMSTorque"
		Me.RMSTorque.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.RMSTorque.Size = New System.Drawing.Size(33, 16)
		Me.RMSTorque.TabIndex = 28
		Me.RMSTorque.Text = "0.00"
		Me.RMSTorquelbl.BackColor = System.Drawing.Color.White
		Me.RMSTorquelbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.RMSTorquelbl.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.RMSTorquelbl.ForeColor = System.Drawing.SystemColors.ControlText
		Me.RMSTorquelbl.Location = New System.Drawing.Point(344, 499)
		Me.RMSTorquelbl.Name = "RMSTorquelbl"
		Me.RMSTorquelbl.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.RMSTorquelbl.Size = New System.Drawing.Size(119, 16)
		Me.RMSTorquelbl.TabIndex = 27
		Me.RMSTorquelbl.Text = "RMS Torque"
		Me.PeakTorque.AutoSize = True
		Me.PeakTorque.BackColor = System.Drawing.Color.White
		Me.PeakTorque.Cursor = System.Windows.Forms.Cursors.Default
		Me.PeakTorque.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PeakTorque.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PeakTorque.Location = New System.Drawing.Point(506, 476)
		Me.PeakTorque.Name = "PeakTorque"
		Me.PeakTorque.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.PeakTorque.Size = New System.Drawing.Size(33, 16)
		Me.PeakTorque.TabIndex = 26
		Me.PeakTorque.Text = "0.00"
		Me.PeakTorquelbl.BackColor = System.Drawing.Color.White
		Me.PeakTorquelbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.PeakTorquelbl.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PeakTorquelbl.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PeakTorquelbl.Location = New System.Drawing.Point(343, 476)
		Me.PeakTorquelbl.Name = "PeakTorquelbl"
		Me.PeakTorquelbl.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.PeakTorquelbl.Size = New System.Drawing.Size(117, 16)
		Me.PeakTorquelbl.TabIndex = 25
		Me.PeakTorquelbl.Text = "Peak Torque"
		Me.Ratio.AutoSize = True
		Me.Ratio.BackColor = System.Drawing.Color.White
		Me.Ratio.Cursor = System.Windows.Forms.Cursors.Default
		Me.Ratio.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Ratio.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Ratio.Location = New System.Drawing.Point(506, 433)
		Me.Ratio.Name = "Ratio"
		Me.Ratio.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Ratio.Size = New System.Drawing.Size(33, 16)
		Me.Ratio.TabIndex = 24
		Me.Ratio.Text = "0.00"
		Me.Ratiolbl.BackColor = System.Drawing.Color.White
		Me.Ratiolbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.Ratiolbl.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Ratiolbl.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Ratiolbl.Location = New System.Drawing.Point(344, 433)
		Me.Ratiolbl.Name = "Ratiolbl"
		Me.Ratiolbl.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Ratiolbl.Size = New System.Drawing.Size(142, 16)
		Me.Ratiolbl.TabIndex = 23
		Me.Ratiolbl.Text = "Peak Inertia Ratio"
		Me.MotorSpeed.AutoSize = True
		Me.MotorSpeed.BackColor = System.Drawing.Color.White
		Me.MotorSpeed.Cursor = System.Windows.Forms.Cursors.Default
		Me.MotorSpeed.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.MotorSpeed.ForeColor = System.Drawing.SystemColors.ControlText
		Me.MotorSpeed.Location = New System.Drawing.Point(506, 412)
		Me.MotorSpeed.Name = "MotorSpeed"
		Me.MotorSpeed.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.MotorSpeed.Size = New System.Drawing.Size(15, 16)
		Me.MotorSpeed.TabIndex = 22
		Me.MotorSpeed.Text = "0"
		Me.MotorSpeedlbl.BackColor = System.Drawing.Color.White
		Me.MotorSpeedlbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.MotorSpeedlbl.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.MotorSpeedlbl.ForeColor = System.Drawing.SystemColors.ControlText
		Me.MotorSpeedlbl.Location = New System.Drawing.Point(344, 412)
		Me.MotorSpeedlbl.Name = "MotorSpeedlbl"
		Me.MotorSpeedlbl.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.MotorSpeedlbl.Size = New System.Drawing.Size(117, 16)
		Me.MotorSpeedlbl.TabIndex = 21
		Me.MotorSpeedlbl.Text = "Peak Motor Speed"
		Me.NutLoad.AutoSize = True
		Me.NutLoad.BackColor = System.Drawing.Color.White
		Me.NutLoad.Cursor = System.Windows.Forms.Cursors.Default
		Me.NutLoad.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.NutLoad.ForeColor = System.Drawing.SystemColors.ControlText
		Me.NutLoad.Location = New System.Drawing.Point(506, 391)
		Me.NutLoad.Name = "NutLoad"
		Me.NutLoad.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.NutLoad.Size = New System.Drawing.Size(33, 16)
		Me.NutLoad.TabIndex = 20
		Me.NutLoad.Text = "0.00"
		Me.PeakNut.BackColor = System.Drawing.Color.White
		Me.PeakNut.Cursor = System.Windows.Forms.Cursors.Default
		Me.PeakNut.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PeakNut.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PeakNut.Location = New System.Drawing.Point(344, 392)
		Me.PeakNut.Name = "PeakNut"
		Me.PeakNut.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.PeakNut.Size = New System.Drawing.Size(103, 16)
		Me.PeakNut.TabIndex = 19
		Me.PeakNut.Text = "Peak Thrust"
		Me.Reduction.AutoSize = True
		Me.Reduction.BackColor = System.Drawing.Color.White
		Me.Reduction.Cursor = System.Windows.Forms.Cursors.Default
		Me.Reduction.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Reduction.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Reduction.Location = New System.Drawing.Point(506, 369)
		Me.Reduction.Name = "Reduction"
		Me.Reduction.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Reduction.Size = New System.Drawing.Size(15, 16)
		Me.Reduction.TabIndex = 18
		Me.Reduction.Text = "1"
		Me.Weight.AutoSize = True
		Me.Weight.BackColor = System.Drawing.Color.White
		Me.Weight.Cursor = System.Windows.Forms.Cursors.Default
		Me.Weight.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Weight.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Weight.Location = New System.Drawing.Point(506, 339)
		Me.Weight.Name = "Weight"
		Me.Weight.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Weight.Size = New System.Drawing.Size(33, 16)
		Me.Weight.TabIndex = 17
		Me.Weight.Text = "34.5"
		Me.Header.BackColor = System.Drawing.Color.White
		Me.Header.Cursor = System.Windows.Forms.Cursors.Default
		Me.Header.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Bold)
		Me.Header.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Header.Location = New System.Drawing.Point(490, 9)
		Me.Header.Name = "Header"
		Me.Header.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Header.Size = New System.Drawing.Size(197, 19)
		Me.Header.TabIndex = 16
		Me.txtRef.AutoSize = True
		Me.txtRef.BackColor = System.Drawing.Color.White
		Me.txtRef.Cursor = System.Windows.Forms.Cursors.Default
		Me.txtRef.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtRef.ForeColor = System.Drawing.SystemColors.ControlText
		Me.txtRef.Location = New System.Drawing.Point(469, 135)
		Me.txtRef.Name = "txtRef"
		Me.txtRef.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtRef.Size = New System.Drawing.Size(0, 14)
		Me.txtRef.TabIndex = 15
		Me.Filelbl.AutoSize = True
		Me.Filelbl.BackColor = System.Drawing.Color.White
		Me.Filelbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.Filelbl.Font = New System.Drawing.Font("Arial", 9!)
		Me.Filelbl.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Filelbl.Location = New System.Drawing.Point(418, 138)
		Me.Filelbl.Name = "Filelbl"
		Me.Filelbl.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Filelbl.Size = New System.Drawing.Size(30, 15)
		Me.Filelbl.TabIndex = 14
		Me.Filelbl.Text = "File:"
		Me.Versionlbl.BackColor = System.Drawing.Color.White
		Me.Versionlbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.Versionlbl.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Versionlbl.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Versionlbl.Location = New System.Drawing.Point(24, 747)
		Me.Versionlbl.Name = "Versionlbl"
		Me.Versionlbl.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Versionlbl.Size = New System.Drawing.Size(178, 15)
		Me.Versionlbl.TabIndex = 13
		Me.Versionlbl.Text = "Label1"
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.White
		Me.ClientSize = New System.Drawing.Size(714, 748)
		Me.ControlBox = False
		Me.Controls.Add(Me.Picture1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.KeyPreview = True
		Me.Location = New System.Drawing.Point(162, 0)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "AllData"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "Data Report"
		Me.Picture1.ResumeLayout(False)
		Me.Picture1.PerformLayout()
		CType(Me.picHeader, System.ComponentModel.ISupportInitialize).EndInit()
		Me.PeakLoading.ResumeLayout(False)
		Me.PeakLoading.PerformLayout()
		CType(Me.ForceUnit, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LengthUnit, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Line1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LoadUnit, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.MomentUnit, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.title, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
	End Sub
#End Region 
End Class
