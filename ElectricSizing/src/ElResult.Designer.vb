<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ElResult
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
    Public WithEvents PercentBrake As System.Windows.Forms.Label
    Public WithEvents Brakelbl As System.Windows.Forms.Label
    Public WithEvents BrakeInfo As System.Windows.Forms.GroupBox
    Public WithEvents Thrust As System.Windows.Forms.Button
    Public WithEvents NoneStepper As System.Windows.Forms.RadioButton
    Public WithEvents MSDOnly As System.Windows.Forms.RadioButton
    Public WithEvents Stepper As System.Windows.Forms.GroupBox
    Public WithEvents DBOnly As System.Windows.Forms.RadioButton
    Public WithEvents NoneBrush As System.Windows.Forms.RadioButton
    Public WithEvents Brushed As System.Windows.Forms.GroupBox
    Public WithEvents AxiomOnly As System.Windows.Forms.RadioButton
    Public WithEvents Brushless As System.Windows.Forms.GroupBox
    Public WithEvents Drivelbl As System.Windows.Forms.Label
    Public WithEvents DriveOptions As System.Windows.Forms.Panel
    Public WithEvents WhyNoGood As System.Windows.Forms.Button
    Public WithEvents ScrewBelt As System.Windows.Forms.Button
    Public WithEvents Motor As System.Windows.Forms.Button
    Public WithEvents _SortOptions_1 As System.Windows.Forms.RadioButton
    Public WithEvents _SortOptions_0 As System.Windows.Forms.RadioButton
    Public WithEvents Frame1 As System.Windows.Forms.Panel
    Public WithEvents ViewSpecs As System.Windows.Forms.Button
    Public WithEvents ELNonMatches As System.Windows.Forms.ListView
    Public WithEvents ELMatches As System.Windows.Forms.ListView
    Public WithEvents ViewNoMatch As System.Windows.Forms.Button
    Public WithEvents ViewMatching As System.Windows.Forms.Button
    Public WithEvents CouplerWarning As System.Windows.Forms.Label
    Public WithEvents DiffDescript As System.Windows.Forms.Label
    Public WithEvents LatestActuator As System.Windows.Forms.Label
    Public WithEvents ListMatch As System.Windows.Forms.Label
    Public WithEvents Latest As System.Windows.Forms.Label
    Public WithEvents Notetochoose As System.Windows.Forms.Label
    Public WithEvents Disclaimer As System.Windows.Forms.Label
    Public WithEvents Line1 As System.Windows.Forms.Label
    Public WithEvents ListNoMatch As System.Windows.Forms.Label
    Public WithEvents SortOptions As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ElResult))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.WhyNoGood = New System.Windows.Forms.Button
        Me.ViewSpecs = New System.Windows.Forms.Button
        Me.ViewNoMatch = New System.Windows.Forms.Button
        Me.ViewMatching = New System.Windows.Forms.Button
        Me.Notetochoose = New System.Windows.Forms.Label
        Me.BrakeInfo = New System.Windows.Forms.GroupBox
        Me.PercentBrake = New System.Windows.Forms.Label
        Me.Brakelbl = New System.Windows.Forms.Label
        Me.Thrust = New System.Windows.Forms.Button
        Me.DriveOptions = New System.Windows.Forms.Panel
        Me.Drivelbl = New System.Windows.Forms.Label
        Me.Stepper = New System.Windows.Forms.GroupBox
        Me.NoneStepper = New System.Windows.Forms.RadioButton
        Me.MSDOnly = New System.Windows.Forms.RadioButton
        Me.Brushed = New System.Windows.Forms.GroupBox
        Me.DBOnly = New System.Windows.Forms.RadioButton
        Me.NoneBrush = New System.Windows.Forms.RadioButton
        Me.Brushless = New System.Windows.Forms.GroupBox
        Me.AxiomOnly = New System.Windows.Forms.RadioButton
        Me.ScrewBelt = New System.Windows.Forms.Button
        Me.Motor = New System.Windows.Forms.Button
        Me.Frame1 = New System.Windows.Forms.Panel
        Me._SortOptions_1 = New System.Windows.Forms.RadioButton
        Me._SortOptions_0 = New System.Windows.Forms.RadioButton
        Me.ELNonMatches = New System.Windows.Forms.ListView
        Me.ELMatches = New System.Windows.Forms.ListView
        Me.CouplerWarning = New System.Windows.Forms.Label
        Me.DiffDescript = New System.Windows.Forms.Label
        Me.LatestActuator = New System.Windows.Forms.Label
        Me.ListMatch = New System.Windows.Forms.Label
        Me.Latest = New System.Windows.Forms.Label
        Me.Disclaimer = New System.Windows.Forms.Label
        Me.Line1 = New System.Windows.Forms.Label
        Me.ListNoMatch = New System.Windows.Forms.Label
        Me.SortOptions = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
        Me.grbMountingOrientation = New System.Windows.Forms.GroupBox
        Me.ViewPS = New System.Windows.Forms.Button
        Me.BrakeInfo.SuspendLayout()
        Me.DriveOptions.SuspendLayout()
        Me.Stepper.SuspendLayout()
        Me.Brushed.SuspendLayout()
        Me.Brushless.SuspendLayout()
        Me.Frame1.SuspendLayout()
        CType(Me.SortOptions, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grbMountingOrientation.SuspendLayout()
        Me.SuspendLayout()
        '
        'WhyNoGood
        '
        Me.WhyNoGood.BackColor = System.Drawing.Color.Red
        Me.WhyNoGood.Cursor = System.Windows.Forms.Cursors.Default
        Me.WhyNoGood.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.WhyNoGood.ForeColor = System.Drawing.Color.Black
        Me.WhyNoGood.Location = New System.Drawing.Point(523, 335)
        Me.WhyNoGood.Name = "WhyNoGood"
        Me.WhyNoGood.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.WhyNoGood.Size = New System.Drawing.Size(110, 30)
        Me.WhyNoGood.TabIndex = 14
        Me.WhyNoGood.Text = "WHY FAILED"
        Me.ToolTip1.SetToolTip(Me.WhyNoGood, "Detailed reasons why it was not chosen")
        Me.WhyNoGood.UseVisualStyleBackColor = False
        Me.WhyNoGood.Visible = False
        '
        'ViewSpecs
        '
        Me.ViewSpecs.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.ViewSpecs.Cursor = System.Windows.Forms.Cursors.Default
        Me.ViewSpecs.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.ViewSpecs.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ViewSpecs.Location = New System.Drawing.Point(287, 281)
        Me.ViewSpecs.Name = "ViewSpecs"
        Me.ViewSpecs.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ViewSpecs.Size = New System.Drawing.Size(110, 40)
        Me.ViewSpecs.TabIndex = 0
        Me.ViewSpecs.Text = "ACTUATOR SPECIFICATIONS"
        Me.ToolTip1.SetToolTip(Me.ViewSpecs, "Graphs of moment and loads")
        Me.ViewSpecs.UseVisualStyleBackColor = False
        '
        'ViewNoMatch
        '
        Me.ViewNoMatch.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ViewNoMatch.Cursor = System.Windows.Forms.Cursors.Default
        Me.ViewNoMatch.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.ViewNoMatch.ForeColor = System.Drawing.Color.Black
        Me.ViewNoMatch.Location = New System.Drawing.Point(523, 281)
        Me.ViewNoMatch.Name = "ViewNoMatch"
        Me.ViewNoMatch.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ViewNoMatch.Size = New System.Drawing.Size(110, 50)
        Me.ViewNoMatch.TabIndex = 16
        Me.ViewNoMatch.Text = "VIEW LIST OF NON-MATCHING ACTUATORS"
        Me.ToolTip1.SetToolTip(Me.ViewNoMatch, "List of actuators that did not meet selection criteria")
        Me.ViewNoMatch.UseVisualStyleBackColor = False
        '
        'ViewMatching
        '
        Me.ViewMatching.BackColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.ViewMatching.Cursor = System.Windows.Forms.Cursors.Default
        Me.ViewMatching.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.ViewMatching.ForeColor = System.Drawing.Color.Black
        Me.ViewMatching.Location = New System.Drawing.Point(267, 13)
        Me.ViewMatching.Name = "ViewMatching"
        Me.ViewMatching.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ViewMatching.Size = New System.Drawing.Size(110, 50)
        Me.ViewMatching.TabIndex = 15
        Me.ViewMatching.Text = "VIEW LIST OF MATCHING ACTUATORS"
        Me.ToolTip1.SetToolTip(Me.ViewMatching, "List of application matching actuators")
        Me.ViewMatching.UseVisualStyleBackColor = False
        '
        'Notetochoose
        '
        Me.Notetochoose.AutoSize = True
        Me.Notetochoose.BackColor = System.Drawing.Color.White
        Me.Notetochoose.Cursor = System.Windows.Forms.Cursors.Default
        Me.Notetochoose.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Notetochoose.ForeColor = System.Drawing.Color.Blue
        Me.Notetochoose.Location = New System.Drawing.Point(32, 267)
        Me.Notetochoose.Name = "Notetochoose"
        Me.Notetochoose.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Notetochoose.Size = New System.Drawing.Size(178, 13)
        Me.Notetochoose.TabIndex = 2
        Me.Notetochoose.Text = "Note: An actuator must be selected"
        Me.ToolTip1.SetToolTip(Me.Notetochoose, "An actuator must be selected before going to the next screen")
        '
        'BrakeInfo
        '
        Me.BrakeInfo.BackColor = System.Drawing.Color.White
        Me.BrakeInfo.Controls.Add(Me.PercentBrake)
        Me.BrakeInfo.Controls.Add(Me.Brakelbl)
        Me.BrakeInfo.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.BrakeInfo.ForeColor = System.Drawing.Color.Blue
        Me.BrakeInfo.Location = New System.Drawing.Point(256, 370)
        Me.BrakeInfo.Name = "BrakeInfo"
        Me.BrakeInfo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BrakeInfo.Size = New System.Drawing.Size(410, 40)
        Me.BrakeInfo.TabIndex = 29
        Me.BrakeInfo.TabStop = False
        Me.BrakeInfo.Text = "Brake Information"
        Me.BrakeInfo.Visible = False
        '
        'PercentBrake
        '
        Me.PercentBrake.BackColor = System.Drawing.Color.White
        Me.PercentBrake.Cursor = System.Windows.Forms.Cursors.Default
        Me.PercentBrake.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.PercentBrake.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PercentBrake.Location = New System.Drawing.Point(198, 18)
        Me.PercentBrake.Name = "PercentBrake"
        Me.PercentBrake.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PercentBrake.Size = New System.Drawing.Size(38, 14)
        Me.PercentBrake.TabIndex = 31
        Me.PercentBrake.Text = "Label2"
        '
        'Brakelbl
        '
        Me.Brakelbl.AutoSize = True
        Me.Brakelbl.BackColor = System.Drawing.Color.White
        Me.Brakelbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.Brakelbl.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Brakelbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Brakelbl.Location = New System.Drawing.Point(28, 18)
        Me.Brakelbl.Name = "Brakelbl"
        Me.Brakelbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Brakelbl.Size = New System.Drawing.Size(107, 13)
        Me.Brakelbl.TabIndex = 30
        Me.Brakelbl.Text = "Percent Brake Usage"
        '
        'Thrust
        '
        Me.Thrust.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.Thrust.Cursor = System.Windows.Forms.Cursors.Default
        Me.Thrust.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Thrust.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Thrust.Location = New System.Drawing.Point(403, 325)
        Me.Thrust.Name = "Thrust"
        Me.Thrust.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Thrust.Size = New System.Drawing.Size(110, 40)
        Me.Thrust.TabIndex = 28
        Me.Thrust.Text = "SCREW/BELT THRUST"
        Me.Thrust.UseVisualStyleBackColor = False
        '
        'DriveOptions
        '
        Me.DriveOptions.BackColor = System.Drawing.Color.White
        Me.DriveOptions.Controls.Add(Me.Drivelbl)
        Me.DriveOptions.Controls.Add(Me.Stepper)
        Me.DriveOptions.Controls.Add(Me.Brushed)
        Me.DriveOptions.Controls.Add(Me.Brushless)
        Me.DriveOptions.Cursor = System.Windows.Forms.Cursors.Default
        Me.DriveOptions.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DriveOptions.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DriveOptions.Location = New System.Drawing.Point(35, 301)
        Me.DriveOptions.Name = "DriveOptions"
        Me.DriveOptions.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DriveOptions.Size = New System.Drawing.Size(212, 117)
        Me.DriveOptions.TabIndex = 18
        Me.DriveOptions.Text = "Frame2"
        '
        'Drivelbl
        '
        Me.Drivelbl.BackColor = System.Drawing.Color.Transparent
        Me.Drivelbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.Drivelbl.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Drivelbl.ForeColor = System.Drawing.Color.Blue
        Me.Drivelbl.Location = New System.Drawing.Point(0, 0)
        Me.Drivelbl.Name = "Drivelbl"
        Me.Drivelbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Drivelbl.Size = New System.Drawing.Size(80, 13)
        Me.Drivelbl.TabIndex = 27
        Me.Drivelbl.Text = "Drive Options"
        '
        'Stepper
        '
        Me.Stepper.BackColor = System.Drawing.Color.White
        Me.Stepper.Controls.Add(Me.NoneStepper)
        Me.Stepper.Controls.Add(Me.MSDOnly)
        Me.Stepper.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Stepper.ForeColor = System.Drawing.Color.Blue
        Me.Stepper.Location = New System.Drawing.Point(6, 16)
        Me.Stepper.Name = "Stepper"
        Me.Stepper.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Stepper.Size = New System.Drawing.Size(195, 84)
        Me.Stepper.TabIndex = 22
        Me.Stepper.TabStop = False
        Me.Stepper.Text = "Stepper"
        '
        'NoneStepper
        '
        Me.NoneStepper.BackColor = System.Drawing.Color.White
        Me.NoneStepper.Cursor = System.Windows.Forms.Cursors.Default
        Me.NoneStepper.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.NoneStepper.ForeColor = System.Drawing.SystemColors.ControlText
        Me.NoneStepper.Location = New System.Drawing.Point(14, 45)
        Me.NoneStepper.Name = "NoneStepper"
        Me.NoneStepper.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.NoneStepper.Size = New System.Drawing.Size(116, 32)
        Me.NoneStepper.TabIndex = 24
        Me.NoneStepper.TabStop = True
        Me.NoneStepper.Text = "Motor Only"
        Me.NoneStepper.UseVisualStyleBackColor = False
        '
        'MSDOnly
        '
        Me.MSDOnly.BackColor = System.Drawing.Color.White
        Me.MSDOnly.Cursor = System.Windows.Forms.Cursors.Default
        Me.MSDOnly.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.MSDOnly.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MSDOnly.Location = New System.Drawing.Point(14, 18)
        Me.MSDOnly.Name = "MSDOnly"
        Me.MSDOnly.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.MSDOnly.Size = New System.Drawing.Size(136, 21)
        Me.MSDOnly.TabIndex = 23
        Me.MSDOnly.TabStop = True
        Me.MSDOnly.Text = "Drive Options"
        Me.MSDOnly.UseVisualStyleBackColor = False
        '
        'Brushed
        '
        Me.Brushed.BackColor = System.Drawing.Color.White
        Me.Brushed.Controls.Add(Me.DBOnly)
        Me.Brushed.Controls.Add(Me.NoneBrush)
        Me.Brushed.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Brushed.ForeColor = System.Drawing.Color.Blue
        Me.Brushed.Location = New System.Drawing.Point(6, 21)
        Me.Brushed.Name = "Brushed"
        Me.Brushed.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Brushed.Size = New System.Drawing.Size(195, 76)
        Me.Brushed.TabIndex = 19
        Me.Brushed.TabStop = False
        Me.Brushed.Text = "Brushed"
        '
        'DBOnly
        '
        Me.DBOnly.BackColor = System.Drawing.Color.White
        Me.DBOnly.Cursor = System.Windows.Forms.Cursors.Default
        Me.DBOnly.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DBOnly.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DBOnly.Location = New System.Drawing.Point(12, 20)
        Me.DBOnly.Name = "DBOnly"
        Me.DBOnly.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DBOnly.Size = New System.Drawing.Size(165, 16)
        Me.DBOnly.TabIndex = 21
        Me.DBOnly.TabStop = True
        Me.DBOnly.Text = "Closed Loop Drive"
        Me.DBOnly.UseVisualStyleBackColor = False
        '
        'NoneBrush
        '
        Me.NoneBrush.BackColor = System.Drawing.Color.White
        Me.NoneBrush.Cursor = System.Windows.Forms.Cursors.Default
        Me.NoneBrush.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NoneBrush.ForeColor = System.Drawing.SystemColors.ControlText
        Me.NoneBrush.Location = New System.Drawing.Point(12, 42)
        Me.NoneBrush.Name = "NoneBrush"
        Me.NoneBrush.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.NoneBrush.Size = New System.Drawing.Size(138, 23)
        Me.NoneBrush.TabIndex = 20
        Me.NoneBrush.TabStop = True
        Me.NoneBrush.Text = "No Drive"
        Me.NoneBrush.UseVisualStyleBackColor = False
        '
        'Brushless
        '
        Me.Brushless.BackColor = System.Drawing.Color.White
        Me.Brushless.Controls.Add(Me.AxiomOnly)
        Me.Brushless.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Brushless.ForeColor = System.Drawing.Color.Blue
        Me.Brushless.Location = New System.Drawing.Point(6, 21)
        Me.Brushless.Name = "Brushless"
        Me.Brushless.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Brushless.Size = New System.Drawing.Size(195, 76)
        Me.Brushless.TabIndex = 25
        Me.Brushless.TabStop = False
        Me.Brushless.Text = "Brushless"
        '
        'AxiomOnly
        '
        Me.AxiomOnly.BackColor = System.Drawing.Color.White
        Me.AxiomOnly.Cursor = System.Windows.Forms.Cursors.Default
        Me.AxiomOnly.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AxiomOnly.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AxiomOnly.Location = New System.Drawing.Point(10, 26)
        Me.AxiomOnly.Name = "AxiomOnly"
        Me.AxiomOnly.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AxiomOnly.Size = New System.Drawing.Size(149, 20)
        Me.AxiomOnly.TabIndex = 26
        Me.AxiomOnly.TabStop = True
        Me.AxiomOnly.Text = "Axiom Drive"
        Me.AxiomOnly.UseVisualStyleBackColor = False
        '
        'ScrewBelt
        '
        Me.ScrewBelt.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.ScrewBelt.Cursor = System.Windows.Forms.Cursors.Default
        Me.ScrewBelt.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.ScrewBelt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ScrewBelt.Location = New System.Drawing.Point(403, 281)
        Me.ScrewBelt.Name = "ScrewBelt"
        Me.ScrewBelt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ScrewBelt.Size = New System.Drawing.Size(110, 40)
        Me.ScrewBelt.TabIndex = 13
        Me.ScrewBelt.Text = "SCREW/BELT CRITICAL SPEED"
        Me.ScrewBelt.UseVisualStyleBackColor = False
        '
        'Motor
        '
        Me.Motor.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.Motor.Cursor = System.Windows.Forms.Cursors.Default
        Me.Motor.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Motor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Motor.Location = New System.Drawing.Point(287, 325)
        Me.Motor.Name = "Motor"
        Me.Motor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Motor.Size = New System.Drawing.Size(110, 40)
        Me.Motor.TabIndex = 12
        Me.Motor.Text = "MOTOR SPECIFICATIONS"
        Me.Motor.UseVisualStyleBackColor = False
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.Color.White
        Me.Frame1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Frame1.Controls.Add(Me._SortOptions_1)
        Me.Frame1.Controls.Add(Me._SortOptions_0)
        Me.Frame1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Frame1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(35, 21)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(631, 20)
        Me.Frame1.TabIndex = 9
        Me.Frame1.Text = "Frame1"
        '
        '_SortOptions_1
        '
        Me._SortOptions_1.BackColor = System.Drawing.Color.White
        Me._SortOptions_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._SortOptions_1.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me._SortOptions_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SortOptions.SetIndex(Me._SortOptions_1, CType(1, Short))
        Me._SortOptions_1.Location = New System.Drawing.Point(363, 2)
        Me._SortOptions_1.Name = "_SortOptions_1"
        Me._SortOptions_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._SortOptions_1.Size = New System.Drawing.Size(236, 16)
        Me._SortOptions_1.TabIndex = 11
        Me._SortOptions_1.TabStop = True
        Me._SortOptions_1.Text = "Sort by Motor Performance"
        Me._SortOptions_1.UseVisualStyleBackColor = False
        '
        '_SortOptions_0
        '
        Me._SortOptions_0.BackColor = System.Drawing.Color.White
        Me._SortOptions_0.Checked = True
        Me._SortOptions_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._SortOptions_0.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me._SortOptions_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SortOptions.SetIndex(Me._SortOptions_0, CType(0, Short))
        Me._SortOptions_0.Location = New System.Drawing.Point(4, 2)
        Me._SortOptions_0.Name = "_SortOptions_0"
        Me._SortOptions_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._SortOptions_0.Size = New System.Drawing.Size(169, 16)
        Me._SortOptions_0.TabIndex = 10
        Me._SortOptions_0.TabStop = True
        Me._SortOptions_0.Text = "Sort by Price"
        Me._SortOptions_0.UseVisualStyleBackColor = False
        '
        'ELNonMatches
        '
        Me.ELNonMatches.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ELNonMatches.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ELNonMatches.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ELNonMatches.FullRowSelect = True
        Me.ELNonMatches.HideSelection = False
        Me.ELNonMatches.Location = New System.Drawing.Point(35, 59)
        Me.ELNonMatches.Name = "ELNonMatches"
        Me.ELNonMatches.Size = New System.Drawing.Size(631, 184)
        Me.ELNonMatches.TabIndex = 8
        Me.ELNonMatches.UseCompatibleStateImageBehavior = False
        Me.ELNonMatches.View = System.Windows.Forms.View.Details
        '
        'ELMatches
        '
        Me.ELMatches.BackColor = System.Drawing.Color.White
        Me.ELMatches.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ELMatches.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ELMatches.FullRowSelect = True
        Me.ELMatches.HideSelection = False
        Me.ELMatches.Location = New System.Drawing.Point(35, 59)
        Me.ELMatches.Name = "ELMatches"
        Me.ELMatches.Size = New System.Drawing.Size(631, 184)
        Me.ELMatches.TabIndex = 7
        Me.ELMatches.UseCompatibleStateImageBehavior = False
        Me.ELMatches.View = System.Windows.Forms.View.Details
        '
        'CouplerWarning
        '
        Me.CouplerWarning.BackColor = System.Drawing.Color.White
        Me.CouplerWarning.Cursor = System.Windows.Forms.Cursors.Default
        Me.CouplerWarning.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CouplerWarning.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CouplerWarning.Location = New System.Drawing.Point(256, 412)
        Me.CouplerWarning.Name = "CouplerWarning"
        Me.CouplerWarning.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CouplerWarning.Size = New System.Drawing.Size(408, 35)
        Me.CouplerWarning.TabIndex = 32
        Me.CouplerWarning.Visible = False
        '
        'DiffDescript
        '
        Me.DiffDescript.BackColor = System.Drawing.Color.White
        Me.DiffDescript.Cursor = System.Windows.Forms.Cursors.Default
        Me.DiffDescript.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.DiffDescript.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DiffDescript.Location = New System.Drawing.Point(257, 242)
        Me.DiffDescript.Name = "DiffDescript"
        Me.DiffDescript.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DiffDescript.Size = New System.Drawing.Size(409, 29)
        Me.DiffDescript.TabIndex = 17
        Me.DiffDescript.Text = "%Difference is the difference in price of currently selected actuator and lowest " & _
            "priced actuator sized."
        '
        'LatestActuator
        '
        Me.LatestActuator.AutoSize = True
        Me.LatestActuator.BackColor = System.Drawing.Color.White
        Me.LatestActuator.Cursor = System.Windows.Forms.Cursors.Default
        Me.LatestActuator.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.LatestActuator.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LatestActuator.Location = New System.Drawing.Point(152, 4)
        Me.LatestActuator.Name = "LatestActuator"
        Me.LatestActuator.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LatestActuator.Size = New System.Drawing.Size(32, 13)
        Me.LatestActuator.TabIndex = 6
        Me.LatestActuator.Text = "None"
        '
        'ListMatch
        '
        Me.ListMatch.BackColor = System.Drawing.Color.White
        Me.ListMatch.Cursor = System.Windows.Forms.Cursors.Default
        Me.ListMatch.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.ListMatch.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ListMatch.Location = New System.Drawing.Point(35, 44)
        Me.ListMatch.Name = "ListMatch"
        Me.ListMatch.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ListMatch.Size = New System.Drawing.Size(412, 16)
        Me.ListMatch.TabIndex = 4
        Me.ListMatch.Text = "Matched Actuators (Sorted by List Price, Lowest First)"
        '
        'Latest
        '
        Me.Latest.AutoSize = True
        Me.Latest.BackColor = System.Drawing.Color.White
        Me.Latest.Cursor = System.Windows.Forms.Cursors.Default
        Me.Latest.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Latest.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Latest.Location = New System.Drawing.Point(35, 4)
        Me.Latest.Name = "Latest"
        Me.Latest.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Latest.Size = New System.Drawing.Size(115, 13)
        Me.Latest.TabIndex = 3
        Me.Latest.Text = "Last Actuator Chosen:"
        '
        'Disclaimer
        '
        Me.Disclaimer.AutoSize = True
        Me.Disclaimer.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Disclaimer.Cursor = System.Windows.Forms.Cursors.Default
        Me.Disclaimer.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Disclaimer.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Disclaimer.Location = New System.Drawing.Point(13, 460)
        Me.Disclaimer.Name = "Disclaimer"
        Me.Disclaimer.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Disclaimer.Size = New System.Drawing.Size(0, 14)
        Me.Disclaimer.TabIndex = 1
        Me.Disclaimer.UseMnemonic = False
        '
        'Line1
        '
        Me.Line1.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line1.Location = New System.Drawing.Point(32, 461)
        Me.Line1.Name = "Line1"
        Me.Line1.Size = New System.Drawing.Size(632, 1)
        Me.Line1.TabIndex = 33
        '
        'ListNoMatch
        '
        Me.ListNoMatch.BackColor = System.Drawing.Color.White
        Me.ListNoMatch.Cursor = System.Windows.Forms.Cursors.Default
        Me.ListNoMatch.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListNoMatch.ForeColor = System.Drawing.Color.Red
        Me.ListNoMatch.Location = New System.Drawing.Point(35, 44)
        Me.ListNoMatch.Name = "ListNoMatch"
        Me.ListNoMatch.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ListNoMatch.Size = New System.Drawing.Size(515, 16)
        Me.ListNoMatch.TabIndex = 5
        Me.ListNoMatch.Text = "List of Actuators that did not meet specifications (Sorted by List Price, Lowest F" & _
            "irst)"
        '
        'grbMountingOrientation
        '
        Me.grbMountingOrientation.BackColor = System.Drawing.Color.White
        Me.grbMountingOrientation.Controls.Add(Me.ViewMatching)
        Me.grbMountingOrientation.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.grbMountingOrientation.ForeColor = System.Drawing.Color.Blue
        Me.grbMountingOrientation.Location = New System.Drawing.Point(256, 268)
        Me.grbMountingOrientation.Name = "grbMountingOrientation"
        Me.grbMountingOrientation.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grbMountingOrientation.Size = New System.Drawing.Size(410, 100)
        Me.grbMountingOrientation.TabIndex = 34
        Me.grbMountingOrientation.TabStop = False
        Me.grbMountingOrientation.Text = "Sizing Results"
        '
        'ViewPS
        '
        Me.ViewPS.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.ViewPS.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.ViewPS.Location = New System.Drawing.Point(287, 281)
        Me.ViewPS.Name = "ViewPS"
        Me.ViewPS.Size = New System.Drawing.Size(110, 40)
        Me.ViewPS.TabIndex = 35
        Me.ViewPS.Text = "Power Supply"
        Me.ViewPS.UseVisualStyleBackColor = False
        Me.ViewPS.Visible = False
        '
        'ElResult
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(694, 455)
        Me.ControlBox = False
        Me.Controls.Add(Me.ViewPS)
        Me.Controls.Add(Me.ViewNoMatch)
        Me.Controls.Add(Me.BrakeInfo)
        Me.Controls.Add(Me.Thrust)
        Me.Controls.Add(Me.WhyNoGood)
        Me.Controls.Add(Me.ScrewBelt)
        Me.Controls.Add(Me.Motor)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.ViewSpecs)
        Me.Controls.Add(Me.CouplerWarning)
        Me.Controls.Add(Me.DiffDescript)
        Me.Controls.Add(Me.LatestActuator)
        Me.Controls.Add(Me.ListMatch)
        Me.Controls.Add(Me.Latest)
        Me.Controls.Add(Me.Notetochoose)
        Me.Controls.Add(Me.Disclaimer)
        Me.Controls.Add(Me.Line1)
        Me.Controls.Add(Me.ListNoMatch)
        Me.Controls.Add(Me.grbMountingOrientation)
        Me.Controls.Add(Me.DriveOptions)
        Me.Controls.Add(Me.ELNonMatches)
        Me.Controls.Add(Me.ELMatches)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(191, 144)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ElResult"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Sizing Results"
        Me.BrakeInfo.ResumeLayout(False)
        Me.BrakeInfo.PerformLayout()
        Me.DriveOptions.ResumeLayout(False)
        Me.Stepper.ResumeLayout(False)
        Me.Brushed.ResumeLayout(False)
        Me.Brushless.ResumeLayout(False)
        Me.Frame1.ResumeLayout(False)
        CType(Me.SortOptions, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grbMountingOrientation.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents grbMountingOrientation As System.Windows.Forms.GroupBox
    Friend WithEvents ViewPS As System.Windows.Forms.Button
    Friend WithEvents HelpProviderFenlenex As System.Windows.Forms.HelpProvider
#End Region
End Class
