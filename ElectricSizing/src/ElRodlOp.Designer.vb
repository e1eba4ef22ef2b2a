<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ElRodlOp
#Region "Windows Form Designer generated code "
    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        Me.MdiParent = My.Forms.ElMDIForm
        My.Forms.ElMDIForm.Show()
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
    Public WithEvents TKFrame As System.Windows.Forms.GroupBox
    Public WithEvents Gantry As System.Windows.Forms.CheckBox
	Public WithEvents GetInertia As System.Windows.Forms.Button
	Public WithEvents InertiaUnit As System.Windows.Forms.Label
	Public WithEvents GantryOptions As System.Windows.Forms.Panel
	Public WithEvents Bellows As System.Windows.Forms.CheckBox
	Public WithEvents _TKSeries_2 As System.Windows.Forms.Label
	Public WithEvents _TKSeries_1 As System.Windows.Forms.Label
	Public WithEvents _TKSeries_0 As System.Windows.Forms.Label
	Public WithEvents SeriesSel As System.Windows.Forms.GroupBox
    Public WithEvents UseScrewNut As System.Windows.Forms.RadioButton
    Public WithEvents UseBacklash As System.Windows.Forms.RadioButton
	Public WithEvents ScrewOptions As System.Windows.Forms.Panel
	Public WithEvents LengthUnit As System.Windows.Forms.Label
	Public WithEvents BacklashMessage As System.Windows.Forms.Label
	Public WithEvents BackLash As System.Windows.Forms.Panel
	Public WithEvents NutOptions As System.Windows.Forms.GroupBox
	Public WithEvents ModelType As System.Windows.Forms.GroupBox
	Public WithEvents ActType As System.Windows.Forms.GroupBox
	Public WithEvents ScrewCombo As AxfpBooleanArray.AxfpBooleanArray
	Public WithEvents TKScrewCombo As AxfpBooleanArray.AxfpBooleanArray
	Public WithEvents TKSeries As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents chkSeries As AxfpBooleanArray.AxfpBooleanArray
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ElRodlOp))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.GetInertia = New System.Windows.Forms.Button
		Me.Screw = New System.Windows.Forms.CheckBox
		Me.Belt = New System.Windows.Forms.CheckBox
		Me.BackLashAllowed = New System.Windows.Forms.TextBox
		Me._ScrewCombo_3 = New System.Windows.Forms.CheckBox
		Me._ScrewCombo_2 = New System.Windows.Forms.CheckBox
		Me._ScrewCombo_1 = New System.Windows.Forms.CheckBox
		Me._ScrewCombo_0 = New System.Windows.Forms.CheckBox
		Me._TKScrewCombo_1 = New System.Windows.Forms.CheckBox
		Me._TKScrewCombo_0 = New System.Windows.Forms.CheckBox
		Me.English = New System.Windows.Forms.RadioButton
		Me.Metric = New System.Windows.Forms.RadioButton
		Me.Bellows = New System.Windows.Forms.CheckBox
		Me._chkSeries_0 = New System.Windows.Forms.CheckBox
		Me._chkSeries_1 = New System.Windows.Forms.CheckBox
		Me._chkSeries_2 = New System.Windows.Forms.CheckBox
		Me._chkSeries_3 = New System.Windows.Forms.CheckBox
		Me.BrakeOption = New System.Windows.Forms.CheckBox
		Me.GantryInertia = New System.Windows.Forms.TextBox
		Me.TKFrame = New System.Windows.Forms.GroupBox
		Me.GantryOptions = New System.Windows.Forms.Panel
		Me.Gantry = New System.Windows.Forms.CheckBox
		Me.InertiaUnit = New System.Windows.Forms.Label
		Me.SeriesSel = New System.Windows.Forms.GroupBox
		Me._chkSeries_9 = New System.Windows.Forms.CheckBox
		Me._chkSeries_8 = New System.Windows.Forms.CheckBox
		Me._chkSeries_7 = New System.Windows.Forms.CheckBox
		Me._chkSeries_6 = New System.Windows.Forms.CheckBox
		Me._chkSeries_5 = New System.Windows.Forms.CheckBox
		Me._chkSeries_4 = New System.Windows.Forms.CheckBox
		Me._TKSeries_2 = New System.Windows.Forms.Label
		Me._TKSeries_1 = New System.Windows.Forms.Label
		Me._TKSeries_0 = New System.Windows.Forms.Label
		Me.NutOptions = New System.Windows.Forms.GroupBox
		Me.ScrewOptions = New System.Windows.Forms.Panel
		Me.UseScrewNut = New System.Windows.Forms.RadioButton
		Me.UseBacklash = New System.Windows.Forms.RadioButton
		Me.BackLash = New System.Windows.Forms.Panel
		Me.LengthUnit = New System.Windows.Forms.Label
		Me.BacklashMessage = New System.Windows.Forms.Label
		Me.ModelType = New System.Windows.Forms.GroupBox
		Me.ActType = New System.Windows.Forms.GroupBox
		Me.ScrewCombo = New AxfpBooleanArray.AxfpBooleanArray(Me.components)
		Me.TKScrewCombo = New AxfpBooleanArray.AxfpBooleanArray(Me.components)
		Me.TKSeries = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
		Me.chkSeries = New AxfpBooleanArray.AxfpBooleanArray(Me.components)
		Me.grbActuatorSelection = New System.Windows.Forms.GroupBox
		Me.BrakeFrame = New System.Windows.Forms.GroupBox
		Me.TKFrame.SuspendLayout()
		Me.GantryOptions.SuspendLayout()
		Me.SeriesSel.SuspendLayout()
		Me.NutOptions.SuspendLayout()
		Me.ScrewOptions.SuspendLayout()
		Me.BackLash.SuspendLayout()
		Me.ModelType.SuspendLayout()
		Me.ActType.SuspendLayout()
		CType(Me.ScrewCombo, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.TKScrewCombo, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.TKSeries, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.chkSeries, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'GetInertia
		'
		Me.GetInertia.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(245, Byte), Integer))
		Me.GetInertia.Cursor = System.Windows.Forms.Cursors.Default
		Me.GetInertia.Font = New System.Drawing.Font("Tahoma", 8!, System.Drawing.FontStyle.Bold)
		Me.GetInertia.ForeColor = System.Drawing.SystemColors.ControlText
		Me.GetInertia.Location = New System.Drawing.Point(388, 2)
		Me.GetInertia.Name = "GetInertia"
		Me.GetInertia.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.GetInertia.Size = New System.Drawing.Size(95, 35)
		Me.GetInertia.TabIndex = 15
		Me.GetInertia.Text = "CALC &INERTIA"
		Me.ToolTip1.SetToolTip(Me.GetInertia, "Calculate Inertia")
		Me.GetInertia.UseVisualStyleBackColor = False
		'
		'Screw
		'
		Me.Screw.BackColor = System.Drawing.Color.White
		Me.Screw.Checked = True
		Me.Screw.CheckState = System.Windows.Forms.CheckState.Checked
		Me.Screw.Cursor = System.Windows.Forms.Cursors.Default
		Me.Screw.Font = New System.Drawing.Font("Tahoma", 8!)
		Me.Screw.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Screw.Location = New System.Drawing.Point(55, 18)
		Me.Screw.Name = "Screw"
		Me.Screw.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Screw.Size = New System.Drawing.Size(81, 17)
		Me.Screw.TabIndex = 0
		Me.Screw.Text = "Screw"
		Me.ToolTip1.SetToolTip(Me.Screw, "Better for low speeds and  short strokes")
		Me.Screw.UseVisualStyleBackColor = False
		'
		'Belt
		'
		Me.Belt.BackColor = System.Drawing.Color.White
		Me.Belt.Cursor = System.Windows.Forms.Cursors.Default
		Me.Belt.Font = New System.Drawing.Font("Tahoma", 8!)
		Me.Belt.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Belt.Location = New System.Drawing.Point(160, 18)
		Me.Belt.Name = "Belt"
		Me.Belt.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Belt.Size = New System.Drawing.Size(75, 17)
		Me.Belt.TabIndex = 1
		Me.Belt.Text = "Belt"
		Me.ToolTip1.SetToolTip(Me.Belt, "Better for longer strokes and higher speeds")
		Me.Belt.UseVisualStyleBackColor = False
		'
		'BackLashAllowed
		'
		Me.BackLashAllowed.BackColor = System.Drawing.SystemColors.Window
		Me.BackLashAllowed.Font = New System.Drawing.Font("Arial", 8.25!)
		Me.BackLashAllowed.Location = New System.Drawing.Point(57, 13)
		Me.BackLashAllowed.MaxLength = 40
		Me.BackLashAllowed.Name = "BackLashAllowed"
		Me.BackLashAllowed.Size = New System.Drawing.Size(52, 20)
		Me.BackLashAllowed.TabIndex = 34
		Me.BackLashAllowed.Text = "0.015"
		Me.ToolTip1.SetToolTip(Me.BackLashAllowed, "Outside Diameter")
		'
		'_ScrewCombo_3
		'
		Me._ScrewCombo_3.BackColor = System.Drawing.Color.White
		Me._ScrewCombo_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._ScrewCombo_3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._ScrewCombo_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me._ScrewCombo_3.Location = New System.Drawing.Point(58, 66)
		Me._ScrewCombo_3.Name = "_ScrewCombo_3"
		Me._ScrewCombo_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._ScrewCombo_3.Size = New System.Drawing.Size(256, 17)
		Me._ScrewCombo_3.TabIndex = 8
		Me._ScrewCombo_3.Text = "Ball Screw with Low-Backlash Nut (BNL)"
		Me.ToolTip1.SetToolTip(Me._ScrewCombo_3, "Backlash 0.002 in (0.0508 mm)")
		Me._ScrewCombo_3.UseVisualStyleBackColor = False
		'
		'_ScrewCombo_2
		'
		Me._ScrewCombo_2.BackColor = System.Drawing.Color.White
		Me._ScrewCombo_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._ScrewCombo_2.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me._ScrewCombo_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me._ScrewCombo_2.Location = New System.Drawing.Point(58, 46)
		Me._ScrewCombo_2.Name = "_ScrewCombo_2"
		Me._ScrewCombo_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._ScrewCombo_2.Size = New System.Drawing.Size(256, 17)
		Me._ScrewCombo_2.TabIndex = 7
		Me._ScrewCombo_2.Text = "Ball Screw with Single Ball Nut (BN)"
		Me.ToolTip1.SetToolTip(Me._ScrewCombo_2, "Backlash 0.015 in (0.381 mm)")
		Me._ScrewCombo_2.UseVisualStyleBackColor = False
		'
		'_ScrewCombo_1
		'
		Me._ScrewCombo_1.BackColor = System.Drawing.Color.White
		Me._ScrewCombo_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._ScrewCombo_1.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me._ScrewCombo_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._ScrewCombo_1.Location = New System.Drawing.Point(58, 26)
		Me._ScrewCombo_1.Name = "_ScrewCombo_1"
		Me._ScrewCombo_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._ScrewCombo_1.Size = New System.Drawing.Size(256, 17)
		Me._ScrewCombo_1.TabIndex = 6
		Me._ScrewCombo_1.Text = "Acme Screw with Anti-Backlash Nut (SNA)"
		Me.ToolTip1.SetToolTip(Me._ScrewCombo_1, "Backlash 0.003 in (0.0762 mm)")
		Me._ScrewCombo_1.UseVisualStyleBackColor = False
		'
		'_ScrewCombo_0
		'
		Me._ScrewCombo_0.BackColor = System.Drawing.Color.White
		Me._ScrewCombo_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._ScrewCombo_0.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me._ScrewCombo_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._ScrewCombo_0.Location = New System.Drawing.Point(58, 6)
		Me._ScrewCombo_0.Name = "_ScrewCombo_0"
		Me._ScrewCombo_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._ScrewCombo_0.Size = New System.Drawing.Size(256, 17)
		Me._ScrewCombo_0.TabIndex = 5
		Me._ScrewCombo_0.Text = "Acme Screw with Single Delrin Nut (SN)"
		Me.ToolTip1.SetToolTip(Me._ScrewCombo_0, "Backlash 0.007 in (0.1778 mm)")
		Me._ScrewCombo_0.UseVisualStyleBackColor = False
		'
		'_TKScrewCombo_1
		'
		Me._TKScrewCombo_1.BackColor = System.Drawing.Color.White
		Me._TKScrewCombo_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._TKScrewCombo_1.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me._TKScrewCombo_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._TKScrewCombo_1.Location = New System.Drawing.Point(56, 36)
		Me._TKScrewCombo_1.Name = "_TKScrewCombo_1"
		Me._TKScrewCombo_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._TKScrewCombo_1.Size = New System.Drawing.Size(256, 17)
		Me._TKScrewCombo_1.TabIndex = 37
		Me._TKScrewCombo_1.Text = "Ball Screw with Single Ball Nut (BN)"
		Me.ToolTip1.SetToolTip(Me._TKScrewCombo_1, "Inhibit debris from entering actuator")
		Me._TKScrewCombo_1.UseVisualStyleBackColor = False
		'
		'_TKScrewCombo_0
		'
		Me._TKScrewCombo_0.BackColor = System.Drawing.Color.White
		Me._TKScrewCombo_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._TKScrewCombo_0.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me._TKScrewCombo_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._TKScrewCombo_0.Location = New System.Drawing.Point(56, 16)
		Me._TKScrewCombo_0.Name = "_TKScrewCombo_0"
		Me._TKScrewCombo_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._TKScrewCombo_0.Size = New System.Drawing.Size(256, 17)
		Me._TKScrewCombo_0.TabIndex = 36
		Me._TKScrewCombo_0.Text = "Acme Screw with Single Delrin Nut (SN)"
		Me.ToolTip1.SetToolTip(Me._TKScrewCombo_0, "Inhibit debris from entering actuator")
		Me._TKScrewCombo_0.UseVisualStyleBackColor = False
		'
		'English
		'
		Me.English.AutoSize = True
		Me.English.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.English.ForeColor = System.Drawing.SystemColors.ControlText
		Me.English.Location = New System.Drawing.Point(47, 19)
		Me.English.Name = "English"
		Me.English.Size = New System.Drawing.Size(58, 17)
		Me.English.TabIndex = 4
		Me.English.TabStop = True
		Me.English.Text = "English"
		Me.ToolTip1.SetToolTip(Me.English, "English screws and mountig holes")
		Me.English.UseVisualStyleBackColor = True
		'
		'Metric
		'
		Me.Metric.AutoSize = True
		Me.Metric.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Metric.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Metric.Location = New System.Drawing.Point(161, 19)
		Me.Metric.Name = "Metric"
		Me.Metric.Size = New System.Drawing.Size(54, 17)
		Me.Metric.TabIndex = 5
		Me.Metric.TabStop = True
		Me.Metric.Text = "Metric"
		Me.ToolTip1.SetToolTip(Me.Metric, "Metric screws and mountig holes")
		Me.Metric.UseVisualStyleBackColor = True
		'
		'Bellows
		'
		Me.Bellows.BackColor = System.Drawing.Color.White
		Me.Bellows.Cursor = System.Windows.Forms.Cursors.Default
		Me.Bellows.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me.Bellows.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Bellows.Location = New System.Drawing.Point(117, 338)
		Me.Bellows.Name = "Bellows"
		Me.Bellows.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Bellows.Size = New System.Drawing.Size(104, 15)
		Me.Bellows.TabIndex = 27
		Me.Bellows.Text = "Bellows"
		Me.Bellows.UseVisualStyleBackColor = False
		Me.Bellows.Visible = False
		'
		'_chkSeries_0
		'
		Me._chkSeries_0.BackColor = System.Drawing.Color.White
		Me._chkSeries_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._chkSeries_0.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me._chkSeries_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._chkSeries_0.Location = New System.Drawing.Point(13, 18)
		Me._chkSeries_0.Name = "_chkSeries_0"
		Me._chkSeries_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._chkSeries_0.Size = New System.Drawing.Size(40, 17)
		Me._chkSeries_0.TabIndex = 9
		Me._chkSeries_0.Text = "10"
		Me._chkSeries_0.UseVisualStyleBackColor = False
		'
		'_chkSeries_1
		'
		Me._chkSeries_1.BackColor = System.Drawing.Color.White
		Me._chkSeries_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._chkSeries_1.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me._chkSeries_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._chkSeries_1.Location = New System.Drawing.Point(13, 38)
		Me._chkSeries_1.Name = "_chkSeries_1"
		Me._chkSeries_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._chkSeries_1.Size = New System.Drawing.Size(40, 17)
		Me._chkSeries_1.TabIndex = 10
		Me._chkSeries_1.Text = "15"
		Me._chkSeries_1.UseVisualStyleBackColor = False
		'
		'_chkSeries_2
		'
		Me._chkSeries_2.BackColor = System.Drawing.Color.White
		Me._chkSeries_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._chkSeries_2.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me._chkSeries_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me._chkSeries_2.Location = New System.Drawing.Point(13, 58)
		Me._chkSeries_2.Name = "_chkSeries_2"
		Me._chkSeries_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._chkSeries_2.Size = New System.Drawing.Size(40, 17)
		Me._chkSeries_2.TabIndex = 11
		Me._chkSeries_2.Text = "20"
		Me._chkSeries_2.UseVisualStyleBackColor = False
		'
		'_chkSeries_3
		'
		Me._chkSeries_3.BackColor = System.Drawing.Color.White
		Me._chkSeries_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._chkSeries_3.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me._chkSeries_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me._chkSeries_3.Location = New System.Drawing.Point(13, 78)
		Me._chkSeries_3.Name = "_chkSeries_3"
		Me._chkSeries_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._chkSeries_3.Size = New System.Drawing.Size(63, 17)
		Me._chkSeries_3.TabIndex = 12
		Me._chkSeries_3.Text = "TK75"
		Me._chkSeries_3.UseVisualStyleBackColor = False
		Me._chkSeries_3.Visible = False
		'
		'BrakeOption
		'
		Me.BrakeOption.BackColor = System.Drawing.Color.White
		Me.BrakeOption.Cursor = System.Windows.Forms.Cursors.Default
		Me.BrakeOption.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me.BrakeOption.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BrakeOption.Location = New System.Drawing.Point(117, 320)
		Me.BrakeOption.Name = "BrakeOption"
		Me.BrakeOption.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.BrakeOption.Size = New System.Drawing.Size(256, 17)
		Me.BrakeOption.TabIndex = 13
		Me.BrakeOption.Text = "Double C-Face Brake Option "
		Me.BrakeOption.UseVisualStyleBackColor = False
		'
		'GantryInertia
		'
		Me.GantryInertia.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me.GantryInertia.Location = New System.Drawing.Point(221, 7)
		Me.GantryInertia.MaxLength = 40
		Me.GantryInertia.Name = "GantryInertia"
		Me.GantryInertia.ShortcutsEnabled = False
		Me.GantryInertia.Size = New System.Drawing.Size(60, 20)
		Me.GantryInertia.TabIndex = 14
		Me.GantryInertia.Text = "0.000"
		'
		'TKFrame
		'
		Me.TKFrame.BackColor = System.Drawing.Color.White
		Me.TKFrame.Controls.Add(Me._TKScrewCombo_1)
		Me.TKFrame.Controls.Add(Me._TKScrewCombo_0)
		Me.TKFrame.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
		Me.TKFrame.ForeColor = System.Drawing.Color.Blue
		Me.TKFrame.Location = New System.Drawing.Point(61, 247)
		Me.TKFrame.Name = "TKFrame"
		Me.TKFrame.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TKFrame.Size = New System.Drawing.Size(567, 60)
		Me.TKFrame.TabIndex = 33
		Me.TKFrame.TabStop = False
		Me.TKFrame.Text = "Tru-Trak Screw and Nut Options"
		Me.TKFrame.Visible = False
		'
		'GantryOptions
		'
		Me.GantryOptions.BackColor = System.Drawing.Color.White
		Me.GantryOptions.Controls.Add(Me.GantryInertia)
		Me.GantryOptions.Controls.Add(Me.Gantry)
		Me.GantryOptions.Controls.Add(Me.GetInertia)
		Me.GantryOptions.Controls.Add(Me.InertiaUnit)
		Me.GantryOptions.Cursor = System.Windows.Forms.Cursors.Default
		Me.GantryOptions.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GantryOptions.ForeColor = System.Drawing.SystemColors.ControlText
		Me.GantryOptions.Location = New System.Drawing.Point(79, 371)
		Me.GantryOptions.Name = "GantryOptions"
		Me.GantryOptions.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.GantryOptions.Size = New System.Drawing.Size(527, 40)
		Me.GantryOptions.TabIndex = 28
		Me.GantryOptions.Text = "Frame1"
		Me.GantryOptions.Visible = False
		'
		'Gantry
		'
		Me.Gantry.BackColor = System.Drawing.Color.White
		Me.Gantry.Cursor = System.Windows.Forms.Cursors.Default
		Me.Gantry.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me.Gantry.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Gantry.Location = New System.Drawing.Point(38, 10)
		Me.Gantry.Name = "Gantry"
		Me.Gantry.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Gantry.Size = New System.Drawing.Size(81, 18)
		Me.Gantry.TabIndex = 16
		Me.Gantry.Text = "Gantry"
		Me.Gantry.UseVisualStyleBackColor = False
		'
		'InertiaUnit
		'
		Me.InertiaUnit.BackColor = System.Drawing.Color.White
		Me.InertiaUnit.Cursor = System.Windows.Forms.Cursors.Default
		Me.InertiaUnit.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me.InertiaUnit.ForeColor = System.Drawing.SystemColors.ControlText
		Me.InertiaUnit.Location = New System.Drawing.Point(283, 13)
		Me.InertiaUnit.Name = "InertiaUnit"
		Me.InertiaUnit.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.InertiaUnit.Size = New System.Drawing.Size(52, 12)
		Me.InertiaUnit.TabIndex = 30
		Me.InertiaUnit.Text = "lbin^2"
		'
		'SeriesSel
		'
		Me.SeriesSel.BackColor = System.Drawing.Color.White
		Me.SeriesSel.Controls.Add(Me._chkSeries_9)
		Me.SeriesSel.Controls.Add(Me._chkSeries_8)
		Me.SeriesSel.Controls.Add(Me._chkSeries_7)
		Me.SeriesSel.Controls.Add(Me._chkSeries_6)
		Me.SeriesSel.Controls.Add(Me._chkSeries_5)
		Me.SeriesSel.Controls.Add(Me._chkSeries_4)
		Me.SeriesSel.Controls.Add(Me._chkSeries_3)
		Me.SeriesSel.Controls.Add(Me._chkSeries_2)
		Me.SeriesSel.Controls.Add(Me._chkSeries_1)
		Me.SeriesSel.Controls.Add(Me._chkSeries_0)
		Me.SeriesSel.Controls.Add(Me._TKSeries_2)
		Me.SeriesSel.Controls.Add(Me._TKSeries_1)
		Me.SeriesSel.Controls.Add(Me._TKSeries_0)
		Me.SeriesSel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
		Me.SeriesSel.ForeColor = System.Drawing.Color.Blue
		Me.SeriesSel.Location = New System.Drawing.Point(309, 12)
		Me.SeriesSel.Name = "SeriesSel"
		Me.SeriesSel.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.SeriesSel.Size = New System.Drawing.Size(319, 103)
		Me.SeriesSel.TabIndex = 21
		Me.SeriesSel.TabStop = False
		Me.SeriesSel.Text = " Series "
		'
		'_chkSeries_9
		'
		Me._chkSeries_9.BackColor = System.Drawing.Color.White
		Me._chkSeries_9.Cursor = System.Windows.Forms.Cursors.Default
		Me._chkSeries_9.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me._chkSeries_9.ForeColor = System.Drawing.SystemColors.ControlText
		Me._chkSeries_9.Location = New System.Drawing.Point(186, 58)
		Me._chkSeries_9.Name = "_chkSeries_9"
		Me._chkSeries_9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._chkSeries_9.Size = New System.Drawing.Size(78, 17)
		Me._chkSeries_9.TabIndex = 31
		Me._chkSeries_9.Text = "MX63"
		Me._chkSeries_9.UseVisualStyleBackColor = False
		'
		'_chkSeries_8
		'
		Me._chkSeries_8.BackColor = System.Drawing.Color.White
		Me._chkSeries_8.Cursor = System.Windows.Forms.Cursors.Default
		Me._chkSeries_8.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me._chkSeries_8.ForeColor = System.Drawing.SystemColors.ControlText
		Me._chkSeries_8.Location = New System.Drawing.Point(186, 38)
		Me._chkSeries_8.Name = "_chkSeries_8"
		Me._chkSeries_8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._chkSeries_8.Size = New System.Drawing.Size(78, 17)
		Me._chkSeries_8.TabIndex = 30
		Me._chkSeries_8.Text = "MX50"
		Me._chkSeries_8.UseVisualStyleBackColor = False
		'
		'_chkSeries_7
		'
		Me._chkSeries_7.BackColor = System.Drawing.Color.White
		Me._chkSeries_7.Cursor = System.Windows.Forms.Cursors.Default
		Me._chkSeries_7.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me._chkSeries_7.ForeColor = System.Drawing.SystemColors.ControlText
		Me._chkSeries_7.Location = New System.Drawing.Point(186, 19)
		Me._chkSeries_7.Name = "_chkSeries_7"
		Me._chkSeries_7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._chkSeries_7.Size = New System.Drawing.Size(78, 17)
		Me._chkSeries_7.TabIndex = 29
		Me._chkSeries_7.Text = "MX40"
		Me._chkSeries_7.UseVisualStyleBackColor = False
		'
		'_chkSeries_6
		'
		Me._chkSeries_6.BackColor = System.Drawing.Color.White
		Me._chkSeries_6.Cursor = System.Windows.Forms.Cursors.Default
		Me._chkSeries_6.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me._chkSeries_6.ForeColor = System.Drawing.SystemColors.ControlText
		Me._chkSeries_6.Location = New System.Drawing.Point(110, 58)
		Me._chkSeries_6.Name = "_chkSeries_6"
		Me._chkSeries_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._chkSeries_6.Size = New System.Drawing.Size(70, 17)
		Me._chkSeries_6.TabIndex = 28
		Me._chkSeries_6.Text = "MX32"
		Me._chkSeries_6.UseVisualStyleBackColor = False
		'
		'_chkSeries_5
		'
		Me._chkSeries_5.BackColor = System.Drawing.Color.White
		Me._chkSeries_5.Cursor = System.Windows.Forms.Cursors.Default
		Me._chkSeries_5.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me._chkSeries_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me._chkSeries_5.Location = New System.Drawing.Point(110, 39)
		Me._chkSeries_5.Name = "_chkSeries_5"
		Me._chkSeries_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._chkSeries_5.Size = New System.Drawing.Size(70, 17)
		Me._chkSeries_5.TabIndex = 27
		Me._chkSeries_5.Text = "MX25"
		Me._chkSeries_5.UseVisualStyleBackColor = False
		'
		'_chkSeries_4
		'
		Me._chkSeries_4.BackColor = System.Drawing.Color.White
		Me._chkSeries_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._chkSeries_4.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me._chkSeries_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me._chkSeries_4.Location = New System.Drawing.Point(110, 19)
		Me._chkSeries_4.Name = "_chkSeries_4"
		Me._chkSeries_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._chkSeries_4.Size = New System.Drawing.Size(70, 17)
		Me._chkSeries_4.TabIndex = 26
		Me._chkSeries_4.Text = "MX16"
		Me._chkSeries_4.UseVisualStyleBackColor = False
		'
		'_TKSeries_2
		'
		Me._TKSeries_2.BackColor = System.Drawing.Color.White
		Me._TKSeries_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._TKSeries_2.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me._TKSeries_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.TKSeries.SetIndex(Me._TKSeries_2, CType(2, Short))
		Me._TKSeries_2.Location = New System.Drawing.Point(59, 59)
		Me._TKSeries_2.Name = "_TKSeries_2"
		Me._TKSeries_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._TKSeries_2.Size = New System.Drawing.Size(45, 16)
		Me._TKSeries_2.TabIndex = 25
		Me._TKSeries_2.Text = "(TK50)"
		Me._TKSeries_2.Visible = False
		'
		'_TKSeries_1
		'
		Me._TKSeries_1.BackColor = System.Drawing.Color.White
		Me._TKSeries_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._TKSeries_1.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me._TKSeries_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.TKSeries.SetIndex(Me._TKSeries_1, CType(1, Short))
		Me._TKSeries_1.Location = New System.Drawing.Point(59, 39)
		Me._TKSeries_1.Name = "_TKSeries_1"
		Me._TKSeries_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._TKSeries_1.Size = New System.Drawing.Size(45, 16)
		Me._TKSeries_1.TabIndex = 24
		Me._TKSeries_1.Text = "(TK25)"
		Me._TKSeries_1.Visible = False
		'
		'_TKSeries_0
		'
		Me._TKSeries_0.BackColor = System.Drawing.Color.White
		Me._TKSeries_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._TKSeries_0.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me._TKSeries_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.TKSeries.SetIndex(Me._TKSeries_0, CType(0, Short))
		Me._TKSeries_0.Location = New System.Drawing.Point(59, 19)
		Me._TKSeries_0.Name = "_TKSeries_0"
		Me._TKSeries_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._TKSeries_0.Size = New System.Drawing.Size(45, 16)
		Me._TKSeries_0.TabIndex = 23
		Me._TKSeries_0.Text = "(TK10)"
		Me._TKSeries_0.Visible = False
		'
		'NutOptions
		'
		Me.NutOptions.BackColor = System.Drawing.Color.White
		Me.NutOptions.Controls.Add(Me.ScrewOptions)
		Me.NutOptions.Controls.Add(Me.UseScrewNut)
		Me.NutOptions.Controls.Add(Me.UseBacklash)
		Me.NutOptions.Controls.Add(Me.BackLash)
		Me.NutOptions.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
		Me.NutOptions.ForeColor = System.Drawing.Color.Blue
		Me.NutOptions.Location = New System.Drawing.Point(61, 117)
		Me.NutOptions.Name = "NutOptions"
		Me.NutOptions.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.NutOptions.Size = New System.Drawing.Size(567, 130)
		Me.NutOptions.TabIndex = 17
		Me.NutOptions.TabStop = False
		Me.NutOptions.Text = "Nut Options"
		Me.NutOptions.Visible = False
		'
		'ScrewOptions
		'
		Me.ScrewOptions.BackColor = System.Drawing.Color.White
		Me.ScrewOptions.Controls.Add(Me._ScrewCombo_3)
		Me.ScrewOptions.Controls.Add(Me._ScrewCombo_2)
		Me.ScrewOptions.Controls.Add(Me._ScrewCombo_1)
		Me.ScrewOptions.Controls.Add(Me._ScrewCombo_0)
		Me.ScrewOptions.Cursor = System.Windows.Forms.Cursors.Default
		Me.ScrewOptions.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me.ScrewOptions.ForeColor = System.Drawing.Color.Blue
		Me.ScrewOptions.Location = New System.Drawing.Point(17, 38)
		Me.ScrewOptions.Name = "ScrewOptions"
		Me.ScrewOptions.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ScrewOptions.Size = New System.Drawing.Size(529, 88)
		Me.ScrewOptions.TabIndex = 20
		Me.ScrewOptions.Text = " Screw Options"
		'
		'UseScrewNut
		'
		Me.UseScrewNut.BackColor = System.Drawing.Color.White
		Me.UseScrewNut.Cursor = System.Windows.Forms.Cursors.Default
		Me.UseScrewNut.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me.UseScrewNut.ForeColor = System.Drawing.SystemColors.ControlText
		Me.UseScrewNut.Location = New System.Drawing.Point(406, 16)
		Me.UseScrewNut.Name = "UseScrewNut"
		Me.UseScrewNut.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.UseScrewNut.Size = New System.Drawing.Size(133, 15)
		Me.UseScrewNut.TabIndex = 4
		Me.UseScrewNut.TabStop = True
		Me.UseScrewNut.Text = "Screw and Nut "
		Me.UseScrewNut.UseVisualStyleBackColor = False
		'
		'UseBacklash
		'
		Me.UseBacklash.BackColor = System.Drawing.Color.White
		Me.UseBacklash.Cursor = System.Windows.Forms.Cursors.Default
		Me.UseBacklash.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me.UseBacklash.ForeColor = System.Drawing.SystemColors.ControlText
		Me.UseBacklash.Location = New System.Drawing.Point(56, 16)
		Me.UseBacklash.Name = "UseBacklash"
		Me.UseBacklash.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.UseBacklash.Size = New System.Drawing.Size(133, 15)
		Me.UseBacklash.TabIndex = 4
		Me.UseBacklash.TabStop = True
		Me.UseBacklash.Text = "Backlash Requirement"
		Me.UseBacklash.UseVisualStyleBackColor = False
		'
		'BackLash
		'
		Me.BackLash.BackColor = System.Drawing.Color.White
		Me.BackLash.Controls.Add(Me.BackLashAllowed)
		Me.BackLash.Controls.Add(Me.LengthUnit)
		Me.BackLash.Controls.Add(Me.BacklashMessage)
		Me.BackLash.Cursor = System.Windows.Forms.Cursors.Default
		Me.BackLash.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.BackLash.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BackLash.Location = New System.Drawing.Point(18, 38)
		Me.BackLash.Name = "BackLash"
		Me.BackLash.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.BackLash.Size = New System.Drawing.Size(527, 88)
		Me.BackLash.TabIndex = 18
		Me.BackLash.Text = "Backlash"
		'
		'LengthUnit
		'
		Me.LengthUnit.BackColor = System.Drawing.Color.White
		Me.LengthUnit.Cursor = System.Windows.Forms.Cursors.Default
		Me.LengthUnit.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LengthUnit.ForeColor = System.Drawing.SystemColors.ControlText
		Me.LengthUnit.Location = New System.Drawing.Point(118, 16)
		Me.LengthUnit.Name = "LengthUnit"
		Me.LengthUnit.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.LengthUnit.Size = New System.Drawing.Size(20, 14)
		Me.LengthUnit.TabIndex = 22
		Me.LengthUnit.Text = "in"
		'
		'BacklashMessage
		'
		Me.BacklashMessage.BackColor = System.Drawing.Color.White
		Me.BacklashMessage.Cursor = System.Windows.Forms.Cursors.Default
		Me.BacklashMessage.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.BacklashMessage.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BacklashMessage.Location = New System.Drawing.Point(140, 15)
		Me.BacklashMessage.Name = "BacklashMessage"
		Me.BacklashMessage.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.BacklashMessage.Size = New System.Drawing.Size(381, 52)
		Me.BacklashMessage.TabIndex = 19
		Me.BacklashMessage.Text = "If a desired backlash is needed specify it here. If accuracy and/or repeatability" & _
			" is a concern, contact Fenlenex"
		'
		'ModelType
		'
		Me.ModelType.BackColor = System.Drawing.Color.White
		Me.ModelType.Controls.Add(Me.Metric)
		Me.ModelType.Controls.Add(Me.English)
		Me.ModelType.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
		Me.ModelType.ForeColor = System.Drawing.Color.Blue
		Me.ModelType.Location = New System.Drawing.Point(61, 70)
		Me.ModelType.Name = "ModelType"
		Me.ModelType.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ModelType.Size = New System.Drawing.Size(242, 45)
		Me.ModelType.TabIndex = 16
		Me.ModelType.TabStop = False
		Me.ModelType.Text = "Model Type"
		'
		'ActType
		'
		Me.ActType.BackColor = System.Drawing.Color.White
		Me.ActType.Controls.Add(Me.Belt)
		Me.ActType.Controls.Add(Me.Screw)
		Me.ActType.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
		Me.ActType.ForeColor = System.Drawing.Color.Blue
		Me.ActType.Location = New System.Drawing.Point(62, 12)
		Me.ActType.Name = "ActType"
		Me.ActType.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ActType.Size = New System.Drawing.Size(241, 50)
		Me.ActType.TabIndex = 15
		Me.ActType.TabStop = False
		Me.ActType.Text = "Actuator Type"
		'
		'ScrewCombo
		'
		'
		'TKScrewCombo
		'
		'
		'TKSeries
		'
		'
		'chkSeries
		'
		'
		'grbActuatorSelection
		'
		Me.grbActuatorSelection.BackColor = System.Drawing.Color.White
		Me.grbActuatorSelection.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
		Me.grbActuatorSelection.ForeColor = System.Drawing.Color.Blue
		Me.grbActuatorSelection.Location = New System.Drawing.Point(62, 357)
		Me.grbActuatorSelection.Name = "grbActuatorSelection"
		Me.grbActuatorSelection.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.grbActuatorSelection.Size = New System.Drawing.Size(567, 56)
		Me.grbActuatorSelection.TabIndex = 34
		Me.grbActuatorSelection.TabStop = False
		Me.grbActuatorSelection.Text = "Calculate Inertia"
		'
		'BrakeFrame
		'
		Me.BrakeFrame.BackColor = System.Drawing.Color.White
		Me.BrakeFrame.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
		Me.BrakeFrame.ForeColor = System.Drawing.Color.Blue
		Me.BrakeFrame.Location = New System.Drawing.Point(62, 306)
		Me.BrakeFrame.Name = "BrakeFrame"
		Me.BrakeFrame.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.BrakeFrame.Size = New System.Drawing.Size(392, 51)
		Me.BrakeFrame.TabIndex = 35
		Me.BrakeFrame.TabStop = False
		Me.BrakeFrame.Text = "Brake"
		'
		'ElRodlOp
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.White
		Me.ClientSize = New System.Drawing.Size(694, 425)
		Me.ControlBox = False
		Me.Controls.Add(Me.NutOptions)
		Me.Controls.Add(Me.BrakeOption)
		Me.Controls.Add(Me.GantryOptions)
		Me.Controls.Add(Me.Bellows)
		Me.Controls.Add(Me.ActType)
		Me.Controls.Add(Me.SeriesSel)
		Me.Controls.Add(Me.ModelType)
		Me.Controls.Add(Me.TKFrame)
		Me.Controls.Add(Me.grbActuatorSelection)
		Me.Controls.Add(Me.BrakeFrame)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(101, 148)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "ElRodlOp"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Rodless Options"
		Me.TKFrame.ResumeLayout(False)
		Me.GantryOptions.ResumeLayout(False)
		Me.GantryOptions.PerformLayout()
		Me.SeriesSel.ResumeLayout(False)
		Me.NutOptions.ResumeLayout(False)
		Me.ScrewOptions.ResumeLayout(False)
		Me.BackLash.ResumeLayout(False)
		Me.BackLash.PerformLayout()
		Me.ModelType.ResumeLayout(False)
		Me.ModelType.PerformLayout()
		Me.ActType.ResumeLayout(False)
		CType(Me.ScrewCombo, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.TKScrewCombo, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.TKSeries, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.chkSeries, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
    Public WithEvents Screw As System.Windows.Forms.CheckBox
    Public WithEvents Belt As System.Windows.Forms.CheckBox
    Friend WithEvents GantryInertia As System.Windows.Forms.TextBox
    Public WithEvents _chkSeries_0 As System.Windows.Forms.CheckBox
    Public WithEvents _chkSeries_3 As System.Windows.Forms.CheckBox
    Public WithEvents _chkSeries_2 As System.Windows.Forms.CheckBox
    Public WithEvents _chkSeries_1 As System.Windows.Forms.CheckBox
    Friend WithEvents BackLashAllowed As System.Windows.Forms.TextBox
    Public WithEvents _ScrewCombo_3 As System.Windows.Forms.CheckBox
    Public WithEvents _ScrewCombo_2 As System.Windows.Forms.CheckBox
    Public WithEvents _ScrewCombo_1 As System.Windows.Forms.CheckBox
    Public WithEvents _ScrewCombo_0 As System.Windows.Forms.CheckBox
    Public WithEvents _TKScrewCombo_1 As System.Windows.Forms.CheckBox
    Public WithEvents _TKScrewCombo_0 As System.Windows.Forms.CheckBox
    Public WithEvents BrakeOption As System.Windows.Forms.CheckBox
    Public WithEvents grbActuatorSelection As System.Windows.Forms.GroupBox
    Public WithEvents BrakeFrame As System.Windows.Forms.GroupBox
    Public WithEvents _chkSeries_9 As System.Windows.Forms.CheckBox
    Public WithEvents _chkSeries_8 As System.Windows.Forms.CheckBox
    Public WithEvents _chkSeries_7 As System.Windows.Forms.CheckBox
    Public WithEvents _chkSeries_6 As System.Windows.Forms.CheckBox
    Public WithEvents _chkSeries_5 As System.Windows.Forms.CheckBox
    Public WithEvents _chkSeries_4 As System.Windows.Forms.CheckBox
    Friend WithEvents Metric As System.Windows.Forms.RadioButton
    Friend WithEvents English As System.Windows.Forms.RadioButton
    Friend WithEvents HelpProviderFenlenex As System.Windows.Forms.HelpProvider
#End Region
End Class
