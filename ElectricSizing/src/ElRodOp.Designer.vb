<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ElRodOp
#Region "Windows Form Designer generated code "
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
	Public WithEvents UseBacklash As System.Windows.Forms.RadioButton
	Public WithEvents UseScrewCombo As System.Windows.Forms.RadioButton
	Public WithEvents BacklashMessage As System.Windows.Forms.Label
	Public WithEvents _LengthUnit_1 As System.Windows.Forms.Label
	Public WithEvents BackLash As System.Windows.Forms.Panel
	Public WithEvents NutOptions As System.Windows.Forms.GroupBox
    Public WithEvents _LengthUnit_0 As System.Windows.Forms.Label
    Public WithEvents Deflection As System.Windows.Forms.Label
    Public WithEvents DeflectionData As System.Windows.Forms.GroupBox
    Public WithEvents _Bearings_2 As System.Windows.Forms.RadioButton
    Public WithEvents _Bearings_1 As System.Windows.Forms.RadioButton
    Public WithEvents _Bearings_0 As System.Windows.Forms.RadioButton
    Public WithEvents GSAOptions As System.Windows.Forms.GroupBox
    Public WithEvents English As System.Windows.Forms.CheckBox
    Public WithEvents Metric As System.Windows.Forms.CheckBox
    Public WithEvents ModelType As System.Windows.Forms.GroupBox
    Public WithEvents SeriesSel As System.Windows.Forms.GroupBox
    Public WithEvents Bearings As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
    Public WithEvents LengthUnit As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents ScrewCombo As AxfpBooleanArray.AxfpBooleanArray
    Public WithEvents chkSeries As AxfpBooleanArray.AxfpBooleanArray
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ElRodOp))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.BackLashAllowed = New System.Windows.Forms.TextBox
        Me._ScrewCombo_3 = New System.Windows.Forms.CheckBox
        Me._ScrewCombo_2 = New System.Windows.Forms.CheckBox
        Me._ScrewCombo_1 = New System.Windows.Forms.CheckBox
        Me._ScrewCombo_0 = New System.Windows.Forms.CheckBox
        Me._chkSeries_3 = New System.Windows.Forms.CheckBox
        Me._chkSeries_2 = New System.Windows.Forms.CheckBox
        Me._chkSeries_1 = New System.Windows.Forms.CheckBox
        Me._chkSeries_0 = New System.Windows.Forms.CheckBox
        Me._chkSeries_5 = New System.Windows.Forms.CheckBox
        Me._chkSeries_4 = New System.Windows.Forms.CheckBox
        Me.BrakeOption = New System.Windows.Forms.CheckBox
        Me.NutOptions = New System.Windows.Forms.GroupBox
        Me.UseBacklash = New System.Windows.Forms.RadioButton
        Me.UseScrewCombo = New System.Windows.Forms.RadioButton
        Me.ScrewOptions = New System.Windows.Forms.Panel
        Me._ScrewCombo_4 = New System.Windows.Forms.CheckBox
        Me.BackLash = New System.Windows.Forms.Panel
        Me.BacklashMessage = New System.Windows.Forms.Label
        Me._LengthUnit_1 = New System.Windows.Forms.Label
        Me.DeflectionData = New System.Windows.Forms.GroupBox
        Me.Deflect = New System.Windows.Forms.TextBox
        Me._LengthUnit_0 = New System.Windows.Forms.Label
        Me.Deflection = New System.Windows.Forms.Label
        Me.GSAOptions = New System.Windows.Forms.GroupBox
        Me._Bearings_2 = New System.Windows.Forms.RadioButton
        Me._Bearings_1 = New System.Windows.Forms.RadioButton
        Me._Bearings_0 = New System.Windows.Forms.RadioButton
        Me.ModelType = New System.Windows.Forms.GroupBox
        Me.English = New System.Windows.Forms.CheckBox
        Me.Metric = New System.Windows.Forms.CheckBox
        Me.SeriesSel = New System.Windows.Forms.GroupBox
        Me._chkSeries_14 = New System.Windows.Forms.CheckBox
        Me._chkSeries_13 = New System.Windows.Forms.CheckBox
        Me._chkSeries_12 = New System.Windows.Forms.CheckBox
        Me._chkSeries_11 = New System.Windows.Forms.CheckBox
        Me._chkSeries_10 = New System.Windows.Forms.CheckBox
        Me._chkSeries_9 = New System.Windows.Forms.CheckBox
        Me._chkSeries_8 = New System.Windows.Forms.CheckBox
        Me._chkSeries_7 = New System.Windows.Forms.CheckBox
        Me._chkSeries_6 = New System.Windows.Forms.CheckBox
        Me.Bearings = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
        Me.LengthUnit = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.ScrewCombo = New AxfpBooleanArray.AxfpBooleanArray(Me.components)
        Me.chkSeries = New AxfpBooleanArray.AxfpBooleanArray(Me.components)
        Me.BrakeFrame = New System.Windows.Forms.GroupBox
        Me.NutOptions.SuspendLayout()
        Me.ScrewOptions.SuspendLayout()
        Me.BackLash.SuspendLayout()
        Me.DeflectionData.SuspendLayout()
        Me.GSAOptions.SuspendLayout()
        Me.ModelType.SuspendLayout()
        Me.SeriesSel.SuspendLayout()
        CType(Me.Bearings, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LengthUnit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ScrewCombo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSeries, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BackLashAllowed
        '
        Me.BackLashAllowed.BackColor = System.Drawing.SystemColors.Window
        Me.BackLashAllowed.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.BackLashAllowed.Location = New System.Drawing.Point(40, 14)
        Me.BackLashAllowed.MaxLength = 40
        Me.BackLashAllowed.Name = "BackLashAllowed"
        Me.BackLashAllowed.ShortcutsEnabled = False
        Me.BackLashAllowed.Size = New System.Drawing.Size(52, 20)
        Me.BackLashAllowed.TabIndex = 35
        Me.BackLashAllowed.Text = "0.015"
        Me.ToolTip1.SetToolTip(Me.BackLashAllowed, "Outside Diameter")
        '
        '_ScrewCombo_3
        '
        Me._ScrewCombo_3.BackColor = System.Drawing.Color.White
        Me._ScrewCombo_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._ScrewCombo_3.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me._ScrewCombo_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ScrewCombo_3.Location = New System.Drawing.Point(40, 69)
        Me._ScrewCombo_3.Name = "_ScrewCombo_3"
        Me._ScrewCombo_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._ScrewCombo_3.Size = New System.Drawing.Size(256, 17)
        Me._ScrewCombo_3.TabIndex = 4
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
        Me._ScrewCombo_2.Location = New System.Drawing.Point(40, 49)
        Me._ScrewCombo_2.Name = "_ScrewCombo_2"
        Me._ScrewCombo_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._ScrewCombo_2.Size = New System.Drawing.Size(256, 17)
        Me._ScrewCombo_2.TabIndex = 3
        Me._ScrewCombo_2.Text = "Ball Screw with Single Ball Nut (BN)"
        Me.ToolTip1.SetToolTip(Me._ScrewCombo_2, "Backlash 0.015 in (0.318 mm)")
        Me._ScrewCombo_2.UseVisualStyleBackColor = False
        '
        '_ScrewCombo_1
        '
        Me._ScrewCombo_1.BackColor = System.Drawing.Color.White
        Me._ScrewCombo_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._ScrewCombo_1.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me._ScrewCombo_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ScrewCombo_1.Location = New System.Drawing.Point(40, 29)
        Me._ScrewCombo_1.Name = "_ScrewCombo_1"
        Me._ScrewCombo_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._ScrewCombo_1.Size = New System.Drawing.Size(256, 17)
        Me._ScrewCombo_1.TabIndex = 2
        Me._ScrewCombo_1.Text = "Acme Screw with Bronze Nut (BZ)"
        Me.ToolTip1.SetToolTip(Me._ScrewCombo_1, "Backlash 0.008 in (0.2032 mm)")
        Me._ScrewCombo_1.UseVisualStyleBackColor = False
        '
        '_ScrewCombo_0
        '
        Me._ScrewCombo_0.BackColor = System.Drawing.Color.White
        Me._ScrewCombo_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._ScrewCombo_0.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me._ScrewCombo_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ScrewCombo_0.Location = New System.Drawing.Point(40, 9)
        Me._ScrewCombo_0.Name = "_ScrewCombo_0"
        Me._ScrewCombo_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._ScrewCombo_0.Size = New System.Drawing.Size(256, 17)
        Me._ScrewCombo_0.TabIndex = 1
        Me._ScrewCombo_0.Text = "Acme Screw with Single Delrin Nut (SN)"
        Me.ToolTip1.SetToolTip(Me._ScrewCombo_0, "Backlash 0.007 in (0.1778 mm)")
        Me._ScrewCombo_0.UseVisualStyleBackColor = False
        '
        '_chkSeries_3
        '
        Me._chkSeries_3.BackColor = System.Drawing.Color.White
        Me._chkSeries_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkSeries_3.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me._chkSeries_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkSeries_3.Location = New System.Drawing.Point(105, 15)
        Me._chkSeries_3.Name = "_chkSeries_3"
        Me._chkSeries_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkSeries_3.Size = New System.Drawing.Size(88, 17)
        Me._chkSeries_3.TabIndex = 8
        Me._chkSeries_3.Text = "32 GSA/RSA"
        Me.ToolTip1.SetToolTip(Me._chkSeries_3, "Inhibit debris from entering actuator")
        Me._chkSeries_3.UseVisualStyleBackColor = False
        '
        '_chkSeries_2
        '
        Me._chkSeries_2.BackColor = System.Drawing.Color.White
        Me._chkSeries_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkSeries_2.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me._chkSeries_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkSeries_2.Location = New System.Drawing.Point(6, 55)
        Me._chkSeries_2.Name = "_chkSeries_2"
        Me._chkSeries_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkSeries_2.Size = New System.Drawing.Size(86, 17)
        Me._chkSeries_2.TabIndex = 7
        Me._chkSeries_2.Text = "24 GSA/RSA"
        Me.ToolTip1.SetToolTip(Me._chkSeries_2, "Inhibit debris from entering actuator")
        Me._chkSeries_2.UseVisualStyleBackColor = False
        '
        '_chkSeries_1
        '
        Me._chkSeries_1.BackColor = System.Drawing.Color.White
        Me._chkSeries_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkSeries_1.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me._chkSeries_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkSeries_1.Location = New System.Drawing.Point(6, 35)
        Me._chkSeries_1.Name = "_chkSeries_1"
        Me._chkSeries_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkSeries_1.Size = New System.Drawing.Size(97, 17)
        Me._chkSeries_1.TabIndex = 6
        Me._chkSeries_1.Text = "16 GSA/RSA"
        Me.ToolTip1.SetToolTip(Me._chkSeries_1, "Inhibit debris from entering actuator")
        Me._chkSeries_1.UseVisualStyleBackColor = False
        '
        '_chkSeries_0
        '
        Me._chkSeries_0.BackColor = System.Drawing.Color.White
        Me._chkSeries_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkSeries_0.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me._chkSeries_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkSeries_0.Location = New System.Drawing.Point(6, 15)
        Me._chkSeries_0.Name = "_chkSeries_0"
        Me._chkSeries_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkSeries_0.Size = New System.Drawing.Size(97, 17)
        Me._chkSeries_0.TabIndex = 5
        Me._chkSeries_0.Text = "12 GSA/RSA"
        Me.ToolTip1.SetToolTip(Me._chkSeries_0, "Inhibit debris from entering actuator")
        Me._chkSeries_0.UseVisualStyleBackColor = False
        '
        '_chkSeries_5
        '
        Me._chkSeries_5.BackColor = System.Drawing.Color.White
        Me._chkSeries_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkSeries_5.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me._chkSeries_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkSeries_5.Location = New System.Drawing.Point(105, 55)
        Me._chkSeries_5.Name = "_chkSeries_5"
        Me._chkSeries_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkSeries_5.Size = New System.Drawing.Size(88, 17)
        Me._chkSeries_5.TabIndex = 10
        Me._chkSeries_5.Text = "64 GSA/RSA"
        Me.ToolTip1.SetToolTip(Me._chkSeries_5, "Inhibit debris from entering actuator")
        Me._chkSeries_5.UseVisualStyleBackColor = False
        '
        '_chkSeries_4
        '
        Me._chkSeries_4.BackColor = System.Drawing.Color.White
        Me._chkSeries_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkSeries_4.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me._chkSeries_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._chkSeries_4.Location = New System.Drawing.Point(105, 35)
        Me._chkSeries_4.Name = "_chkSeries_4"
        Me._chkSeries_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkSeries_4.Size = New System.Drawing.Size(88, 17)
        Me._chkSeries_4.TabIndex = 9
        Me._chkSeries_4.Text = "50 GSA/RSA"
        Me.ToolTip1.SetToolTip(Me._chkSeries_4, "Inhibit debris from entering actuator")
        Me._chkSeries_4.UseVisualStyleBackColor = False
        '
        'BrakeOption
        '
        Me.BrakeOption.BackColor = System.Drawing.Color.White
        Me.BrakeOption.Cursor = System.Windows.Forms.Cursors.Default
        Me.BrakeOption.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.BrakeOption.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BrakeOption.Location = New System.Drawing.Point(118, 325)
        Me.BrakeOption.Name = "BrakeOption"
        Me.BrakeOption.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BrakeOption.Size = New System.Drawing.Size(256, 17)
        Me.BrakeOption.TabIndex = 11
        Me.BrakeOption.Text = "Double C-Face Brake Option "
        Me.ToolTip1.SetToolTip(Me.BrakeOption, "Inhibit debris from entering actuator")
        Me.BrakeOption.UseVisualStyleBackColor = False
        '
        'NutOptions
        '
        Me.NutOptions.BackColor = System.Drawing.Color.White
        Me.NutOptions.Controls.Add(Me.UseBacklash)
        Me.NutOptions.Controls.Add(Me.UseScrewCombo)
        Me.NutOptions.Controls.Add(Me.ScrewOptions)
        Me.NutOptions.Controls.Add(Me.BackLash)
        Me.NutOptions.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.NutOptions.ForeColor = System.Drawing.Color.Blue
        Me.NutOptions.Location = New System.Drawing.Point(67, 7)
        Me.NutOptions.Name = "NutOptions"
        Me.NutOptions.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.NutOptions.Size = New System.Drawing.Size(562, 159)
        Me.NutOptions.TabIndex = 21
        Me.NutOptions.TabStop = False
        Me.NutOptions.Text = "Nut Options"
        '
        'UseBacklash
        '
        Me.UseBacklash.BackColor = System.Drawing.Color.White
        Me.UseBacklash.Cursor = System.Windows.Forms.Cursors.Default
        Me.UseBacklash.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.UseBacklash.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UseBacklash.Location = New System.Drawing.Point(28, 15)
        Me.UseBacklash.Name = "UseBacklash"
        Me.UseBacklash.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UseBacklash.Size = New System.Drawing.Size(133, 15)
        Me.UseBacklash.TabIndex = 0
        Me.UseBacklash.TabStop = True
        Me.UseBacklash.Text = "Backlash Requirement"
        Me.UseBacklash.UseVisualStyleBackColor = False
        '
        'UseScrewCombo
        '
        Me.UseScrewCombo.BackColor = System.Drawing.Color.White
        Me.UseScrewCombo.Cursor = System.Windows.Forms.Cursors.Default
        Me.UseScrewCombo.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.UseScrewCombo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UseScrewCombo.Location = New System.Drawing.Point(378, 13)
        Me.UseScrewCombo.Name = "UseScrewCombo"
        Me.UseScrewCombo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UseScrewCombo.Size = New System.Drawing.Size(137, 17)
        Me.UseScrewCombo.TabIndex = 0
        Me.UseScrewCombo.TabStop = True
        Me.UseScrewCombo.Text = "Screw and Nut "
        Me.UseScrewCombo.UseVisualStyleBackColor = False
        '
        'ScrewOptions
        '
        Me.ScrewOptions.BackColor = System.Drawing.Color.White
        Me.ScrewOptions.Controls.Add(Me._ScrewCombo_4)
        Me.ScrewOptions.Controls.Add(Me._ScrewCombo_3)
        Me.ScrewOptions.Controls.Add(Me._ScrewCombo_2)
        Me.ScrewOptions.Controls.Add(Me._ScrewCombo_1)
        Me.ScrewOptions.Controls.Add(Me._ScrewCombo_0)
        Me.ScrewOptions.Cursor = System.Windows.Forms.Cursors.Default
        Me.ScrewOptions.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ScrewOptions.ForeColor = System.Drawing.Color.Blue
        Me.ScrewOptions.Location = New System.Drawing.Point(11, 38)
        Me.ScrewOptions.Name = "ScrewOptions"
        Me.ScrewOptions.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ScrewOptions.Size = New System.Drawing.Size(531, 115)
        Me.ScrewOptions.TabIndex = 23
        Me.ScrewOptions.Text = " Screw Options"
        '
        '_ScrewCombo_4
        '
        Me._ScrewCombo_4.BackColor = System.Drawing.Color.White
        Me._ScrewCombo_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._ScrewCombo_4.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me._ScrewCombo_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ScrewCombo_4.Location = New System.Drawing.Point(40, 89)
        Me._ScrewCombo_4.Name = "_ScrewCombo_4"
        Me._ScrewCombo_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._ScrewCombo_4.Size = New System.Drawing.Size(256, 17)
        Me._ScrewCombo_4.TabIndex = 5
        Me._ScrewCombo_4.Text = "Roller Screw (RN)"
        Me._ScrewCombo_4.UseVisualStyleBackColor = False
        '
        'BackLash
        '
        Me.BackLash.BackColor = System.Drawing.Color.White
        Me.BackLash.Controls.Add(Me.BackLashAllowed)
        Me.BackLash.Controls.Add(Me.BacklashMessage)
        Me.BackLash.Controls.Add(Me._LengthUnit_1)
        Me.BackLash.Cursor = System.Windows.Forms.Cursors.Default
        Me.BackLash.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BackLash.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BackLash.Location = New System.Drawing.Point(11, 48)
        Me.BackLash.Name = "BackLash"
        Me.BackLash.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BackLash.Size = New System.Drawing.Size(531, 94)
        Me.BackLash.TabIndex = 22
        Me.BackLash.Text = "Backlash"
        '
        'BacklashMessage
        '
        Me.BacklashMessage.BackColor = System.Drawing.Color.White
        Me.BacklashMessage.Cursor = System.Windows.Forms.Cursors.Default
        Me.BacklashMessage.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BacklashMessage.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BacklashMessage.Location = New System.Drawing.Point(149, 18)
        Me.BacklashMessage.Name = "BacklashMessage"
        Me.BacklashMessage.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BacklashMessage.Size = New System.Drawing.Size(361, 57)
        Me.BacklashMessage.TabIndex = 29
        Me.BacklashMessage.Text = "If a desired backlash is needed specify it here. If accuracy and/or repeatabilit" & _
            "y is a concern, contact Fenlenex"
        '
        '_LengthUnit_1
        '
        Me._LengthUnit_1.BackColor = System.Drawing.Color.White
        Me._LengthUnit_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._LengthUnit_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._LengthUnit_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LengthUnit.SetIndex(Me._LengthUnit_1, CType(1, Short))
        Me._LengthUnit_1.Location = New System.Drawing.Point(96, 17)
        Me._LengthUnit_1.Name = "_LengthUnit_1"
        Me._LengthUnit_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._LengthUnit_1.Size = New System.Drawing.Size(34, 12)
        Me._LengthUnit_1.TabIndex = 25
        Me._LengthUnit_1.Text = "in"
        '
        'DeflectionData
        '
        Me.DeflectionData.BackColor = System.Drawing.Color.White
        Me.DeflectionData.Controls.Add(Me.Deflect)
        Me.DeflectionData.Controls.Add(Me._LengthUnit_0)
        Me.DeflectionData.Controls.Add(Me.Deflection)
        Me.DeflectionData.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.DeflectionData.ForeColor = System.Drawing.Color.Blue
        Me.DeflectionData.Location = New System.Drawing.Point(67, 263)
        Me.DeflectionData.Name = "DeflectionData"
        Me.DeflectionData.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DeflectionData.Size = New System.Drawing.Size(562, 40)
        Me.DeflectionData.TabIndex = 26
        Me.DeflectionData.TabStop = False
        Me.DeflectionData.Text = "GSA Maximum Deflection"
        '
        'Deflect
        '
        Me.Deflect.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Deflect.Location = New System.Drawing.Point(163, 13)
        Me.Deflect.MaxLength = 40
        Me.Deflect.Name = "Deflect"
        Me.Deflect.ShortcutsEnabled = False
        Me.Deflect.Size = New System.Drawing.Size(44, 20)
        Me.Deflect.TabIndex = 34
        Me.Deflect.Text = "0.000"
        '
        '_LengthUnit_0
        '
        Me._LengthUnit_0.BackColor = System.Drawing.Color.White
        Me._LengthUnit_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._LengthUnit_0.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me._LengthUnit_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LengthUnit.SetIndex(Me._LengthUnit_0, CType(0, Short))
        Me._LengthUnit_0.Location = New System.Drawing.Point(211, 17)
        Me._LengthUnit_0.Name = "_LengthUnit_0"
        Me._LengthUnit_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._LengthUnit_0.Size = New System.Drawing.Size(48, 15)
        Me._LengthUnit_0.TabIndex = 28
        Me._LengthUnit_0.Text = "Inches"
        '
        'Deflection
        '
        Me.Deflection.BackColor = System.Drawing.Color.White
        Me.Deflection.Cursor = System.Windows.Forms.Cursors.Default
        Me.Deflection.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Deflection.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Deflection.Location = New System.Drawing.Point(48, 16)
        Me.Deflection.Name = "Deflection"
        Me.Deflection.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Deflection.Size = New System.Drawing.Size(72, 18)
        Me.Deflection.TabIndex = 27
        Me.Deflection.Text = "Deflection"
        '
        'GSAOptions
        '
        Me.GSAOptions.BackColor = System.Drawing.Color.White
        Me.GSAOptions.Controls.Add(Me._Bearings_2)
        Me.GSAOptions.Controls.Add(Me._Bearings_1)
        Me.GSAOptions.Controls.Add(Me._Bearings_0)
        Me.GSAOptions.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.GSAOptions.ForeColor = System.Drawing.Color.Blue
        Me.GSAOptions.Location = New System.Drawing.Point(482, 178)
        Me.GSAOptions.Name = "GSAOptions"
        Me.GSAOptions.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GSAOptions.Size = New System.Drawing.Size(147, 80)
        Me.GSAOptions.TabIndex = 24
        Me.GSAOptions.TabStop = False
        Me.GSAOptions.Text = "GSA Bearing Options"
        Me.GSAOptions.Visible = False
        '
        '_Bearings_2
        '
        Me._Bearings_2.BackColor = System.Drawing.Color.White
        Me._Bearings_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Bearings_2.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me._Bearings_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Bearings.SetIndex(Me._Bearings_2, CType(2, Short))
        Me._Bearings_2.Location = New System.Drawing.Point(13, 60)
        Me._Bearings_2.Name = "_Bearings_2"
        Me._Bearings_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Bearings_2.Size = New System.Drawing.Size(131, 15)
        Me._Bearings_2.TabIndex = 15
        Me._Bearings_2.TabStop = True
        Me._Bearings_2.Text = "Oversized Composite"
        Me._Bearings_2.UseVisualStyleBackColor = False
        '
        '_Bearings_1
        '
        Me._Bearings_1.BackColor = System.Drawing.Color.White
        Me._Bearings_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Bearings_1.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me._Bearings_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Bearings.SetIndex(Me._Bearings_1, CType(1, Short))
        Me._Bearings_1.Location = New System.Drawing.Point(13, 37)
        Me._Bearings_1.Name = "_Bearings_1"
        Me._Bearings_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Bearings_1.Size = New System.Drawing.Size(131, 17)
        Me._Bearings_1.TabIndex = 14
        Me._Bearings_1.TabStop = True
        Me._Bearings_1.Text = "Composite"
        Me._Bearings_1.UseVisualStyleBackColor = False
        '
        '_Bearings_0
        '
        Me._Bearings_0.BackColor = System.Drawing.Color.White
        Me._Bearings_0.Checked = True
        Me._Bearings_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Bearings_0.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me._Bearings_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Bearings.SetIndex(Me._Bearings_0, CType(0, Short))
        Me._Bearings_0.Location = New System.Drawing.Point(13, 14)
        Me._Bearings_0.Name = "_Bearings_0"
        Me._Bearings_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Bearings_0.Size = New System.Drawing.Size(131, 17)
        Me._Bearings_0.TabIndex = 13
        Me._Bearings_0.TabStop = True
        Me._Bearings_0.Text = "Linear"
        Me._Bearings_0.UseVisualStyleBackColor = False
        '
        'ModelType
        '
        Me.ModelType.BackColor = System.Drawing.Color.White
        Me.ModelType.Controls.Add(Me.English)
        Me.ModelType.Controls.Add(Me.Metric)
        Me.ModelType.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.ModelType.ForeColor = System.Drawing.Color.Blue
        Me.ModelType.Location = New System.Drawing.Point(67, 351)
        Me.ModelType.Name = "ModelType"
        Me.ModelType.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ModelType.Size = New System.Drawing.Size(562, 55)
        Me.ModelType.TabIndex = 20
        Me.ModelType.TabStop = False
        Me.ModelType.Text = "Model Type"
        Me.ModelType.Visible = False
        '
        'English
        '
        Me.English.BackColor = System.Drawing.Color.White
        Me.English.Checked = True
        Me.English.CheckState = System.Windows.Forms.CheckState.Checked
        Me.English.Cursor = System.Windows.Forms.Cursors.Default
        Me.English.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.English.ForeColor = System.Drawing.SystemColors.ControlText
        Me.English.Location = New System.Drawing.Point(51, 23)
        Me.English.Name = "English"
        Me.English.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.English.Size = New System.Drawing.Size(94, 15)
        Me.English.TabIndex = 17
        Me.English.Text = "English"
        Me.English.UseVisualStyleBackColor = False
        '
        'Metric
        '
        Me.Metric.BackColor = System.Drawing.Color.White
        Me.Metric.Cursor = System.Windows.Forms.Cursors.Default
        Me.Metric.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Metric.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Metric.Location = New System.Drawing.Point(378, 23)
        Me.Metric.Name = "Metric"
        Me.Metric.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Metric.Size = New System.Drawing.Size(90, 17)
        Me.Metric.TabIndex = 18
        Me.Metric.Text = "Metric"
        Me.Metric.UseVisualStyleBackColor = False
        '
        'SeriesSel
        '
        Me.SeriesSel.BackColor = System.Drawing.Color.White
        Me.SeriesSel.Controls.Add(Me._chkSeries_14)
        Me.SeriesSel.Controls.Add(Me._chkSeries_13)
        Me.SeriesSel.Controls.Add(Me._chkSeries_12)
        Me.SeriesSel.Controls.Add(Me._chkSeries_11)
        Me.SeriesSel.Controls.Add(Me._chkSeries_10)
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
        Me.SeriesSel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.SeriesSel.ForeColor = System.Drawing.Color.Blue
        Me.SeriesSel.Location = New System.Drawing.Point(67, 178)
        Me.SeriesSel.Name = "SeriesSel"
        Me.SeriesSel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SeriesSel.Size = New System.Drawing.Size(409, 80)
        Me.SeriesSel.TabIndex = 19
        Me.SeriesSel.TabStop = False
        Me.SeriesSel.Text = " Series "
        '
        '_chkSeries_14
        '
        Me._chkSeries_14.AutoSize = True
        Me._chkSeries_14.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me._chkSeries_14.ForeColor = System.Drawing.Color.Black
        Me._chkSeries_14.Location = New System.Drawing.Point(280, 36)
        Me._chkSeries_14.Name = "_chkSeries_14"
        Me._chkSeries_14.Size = New System.Drawing.Size(58, 17)
        Me._chkSeries_14.TabIndex = 19
        Me._chkSeries_14.Text = "ERD20"
        Me._chkSeries_14.UseVisualStyleBackColor = True
        '
        '_chkSeries_13
        '
        Me._chkSeries_13.AutoSize = True
        Me._chkSeries_13.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me._chkSeries_13.ForeColor = System.Drawing.Color.Black
        Me._chkSeries_13.Location = New System.Drawing.Point(280, 15)
        Me._chkSeries_13.Name = "_chkSeries_13"
        Me._chkSeries_13.Size = New System.Drawing.Size(57, 17)
        Me._chkSeries_13.TabIndex = 18
        Me._chkSeries_13.Text = "IMA55"
        Me._chkSeries_13.UseVisualStyleBackColor = True
        '
        '_chkSeries_12
        '
        Me._chkSeries_12.AutoSize = True
        Me._chkSeries_12.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me._chkSeries_12.ForeColor = System.Drawing.Color.Black
        Me._chkSeries_12.Location = New System.Drawing.Point(214, 15)
        Me._chkSeries_12.Name = "_chkSeries_12"
        Me._chkSeries_12.Size = New System.Drawing.Size(57, 17)
        Me._chkSeries_12.TabIndex = 17
        Me._chkSeries_12.Text = "IMA22"
        Me._chkSeries_12.UseVisualStyleBackColor = True
        '
        '_chkSeries_11
        '
        Me._chkSeries_11.AutoSize = True
        Me._chkSeries_11.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me._chkSeries_11.ForeColor = System.Drawing.Color.Black
        Me._chkSeries_11.Location = New System.Drawing.Point(345, 57)
        Me._chkSeries_11.Name = "_chkSeries_11"
        Me._chkSeries_11.Size = New System.Drawing.Size(58, 17)
        Me._chkSeries_11.TabIndex = 16
        Me._chkSeries_11.Text = "ERD15"
        Me._chkSeries_11.UseVisualStyleBackColor = True
        '
        '_chkSeries_10
        '
        Me._chkSeries_10.AutoSize = True
        Me._chkSeries_10.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me._chkSeries_10.ForeColor = System.Drawing.Color.Black
        Me._chkSeries_10.Location = New System.Drawing.Point(345, 36)
        Me._chkSeries_10.Name = "_chkSeries_10"
        Me._chkSeries_10.Size = New System.Drawing.Size(58, 17)
        Me._chkSeries_10.TabIndex = 15
        Me._chkSeries_10.Text = "ERD10"
        Me._chkSeries_10.UseVisualStyleBackColor = True
        '
        '_chkSeries_9
        '
        Me._chkSeries_9.AutoSize = True
        Me._chkSeries_9.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me._chkSeries_9.ForeColor = System.Drawing.Color.Black
        Me._chkSeries_9.Location = New System.Drawing.Point(345, 15)
        Me._chkSeries_9.Name = "_chkSeries_9"
        Me._chkSeries_9.Size = New System.Drawing.Size(58, 17)
        Me._chkSeries_9.TabIndex = 14
        Me._chkSeries_9.Text = "ERD06"
        Me._chkSeries_9.UseVisualStyleBackColor = True
        '
        '_chkSeries_8
        '
        Me._chkSeries_8.AutoSize = True
        Me._chkSeries_8.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me._chkSeries_8.ForeColor = System.Drawing.Color.Black
        Me._chkSeries_8.Location = New System.Drawing.Point(280, 57)
        Me._chkSeries_8.Name = "_chkSeries_8"
        Me._chkSeries_8.Size = New System.Drawing.Size(59, 17)
        Me._chkSeries_8.TabIndex = 13
        Me._chkSeries_8.Text = "ICR 20"
        Me._chkSeries_8.UseVisualStyleBackColor = True
        '
        '_chkSeries_7
        '
        Me._chkSeries_7.AutoSize = True
        Me._chkSeries_7.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me._chkSeries_7.ForeColor = System.Drawing.Color.Black
        Me._chkSeries_7.Location = New System.Drawing.Point(214, 55)
        Me._chkSeries_7.Name = "_chkSeries_7"
        Me._chkSeries_7.Size = New System.Drawing.Size(57, 17)
        Me._chkSeries_7.TabIndex = 12
        Me._chkSeries_7.Text = "IMA44"
        Me._chkSeries_7.UseVisualStyleBackColor = True
        '
        '_chkSeries_6
        '
        Me._chkSeries_6.AutoSize = True
        Me._chkSeries_6.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me._chkSeries_6.ForeColor = System.Drawing.Color.Black
        Me._chkSeries_6.Location = New System.Drawing.Point(214, 35)
        Me._chkSeries_6.Name = "_chkSeries_6"
        Me._chkSeries_6.Size = New System.Drawing.Size(57, 17)
        Me._chkSeries_6.TabIndex = 11
        Me._chkSeries_6.Text = "IMA33"
        Me._chkSeries_6.UseVisualStyleBackColor = True
        '
        'BrakeFrame
        '
        Me.BrakeFrame.BackColor = System.Drawing.Color.White
        Me.BrakeFrame.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.BrakeFrame.ForeColor = System.Drawing.Color.Blue
        Me.BrakeFrame.Location = New System.Drawing.Point(67, 307)
        Me.BrakeFrame.Name = "BrakeFrame"
        Me.BrakeFrame.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BrakeFrame.Size = New System.Drawing.Size(312, 43)
        Me.BrakeFrame.TabIndex = 36
        Me.BrakeFrame.TabStop = False
        Me.BrakeFrame.Text = "Brake"
        '
        'ElRodOp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(694, 425)
        Me.ControlBox = False
        Me.Controls.Add(Me.BrakeOption)
        Me.Controls.Add(Me.NutOptions)
        Me.Controls.Add(Me.DeflectionData)
        Me.Controls.Add(Me.GSAOptions)
        Me.Controls.Add(Me.ModelType)
        Me.Controls.Add(Me.SeriesSel)
        Me.Controls.Add(Me.BrakeFrame)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(101, 148)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ElRodOp"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Screw/Nut Options"
        Me.NutOptions.ResumeLayout(False)
        Me.ScrewOptions.ResumeLayout(False)
        Me.BackLash.ResumeLayout(False)
        Me.BackLash.PerformLayout()
        Me.DeflectionData.ResumeLayout(False)
        Me.DeflectionData.PerformLayout()
        Me.GSAOptions.ResumeLayout(False)
        Me.ModelType.ResumeLayout(False)
        Me.SeriesSel.ResumeLayout(False)
        Me.SeriesSel.PerformLayout()
        CType(Me.Bearings, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LengthUnit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ScrewCombo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSeries, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Deflect As System.Windows.Forms.TextBox
    Friend WithEvents BackLashAllowed As System.Windows.Forms.TextBox
    Public WithEvents ScrewOptions As System.Windows.Forms.Panel
    Public WithEvents _ScrewCombo_3 As System.Windows.Forms.CheckBox
    Public WithEvents _ScrewCombo_2 As System.Windows.Forms.CheckBox
    Public WithEvents _ScrewCombo_1 As System.Windows.Forms.CheckBox
    Public WithEvents _ScrewCombo_0 As System.Windows.Forms.CheckBox
    Public WithEvents _chkSeries_5 As System.Windows.Forms.CheckBox
    Public WithEvents _chkSeries_4 As System.Windows.Forms.CheckBox
    Public WithEvents _chkSeries_3 As System.Windows.Forms.CheckBox
    Public WithEvents _chkSeries_2 As System.Windows.Forms.CheckBox
    Public WithEvents _chkSeries_1 As System.Windows.Forms.CheckBox
    Public WithEvents _chkSeries_0 As System.Windows.Forms.CheckBox
    Public WithEvents BrakeOption As System.Windows.Forms.CheckBox
    Public WithEvents BrakeFrame As System.Windows.Forms.GroupBox
    Friend WithEvents _chkSeries_8 As System.Windows.Forms.CheckBox
    Friend WithEvents _chkSeries_7 As System.Windows.Forms.CheckBox
    Friend WithEvents _chkSeries_6 As System.Windows.Forms.CheckBox
    Public WithEvents _ScrewCombo_4 As System.Windows.Forms.CheckBox
    Friend WithEvents _chkSeries_11 As System.Windows.Forms.CheckBox
    Friend WithEvents _chkSeries_10 As System.Windows.Forms.CheckBox
    Friend WithEvents _chkSeries_9 As System.Windows.Forms.CheckBox
    Friend WithEvents _chkSeries_12 As System.Windows.Forms.CheckBox
    Friend WithEvents _chkSeries_13 As System.Windows.Forms.CheckBox
    Friend WithEvents _chkSeries_14 As System.Windows.Forms.CheckBox
    Friend WithEvents HelpProviderFenlenex As System.Windows.Forms.HelpProvider
#End Region
End Class
