<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class RodMount
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
		Me.MdiParent = ElectricSizing.ElMDIForm
		ElectricSizing.ElMDIForm.Show()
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
	Public WithEvents RodExtOption As System.Windows.Forms.CheckBox
	Public WithEvents LengthUnit As System.Windows.Forms.Label
	Public WithEvents RodExt As System.Windows.Forms.Panel
	Public WithEvents Metric As System.Windows.Forms.CheckBox
	Public WithEvents StopCollar As System.Windows.Forms.CheckBox
	Public WithEvents Stainless As System.Windows.Forms.CheckBox
	Public WithEvents RearOptions As System.Windows.Forms.GroupBox
	Public WithEvents FrontOptions As System.Windows.Forms.GroupBox
	Public WithEvents RodEndOptions As System.Windows.Forms.GroupBox
	Public WithEvents BottomOptions As System.Windows.Forms.GroupBox
	Public WithEvents GSA As System.Windows.Forms.PictureBox
	Public WithEvents RSA As System.Windows.Forms.PictureBox
	Public WithEvents Back As AxfpBooleanArray.AxfpBooleanArray
	Public WithEvents Bottom_Renamed As AxfpBooleanArray.AxfpBooleanArray
	Public WithEvents LineBot As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents RodEnds As AxfpBooleanArray.AxfpBooleanArray
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
Me.components = New System.ComponentModel.Container
Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RodMount))
Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
Me.RodExtOption = New System.Windows.Forms.CheckBox
Me.StopCollar = New System.Windows.Forms.CheckBox
Me.RodExtLength = New System.Windows.Forms.TextBox
Me.RodExt = New System.Windows.Forms.Panel
Me.LengthUnit = New System.Windows.Forms.Label
Me.Metric = New System.Windows.Forms.CheckBox
Me.Stainless = New System.Windows.Forms.CheckBox
Me.RearOptions = New System.Windows.Forms.GroupBox
Me._Back_4 = New System.Windows.Forms.CheckBox
Me._Back_3 = New System.Windows.Forms.CheckBox
Me._Back_2 = New System.Windows.Forms.CheckBox
Me._Back_1 = New System.Windows.Forms.CheckBox
Me.FrontOptions = New System.Windows.Forms.GroupBox
Me.FrontTrunnion = New System.Windows.Forms.CheckBox
Me.Front = New System.Windows.Forms.CheckBox
Me.RodEndOptions = New System.Windows.Forms.GroupBox
Me._RodEnds_4 = New System.Windows.Forms.CheckBox
Me._RodEnds_3 = New System.Windows.Forms.CheckBox
Me._RodEnds_2 = New System.Windows.Forms.CheckBox
Me._RodEnds_1 = New System.Windows.Forms.CheckBox
Me._RodEnds_0 = New System.Windows.Forms.CheckBox
Me.BottomOptions = New System.Windows.Forms.GroupBox
Me._Bottom_3 = New System.Windows.Forms.CheckBox
Me._Bottom_2 = New System.Windows.Forms.CheckBox
Me._Bottom_1 = New System.Windows.Forms.CheckBox
Me.GSA = New System.Windows.Forms.PictureBox
Me.RSA = New System.Windows.Forms.PictureBox
Me.Back = New AxfpBooleanArray.AxfpBooleanArray(Me.components)
Me.Bottom_Renamed = New AxfpBooleanArray.AxfpBooleanArray(Me.components)
Me.LineBot = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
Me.RodEnds = New AxfpBooleanArray.AxfpBooleanArray(Me.components)
Me.LineRear = New System.Windows.Forms.Label
Me._LineBot_1 = New System.Windows.Forms.Label
Me._LineBot_0 = New System.Windows.Forms.Label
Me.LineEnd = New System.Windows.Forms.Label
Me.LineFront = New System.Windows.Forms.Label
Me.LineStop = New System.Windows.Forms.Label
Me.LineSS = New System.Windows.Forms.Label
Me.ICRGroup = New System.Windows.Forms.GroupBox
Me.ICRProg = New System.Windows.Forms.CheckBox
Me.ICRIP = New System.Windows.Forms.CheckBox
Me.picIMA = New System.Windows.Forms.PictureBox
Me.picICR = New System.Windows.Forms.PictureBox
Me.picERD = New System.Windows.Forms.PictureBox
Me.RodExt.SuspendLayout()
Me.RearOptions.SuspendLayout()
Me.FrontOptions.SuspendLayout()
Me.RodEndOptions.SuspendLayout()
Me.BottomOptions.SuspendLayout()
CType(Me.GSA, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.RSA, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.Back, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.Bottom_Renamed, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.LineBot, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.RodEnds, System.ComponentModel.ISupportInitialize).BeginInit()
Me.ICRGroup.SuspendLayout()
CType(Me.picIMA, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.picICR, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.picERD, System.ComponentModel.ISupportInitialize).BeginInit()
Me.SuspendLayout()
'
'RodExtOption
'
Me.RodExtOption.BackColor = System.Drawing.Color.White
Me.RodExtOption.Cursor = System.Windows.Forms.Cursors.Default
Me.RodExtOption.Font = New System.Drawing.Font("Tahoma", 8!)
Me.RodExtOption.ForeColor = System.Drawing.SystemColors.ControlText
Me.RodExtOption.Location = New System.Drawing.Point(17, 11)
Me.RodExtOption.Name = "RodExtOption"
Me.RodExtOption.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.RodExtOption.Size = New System.Drawing.Size(103, 21)
Me.RodExtOption.TabIndex = 20
Me.RodExtOption.Text = "Rod Extension"
Me.ToolTip1.SetToolTip(Me.RodExtOption, "For extra rod length which does not count as stroke")
Me.RodExtOption.UseVisualStyleBackColor = False
'
'StopCollar
'
Me.StopCollar.BackColor = System.Drawing.Color.White
Me.StopCollar.Cursor = System.Windows.Forms.Cursors.Default
Me.StopCollar.Font = New System.Drawing.Font("Tahoma", 8!)
Me.StopCollar.ForeColor = System.Drawing.SystemColors.ControlText
Me.StopCollar.Location = New System.Drawing.Point(64, 160)
Me.StopCollar.Name = "StopCollar"
Me.StopCollar.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.StopCollar.Size = New System.Drawing.Size(110, 22)
Me.StopCollar.TabIndex = 11
Me.StopCollar.Text = "Stop Collars"
Me.ToolTip1.SetToolTip(Me.StopCollar, "Help prevent loads from over extending the actuator")
Me.StopCollar.UseVisualStyleBackColor = False
'
'RodExtLength
'
Me.RodExtLength.Font = New System.Drawing.Font("Tahoma", 8!)
Me.RodExtLength.ForeColor = System.Drawing.SystemColors.WindowText
Me.RodExtLength.Location = New System.Drawing.Point(126, 9)
Me.RodExtLength.MaxLength = 40
Me.RodExtLength.Name = "RodExtLength"
Me.RodExtLength.ShortcutsEnabled = False
Me.RodExtLength.Size = New System.Drawing.Size(65, 20)
Me.RodExtLength.TabIndex = 32
Me.RodExtLength.Text = "0.000"
Me.ToolTip1.SetToolTip(Me.RodExtLength, "Load Supported by Actuator")
'
'RodExt
'
Me.RodExt.BackColor = System.Drawing.Color.White
Me.RodExt.Controls.Add(Me.RodExtLength)
Me.RodExt.Controls.Add(Me.RodExtOption)
Me.RodExt.Controls.Add(Me.LengthUnit)
Me.RodExt.Cursor = System.Windows.Forms.Cursors.Default
Me.RodExt.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.RodExt.ForeColor = System.Drawing.SystemColors.ControlText
Me.RodExt.Location = New System.Drawing.Point(434, 126)
Me.RodExt.Name = "RodExt"
Me.RodExt.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.RodExt.Size = New System.Drawing.Size(239, 37)
Me.RodExt.TabIndex = 19
Me.RodExt.Text = "Frame1"
'
'LengthUnit
'
Me.LengthUnit.BackColor = System.Drawing.Color.White
Me.LengthUnit.Cursor = System.Windows.Forms.Cursors.Default
Me.LengthUnit.Font = New System.Drawing.Font("Tahoma", 8!)
Me.LengthUnit.ForeColor = System.Drawing.SystemColors.ControlText
Me.LengthUnit.Location = New System.Drawing.Point(199, 11)
Me.LengthUnit.Name = "LengthUnit"
Me.LengthUnit.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.LengthUnit.Size = New System.Drawing.Size(36, 17)
Me.LengthUnit.TabIndex = 22
Me.LengthUnit.Text = "in"
'
'Metric
'
Me.Metric.BackColor = System.Drawing.Color.White
Me.Metric.Cursor = System.Windows.Forms.Cursors.Default
Me.Metric.Font = New System.Drawing.Font("Tahoma", 8!)
Me.Metric.ForeColor = System.Drawing.SystemColors.ControlText
Me.Metric.Location = New System.Drawing.Point(10, 288)
Me.Metric.Name = "Metric"
Me.Metric.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.Metric.Size = New System.Drawing.Size(118, 21)
Me.Metric.TabIndex = 13
Me.Metric.Text = "Metric Model"
Me.Metric.UseVisualStyleBackColor = False
'
'Stainless
'
Me.Stainless.BackColor = System.Drawing.Color.White
Me.Stainless.Cursor = System.Windows.Forms.Cursors.Default
Me.Stainless.Font = New System.Drawing.Font("Tahoma", 8!)
Me.Stainless.ForeColor = System.Drawing.SystemColors.ControlText
Me.Stainless.Location = New System.Drawing.Point(216, 179)
Me.Stainless.Name = "Stainless"
Me.Stainless.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.Stainless.Size = New System.Drawing.Size(166, 20)
Me.Stainless.TabIndex = 12
Me.Stainless.Text = "Stainless Rods"
Me.Stainless.UseVisualStyleBackColor = False
'
'RearOptions
'
Me.RearOptions.BackColor = System.Drawing.Color.White
Me.RearOptions.Controls.Add(Me._Back_4)
Me.RearOptions.Controls.Add(Me._Back_3)
Me.RearOptions.Controls.Add(Me._Back_2)
Me.RearOptions.Controls.Add(Me._Back_1)
Me.RearOptions.Font = New System.Drawing.Font("Tahoma", 8!, System.Drawing.FontStyle.Bold)
Me.RearOptions.ForeColor = System.Drawing.Color.Blue
Me.RearOptions.Location = New System.Drawing.Point(10, 10)
Me.RearOptions.Name = "RearOptions"
Me.RearOptions.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.RearOptions.Size = New System.Drawing.Size(154, 92)
Me.RearOptions.TabIndex = 16
Me.RearOptions.TabStop = False
Me.RearOptions.Text = "Rear Mount Options"
'
'_Back_4
'
Me._Back_4.BackColor = System.Drawing.Color.White
Me._Back_4.Cursor = System.Windows.Forms.Cursors.Default
Me._Back_4.Font = New System.Drawing.Font("Tahoma", 8!)
Me._Back_4.ForeColor = System.Drawing.SystemColors.ControlText
Me._Back_4.Location = New System.Drawing.Point(16, 71)
Me._Back_4.Name = "_Back_4"
Me._Back_4.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._Back_4.Size = New System.Drawing.Size(118, 17)
Me._Back_4.TabIndex = 20
Me._Back_4.Text = "Double Clevis"
Me._Back_4.UseVisualStyleBackColor = False
'
'_Back_3
'
Me._Back_3.BackColor = System.Drawing.Color.White
Me._Back_3.Cursor = System.Windows.Forms.Cursors.Default
Me._Back_3.Font = New System.Drawing.Font("Tahoma", 8!)
Me._Back_3.ForeColor = System.Drawing.SystemColors.ControlText
Me._Back_3.Location = New System.Drawing.Point(16, 53)
Me._Back_3.Name = "_Back_3"
Me._Back_3.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._Back_3.Size = New System.Drawing.Size(118, 17)
Me._Back_3.TabIndex = 19
Me._Back_3.Text = "Eye"
Me._Back_3.UseVisualStyleBackColor = False
'
'_Back_2
'
Me._Back_2.BackColor = System.Drawing.Color.White
Me._Back_2.Cursor = System.Windows.Forms.Cursors.Default
Me._Back_2.Font = New System.Drawing.Font("Tahoma", 8!)
Me._Back_2.ForeColor = System.Drawing.SystemColors.ControlText
Me._Back_2.Location = New System.Drawing.Point(16, 34)
Me._Back_2.Name = "_Back_2"
Me._Back_2.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._Back_2.Size = New System.Drawing.Size(118, 17)
Me._Back_2.TabIndex = 18
Me._Back_2.Text = "Trunnion"
Me._Back_2.UseVisualStyleBackColor = False
'
'_Back_1
'
Me._Back_1.BackColor = System.Drawing.Color.White
Me._Back_1.Cursor = System.Windows.Forms.Cursors.Default
Me._Back_1.Font = New System.Drawing.Font("Tahoma", 8!)
Me._Back_1.ForeColor = System.Drawing.SystemColors.ControlText
Me._Back_1.Location = New System.Drawing.Point(16, 15)
Me._Back_1.Name = "_Back_1"
Me._Back_1.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._Back_1.Size = New System.Drawing.Size(118, 17)
Me._Back_1.TabIndex = 17
Me._Back_1.Text = "Back Flange"
Me._Back_1.UseVisualStyleBackColor = False
'
'FrontOptions
'
Me.FrontOptions.BackColor = System.Drawing.Color.White
Me.FrontOptions.Controls.Add(Me.FrontTrunnion)
Me.FrontOptions.Controls.Add(Me.Front)
Me.FrontOptions.Font = New System.Drawing.Font("Tahoma", 8!, System.Drawing.FontStyle.Bold)
Me.FrontOptions.ForeColor = System.Drawing.Color.Blue
Me.FrontOptions.Location = New System.Drawing.Point(434, 62)
Me.FrontOptions.Name = "FrontOptions"
Me.FrontOptions.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.FrontOptions.Size = New System.Drawing.Size(156, 58)
Me.FrontOptions.TabIndex = 15
Me.FrontOptions.TabStop = False
Me.FrontOptions.Text = "Front Mount Options"
'
'FrontTrunnion
'
Me.FrontTrunnion.BackColor = System.Drawing.Color.White
Me.FrontTrunnion.Cursor = System.Windows.Forms.Cursors.Default
Me.FrontTrunnion.Font = New System.Drawing.Font("Tahoma", 8!)
Me.FrontTrunnion.ForeColor = System.Drawing.SystemColors.ControlText
Me.FrontTrunnion.Location = New System.Drawing.Point(17, 33)
Me.FrontTrunnion.Name = "FrontTrunnion"
Me.FrontTrunnion.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.FrontTrunnion.Size = New System.Drawing.Size(118, 21)
Me.FrontTrunnion.TabIndex = 15
Me.FrontTrunnion.Text = "Trunnion"
Me.FrontTrunnion.UseVisualStyleBackColor = False
'
'Front
'
Me.Front.BackColor = System.Drawing.Color.White
Me.Front.Cursor = System.Windows.Forms.Cursors.Default
Me.Front.Font = New System.Drawing.Font("Tahoma", 8!)
Me.Front.ForeColor = System.Drawing.SystemColors.ControlText
Me.Front.Location = New System.Drawing.Point(17, 14)
Me.Front.Name = "Front"
Me.Front.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.Front.Size = New System.Drawing.Size(118, 21)
Me.Front.TabIndex = 14
Me.Front.Text = "Front Flange"
Me.Front.UseVisualStyleBackColor = False
'
'RodEndOptions
'
Me.RodEndOptions.BackColor = System.Drawing.Color.White
Me.RodEndOptions.Controls.Add(Me._RodEnds_4)
Me.RodEndOptions.Controls.Add(Me._RodEnds_3)
Me.RodEndOptions.Controls.Add(Me._RodEnds_2)
Me.RodEndOptions.Controls.Add(Me._RodEnds_1)
Me.RodEndOptions.Controls.Add(Me._RodEnds_0)
Me.RodEndOptions.Font = New System.Drawing.Font("Tahoma", 8!, System.Drawing.FontStyle.Bold)
Me.RodEndOptions.ForeColor = System.Drawing.Color.Blue
Me.RodEndOptions.Location = New System.Drawing.Point(434, 198)
Me.RodEndOptions.Name = "RodEndOptions"
Me.RodEndOptions.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.RodEndOptions.Size = New System.Drawing.Size(191, 115)
Me.RodEndOptions.TabIndex = 14
Me.RodEndOptions.TabStop = False
Me.RodEndOptions.Text = "Rod Ends"
'
'_RodEnds_4
'
Me._RodEnds_4.BackColor = System.Drawing.Color.White
Me._RodEnds_4.Cursor = System.Windows.Forms.Cursors.Default
Me._RodEnds_4.Font = New System.Drawing.Font("Tahoma", 8!)
Me._RodEnds_4.ForeColor = System.Drawing.SystemColors.ControlText
Me._RodEnds_4.Location = New System.Drawing.Point(17, 91)
Me._RodEnds_4.Name = "_RodEnds_4"
Me._RodEnds_4.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._RodEnds_4.Size = New System.Drawing.Size(118, 17)
Me._RodEnds_4.TabIndex = 25
Me._RodEnds_4.Text = "Alignment Coupler"
Me._RodEnds_4.UseVisualStyleBackColor = False
'
'_RodEnds_3
'
Me._RodEnds_3.BackColor = System.Drawing.Color.White
Me._RodEnds_3.Cursor = System.Windows.Forms.Cursors.Default
Me._RodEnds_3.Font = New System.Drawing.Font("Tahoma", 8!)
Me._RodEnds_3.ForeColor = System.Drawing.SystemColors.ControlText
Me._RodEnds_3.Location = New System.Drawing.Point(17, 73)
Me._RodEnds_3.Name = "_RodEnds_3"
Me._RodEnds_3.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._RodEnds_3.Size = New System.Drawing.Size(118, 17)
Me._RodEnds_3.TabIndex = 24
Me._RodEnds_3.Text = "Clevis"
Me._RodEnds_3.UseVisualStyleBackColor = False
'
'_RodEnds_2
'
Me._RodEnds_2.BackColor = System.Drawing.Color.White
Me._RodEnds_2.Cursor = System.Windows.Forms.Cursors.Default
Me._RodEnds_2.Font = New System.Drawing.Font("Tahoma", 8!)
Me._RodEnds_2.ForeColor = System.Drawing.SystemColors.ControlText
Me._RodEnds_2.Location = New System.Drawing.Point(17, 55)
Me._RodEnds_2.Name = "_RodEnds_2"
Me._RodEnds_2.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._RodEnds_2.Size = New System.Drawing.Size(118, 17)
Me._RodEnds_2.TabIndex = 23
Me._RodEnds_2.Text = "Spherical Eye"
Me._RodEnds_2.UseVisualStyleBackColor = False
'
'_RodEnds_1
'
Me._RodEnds_1.BackColor = System.Drawing.Color.White
Me._RodEnds_1.Cursor = System.Windows.Forms.Cursors.Default
Me._RodEnds_1.Font = New System.Drawing.Font("Tahoma", 8!)
Me._RodEnds_1.ForeColor = System.Drawing.SystemColors.ControlText
Me._RodEnds_1.Location = New System.Drawing.Point(17, 37)
Me._RodEnds_1.Name = "_RodEnds_1"
Me._RodEnds_1.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._RodEnds_1.Size = New System.Drawing.Size(118, 17)
Me._RodEnds_1.TabIndex = 22
Me._RodEnds_1.Text = "External Threaded"
Me._RodEnds_1.UseVisualStyleBackColor = False
'
'_RodEnds_0
'
Me._RodEnds_0.BackColor = System.Drawing.Color.White
Me._RodEnds_0.Checked = True
Me._RodEnds_0.CheckState = System.Windows.Forms.CheckState.Checked
Me._RodEnds_0.Cursor = System.Windows.Forms.Cursors.Default
Me._RodEnds_0.Font = New System.Drawing.Font("Tahoma", 8!)
Me._RodEnds_0.ForeColor = System.Drawing.SystemColors.ControlText
Me._RodEnds_0.Location = New System.Drawing.Point(17, 19)
Me._RodEnds_0.Name = "_RodEnds_0"
Me._RodEnds_0.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._RodEnds_0.Size = New System.Drawing.Size(118, 17)
Me._RodEnds_0.TabIndex = 21
Me._RodEnds_0.Text = "Internal Threaded"
Me._RodEnds_0.UseVisualStyleBackColor = False
'
'BottomOptions
'
Me.BottomOptions.BackColor = System.Drawing.Color.White
Me.BottomOptions.Controls.Add(Me._Bottom_3)
Me.BottomOptions.Controls.Add(Me._Bottom_2)
Me.BottomOptions.Controls.Add(Me._Bottom_1)
Me.BottomOptions.Font = New System.Drawing.Font("Tahoma", 8!, System.Drawing.FontStyle.Bold)
Me.BottomOptions.ForeColor = System.Drawing.Color.Blue
Me.BottomOptions.Location = New System.Drawing.Point(208, 176)
Me.BottomOptions.Name = "BottomOptions"
Me.BottomOptions.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.BottomOptions.Size = New System.Drawing.Size(168, 94)
Me.BottomOptions.TabIndex = 17
Me.BottomOptions.TabStop = False
Me.BottomOptions.Text = "Bottom Mount Options"
'
'_Bottom_3
'
Me._Bottom_3.BackColor = System.Drawing.Color.White
Me._Bottom_3.Cursor = System.Windows.Forms.Cursors.Default
Me._Bottom_3.Font = New System.Drawing.Font("Tahoma", 8!)
Me._Bottom_3.ForeColor = System.Drawing.SystemColors.ControlText
Me._Bottom_3.Location = New System.Drawing.Point(15, 57)
Me._Bottom_3.Name = "_Bottom_3"
Me._Bottom_3.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._Bottom_3.Size = New System.Drawing.Size(147, 32)
Me._Bottom_3.TabIndex = 17
Me._Bottom_3.Text = "Side Mount (tapped holes on 3 sides)"
Me._Bottom_3.UseVisualStyleBackColor = False
'
'_Bottom_2
'
Me._Bottom_2.BackColor = System.Drawing.Color.White
Me._Bottom_2.Cursor = System.Windows.Forms.Cursors.Default
Me._Bottom_2.Font = New System.Drawing.Font("Tahoma", 8!)
Me._Bottom_2.ForeColor = System.Drawing.SystemColors.ControlText
Me._Bottom_2.Location = New System.Drawing.Point(15, 35)
Me._Bottom_2.Name = "_Bottom_2"
Me._Bottom_2.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._Bottom_2.Size = New System.Drawing.Size(118, 19)
Me._Bottom_2.TabIndex = 16
Me._Bottom_2.Text = "Mounting Plates"
Me._Bottom_2.UseVisualStyleBackColor = False
'
'_Bottom_1
'
Me._Bottom_1.BackColor = System.Drawing.Color.White
Me._Bottom_1.Cursor = System.Windows.Forms.Cursors.Default
Me._Bottom_1.Font = New System.Drawing.Font("Tahoma", 8!)
Me._Bottom_1.ForeColor = System.Drawing.SystemColors.ControlText
Me._Bottom_1.Location = New System.Drawing.Point(15, 15)
Me._Bottom_1.Name = "_Bottom_1"
Me._Bottom_1.RightToLeft = System.Windows.Forms.RightToLeft.No
Me._Bottom_1.Size = New System.Drawing.Size(118, 19)
Me._Bottom_1.TabIndex = 15
Me._Bottom_1.Text = "Foot"
Me._Bottom_1.UseVisualStyleBackColor = False
'
'GSA
'
Me.GSA.BackColor = System.Drawing.Color.White
Me.GSA.Cursor = System.Windows.Forms.Cursors.Default
Me.GSA.Image = CType(resources.GetObject("GSA.Image"), System.Drawing.Image)
Me.GSA.Location = New System.Drawing.Point(184, 46)
Me.GSA.Name = "GSA"
Me.GSA.Size = New System.Drawing.Size(225, 121)
Me.GSA.TabIndex = 22
Me.GSA.TabStop = False
'
'RSA
'
Me.RSA.Cursor = System.Windows.Forms.Cursors.Default
Me.RSA.Image = CType(resources.GetObject("RSA.Image"), System.Drawing.Image)
Me.RSA.Location = New System.Drawing.Point(170, 86)
Me.RSA.Name = "RSA"
Me.RSA.Size = New System.Drawing.Size(256, 66)
Me.RSA.TabIndex = 28
Me.RSA.TabStop = False
'
'LineRear
'
Me.LineRear.BackColor = System.Drawing.Color.White
Me.LineRear.Image = CType(resources.GetObject("LineRear.Image"), System.Drawing.Image)
Me.LineRear.Location = New System.Drawing.Point(111, 94)
Me.LineRear.Name = "LineRear"
Me.LineRear.Size = New System.Drawing.Size(60, 22)
Me.LineRear.TabIndex = 29
'
'_LineBot_1
'
Me._LineBot_1.BackColor = System.Drawing.Color.White
Me._LineBot_1.Image = CType(resources.GetObject("_LineBot_1.Image"), System.Drawing.Image)
Me._LineBot_1.Location = New System.Drawing.Point(179, 134)
Me._LineBot_1.Name = "_LineBot_1"
Me._LineBot_1.Size = New System.Drawing.Size(113, 39)
Me._LineBot_1.TabIndex = 30
'
'_LineBot_0
'
Me._LineBot_0.BackColor = System.Drawing.Color.White
Me._LineBot_0.Image = CType(resources.GetObject("_LineBot_0.Image"), System.Drawing.Image)
Me._LineBot_0.Location = New System.Drawing.Point(326, 154)
Me._LineBot_0.Name = "_LineBot_0"
Me._LineBot_0.Size = New System.Drawing.Size(60, 34)
Me._LineBot_0.TabIndex = 31
'
'LineEnd
'
Me.LineEnd.BackColor = System.Drawing.Color.White
Me.LineEnd.Image = CType(resources.GetObject("LineEnd.Image"), System.Drawing.Image)
Me.LineEnd.Location = New System.Drawing.Point(415, 155)
Me.LineEnd.Name = "LineEnd"
Me.LineEnd.Size = New System.Drawing.Size(60, 34)
Me.LineEnd.TabIndex = 32
'
'LineFront
'
Me.LineFront.BackColor = System.Drawing.Color.White
Me.LineFront.Image = CType(resources.GetObject("LineFront.Image"), System.Drawing.Image)
Me.LineFront.Location = New System.Drawing.Point(394, 90)
Me.LineFront.Name = "LineFront"
Me.LineFront.Size = New System.Drawing.Size(60, 42)
Me.LineFront.TabIndex = 33
'
'LineStop
'
Me.LineStop.BackColor = System.Drawing.Color.White
Me.LineStop.Image = CType(resources.GetObject("LineStop.Image"), System.Drawing.Image)
Me.LineStop.Location = New System.Drawing.Point(94, 126)
Me.LineStop.Name = "LineStop"
Me.LineStop.Size = New System.Drawing.Size(105, 41)
Me.LineStop.TabIndex = 34
'
'LineSS
'
Me.LineSS.BackColor = System.Drawing.Color.White
Me.LineSS.Image = CType(resources.GetObject("LineSS.Image"), System.Drawing.Image)
Me.LineSS.Location = New System.Drawing.Point(272, 144)
Me.LineSS.Name = "LineSS"
Me.LineSS.Size = New System.Drawing.Size(60, 34)
Me.LineSS.TabIndex = 35
'
'ICRGroup
'
Me.ICRGroup.Controls.Add(Me.ICRProg)
Me.ICRGroup.Controls.Add(Me.ICRIP)
Me.ICRGroup.Location = New System.Drawing.Point(2, 217)
Me.ICRGroup.Name = "ICRGroup"
Me.ICRGroup.Size = New System.Drawing.Size(200, 70)
Me.ICRGroup.TabIndex = 36
Me.ICRGroup.TabStop = False
Me.ICRGroup.Text = "ICR"
'
'ICRProg
'
Me.ICRProg.AutoSize = True
Me.ICRProg.Location = New System.Drawing.Point(7, 45)
Me.ICRProg.Name = "ICRProg"
Me.ICRProg.Size = New System.Drawing.Size(113, 18)
Me.ICRProg.TabIndex = 1
Me.ICRProg.Text = "Programable drive"
Me.ICRProg.UseVisualStyleBackColor = True
'
'ICRIP
'
Me.ICRIP.AutoSize = True
Me.ICRIP.Location = New System.Drawing.Point(7, 20)
Me.ICRIP.Name = "ICRIP"
Me.ICRIP.Size = New System.Drawing.Size(109, 18)
Me.ICRIP.TabIndex = 0
Me.ICRIP.Text = "ICR with IP option"
Me.ICRIP.UseVisualStyleBackColor = True
'
'picIMA
'
Me.picIMA.Image = CType(resources.GetObject("picIMA.Image"), System.Drawing.Image)
Me.picIMA.Location = New System.Drawing.Point(223, 5)
Me.picIMA.Name = "picIMA"
Me.picIMA.Size = New System.Drawing.Size(160, 160)
Me.picIMA.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
Me.picIMA.TabIndex = 37
Me.picIMA.TabStop = False
'
'picICR
'
Me.picICR.Image = CType(resources.GetObject("picICR.Image"), System.Drawing.Image)
Me.picICR.Location = New System.Drawing.Point(223, 5)
Me.picICR.Name = "picICR"
Me.picICR.Size = New System.Drawing.Size(160, 160)
Me.picICR.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
Me.picICR.TabIndex = 38
Me.picICR.TabStop = False
'
'picERD
'
Me.picERD.Image = CType(resources.GetObject("picERD.Image"), System.Drawing.Image)
Me.picERD.Location = New System.Drawing.Point(223, 5)
Me.picERD.Name = "picERD"
Me.picERD.Size = New System.Drawing.Size(160, 160)
Me.picERD.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
Me.picERD.TabIndex = 39
Me.picERD.TabStop = False
'
'RodMount
'
Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
Me.BackColor = System.Drawing.Color.White
Me.ClientSize = New System.Drawing.Size(674, 323)
Me.ControlBox = False
Me.Controls.Add(Me.picERD)
Me.Controls.Add(Me.picICR)
Me.Controls.Add(Me.picIMA)
Me.Controls.Add(Me.ICRGroup)
Me.Controls.Add(Me.BottomOptions)
Me.Controls.Add(Me.GSA)
Me.Controls.Add(Me.Stainless)
Me.Controls.Add(Me.LineSS)
Me.Controls.Add(Me._LineBot_0)
Me.Controls.Add(Me.FrontOptions)
Me.Controls.Add(Me.LineFront)
Me.Controls.Add(Me._LineBot_1)
Me.Controls.Add(Me.StopCollar)
Me.Controls.Add(Me.LineStop)
Me.Controls.Add(Me.RodExt)
Me.Controls.Add(Me.Metric)
Me.Controls.Add(Me.RearOptions)
Me.Controls.Add(Me.RodEndOptions)
Me.Controls.Add(Me.LineRear)
Me.Controls.Add(Me.LineEnd)
Me.Controls.Add(Me.RSA)
Me.Cursor = System.Windows.Forms.Cursors.Default
Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
Me.Location = New System.Drawing.Point(3, 22)
Me.MaximizeBox = False
Me.MinimizeBox = False
Me.Name = "RodMount"
Me.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.ShowInTaskbar = False
Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
Me.Text = "Mounting Options"
Me.RodExt.ResumeLayout(False)
Me.RodExt.PerformLayout()
Me.RearOptions.ResumeLayout(False)
Me.FrontOptions.ResumeLayout(False)
Me.RodEndOptions.ResumeLayout(False)
Me.BottomOptions.ResumeLayout(False)
CType(Me.GSA, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.RSA, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.Back, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.Bottom_Renamed, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.LineBot, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.RodEnds, System.ComponentModel.ISupportInitialize).EndInit()
Me.ICRGroup.ResumeLayout(False)
Me.ICRGroup.PerformLayout()
CType(Me.picIMA, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.picICR, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.picERD, System.ComponentModel.ISupportInitialize).EndInit()
Me.ResumeLayout(False)

End Sub
	Friend WithEvents RodExtLength As System.Windows.Forms.TextBox
	Public WithEvents Front As System.Windows.Forms.CheckBox
	Public WithEvents _Bottom_2 As System.Windows.Forms.CheckBox
	Public WithEvents _Bottom_1 As System.Windows.Forms.CheckBox
	Public WithEvents _Back_4 As System.Windows.Forms.CheckBox
	Public WithEvents _Back_3 As System.Windows.Forms.CheckBox
	Public WithEvents _Back_2 As System.Windows.Forms.CheckBox
	Public WithEvents _Back_1 As System.Windows.Forms.CheckBox
	Public WithEvents _RodEnds_4 As System.Windows.Forms.CheckBox
	Public WithEvents _RodEnds_3 As System.Windows.Forms.CheckBox
	Public WithEvents _RodEnds_2 As System.Windows.Forms.CheckBox
	Public WithEvents _RodEnds_1 As System.Windows.Forms.CheckBox
	Public WithEvents _RodEnds_0 As System.Windows.Forms.CheckBox
    Friend WithEvents LineRear As System.Windows.Forms.Label
    Friend WithEvents _LineBot_1 As System.Windows.Forms.Label
    Friend WithEvents _LineBot_0 As System.Windows.Forms.Label
    Friend WithEvents LineEnd As System.Windows.Forms.Label
    Friend WithEvents LineFront As System.Windows.Forms.Label
    Friend WithEvents LineStop As System.Windows.Forms.Label
    Friend WithEvents LineSS As System.Windows.Forms.Label
    Friend WithEvents ICRGroup As System.Windows.Forms.GroupBox
    Friend WithEvents ICRProg As System.Windows.Forms.CheckBox
    Friend WithEvents ICRIP As System.Windows.Forms.CheckBox
    Public WithEvents FrontTrunnion As System.Windows.Forms.CheckBox
    Public WithEvents _Bottom_3 As System.Windows.Forms.CheckBox
    Friend WithEvents picIMA As System.Windows.Forms.PictureBox
    Friend WithEvents picICR As System.Windows.Forms.PictureBox
    Friend WithEvents picERD As System.Windows.Forms.PictureBox
	Friend WithEvents HelpProviderFenlenex As System.Windows.Forms.HelpProvider
#End Region 
End Class
