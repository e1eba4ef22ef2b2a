<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class AllBasPrf
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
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
    Public WithEvents View As System.Windows.Forms.Button
    Public WithEvents Cancel As System.Windows.Forms.Button
    Public WithEvents Done As System.Windows.Forms.Button
    Public WithEvents DirectionFrame As System.Windows.Forms.GroupBox
    Public WithEvents UsePrevious As System.Windows.Forms.RadioButton
    Public WithEvents EditPrevious As System.Windows.Forms.RadioButton
    Public WithEvents Loads As System.Windows.Forms.GroupBox
    Public WithEvents Profile As AxMSChart20Lib.AxMSChart
    Public WithEvents BySpeed As System.Windows.Forms.RadioButton
    Public WithEvents ByTime As System.Windows.Forms.RadioButton
    Public WithEvents _MethodTime_2 As System.Windows.Forms.RadioButton
    Public WithEvents _MethodTime_1 As System.Windows.Forms.RadioButton
    Public WithEvents _MethodTime_0 As System.Windows.Forms.RadioButton
    Public WithEvents MoveTimelbl As System.Windows.Forms.Label
    Public WithEvents _TimeUnit_1 As System.Windows.Forms.Label
    Public WithEvents _TimeUnit_0 As System.Windows.Forms.Label
    Public WithEvents TimeFrame As System.Windows.Forms.GroupBox
    Public WithEvents _MethodSpeed_0 As System.Windows.Forms.RadioButton
    Public WithEvents _MethodSpeed_1 As System.Windows.Forms.RadioButton
    Public WithEvents _MethodSpeed_2 As System.Windows.Forms.RadioButton
    Public WithEvents _VelocityUnit_0 As System.Windows.Forms.Label
    Public WithEvents MaxSpeedlbl As System.Windows.Forms.Label
    Public WithEvents _LengthUnit_1 As System.Windows.Forms.Label
    Public WithEvents SpeedFrame As System.Windows.Forms.GroupBox
    Public WithEvents MethodFrame As System.Windows.Forms.GroupBox
    Public WithEvents _LengthUnit_2 As System.Windows.Forms.Label
    Public WithEvents Distance As System.Windows.Forms.Label
    Public WithEvents DistanceAvailable As System.Windows.Forms.Label
    Public WithEvents _VelocityUnit_2 As System.Windows.Forms.Label
    Public WithEvents PrevVelocity As System.Windows.Forms.Label
    Public WithEvents PreviousMotion As System.Windows.Forms.Label
    Public WithEvents AccelUnit As System.Windows.Forms.Label
    Public WithEvents MaxAccel As System.Windows.Forms.Label
    Public WithEvents _VelocityUnit_1 As System.Windows.Forms.Label
    Public WithEvents MaxSpeed As System.Windows.Forms.Label
    Public WithEvents _TimeUnit_2 As System.Windows.Forms.Label
    Public WithEvents TotalTime As System.Windows.Forms.Label
    Public WithEvents _LengthUnit_0 As System.Windows.Forms.Label
    Public WithEvents MaxAccellbl As System.Windows.Forms.Label
    Public WithEvents Speedlbl As System.Windows.Forms.Label
    Public WithEvents TotalTimelbl As System.Windows.Forms.Label
    Public WithEvents MoveDist As System.Windows.Forms.Label
    Public WithEvents LengthUnit As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents MethodSpeed As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
    Public WithEvents MethodTime As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
    Public WithEvents TimeUnit As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents VelocityUnit As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AllBasPrf))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.View = New System.Windows.Forms.Button
        Me.UsePrevious = New System.Windows.Forms.RadioButton
        Me.EditPrevious = New System.Windows.Forms.RadioButton
        Me.Cancel = New System.Windows.Forms.Button
        Me.Done = New System.Windows.Forms.Button
        Me.MaxVel = New System.Windows.Forms.TextBox
        Me.MoveDistance = New System.Windows.Forms.TextBox
        Me.DirectionFrame = New System.Windows.Forms.GroupBox
        Me.Reverse = New System.Windows.Forms.CheckBox
        Me.Forward = New System.Windows.Forms.CheckBox
        Me.Loads = New System.Windows.Forms.GroupBox
        Me.Profile = New AxMSChart20Lib.AxMSChart
        Me.MethodFrame = New System.Windows.Forms.GroupBox
        Me.BySpeed = New System.Windows.Forms.RadioButton
        Me.ByTime = New System.Windows.Forms.RadioButton
        Me.SpeedFrame = New System.Windows.Forms.GroupBox
        Me.picSpeed = New System.Windows.Forms.PictureBox
        Me._VelocityUnit_0 = New System.Windows.Forms.Label
        Me.ConstantVel = New System.Windows.Forms.TextBox
        Me._MethodSpeed_0 = New System.Windows.Forms.RadioButton
        Me._MethodSpeed_2 = New System.Windows.Forms.RadioButton
        Me.MaxSpeedlbl = New System.Windows.Forms.Label
        Me._LengthUnit_1 = New System.Windows.Forms.Label
        Me._MethodSpeed_1 = New System.Windows.Forms.RadioButton
        Me.TimeFrame = New System.Windows.Forms.GroupBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me._MethodTime_0 = New System.Windows.Forms.RadioButton
        Me.AccDecTime = New System.Windows.Forms.TextBox
        Me._MethodTime_2 = New System.Windows.Forms.RadioButton
        Me._MethodTime_1 = New System.Windows.Forms.RadioButton
        Me.MoveTimelbl = New System.Windows.Forms.Label
        Me._TimeUnit_1 = New System.Windows.Forms.Label
        Me._TimeUnit_0 = New System.Windows.Forms.Label
        Me.MoveTime = New System.Windows.Forms.TextBox
        Me._LengthUnit_2 = New System.Windows.Forms.Label
        Me.Distance = New System.Windows.Forms.Label
        Me.DistanceAvailable = New System.Windows.Forms.Label
        Me._VelocityUnit_2 = New System.Windows.Forms.Label
        Me.PrevVelocity = New System.Windows.Forms.Label
        Me.PreviousMotion = New System.Windows.Forms.Label
        Me.AccelUnit = New System.Windows.Forms.Label
        Me.MaxAccel = New System.Windows.Forms.Label
        Me._VelocityUnit_1 = New System.Windows.Forms.Label
        Me.MaxSpeed = New System.Windows.Forms.Label
        Me._TimeUnit_2 = New System.Windows.Forms.Label
        Me.TotalTime = New System.Windows.Forms.Label
        Me._LengthUnit_0 = New System.Windows.Forms.Label
        Me.MaxAccellbl = New System.Windows.Forms.Label
        Me.Speedlbl = New System.Windows.Forms.Label
        Me.TotalTimelbl = New System.Windows.Forms.Label
        Me.MoveDist = New System.Windows.Forms.Label
        Me.LengthUnit = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.MethodSpeed = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
        Me.MethodTime = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
        Me.TimeUnit = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.VelocityUnit = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.grbViewProfile = New System.Windows.Forms.GroupBox
        Me.DirectionFrame.SuspendLayout()
        Me.Loads.SuspendLayout()
        CType(Me.Profile, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MethodFrame.SuspendLayout()
        Me.SpeedFrame.SuspendLayout()
        CType(Me.picSpeed, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TimeFrame.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LengthUnit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MethodSpeed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MethodTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TimeUnit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VelocityUnit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolTip1
        '
        Me.ToolTip1.AutoPopDelay = 5000
        Me.ToolTip1.InitialDelay = 100
        Me.ToolTip1.ReshowDelay = 100
        '
        'View
        '
        Me.View.BackColor = System.Drawing.Color.LightGray
        Me.View.Cursor = System.Windows.Forms.Cursors.Default
        Me.View.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.View.ForeColor = System.Drawing.SystemColors.ControlText
        Me.View.Location = New System.Drawing.Point(468, 345)
        Me.View.Name = "View"
        Me.View.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.View.Size = New System.Drawing.Size(90, 35)
        Me.View.TabIndex = 4
        Me.View.Text = "VIEW PROFILE"
        Me.ToolTip1.SetToolTip(Me.View, "Shows what the move will look like")
        Me.View.UseVisualStyleBackColor = False
        '
        'UsePrevious
        '
        Me.UsePrevious.BackColor = System.Drawing.Color.White
        Me.UsePrevious.Checked = True
        Me.UsePrevious.Cursor = System.Windows.Forms.Cursors.Default
        Me.UsePrevious.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.UsePrevious.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UsePrevious.Location = New System.Drawing.Point(15, 14)
        Me.UsePrevious.Name = "UsePrevious"
        Me.UsePrevious.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UsePrevious.Size = New System.Drawing.Size(228, 29)
        Me.UsePrevious.TabIndex = 8
        Me.UsePrevious.TabStop = True
        Me.UsePrevious.Text = "Use Previous Loads and Forces"
        Me.ToolTip1.SetToolTip(Me.UsePrevious, "This will use the previous motion's loads and forces")
        Me.UsePrevious.UseVisualStyleBackColor = False
        '
        'EditPrevious
        '
        Me.EditPrevious.BackColor = System.Drawing.Color.White
        Me.EditPrevious.Cursor = System.Windows.Forms.Cursors.Default
        Me.EditPrevious.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.EditPrevious.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EditPrevious.Location = New System.Drawing.Point(15, 39)
        Me.EditPrevious.Name = "EditPrevious"
        Me.EditPrevious.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditPrevious.Size = New System.Drawing.Size(230, 24)
        Me.EditPrevious.TabIndex = 16
        Me.EditPrevious.TabStop = True
        Me.EditPrevious.Text = "Edit or Add Load and Forces"
        Me.ToolTip1.SetToolTip(Me.EditPrevious, "Edit or add loads and forces")
        Me.EditPrevious.UseVisualStyleBackColor = False
        '
        'Cancel
        '
        Me.Cancel.BackColor = System.Drawing.Color.LightGray
        Me.Cancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Cancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Cancel.Location = New System.Drawing.Point(371, 345)
        Me.Cancel.Name = "Cancel"
        Me.Cancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Cancel.Size = New System.Drawing.Size(90, 35)
        Me.Cancel.TabIndex = 3
        Me.Cancel.Text = "CANCEL"
        Me.ToolTip1.SetToolTip(Me.Cancel, "Cancel")
        Me.Cancel.UseVisualStyleBackColor = False
        '
        'Done
        '
        Me.Done.BackColor = System.Drawing.Color.LightGray
        Me.Done.Cursor = System.Windows.Forms.Cursors.Default
        Me.Done.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Done.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Done.Location = New System.Drawing.Point(274, 345)
        Me.Done.Name = "Done"
        Me.Done.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Done.Size = New System.Drawing.Size(90, 35)
        Me.Done.TabIndex = 2
        Me.Done.Text = "DONE"
        Me.ToolTip1.SetToolTip(Me.Done, "Done")
        Me.Done.UseVisualStyleBackColor = False
        '
        'MaxVel
        '
        Me.MaxVel.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.MaxVel.Location = New System.Drawing.Point(82, 18)
        Me.MaxVel.MaxLength = 40
        Me.MaxVel.Name = "MaxVel"
        Me.MaxVel.ShortcutsEnabled = False
        Me.MaxVel.Size = New System.Drawing.Size(60, 20)
        Me.MaxVel.TabIndex = 1
        Me.MaxVel.Text = "0.000"
        Me.ToolTip1.SetToolTip(Me.MaxVel, "Velocity will not go beyond this value")
        '
        'MoveDistance
        '
        Me.MoveDistance.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.MoveDistance.Location = New System.Drawing.Point(152, 76)
        Me.MoveDistance.MaxLength = 40
        Me.MoveDistance.Name = "MoveDistance"
        Me.MoveDistance.ShortcutsEnabled = False
        Me.MoveDistance.Size = New System.Drawing.Size(60, 20)
        Me.MoveDistance.TabIndex = 0
        Me.MoveDistance.Text = "0.000"
        Me.ToolTip1.SetToolTip(Me.MoveDistance, "Distance to move this motion only")
        '
        'DirectionFrame
        '
        Me.DirectionFrame.BackColor = System.Drawing.Color.White
        Me.DirectionFrame.Controls.Add(Me.Reverse)
        Me.DirectionFrame.Controls.Add(Me.Forward)
        Me.DirectionFrame.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.DirectionFrame.ForeColor = System.Drawing.Color.Blue
        Me.DirectionFrame.Location = New System.Drawing.Point(11, 9)
        Me.DirectionFrame.Name = "DirectionFrame"
        Me.DirectionFrame.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DirectionFrame.Size = New System.Drawing.Size(257, 60)
        Me.DirectionFrame.TabIndex = 34
        Me.DirectionFrame.TabStop = False
        Me.DirectionFrame.Text = "Direction"
        '
        'Reverse
        '
        Me.Reverse.BackColor = System.Drawing.Color.White
        Me.Reverse.Cursor = System.Windows.Forms.Cursors.Default
        Me.Reverse.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Reverse.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Reverse.Location = New System.Drawing.Point(141, 17)
        Me.Reverse.Name = "Reverse"
        Me.Reverse.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Reverse.Size = New System.Drawing.Size(114, 35)
        Me.Reverse.TabIndex = 6
        Me.Reverse.Text = "Reverse - toward motor"
        Me.Reverse.UseVisualStyleBackColor = False
        '
        'Forward
        '
        Me.Forward.BackColor = System.Drawing.Color.White
        Me.Forward.Checked = True
        Me.Forward.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Forward.Cursor = System.Windows.Forms.Cursors.Default
        Me.Forward.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Forward.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Forward.Location = New System.Drawing.Point(10, 17)
        Me.Forward.Name = "Forward"
        Me.Forward.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Forward.Size = New System.Drawing.Size(111, 35)
        Me.Forward.TabIndex = 5
        Me.Forward.Text = "Forward - away from motor"
        Me.Forward.UseVisualStyleBackColor = False
        '
        'Loads
        '
        Me.Loads.BackColor = System.Drawing.Color.White
        Me.Loads.Controls.Add(Me.UsePrevious)
        Me.Loads.Controls.Add(Me.EditPrevious)
        Me.Loads.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Loads.ForeColor = System.Drawing.Color.Blue
        Me.Loads.Location = New System.Drawing.Point(11, 305)
        Me.Loads.Name = "Loads"
        Me.Loads.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Loads.Size = New System.Drawing.Size(257, 68)
        Me.Loads.TabIndex = 31
        Me.Loads.TabStop = False
        Me.Loads.Text = "Loads and Forces"
        '
        'Profile
        '
        Me.Profile.DataSource = Nothing
        Me.Profile.Location = New System.Drawing.Point(295, 33)
        Me.Profile.Name = "Profile"
        Me.Profile.OcxState = CType(resources.GetObject("Profile.OcxState"), System.Windows.Forms.AxHost.State)
        Me.Profile.Size = New System.Drawing.Size(243, 205)
        Me.Profile.TabIndex = 9
        '
        'MethodFrame
        '
        Me.MethodFrame.BackColor = System.Drawing.Color.White
        Me.MethodFrame.Controls.Add(Me.BySpeed)
        Me.MethodFrame.Controls.Add(Me.ByTime)
        Me.MethodFrame.Controls.Add(Me.SpeedFrame)
        Me.MethodFrame.Controls.Add(Me.TimeFrame)
        Me.MethodFrame.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.MethodFrame.ForeColor = System.Drawing.Color.Blue
        Me.MethodFrame.Location = New System.Drawing.Point(11, 120)
        Me.MethodFrame.Name = "MethodFrame"
        Me.MethodFrame.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.MethodFrame.Size = New System.Drawing.Size(257, 180)
        Me.MethodFrame.TabIndex = 17
        Me.MethodFrame.TabStop = False
        Me.MethodFrame.Text = "Move Profile"
        '
        'BySpeed
        '
        Me.BySpeed.BackColor = System.Drawing.Color.White
        Me.BySpeed.Checked = True
        Me.BySpeed.Cursor = System.Windows.Forms.Cursors.Default
        Me.BySpeed.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.BySpeed.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BySpeed.Location = New System.Drawing.Point(16, 15)
        Me.BySpeed.Name = "BySpeed"
        Me.BySpeed.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BySpeed.Size = New System.Drawing.Size(87, 18)
        Me.BySpeed.TabIndex = 7
        Me.BySpeed.TabStop = True
        Me.BySpeed.Text = "By Speed"
        Me.BySpeed.UseVisualStyleBackColor = False
        '
        'ByTime
        '
        Me.ByTime.BackColor = System.Drawing.Color.White
        Me.ByTime.Cursor = System.Windows.Forms.Cursors.Default
        Me.ByTime.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.ByTime.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ByTime.Location = New System.Drawing.Point(147, 15)
        Me.ByTime.Name = "ByTime"
        Me.ByTime.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ByTime.Size = New System.Drawing.Size(90, 18)
        Me.ByTime.TabIndex = 11
        Me.ByTime.TabStop = True
        Me.ByTime.Text = "By Time"
        Me.ByTime.UseVisualStyleBackColor = False
        '
        'SpeedFrame
        '
        Me.SpeedFrame.BackColor = System.Drawing.Color.White
        Me.SpeedFrame.Controls.Add(Me.picSpeed)
        Me.SpeedFrame.Controls.Add(Me._VelocityUnit_0)
        Me.SpeedFrame.Controls.Add(Me.ConstantVel)
        Me.SpeedFrame.Controls.Add(Me._MethodSpeed_0)
        Me.SpeedFrame.Controls.Add(Me._MethodSpeed_2)
        Me.SpeedFrame.Controls.Add(Me.MaxSpeedlbl)
        Me.SpeedFrame.Controls.Add(Me._LengthUnit_1)
        Me.SpeedFrame.Controls.Add(Me._MethodSpeed_1)
        Me.SpeedFrame.Controls.Add(Me.MaxVel)
        Me.SpeedFrame.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.SpeedFrame.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.SpeedFrame.Location = New System.Drawing.Point(16, 35)
        Me.SpeedFrame.Name = "SpeedFrame"
        Me.SpeedFrame.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SpeedFrame.Size = New System.Drawing.Size(221, 132)
        Me.SpeedFrame.TabIndex = 38
        Me.SpeedFrame.TabStop = False
        Me.SpeedFrame.Text = " Speed "
        '
        'picSpeed
        '
        Me.picSpeed.Image = CType(resources.GetObject("picSpeed.Image"), System.Drawing.Image)
        Me.picSpeed.Location = New System.Drawing.Point(3, 40)
        Me.picSpeed.Name = "picSpeed"
        Me.picSpeed.Size = New System.Drawing.Size(30, 60)
        Me.picSpeed.TabIndex = 47
        Me.picSpeed.TabStop = False
        '
        '_VelocityUnit_0
        '
        Me._VelocityUnit_0.BackColor = System.Drawing.Color.White
        Me._VelocityUnit_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._VelocityUnit_0.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me._VelocityUnit_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VelocityUnit.SetIndex(Me._VelocityUnit_0, CType(0, Short))
        Me._VelocityUnit_0.Location = New System.Drawing.Point(147, 22)
        Me._VelocityUnit_0.Name = "_VelocityUnit_0"
        Me._VelocityUnit_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._VelocityUnit_0.Size = New System.Drawing.Size(49, 16)
        Me._VelocityUnit_0.TabIndex = 44
        Me._VelocityUnit_0.Text = "in/sec"
        '
        'ConstantVel
        '
        Me.ConstantVel.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.ConstantVel.Location = New System.Drawing.Point(82, 103)
        Me.ConstantVel.MaxLength = 40
        Me.ConstantVel.Name = "ConstantVel"
        Me.ConstantVel.ShortcutsEnabled = False
        Me.ConstantVel.Size = New System.Drawing.Size(60, 20)
        Me.ConstantVel.TabIndex = 46
        Me.ConstantVel.Text = "0.000"
        '
        '_MethodSpeed_0
        '
        Me._MethodSpeed_0.BackColor = System.Drawing.Color.White
        Me._MethodSpeed_0.Checked = True
        Me._MethodSpeed_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._MethodSpeed_0.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me._MethodSpeed_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MethodSpeed.SetIndex(Me._MethodSpeed_0, CType(0, Short))
        Me._MethodSpeed_0.Location = New System.Drawing.Point(34, 43)
        Me._MethodSpeed_0.Name = "_MethodSpeed_0"
        Me._MethodSpeed_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._MethodSpeed_0.Size = New System.Drawing.Size(157, 17)
        Me._MethodSpeed_0.TabIndex = 10
        Me._MethodSpeed_0.TabStop = True
        Me._MethodSpeed_0.Text = "Trapezoidal Profile"
        Me._MethodSpeed_0.UseVisualStyleBackColor = False
        '
        '_MethodSpeed_2
        '
        Me._MethodSpeed_2.BackColor = System.Drawing.Color.White
        Me._MethodSpeed_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._MethodSpeed_2.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me._MethodSpeed_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MethodSpeed.SetIndex(Me._MethodSpeed_2, CType(2, Short))
        Me._MethodSpeed_2.Location = New System.Drawing.Point(34, 83)
        Me._MethodSpeed_2.Name = "_MethodSpeed_2"
        Me._MethodSpeed_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._MethodSpeed_2.Size = New System.Drawing.Size(164, 17)
        Me._MethodSpeed_2.TabIndex = 39
        Me._MethodSpeed_2.TabStop = True
        Me._MethodSpeed_2.Text = "Constant Speed Distance"
        Me._MethodSpeed_2.UseVisualStyleBackColor = False
        '
        'MaxSpeedlbl
        '
        Me.MaxSpeedlbl.BackColor = System.Drawing.Color.White
        Me.MaxSpeedlbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.MaxSpeedlbl.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.MaxSpeedlbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MaxSpeedlbl.Location = New System.Drawing.Point(11, 19)
        Me.MaxSpeedlbl.Name = "MaxSpeedlbl"
        Me.MaxSpeedlbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.MaxSpeedlbl.Size = New System.Drawing.Size(67, 13)
        Me.MaxSpeedlbl.TabIndex = 43
        Me.MaxSpeedlbl.Text = "Max Speed"
        '
        '_LengthUnit_1
        '
        Me._LengthUnit_1.BackColor = System.Drawing.Color.White
        Me._LengthUnit_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._LengthUnit_1.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me._LengthUnit_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LengthUnit.SetIndex(Me._LengthUnit_1, CType(1, Short))
        Me._LengthUnit_1.Location = New System.Drawing.Point(147, 106)
        Me._LengthUnit_1.Name = "_LengthUnit_1"
        Me._LengthUnit_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._LengthUnit_1.Size = New System.Drawing.Size(35, 16)
        Me._LengthUnit_1.TabIndex = 42
        Me._LengthUnit_1.Text = "in"
        '
        '_MethodSpeed_1
        '
        Me._MethodSpeed_1.BackColor = System.Drawing.Color.White
        Me._MethodSpeed_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._MethodSpeed_1.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me._MethodSpeed_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MethodSpeed.SetIndex(Me._MethodSpeed_1, CType(1, Short))
        Me._MethodSpeed_1.Location = New System.Drawing.Point(34, 63)
        Me._MethodSpeed_1.Name = "_MethodSpeed_1"
        Me._MethodSpeed_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._MethodSpeed_1.Size = New System.Drawing.Size(162, 17)
        Me._MethodSpeed_1.TabIndex = 40
        Me._MethodSpeed_1.TabStop = True
        Me._MethodSpeed_1.Text = "Triangle Profile"
        Me._MethodSpeed_1.UseVisualStyleBackColor = False
        '
        'TimeFrame
        '
        Me.TimeFrame.BackColor = System.Drawing.Color.White
        Me.TimeFrame.Controls.Add(Me.PictureBox1)
        Me.TimeFrame.Controls.Add(Me._MethodTime_0)
        Me.TimeFrame.Controls.Add(Me.AccDecTime)
        Me.TimeFrame.Controls.Add(Me._MethodTime_2)
        Me.TimeFrame.Controls.Add(Me._MethodTime_1)
        Me.TimeFrame.Controls.Add(Me.MoveTimelbl)
        Me.TimeFrame.Controls.Add(Me._TimeUnit_1)
        Me.TimeFrame.Controls.Add(Me._TimeUnit_0)
        Me.TimeFrame.Controls.Add(Me.MoveTime)
        Me.TimeFrame.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.TimeFrame.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TimeFrame.Location = New System.Drawing.Point(16, 35)
        Me.TimeFrame.Name = "TimeFrame"
        Me.TimeFrame.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TimeFrame.Size = New System.Drawing.Size(221, 132)
        Me.TimeFrame.TabIndex = 45
        Me.TimeFrame.TabStop = False
        Me.TimeFrame.Text = " Time "
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(3, 40)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(30, 60)
        Me.PictureBox1.TabIndex = 51
        Me.PictureBox1.TabStop = False
        '
        '_MethodTime_0
        '
        Me._MethodTime_0.BackColor = System.Drawing.Color.White
        Me._MethodTime_0.Checked = True
        Me._MethodTime_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._MethodTime_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._MethodTime_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MethodTime.SetIndex(Me._MethodTime_0, CType(0, Short))
        Me._MethodTime_0.Location = New System.Drawing.Point(34, 43)
        Me._MethodTime_0.Name = "_MethodTime_0"
        Me._MethodTime_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._MethodTime_0.Size = New System.Drawing.Size(128, 17)
        Me._MethodTime_0.TabIndex = 12
        Me._MethodTime_0.TabStop = True
        Me._MethodTime_0.Text = "Trapezoidal Profile"
        Me._MethodTime_0.UseVisualStyleBackColor = False
        '
        'AccDecTime
        '
        Me.AccDecTime.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.AccDecTime.Location = New System.Drawing.Point(82, 103)
        Me.AccDecTime.MaxLength = 40
        Me.AccDecTime.Name = "AccDecTime"
        Me.AccDecTime.Size = New System.Drawing.Size(60, 20)
        Me.AccDecTime.TabIndex = 50
        Me.AccDecTime.Text = "0.000"
        '
        '_MethodTime_2
        '
        Me._MethodTime_2.BackColor = System.Drawing.Color.White
        Me._MethodTime_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._MethodTime_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._MethodTime_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MethodTime.SetIndex(Me._MethodTime_2, CType(2, Short))
        Me._MethodTime_2.Location = New System.Drawing.Point(34, 83)
        Me._MethodTime_2.Name = "_MethodTime_2"
        Me._MethodTime_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._MethodTime_2.Size = New System.Drawing.Size(168, 17)
        Me._MethodTime_2.TabIndex = 14
        Me._MethodTime_2.TabStop = True
        Me._MethodTime_2.Text = "Accel/Decel Time"
        Me._MethodTime_2.UseVisualStyleBackColor = False
        '
        '_MethodTime_1
        '
        Me._MethodTime_1.BackColor = System.Drawing.Color.White
        Me._MethodTime_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._MethodTime_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._MethodTime_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MethodTime.SetIndex(Me._MethodTime_1, CType(1, Short))
        Me._MethodTime_1.Location = New System.Drawing.Point(34, 63)
        Me._MethodTime_1.Name = "_MethodTime_1"
        Me._MethodTime_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._MethodTime_1.Size = New System.Drawing.Size(129, 17)
        Me._MethodTime_1.TabIndex = 13
        Me._MethodTime_1.TabStop = True
        Me._MethodTime_1.Text = "Triangle Profile"
        Me._MethodTime_1.UseVisualStyleBackColor = False
        '
        'MoveTimelbl
        '
        Me.MoveTimelbl.AutoSize = True
        Me.MoveTimelbl.BackColor = System.Drawing.Color.White
        Me.MoveTimelbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.MoveTimelbl.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MoveTimelbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MoveTimelbl.Location = New System.Drawing.Point(11, 19)
        Me.MoveTimelbl.Name = "MoveTimelbl"
        Me.MoveTimelbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.MoveTimelbl.Size = New System.Drawing.Size(58, 14)
        Me.MoveTimelbl.TabIndex = 48
        Me.MoveTimelbl.Text = "Move Time"
        '
        '_TimeUnit_1
        '
        Me._TimeUnit_1.BackColor = System.Drawing.Color.White
        Me._TimeUnit_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._TimeUnit_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._TimeUnit_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TimeUnit.SetIndex(Me._TimeUnit_1, CType(1, Short))
        Me._TimeUnit_1.Location = New System.Drawing.Point(147, 22)
        Me._TimeUnit_1.Name = "_TimeUnit_1"
        Me._TimeUnit_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._TimeUnit_1.Size = New System.Drawing.Size(35, 14)
        Me._TimeUnit_1.TabIndex = 47
        Me._TimeUnit_1.Text = "sec"
        '
        '_TimeUnit_0
        '
        Me._TimeUnit_0.BackColor = System.Drawing.Color.White
        Me._TimeUnit_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._TimeUnit_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._TimeUnit_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TimeUnit.SetIndex(Me._TimeUnit_0, CType(0, Short))
        Me._TimeUnit_0.Location = New System.Drawing.Point(147, 106)
        Me._TimeUnit_0.Name = "_TimeUnit_0"
        Me._TimeUnit_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._TimeUnit_0.Size = New System.Drawing.Size(35, 14)
        Me._TimeUnit_0.TabIndex = 46
        Me._TimeUnit_0.Text = "sec"
        '
        'MoveTime
        '
        Me.MoveTime.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.MoveTime.Location = New System.Drawing.Point(82, 18)
        Me.MoveTime.MaxLength = 40
        Me.MoveTime.Name = "MoveTime"
        Me.MoveTime.ShortcutsEnabled = False
        Me.MoveTime.Size = New System.Drawing.Size(60, 20)
        Me.MoveTime.TabIndex = 49
        Me.MoveTime.Text = "0.000"
        '
        '_LengthUnit_2
        '
        Me._LengthUnit_2.BackColor = System.Drawing.Color.White
        Me._LengthUnit_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._LengthUnit_2.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me._LengthUnit_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LengthUnit.SetIndex(Me._LengthUnit_2, CType(2, Short))
        Me._LengthUnit_2.Location = New System.Drawing.Point(224, 100)
        Me._LengthUnit_2.Name = "_LengthUnit_2"
        Me._LengthUnit_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._LengthUnit_2.Size = New System.Drawing.Size(42, 18)
        Me._LengthUnit_2.TabIndex = 37
        Me._LengthUnit_2.Text = "in"
        '
        'Distance
        '
        Me.Distance.BackColor = System.Drawing.Color.White
        Me.Distance.Cursor = System.Windows.Forms.Cursors.Default
        Me.Distance.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Distance.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Distance.Location = New System.Drawing.Point(152, 100)
        Me.Distance.Name = "Distance"
        Me.Distance.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Distance.Size = New System.Drawing.Size(60, 20)
        Me.Distance.TabIndex = 36
        Me.Distance.Text = "0.000"
        '
        'DistanceAvailable
        '
        Me.DistanceAvailable.AutoSize = True
        Me.DistanceAvailable.BackColor = System.Drawing.Color.White
        Me.DistanceAvailable.Cursor = System.Windows.Forms.Cursors.Default
        Me.DistanceAvailable.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.DistanceAvailable.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DistanceAvailable.Location = New System.Drawing.Point(14, 100)
        Me.DistanceAvailable.Name = "DistanceAvailable"
        Me.DistanceAvailable.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DistanceAvailable.Size = New System.Drawing.Size(100, 13)
        Me.DistanceAvailable.TabIndex = 35
        Me.DistanceAvailable.Text = "Moveable Distance "
        '
        '_VelocityUnit_2
        '
        Me._VelocityUnit_2.BackColor = System.Drawing.Color.White
        Me._VelocityUnit_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._VelocityUnit_2.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me._VelocityUnit_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VelocityUnit.SetIndex(Me._VelocityUnit_2, CType(2, Short))
        Me._VelocityUnit_2.Location = New System.Drawing.Point(500, 311)
        Me._VelocityUnit_2.Name = "_VelocityUnit_2"
        Me._VelocityUnit_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._VelocityUnit_2.Size = New System.Drawing.Size(50, 16)
        Me._VelocityUnit_2.TabIndex = 30
        Me._VelocityUnit_2.Text = "in/s"
        '
        'PrevVelocity
        '
        Me.PrevVelocity.BackColor = System.Drawing.Color.White
        Me.PrevVelocity.Cursor = System.Windows.Forms.Cursors.Default
        Me.PrevVelocity.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.PrevVelocity.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PrevVelocity.Location = New System.Drawing.Point(447, 311)
        Me.PrevVelocity.Name = "PrevVelocity"
        Me.PrevVelocity.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PrevVelocity.Size = New System.Drawing.Size(41, 17)
        Me.PrevVelocity.TabIndex = 33
        Me.PrevVelocity.Text = "0"
        '
        'PreviousMotion
        '
        Me.PreviousMotion.BackColor = System.Drawing.Color.White
        Me.PreviousMotion.Cursor = System.Windows.Forms.Cursors.Default
        Me.PreviousMotion.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.PreviousMotion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PreviousMotion.Location = New System.Drawing.Point(291, 311)
        Me.PreviousMotion.Name = "PreviousMotion"
        Me.PreviousMotion.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PreviousMotion.Size = New System.Drawing.Size(117, 25)
        Me.PreviousMotion.TabIndex = 32
        Me.PreviousMotion.Text = "Previous Motion's Final Velocity"
        '
        'AccelUnit
        '
        Me.AccelUnit.BackColor = System.Drawing.Color.White
        Me.AccelUnit.Cursor = System.Windows.Forms.Cursors.Default
        Me.AccelUnit.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.AccelUnit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AccelUnit.Location = New System.Drawing.Point(499, 290)
        Me.AccelUnit.Name = "AccelUnit"
        Me.AccelUnit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AccelUnit.Size = New System.Drawing.Size(50, 16)
        Me.AccelUnit.TabIndex = 29
        Me.AccelUnit.Text = "in/s^2"
        '
        'MaxAccel
        '
        Me.MaxAccel.BackColor = System.Drawing.Color.White
        Me.MaxAccel.Cursor = System.Windows.Forms.Cursors.Default
        Me.MaxAccel.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.MaxAccel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MaxAccel.Location = New System.Drawing.Point(446, 290)
        Me.MaxAccel.Name = "MaxAccel"
        Me.MaxAccel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.MaxAccel.Size = New System.Drawing.Size(54, 17)
        Me.MaxAccel.TabIndex = 28
        Me.MaxAccel.Text = "2.3"
        '
        '_VelocityUnit_1
        '
        Me._VelocityUnit_1.BackColor = System.Drawing.Color.White
        Me._VelocityUnit_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._VelocityUnit_1.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me._VelocityUnit_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VelocityUnit.SetIndex(Me._VelocityUnit_1, CType(1, Short))
        Me._VelocityUnit_1.Location = New System.Drawing.Point(499, 269)
        Me._VelocityUnit_1.Name = "_VelocityUnit_1"
        Me._VelocityUnit_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._VelocityUnit_1.Size = New System.Drawing.Size(50, 16)
        Me._VelocityUnit_1.TabIndex = 27
        Me._VelocityUnit_1.Text = "in/s"
        '
        'MaxSpeed
        '
        Me.MaxSpeed.BackColor = System.Drawing.Color.White
        Me.MaxSpeed.Cursor = System.Windows.Forms.Cursors.Default
        Me.MaxSpeed.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.MaxSpeed.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MaxSpeed.Location = New System.Drawing.Point(446, 269)
        Me.MaxSpeed.Name = "MaxSpeed"
        Me.MaxSpeed.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.MaxSpeed.Size = New System.Drawing.Size(56, 13)
        Me.MaxSpeed.TabIndex = 26
        Me.MaxSpeed.Text = "14"
        '
        '_TimeUnit_2
        '
        Me._TimeUnit_2.BackColor = System.Drawing.Color.White
        Me._TimeUnit_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._TimeUnit_2.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me._TimeUnit_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TimeUnit.SetIndex(Me._TimeUnit_2, CType(2, Short))
        Me._TimeUnit_2.Location = New System.Drawing.Point(499, 248)
        Me._TimeUnit_2.Name = "_TimeUnit_2"
        Me._TimeUnit_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._TimeUnit_2.Size = New System.Drawing.Size(50, 16)
        Me._TimeUnit_2.TabIndex = 25
        Me._TimeUnit_2.Text = "s"
        '
        'TotalTime
        '
        Me.TotalTime.BackColor = System.Drawing.Color.White
        Me.TotalTime.Cursor = System.Windows.Forms.Cursors.Default
        Me.TotalTime.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.TotalTime.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TotalTime.Location = New System.Drawing.Point(446, 248)
        Me.TotalTime.Name = "TotalTime"
        Me.TotalTime.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TotalTime.Size = New System.Drawing.Size(55, 11)
        Me.TotalTime.TabIndex = 24
        Me.TotalTime.Text = "24"
        '
        '_LengthUnit_0
        '
        Me._LengthUnit_0.BackColor = System.Drawing.Color.White
        Me._LengthUnit_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._LengthUnit_0.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me._LengthUnit_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LengthUnit.SetIndex(Me._LengthUnit_0, CType(0, Short))
        Me._LengthUnit_0.Location = New System.Drawing.Point(224, 78)
        Me._LengthUnit_0.Name = "_LengthUnit_0"
        Me._LengthUnit_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._LengthUnit_0.Size = New System.Drawing.Size(42, 18)
        Me._LengthUnit_0.TabIndex = 23
        Me._LengthUnit_0.Text = "in"
        '
        'MaxAccellbl
        '
        Me.MaxAccellbl.BackColor = System.Drawing.Color.White
        Me.MaxAccellbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.MaxAccellbl.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.MaxAccellbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MaxAccellbl.Location = New System.Drawing.Point(291, 290)
        Me.MaxAccellbl.Name = "MaxAccellbl"
        Me.MaxAccellbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.MaxAccellbl.Size = New System.Drawing.Size(115, 17)
        Me.MaxAccellbl.TabIndex = 22
        Me.MaxAccellbl.Text = "Max Acceleration"
        '
        'Speedlbl
        '
        Me.Speedlbl.BackColor = System.Drawing.Color.White
        Me.Speedlbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.Speedlbl.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Speedlbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Speedlbl.Location = New System.Drawing.Point(291, 269)
        Me.Speedlbl.Name = "Speedlbl"
        Me.Speedlbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Speedlbl.Size = New System.Drawing.Size(115, 17)
        Me.Speedlbl.TabIndex = 21
        Me.Speedlbl.Text = "Max Speed"
        '
        'TotalTimelbl
        '
        Me.TotalTimelbl.BackColor = System.Drawing.Color.White
        Me.TotalTimelbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.TotalTimelbl.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.TotalTimelbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TotalTimelbl.Location = New System.Drawing.Point(291, 248)
        Me.TotalTimelbl.Name = "TotalTimelbl"
        Me.TotalTimelbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TotalTimelbl.Size = New System.Drawing.Size(115, 17)
        Me.TotalTimelbl.TabIndex = 20
        Me.TotalTimelbl.Text = "Total Move Time"
        '
        'MoveDist
        '
        Me.MoveDist.AutoSize = True
        Me.MoveDist.BackColor = System.Drawing.Color.White
        Me.MoveDist.Cursor = System.Windows.Forms.Cursors.Default
        Me.MoveDist.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.MoveDist.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MoveDist.Location = New System.Drawing.Point(13, 78)
        Me.MoveDist.Name = "MoveDist"
        Me.MoveDist.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.MoveDist.Size = New System.Drawing.Size(77, 13)
        Me.MoveDist.TabIndex = 18
        Me.MoveDist.Text = "Move Distance"
        '
        'grbViewProfile
        '
        Me.grbViewProfile.BackColor = System.Drawing.Color.White
        Me.grbViewProfile.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.grbViewProfile.ForeColor = System.Drawing.Color.Blue
        Me.grbViewProfile.Location = New System.Drawing.Point(274, 9)
        Me.grbViewProfile.Name = "grbViewProfile"
        Me.grbViewProfile.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grbViewProfile.Size = New System.Drawing.Size(284, 335)
        Me.grbViewProfile.TabIndex = 39
        Me.grbViewProfile.TabStop = False
        Me.grbViewProfile.Text = "View Profile"
        '
        'AllBasPrf
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(568, 381)
        Me.ControlBox = False
        Me.Controls.Add(Me.MoveDistance)
        Me.Controls.Add(Me.View)
        Me.Controls.Add(Me.Cancel)
        Me.Controls.Add(Me.Done)
        Me.Controls.Add(Me.DirectionFrame)
        Me.Controls.Add(Me.Loads)
        Me.Controls.Add(Me.Profile)
        Me.Controls.Add(Me.MethodFrame)
        Me.Controls.Add(Me._LengthUnit_2)
        Me.Controls.Add(Me.Distance)
        Me.Controls.Add(Me.DistanceAvailable)
        Me.Controls.Add(Me._VelocityUnit_2)
        Me.Controls.Add(Me.PrevVelocity)
        Me.Controls.Add(Me.PreviousMotion)
        Me.Controls.Add(Me.AccelUnit)
        Me.Controls.Add(Me.MaxAccel)
        Me.Controls.Add(Me._VelocityUnit_1)
        Me.Controls.Add(Me.MaxSpeed)
        Me.Controls.Add(Me._TimeUnit_2)
        Me.Controls.Add(Me.TotalTime)
        Me.Controls.Add(Me._LengthUnit_0)
        Me.Controls.Add(Me.MaxAccellbl)
        Me.Controls.Add(Me.Speedlbl)
        Me.Controls.Add(Me.TotalTimelbl)
        Me.Controls.Add(Me.MoveDist)
        Me.Controls.Add(Me.grbViewProfile)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(220, 210)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AllBasPrf"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Add/Edit Profile"
        Me.DirectionFrame.ResumeLayout(False)
        Me.Loads.ResumeLayout(False)
        CType(Me.Profile, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MethodFrame.ResumeLayout(False)
        Me.SpeedFrame.ResumeLayout(False)
        Me.SpeedFrame.PerformLayout()
        CType(Me.picSpeed, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TimeFrame.ResumeLayout(False)
        Me.TimeFrame.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LengthUnit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MethodSpeed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MethodTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TimeUnit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VelocityUnit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MoveDistance As System.Windows.Forms.TextBox
    Friend WithEvents MoveTime As System.Windows.Forms.TextBox
    Friend WithEvents AccDecTime As System.Windows.Forms.TextBox
    Friend WithEvents MaxVel As System.Windows.Forms.TextBox
    Friend WithEvents ConstantVel As System.Windows.Forms.TextBox
    Public WithEvents Forward As System.Windows.Forms.CheckBox
    Public WithEvents Reverse As System.Windows.Forms.CheckBox
    Public WithEvents grbViewProfile As System.Windows.Forms.GroupBox
    Friend WithEvents picSpeed As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents HelpProviderFenlenex As System.Windows.Forms.HelpProvider
#End Region
End Class
