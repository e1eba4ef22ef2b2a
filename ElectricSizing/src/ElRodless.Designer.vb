<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class ElRodless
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
	Public WithEvents UseDefault As System.Windows.Forms.RadioButton
	Public WithEvents DefineDistance As System.Windows.Forms.RadioButton
	Public WithEvents CentertoCenterlbl As System.Windows.Forms.Label
	Public WithEvents _LengthUnit_1 As System.Windows.Forms.Label
	Public WithEvents AuxDistanceFrame As System.Windows.Forms.GroupBox
	Public WithEvents ActSelection As System.Windows.Forms.GroupBox
	Public WithEvents HorizontalUp As AxThreed.AxSSRibbon
	Public WithEvents CarrierFrame As System.Windows.Forms.GroupBox
    Public WithEvents HorizontalDown As AxThreed.AxSSRibbon
    Public WithEvents Side As AxThreed.AxSSRibbon
    Public WithEvents Other As AxThreed.AxSSRibbon
    Public WithEvents Vertical As AxThreed.AxSSRibbon
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents _LengthUnit_0 As System.Windows.Forms.Label
	Public WithEvents _StrokeLbl_0 As System.Windows.Forms.Label
	Public WithEvents LengthUnit As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents MountingLbl As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents StrokeLbl As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ElRodless))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.AuxCarrier = New System.Windows.Forms.CheckBox
        Me.Standard = New System.Windows.Forms.CheckBox
        Me.StrokeLength = New System.Windows.Forms.TextBox
        Me.AuxDistanceFrame = New System.Windows.Forms.GroupBox
        Me.Distance = New System.Windows.Forms.TextBox
        Me.UseDefault = New System.Windows.Forms.RadioButton
        Me.DefineDistance = New System.Windows.Forms.RadioButton
        Me.CentertoCenterlbl = New System.Windows.Forms.Label
        Me._LengthUnit_1 = New System.Windows.Forms.Label
        Me.ActSelection = New System.Windows.Forms.GroupBox
        Me.NoBearingGroupBox = New System.Windows.Forms.GroupBox
        Me.MXBU = New System.Windows.Forms.CheckBox
        Me.picLS = New System.Windows.Forms.PictureBox
        Me.GroupBoxRollerBearings = New System.Windows.Forms.GroupBox
        Me.picB3 = New System.Windows.Forms.PictureBox
        Me.B3 = New System.Windows.Forms.CheckBox
        Me.MXEP = New System.Windows.Forms.CheckBox
        Me.picTK = New System.Windows.Forms.PictureBox
        Me.picB3D = New System.Windows.Forms.PictureBox
        Me.TK = New System.Windows.Forms.CheckBox
        Me.picMXEP = New System.Windows.Forms.PictureBox
        Me.B3D = New System.Windows.Forms.CheckBox
        Me.GroupBoxSolidBearings = New System.Windows.Forms.GroupBox
        Me.picMXES = New System.Windows.Forms.PictureBox
        Me.MXES = New System.Windows.Forms.CheckBox
        Me.picBC = New System.Windows.Forms.PictureBox
        Me.BC = New System.Windows.Forms.CheckBox
        Me.LinearSlides = New System.Windows.Forms.CheckBox
        Me.HorizontalUp = New AxThreed.AxSSRibbon
        Me.CarrierFrame = New System.Windows.Forms.GroupBox
        Me.HorizontalDown = New AxThreed.AxSSRibbon
        Me.Side = New AxThreed.AxSSRibbon
        Me.Other = New AxThreed.AxSSRibbon
        Me.Vertical = New AxThreed.AxSSRibbon
        Me.Label1 = New System.Windows.Forms.Label
        Me._LengthUnit_0 = New System.Windows.Forms.Label
        Me._StrokeLbl_0 = New System.Windows.Forms.Label
        Me.LengthUnit = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.MountingLbl = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.StrokeLbl = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.grbMountingOrientation = New System.Windows.Forms.GroupBox
        Me.AuxDistanceFrame.SuspendLayout()
        Me.ActSelection.SuspendLayout()
        Me.NoBearingGroupBox.SuspendLayout()
        CType(Me.picLS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxRollerBearings.SuspendLayout()
        CType(Me.picB3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picB3D, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMXEP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxSolidBearings.SuspendLayout()
        CType(Me.picMXES, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HorizontalUp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CarrierFrame.SuspendLayout()
        CType(Me.HorizontalDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Side, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Other, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Vertical, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LengthUnit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MountingLbl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StrokeLbl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolTip1
        '
        Me.ToolTip1.AutoPopDelay = 5000
        Me.ToolTip1.InitialDelay = 100
        Me.ToolTip1.ReshowDelay = 100
        '
        'AuxCarrier
        '
        Me.AuxCarrier.BackColor = System.Drawing.Color.White
        Me.AuxCarrier.Cursor = System.Windows.Forms.Cursors.Default
        Me.AuxCarrier.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.AuxCarrier.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AuxCarrier.Location = New System.Drawing.Point(21, 45)
        Me.AuxCarrier.Name = "AuxCarrier"
        Me.AuxCarrier.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AuxCarrier.Size = New System.Drawing.Size(66, 20)
        Me.AuxCarrier.TabIndex = 25
        Me.AuxCarrier.Text = "Auxiliary"
        Me.ToolTip1.SetToolTip(Me.AuxCarrier, "Additional carrier")
        Me.AuxCarrier.UseVisualStyleBackColor = False
        '
        'Standard
        '
        Me.Standard.BackColor = System.Drawing.Color.White
        Me.Standard.Cursor = System.Windows.Forms.Cursors.Default
        Me.Standard.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Standard.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Standard.Location = New System.Drawing.Point(21, 19)
        Me.Standard.Name = "Standard"
        Me.Standard.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Standard.Size = New System.Drawing.Size(66, 20)
        Me.Standard.TabIndex = 24
        Me.Standard.Text = "Single"
        Me.ToolTip1.SetToolTip(Me.Standard, "Standard option")
        Me.Standard.UseVisualStyleBackColor = False
        '
        'StrokeLength
        '
        Me.StrokeLength.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.StrokeLength.Location = New System.Drawing.Point(121, 23)
        Me.StrokeLength.MaxLength = 40
        Me.StrokeLength.Name = "StrokeLength"
        Me.StrokeLength.ShortcutsEnabled = False
        Me.StrokeLength.Size = New System.Drawing.Size(84, 20)
        Me.StrokeLength.TabIndex = 0
        Me.StrokeLength.Text = "0.000"
        Me.ToolTip1.SetToolTip(Me.StrokeLength, "Effective Stroke, does not include deadlength")
        '
        'AuxDistanceFrame
        '
        Me.AuxDistanceFrame.BackColor = System.Drawing.Color.White
        Me.AuxDistanceFrame.Controls.Add(Me.Distance)
        Me.AuxDistanceFrame.Controls.Add(Me.UseDefault)
        Me.AuxDistanceFrame.Controls.Add(Me.DefineDistance)
        Me.AuxDistanceFrame.Controls.Add(Me.CentertoCenterlbl)
        Me.AuxDistanceFrame.Controls.Add(Me._LengthUnit_1)
        Me.AuxDistanceFrame.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.AuxDistanceFrame.ForeColor = System.Drawing.Color.Blue
        Me.AuxDistanceFrame.Location = New System.Drawing.Point(7, 142)
        Me.AuxDistanceFrame.Name = "AuxDistanceFrame"
        Me.AuxDistanceFrame.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AuxDistanceFrame.Size = New System.Drawing.Size(337, 98)
        Me.AuxDistanceFrame.TabIndex = 14
        Me.AuxDistanceFrame.TabStop = False
        Me.AuxDistanceFrame.Text = " Auxiliary Carrier "
        Me.AuxDistanceFrame.Visible = False
        '
        'Distance
        '
        Me.Distance.Enabled = False
        Me.Distance.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Distance.Location = New System.Drawing.Point(158, 66)
        Me.Distance.MaxLength = 40
        Me.Distance.Name = "Distance"
        Me.Distance.ShortcutsEnabled = False
        Me.Distance.Size = New System.Drawing.Size(84, 20)
        Me.Distance.TabIndex = 27
        Me.Distance.Text = "10.000"
        '
        'UseDefault
        '
        Me.UseDefault.BackColor = System.Drawing.Color.White
        Me.UseDefault.Checked = True
        Me.UseDefault.Cursor = System.Windows.Forms.Cursors.Default
        Me.UseDefault.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.UseDefault.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UseDefault.Location = New System.Drawing.Point(48, 44)
        Me.UseDefault.Name = "UseDefault"
        Me.UseDefault.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UseDefault.Size = New System.Drawing.Size(240, 17)
        Me.UseDefault.TabIndex = 6
        Me.UseDefault.TabStop = True
        Me.UseDefault.Text = "Use default minimum distance"
        Me.UseDefault.UseVisualStyleBackColor = False
        '
        'DefineDistance
        '
        Me.DefineDistance.BackColor = System.Drawing.Color.White
        Me.DefineDistance.Cursor = System.Windows.Forms.Cursors.Default
        Me.DefineDistance.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.DefineDistance.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DefineDistance.Location = New System.Drawing.Point(48, 67)
        Me.DefineDistance.Name = "DefineDistance"
        Me.DefineDistance.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DefineDistance.Size = New System.Drawing.Size(122, 18)
        Me.DefineDistance.TabIndex = 7
        Me.DefineDistance.TabStop = True
        Me.DefineDistance.Text = "Define Distance"
        Me.DefineDistance.UseVisualStyleBackColor = False
        '
        'CentertoCenterlbl
        '
        Me.CentertoCenterlbl.BackColor = System.Drawing.Color.White
        Me.CentertoCenterlbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.CentertoCenterlbl.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.CentertoCenterlbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CentertoCenterlbl.Location = New System.Drawing.Point(15, 21)
        Me.CentertoCenterlbl.Name = "CentertoCenterlbl"
        Me.CentertoCenterlbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CentertoCenterlbl.Size = New System.Drawing.Size(256, 17)
        Me.CentertoCenterlbl.TabIndex = 16
        Me.CentertoCenterlbl.Text = "Center of one carrier to center of second carrier"
        '
        '_LengthUnit_1
        '
        Me._LengthUnit_1.BackColor = System.Drawing.Color.White
        Me._LengthUnit_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._LengthUnit_1.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me._LengthUnit_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LengthUnit.SetIndex(Me._LengthUnit_1, CType(1, Short))
        Me._LengthUnit_1.Location = New System.Drawing.Point(248, 69)
        Me._LengthUnit_1.Name = "_LengthUnit_1"
        Me._LengthUnit_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._LengthUnit_1.Size = New System.Drawing.Size(45, 16)
        Me._LengthUnit_1.TabIndex = 15
        Me._LengthUnit_1.Text = "inches"
        '
        'ActSelection
        '
        Me.ActSelection.BackColor = System.Drawing.Color.White
        Me.ActSelection.Controls.Add(Me.NoBearingGroupBox)
        Me.ActSelection.Controls.Add(Me.GroupBoxRollerBearings)
        Me.ActSelection.Controls.Add(Me.GroupBoxSolidBearings)
        Me.ActSelection.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.ActSelection.ForeColor = System.Drawing.Color.Blue
        Me.ActSelection.Location = New System.Drawing.Point(7, 243)
        Me.ActSelection.Name = "ActSelection"
        Me.ActSelection.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ActSelection.Size = New System.Drawing.Size(685, 155)
        Me.ActSelection.TabIndex = 13
        Me.ActSelection.TabStop = False
        Me.ActSelection.Text = "Select Series"
        '
        'NoBearingGroupBox
        '
        Me.NoBearingGroupBox.Controls.Add(Me.MXBU)
        Me.NoBearingGroupBox.Controls.Add(Me.picLS)
        Me.NoBearingGroupBox.Location = New System.Drawing.Point(7, 13)
        Me.NoBearingGroupBox.Name = "NoBearingGroupBox"
        Me.NoBearingGroupBox.Size = New System.Drawing.Size(109, 136)
        Me.NoBearingGroupBox.TabIndex = 38
        Me.NoBearingGroupBox.TabStop = False
        Me.NoBearingGroupBox.Text = "No Bearing"
        '
        'MXBU
        '
        Me.MXBU.BackColor = System.Drawing.Color.White
        Me.MXBU.Cursor = System.Windows.Forms.Cursors.Default
        Me.MXBU.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.MXBU.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MXBU.Location = New System.Drawing.Point(26, 100)
        Me.MXBU.Name = "MXBU"
        Me.MXBU.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.MXBU.Size = New System.Drawing.Size(54, 20)
        Me.MXBU.TabIndex = 33
        Me.MXBU.Text = "MXBU"
        Me.MXBU.UseVisualStyleBackColor = False
        '
        'picLS
        '
        Me.picLS.Image = CType(resources.GetObject("picLS.Image"), System.Drawing.Image)
        Me.picLS.Location = New System.Drawing.Point(14, 14)
        Me.picLS.Name = "picLS"
        Me.picLS.Size = New System.Drawing.Size(80, 80)
        Me.picLS.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLS.TabIndex = 30
        Me.picLS.TabStop = False
        '
        'GroupBoxRollerBearings
        '
        Me.GroupBoxRollerBearings.Controls.Add(Me.picB3)
        Me.GroupBoxRollerBearings.Controls.Add(Me.B3)
        Me.GroupBoxRollerBearings.Controls.Add(Me.MXEP)
        Me.GroupBoxRollerBearings.Controls.Add(Me.picTK)
        Me.GroupBoxRollerBearings.Controls.Add(Me.picB3D)
        Me.GroupBoxRollerBearings.Controls.Add(Me.TK)
        Me.GroupBoxRollerBearings.Controls.Add(Me.picMXEP)
        Me.GroupBoxRollerBearings.Controls.Add(Me.B3D)
        Me.GroupBoxRollerBearings.Location = New System.Drawing.Point(320, 13)
        Me.GroupBoxRollerBearings.Name = "GroupBoxRollerBearings"
        Me.GroupBoxRollerBearings.Size = New System.Drawing.Size(355, 136)
        Me.GroupBoxRollerBearings.TabIndex = 37
        Me.GroupBoxRollerBearings.TabStop = False
        Me.GroupBoxRollerBearings.Text = "Ball Bearings"
        '
        'picB3
        '
        Me.picB3.Image = CType(resources.GetObject("picB3.Image"), System.Drawing.Image)
        Me.picB3.Location = New System.Drawing.Point(92, 15)
        Me.picB3.Name = "picB3"
        Me.picB3.Size = New System.Drawing.Size(80, 80)
        Me.picB3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picB3.TabIndex = 28
        Me.picB3.TabStop = False
        '
        'B3
        '
        Me.B3.BackColor = System.Drawing.Color.White
        Me.B3.Cursor = System.Windows.Forms.Cursors.Default
        Me.B3.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.B3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.B3.Location = New System.Drawing.Point(110, 101)
        Me.B3.Name = "B3"
        Me.B3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.B3.Size = New System.Drawing.Size(50, 20)
        Me.B3.TabIndex = 23
        Me.B3.Text = " B3"
        Me.B3.UseVisualStyleBackColor = False
        '
        'MXEP
        '
        Me.MXEP.BackColor = System.Drawing.Color.White
        Me.MXEP.Cursor = System.Windows.Forms.Cursors.Default
        Me.MXEP.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.MXEP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MXEP.Location = New System.Drawing.Point(6, 100)
        Me.MXEP.Name = "MXEP"
        Me.MXEP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.MXEP.Size = New System.Drawing.Size(87, 20)
        Me.MXEP.TabIndex = 32
        Me.MXEP.Text = "MXEP, MXBP"
        Me.MXEP.UseVisualStyleBackColor = False
        '
        'picTK
        '
        Me.picTK.Image = CType(resources.GetObject("picTK.Image"), System.Drawing.Image)
        Me.picTK.Location = New System.Drawing.Point(264, 15)
        Me.picTK.Name = "picTK"
        Me.picTK.Size = New System.Drawing.Size(80, 80)
        Me.picTK.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTK.TabIndex = 33
        Me.picTK.TabStop = False
        '
        'picB3D
        '
        Me.picB3D.Image = CType(resources.GetObject("picB3D.Image"), System.Drawing.Image)
        Me.picB3D.Location = New System.Drawing.Point(178, 14)
        Me.picB3D.Name = "picB3D"
        Me.picB3D.Size = New System.Drawing.Size(80, 80)
        Me.picB3D.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picB3D.TabIndex = 29
        Me.picB3D.TabStop = False
        '
        'TK
        '
        Me.TK.BackColor = System.Drawing.Color.White
        Me.TK.Cursor = System.Windows.Forms.Cursors.Default
        Me.TK.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.TK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TK.Location = New System.Drawing.Point(277, 100)
        Me.TK.Name = "TK"
        Me.TK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TK.Size = New System.Drawing.Size(50, 20)
        Me.TK.TabIndex = 26
        Me.TK.Text = "TK"
        Me.TK.UseVisualStyleBackColor = False
        '
        'picMXEP
        '
        Me.picMXEP.Image = CType(resources.GetObject("picMXEP.Image"), System.Drawing.Image)
        Me.picMXEP.Location = New System.Drawing.Point(6, 15)
        Me.picMXEP.Name = "picMXEP"
        Me.picMXEP.Size = New System.Drawing.Size(80, 80)
        Me.picMXEP.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picMXEP.TabIndex = 31
        Me.picMXEP.TabStop = False
        '
        'B3D
        '
        Me.B3D.BackColor = System.Drawing.Color.White
        Me.B3D.Cursor = System.Windows.Forms.Cursors.Default
        Me.B3D.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.B3D.ForeColor = System.Drawing.SystemColors.ControlText
        Me.B3D.Location = New System.Drawing.Point(199, 100)
        Me.B3D.Name = "B3D"
        Me.B3D.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.B3D.Size = New System.Drawing.Size(50, 20)
        Me.B3D.TabIndex = 24
        Me.B3D.Text = "B3D"
        Me.B3D.UseVisualStyleBackColor = False
        '
        'GroupBoxSolidBearings
        '
        Me.GroupBoxSolidBearings.Controls.Add(Me.picMXES)
        Me.GroupBoxSolidBearings.Controls.Add(Me.MXES)
        Me.GroupBoxSolidBearings.Controls.Add(Me.picBC)
        Me.GroupBoxSolidBearings.Controls.Add(Me.BC)
        Me.GroupBoxSolidBearings.Location = New System.Drawing.Point(122, 13)
        Me.GroupBoxSolidBearings.Name = "GroupBoxSolidBearings"
        Me.GroupBoxSolidBearings.Size = New System.Drawing.Size(192, 136)
        Me.GroupBoxSolidBearings.TabIndex = 36
        Me.GroupBoxSolidBearings.TabStop = False
        Me.GroupBoxSolidBearings.Text = "Solid Bearings"
        '
        'picMXES
        '
        Me.picMXES.Image = CType(resources.GetObject("picMXES.Image"), System.Drawing.Image)
        Me.picMXES.Location = New System.Drawing.Point(6, 14)
        Me.picMXES.Name = "picMXES"
        Me.picMXES.Size = New System.Drawing.Size(80, 80)
        Me.picMXES.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picMXES.TabIndex = 34
        Me.picMXES.TabStop = False
        '
        'MXES
        '
        Me.MXES.BackColor = System.Drawing.Color.White
        Me.MXES.Cursor = System.Windows.Forms.Cursors.Default
        Me.MXES.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.MXES.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MXES.Location = New System.Drawing.Point(22, 101)
        Me.MXES.Name = "MXES"
        Me.MXES.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.MXES.Size = New System.Drawing.Size(54, 20)
        Me.MXES.TabIndex = 35
        Me.MXES.Text = "MXES"
        Me.MXES.UseVisualStyleBackColor = False
        '
        'picBC
        '
        Me.picBC.Image = CType(resources.GetObject("picBC.Image"), System.Drawing.Image)
        Me.picBC.Location = New System.Drawing.Point(105, 14)
        Me.picBC.Name = "picBC"
        Me.picBC.Size = New System.Drawing.Size(80, 80)
        Me.picBC.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBC.TabIndex = 27
        Me.picBC.TabStop = False
        '
        'BC
        '
        Me.BC.BackColor = System.Drawing.Color.White
        Me.BC.Cursor = System.Windows.Forms.Cursors.Default
        Me.BC.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.BC.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BC.Location = New System.Drawing.Point(121, 100)
        Me.BC.Name = "BC"
        Me.BC.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BC.Size = New System.Drawing.Size(50, 20)
        Me.BC.TabIndex = 22
        Me.BC.Text = " BC"
        Me.BC.UseVisualStyleBackColor = False
        '
        'LinearSlides
        '
        Me.LinearSlides.BackColor = System.Drawing.Color.White
        Me.LinearSlides.Cursor = System.Windows.Forms.Cursors.Default
        Me.LinearSlides.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.LinearSlides.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LinearSlides.Location = New System.Drawing.Point(383, 404)
        Me.LinearSlides.Name = "LinearSlides"
        Me.LinearSlides.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LinearSlides.Size = New System.Drawing.Size(50, 20)
        Me.LinearSlides.TabIndex = 25
        Me.LinearSlides.Text = " LS"
        Me.LinearSlides.UseVisualStyleBackColor = False
        Me.LinearSlides.Visible = False
        '
        'HorizontalUp
        '
        Me.HorizontalUp.Location = New System.Drawing.Point(383, 73)
        Me.HorizontalUp.Name = "HorizontalUp"
        Me.HorizontalUp.OcxState = CType(resources.GetObject("HorizontalUp.OcxState"), System.Windows.Forms.AxHost.State)
        Me.HorizontalUp.Size = New System.Drawing.Size(80, 80)
        Me.HorizontalUp.TabIndex = 1
        '
        'CarrierFrame
        '
        Me.CarrierFrame.BackColor = System.Drawing.Color.White
        Me.CarrierFrame.Controls.Add(Me.AuxCarrier)
        Me.CarrierFrame.Controls.Add(Me.Standard)
        Me.CarrierFrame.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.CarrierFrame.ForeColor = System.Drawing.Color.Blue
        Me.CarrierFrame.Location = New System.Drawing.Point(7, 58)
        Me.CarrierFrame.Name = "CarrierFrame"
        Me.CarrierFrame.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CarrierFrame.Size = New System.Drawing.Size(337, 78)
        Me.CarrierFrame.TabIndex = 9
        Me.CarrierFrame.TabStop = False
        Me.CarrierFrame.Text = "Carrier Options"
        '
        'HorizontalDown
        '
        Me.HorizontalDown.Location = New System.Drawing.Point(383, 152)
        Me.HorizontalDown.Name = "HorizontalDown"
        Me.HorizontalDown.OcxState = CType(resources.GetObject("HorizontalDown.OcxState"), System.Windows.Forms.AxHost.State)
        Me.HorizontalDown.Size = New System.Drawing.Size(80, 80)
        Me.HorizontalDown.TabIndex = 2
        '
        'Side
        '
        Me.Side.Location = New System.Drawing.Point(461, 73)
        Me.Side.Name = "Side"
        Me.Side.OcxState = CType(resources.GetObject("Side.OcxState"), System.Windows.Forms.AxHost.State)
        Me.Side.Size = New System.Drawing.Size(80, 80)
        Me.Side.TabIndex = 3
        '
        'Other
        '
        Me.Other.Location = New System.Drawing.Point(461, 152)
        Me.Other.Name = "Other"
        Me.Other.OcxState = CType(resources.GetObject("Other.OcxState"), System.Windows.Forms.AxHost.State)
        Me.Other.Size = New System.Drawing.Size(80, 80)
        Me.Other.TabIndex = 4
        '
        'Vertical
        '
        Me.Vertical.Location = New System.Drawing.Point(540, 73)
        Me.Vertical.Name = "Vertical"
        Me.Vertical.OcxState = CType(resources.GetObject("Vertical.OcxState"), System.Windows.Forms.AxHost.State)
        Me.Vertical.Size = New System.Drawing.Size(80, 159)
        Me.Vertical.TabIndex = 5
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(257, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(390, 17)
        Me.Label1.TabIndex = 24
        Me.Label1.Text = "Recommended to add 1 inch stroke on each end for over travel limit switches."
        '
        '_LengthUnit_0
        '
        Me._LengthUnit_0.BackColor = System.Drawing.Color.White
        Me._LengthUnit_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._LengthUnit_0.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me._LengthUnit_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LengthUnit.SetIndex(Me._LengthUnit_0, CType(0, Short))
        Me._LengthUnit_0.Location = New System.Drawing.Point(211, 26)
        Me._LengthUnit_0.Name = "_LengthUnit_0"
        Me._LengthUnit_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._LengthUnit_0.Size = New System.Drawing.Size(40, 17)
        Me._LengthUnit_0.TabIndex = 11
        Me._LengthUnit_0.Text = "inches"
        '
        '_StrokeLbl_0
        '
        Me._StrokeLbl_0.BackColor = System.Drawing.Color.White
        Me._StrokeLbl_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._StrokeLbl_0.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me._StrokeLbl_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.StrokeLbl.SetIndex(Me._StrokeLbl_0, CType(0, Short))
        Me._StrokeLbl_0.Location = New System.Drawing.Point(44, 25)
        Me._StrokeLbl_0.Name = "_StrokeLbl_0"
        Me._StrokeLbl_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._StrokeLbl_0.Size = New System.Drawing.Size(90, 20)
        Me._StrokeLbl_0.TabIndex = 10
        Me._StrokeLbl_0.Text = "Stroke Length"
        '
        'grbMountingOrientation
        '
        Me.grbMountingOrientation.BackColor = System.Drawing.Color.White
        Me.grbMountingOrientation.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.grbMountingOrientation.ForeColor = System.Drawing.Color.Blue
        Me.grbMountingOrientation.Location = New System.Drawing.Point(351, 58)
        Me.grbMountingOrientation.Name = "grbMountingOrientation"
        Me.grbMountingOrientation.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grbMountingOrientation.Size = New System.Drawing.Size(341, 182)
        Me.grbMountingOrientation.TabIndex = 25
        Me.grbMountingOrientation.TabStop = False
        Me.grbMountingOrientation.Text = "Mounting Orientation"
        '
        'ElRodless
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(694, 425)
        Me.ControlBox = False
        Me.Controls.Add(Me.StrokeLength)
        Me.Controls.Add(Me.AuxDistanceFrame)
        Me.Controls.Add(Me.ActSelection)
        Me.Controls.Add(Me.HorizontalUp)
        Me.Controls.Add(Me.CarrierFrame)
        Me.Controls.Add(Me.HorizontalDown)
        Me.Controls.Add(Me.Side)
        Me.Controls.Add(Me.Other)
        Me.Controls.Add(Me.LinearSlides)
        Me.Controls.Add(Me.Vertical)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me._LengthUnit_0)
        Me.Controls.Add(Me._StrokeLbl_0)
        Me.Controls.Add(Me.grbMountingOrientation)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(1, 1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ElRodless"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Rodless Actuators"
        Me.AuxDistanceFrame.ResumeLayout(False)
        Me.AuxDistanceFrame.PerformLayout()
        Me.ActSelection.ResumeLayout(False)
        Me.NoBearingGroupBox.ResumeLayout(False)
        CType(Me.picLS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxRollerBearings.ResumeLayout(False)
        CType(Me.picB3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picB3D, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMXEP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxSolidBearings.ResumeLayout(False)
        CType(Me.picMXES, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HorizontalUp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CarrierFrame.ResumeLayout(False)
        CType(Me.HorizontalDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Side, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Other, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Vertical, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LengthUnit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MountingLbl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StrokeLbl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
	Public WithEvents grbMountingOrientation As System.Windows.Forms.GroupBox
	Public WithEvents BC As System.Windows.Forms.CheckBox
	Public WithEvents B3 As System.Windows.Forms.CheckBox
	Public WithEvents TK As System.Windows.Forms.CheckBox
    Public WithEvents LinearSlides As System.Windows.Forms.CheckBox
    Public WithEvents B3D As System.Windows.Forms.CheckBox
    Public WithEvents Standard As System.Windows.Forms.CheckBox
    Public WithEvents AuxCarrier As System.Windows.Forms.CheckBox
    Friend WithEvents StrokeLength As System.Windows.Forms.TextBox
    Friend WithEvents Distance As System.Windows.Forms.TextBox
	Friend WithEvents picBC As System.Windows.Forms.PictureBox
	Friend WithEvents picMXEP As System.Windows.Forms.PictureBox
	Friend WithEvents picLS As System.Windows.Forms.PictureBox
	Friend WithEvents picB3D As System.Windows.Forms.PictureBox
	Friend WithEvents picB3 As System.Windows.Forms.PictureBox
	Public WithEvents MXEP As System.Windows.Forms.CheckBox
	Friend WithEvents picTK As System.Windows.Forms.PictureBox
    Public WithEvents MXES As System.Windows.Forms.CheckBox
    Friend WithEvents picMXES As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBoxRollerBearings As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBoxSolidBearings As System.Windows.Forms.GroupBox
    Public WithEvents MXBU As System.Windows.Forms.CheckBox
    Friend WithEvents NoBearingGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents HelpProviderFenlenex As System.Windows.Forms.HelpProvider
#End Region
End Class
