<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ElMount
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'Required by the Visual Basic Form Designer
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents Grease As System.Windows.Forms.CheckBox
	Public WithEvents MountPictures As System.Windows.Forms.ImageList
	Public WithEvents chkStubShaft As System.Windows.Forms.CheckBox
	Public WithEvents _optMnt_3 As System.Windows.Forms.RadioButton
	Public WithEvents _optMnt_0 As System.Windows.Forms.RadioButton
	Public WithEvents _optMnt_1 As System.Windows.Forms.RadioButton
	Public WithEvents _optMnt_2 As System.Windows.Forms.RadioButton
	Public WithEvents OrientationMessage As System.Windows.Forms.Label
	Public WithEvents MotorMounts As System.Windows.Forms.GroupBox
	Public WithEvents MPBC As System.Windows.Forms.CheckBox
	Public WithEvents Extended As System.Windows.Forms.CheckBox
	Public WithEvents FloatMount As System.Windows.Forms.CheckBox
	Public WithEvents Note As System.Windows.Forms.Label
	Public WithEvents MPlbl As System.Windows.Forms.Label
	Public WithEvents TubeSupports As System.Windows.Forms.Label
	Public WithEvents TNutslbl As System.Windows.Forms.Label
	Public WithEvents RequiredTS As System.Windows.Forms.Label
	Public WithEvents IncludedTnuts As System.Windows.Forms.Label
	Public WithEvents LblRequired As System.Windows.Forms.Label
	Public WithEvents LblIncluded As System.Windows.Forms.Label
	Public WithEvents MountFrame As System.Windows.Forms.GroupBox
	Public WithEvents Mountings As System.Windows.Forms.PictureBox
	Public WithEvents LblActuatorSelected As System.Windows.Forms.Label
	Public WithEvents optMnt As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
	Friend WithEvents TS As System.Windows.Forms.TextBox
	Friend WithEvents TNuts As System.Windows.Forms.TextBox
	Friend WithEvents MP As System.Windows.Forms.TextBox
    Friend WithEvents HelpProviderFenlenex As System.Windows.Forms.HelpProvider
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ElMount))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.chkStubShaft = New System.Windows.Forms.CheckBox
        Me.Extended = New System.Windows.Forms.CheckBox
        Me.FloatMount = New System.Windows.Forms.CheckBox
        Me.TS = New System.Windows.Forms.TextBox
        Me.MP = New System.Windows.Forms.TextBox
        Me.TNuts = New System.Windows.Forms.TextBox
        Me.Grease = New System.Windows.Forms.CheckBox
        Me.MountPictures = New System.Windows.Forms.ImageList(Me.components)
        Me.MotorMounts = New System.Windows.Forms.GroupBox
        Me._optMnt_3 = New System.Windows.Forms.RadioButton
        Me._optMnt_0 = New System.Windows.Forms.RadioButton
        Me._optMnt_1 = New System.Windows.Forms.RadioButton
        Me._optMnt_2 = New System.Windows.Forms.RadioButton
        Me.OrientationMessage = New System.Windows.Forms.Label
        Me.MountFrame = New System.Windows.Forms.GroupBox
        Me.MPBC = New System.Windows.Forms.CheckBox
        Me.Note = New System.Windows.Forms.Label
        Me.MPlbl = New System.Windows.Forms.Label
        Me.TubeSupports = New System.Windows.Forms.Label
        Me.TNutslbl = New System.Windows.Forms.Label
        Me.RequiredTS = New System.Windows.Forms.Label
        Me.IncludedTnuts = New System.Windows.Forms.Label
        Me.LblRequired = New System.Windows.Forms.Label
        Me.LblIncluded = New System.Windows.Forms.Label
        Me.Mountings = New System.Windows.Forms.PictureBox
        Me.LblActuatorSelected = New System.Windows.Forms.Label
        Me.optMnt = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
        Me.MotorMounts.SuspendLayout()
        Me.MountFrame.SuspendLayout()
        CType(Me.Mountings, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optMnt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'chkStubShaft
        '
        Me.chkStubShaft.BackColor = System.Drawing.Color.White
        Me.chkStubShaft.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkStubShaft.Enabled = False
        Me.chkStubShaft.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.chkStubShaft.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkStubShaft.Location = New System.Drawing.Point(53, 133)
        Me.chkStubShaft.Name = "chkStubShaft"
        Me.chkStubShaft.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkStubShaft.Size = New System.Drawing.Size(158, 16)
        Me.chkStubShaft.TabIndex = 20
        Me.chkStubShaft.Text = "Dual Stub Shaft"
        Me.ToolTip1.SetToolTip(Me.chkStubShaft, "Additional shaft for slave actuator, etc")
        Me.chkStubShaft.UseVisualStyleBackColor = False
        '
        'Extended
        '
        Me.Extended.BackColor = System.Drawing.Color.White
        Me.Extended.Cursor = System.Windows.Forms.Cursors.Default
        Me.Extended.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Extended.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Extended.Location = New System.Drawing.Point(54, 172)
        Me.Extended.Name = "Extended"
        Me.Extended.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Extended.Size = New System.Drawing.Size(155, 21)
        Me.Extended.TabIndex = 14
        Me.Extended.Text = "Extended Screw Shaft"
        Me.ToolTip1.SetToolTip(Me.Extended, "No motor option to extend shaft from the actuator")
        Me.Extended.UseVisualStyleBackColor = False
        '
        'FloatMount
        '
        Me.FloatMount.BackColor = System.Drawing.Color.White
        Me.FloatMount.Cursor = System.Windows.Forms.Cursors.Default
        Me.FloatMount.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.FloatMount.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FloatMount.Location = New System.Drawing.Point(54, 17)
        Me.FloatMount.Name = "FloatMount"
        Me.FloatMount.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FloatMount.Size = New System.Drawing.Size(169, 16)
        Me.FloatMount.TabIndex = 2
        Me.FloatMount.Text = "Float Mount Bracket"
        Me.ToolTip1.SetToolTip(Me.FloatMount, "For guided and supported loads, to help misalignment")
        Me.FloatMount.UseVisualStyleBackColor = False
        '
        'TS
        '
        Me.TS.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.TS.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TS.Location = New System.Drawing.Point(54, 43)
        Me.TS.MaxLength = 2
        Me.TS.Name = "TS"
        Me.TS.ShortcutsEnabled = False
        Me.TS.Size = New System.Drawing.Size(25, 20)
        Me.TS.TabIndex = 23
        Me.TS.Text = "0"
        Me.ToolTip1.SetToolTip(Me.TS, "Matching Actuators")
        '
        'MP
        '
        Me.MP.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.MP.ForeColor = System.Drawing.SystemColors.WindowText
        Me.MP.Location = New System.Drawing.Point(54, 81)
        Me.MP.MaxLength = 2
        Me.MP.Name = "MP"
        Me.MP.ShortcutsEnabled = False
        Me.MP.Size = New System.Drawing.Size(25, 20)
        Me.MP.TabIndex = 24
        Me.MP.Text = "0"
        Me.ToolTip1.SetToolTip(Me.MP, "Matching Actuators")
        '
        'TNuts
        '
        Me.TNuts.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.TNuts.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TNuts.Location = New System.Drawing.Point(54, 129)
        Me.TNuts.MaxLength = 2
        Me.TNuts.Name = "TNuts"
        Me.TNuts.ShortcutsEnabled = False
        Me.TNuts.Size = New System.Drawing.Size(25, 20)
        Me.TNuts.TabIndex = 25
        Me.TNuts.Text = "0"
        Me.ToolTip1.SetToolTip(Me.TNuts, "Matching Actuators")
        '
        'Grease
        '
        Me.Grease.BackColor = System.Drawing.Color.White
        Me.Grease.Cursor = System.Windows.Forms.Cursors.Default
        Me.Grease.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Grease.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Grease.Location = New System.Drawing.Point(391, 229)
        Me.Grease.Name = "Grease"
        Me.Grease.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Grease.Size = New System.Drawing.Size(208, 20)
        Me.Grease.TabIndex = 23
        Me.Grease.Text = "Low Dust Generating Grease"
        Me.Grease.UseVisualStyleBackColor = False
        Me.Grease.Visible = False
        '
        'MountPictures
        '
        Me.MountPictures.ImageStream = CType(resources.GetObject("MountPictures.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.MountPictures.TransparentColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MountPictures.Images.SetKeyName(0, "ElMountImage0.bmp")
        Me.MountPictures.Images.SetKeyName(1, "ElMountImage1.bmp")
        Me.MountPictures.Images.SetKeyName(2, "ElMountImage2.bmp")
        Me.MountPictures.Images.SetKeyName(3, "ElMountImage3.bmp")
        Me.MountPictures.Images.SetKeyName(4, "ElMountImage4.bmp")
        Me.MountPictures.Images.SetKeyName(5, "ElMountImage5.bmp")
        Me.MountPictures.Images.SetKeyName(6, "ElMountImage6.bmp")
        Me.MountPictures.Images.SetKeyName(7, "ElMountImage7.bmp")
        Me.MountPictures.Images.SetKeyName(8, "ElMountImage8.bmp")
        Me.MountPictures.Images.SetKeyName(9, "ElMountImage9.bmp")
        Me.MountPictures.Images.SetKeyName(10, "ElMountImage10.bmp")
        Me.MountPictures.Images.SetKeyName(11, "MXB-motorMnt-Down.gif")
        Me.MountPictures.Images.SetKeyName(12, "MXB-motorMNT-up.gif")
        Me.MountPictures.Images.SetKeyName(13, "MXB-redDRV-LeftBottom.gif")
        Me.MountPictures.Images.SetKeyName(14, "MXB-redDRV-LeftTop.gif")
        Me.MountPictures.Images.SetKeyName(15, "MXB-redDRV-RightBottom.gif")
        Me.MountPictures.Images.SetKeyName(16, "MXB-redDRV-RightTop.gif")
        '
        'MotorMounts
        '
        Me.MotorMounts.BackColor = System.Drawing.Color.White
        Me.MotorMounts.Controls.Add(Me.chkStubShaft)
        Me.MotorMounts.Controls.Add(Me._optMnt_3)
        Me.MotorMounts.Controls.Add(Me._optMnt_0)
        Me.MotorMounts.Controls.Add(Me._optMnt_1)
        Me.MotorMounts.Controls.Add(Me._optMnt_2)
        Me.MotorMounts.Controls.Add(Me.OrientationMessage)
        Me.MotorMounts.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.MotorMounts.ForeColor = System.Drawing.Color.Blue
        Me.MotorMounts.Location = New System.Drawing.Point(338, 21)
        Me.MotorMounts.Name = "MotorMounts"
        Me.MotorMounts.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.MotorMounts.Size = New System.Drawing.Size(261, 207)
        Me.MotorMounts.TabIndex = 15
        Me.MotorMounts.TabStop = False
        Me.MotorMounts.Text = " Motor Mount Orientation"
        '
        '_optMnt_3
        '
        Me._optMnt_3.BackColor = System.Drawing.Color.White
        Me._optMnt_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._optMnt_3.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me._optMnt_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optMnt.SetIndex(Me._optMnt_3, CType(3, Short))
        Me._optMnt_3.Location = New System.Drawing.Point(52, 104)
        Me._optMnt_3.Name = "_optMnt_3"
        Me._optMnt_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optMnt_3.Size = New System.Drawing.Size(160, 19)
        Me._optMnt_3.TabIndex = 19
        Me._optMnt_3.Text = "Bottom"
        Me._optMnt_3.UseVisualStyleBackColor = False
        '
        '_optMnt_0
        '
        Me._optMnt_0.BackColor = System.Drawing.Color.White
        Me._optMnt_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._optMnt_0.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me._optMnt_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optMnt.SetIndex(Me._optMnt_0, CType(0, Short))
        Me._optMnt_0.Location = New System.Drawing.Point(52, 19)
        Me._optMnt_0.Name = "_optMnt_0"
        Me._optMnt_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optMnt_0.Size = New System.Drawing.Size(139, 19)
        Me._optMnt_0.TabIndex = 18
        Me._optMnt_0.Text = "Left Side"
        Me._optMnt_0.UseVisualStyleBackColor = False
        '
        '_optMnt_1
        '
        Me._optMnt_1.BackColor = System.Drawing.Color.White
        Me._optMnt_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._optMnt_1.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me._optMnt_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optMnt.SetIndex(Me._optMnt_1, CType(1, Short))
        Me._optMnt_1.Location = New System.Drawing.Point(52, 46)
        Me._optMnt_1.Name = "_optMnt_1"
        Me._optMnt_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optMnt_1.Size = New System.Drawing.Size(143, 19)
        Me._optMnt_1.TabIndex = 17
        Me._optMnt_1.Text = "Right Side"
        Me._optMnt_1.UseVisualStyleBackColor = False
        '
        '_optMnt_2
        '
        Me._optMnt_2.BackColor = System.Drawing.Color.White
        Me._optMnt_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._optMnt_2.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me._optMnt_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optMnt.SetIndex(Me._optMnt_2, CType(2, Short))
        Me._optMnt_2.Location = New System.Drawing.Point(53, 75)
        Me._optMnt_2.Name = "_optMnt_2"
        Me._optMnt_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optMnt_2.Size = New System.Drawing.Size(144, 19)
        Me._optMnt_2.TabIndex = 16
        Me._optMnt_2.Text = "Top"
        Me._optMnt_2.UseVisualStyleBackColor = False
        '
        'OrientationMessage
        '
        Me.OrientationMessage.BackColor = System.Drawing.Color.White
        Me.OrientationMessage.Cursor = System.Windows.Forms.Cursors.Default
        Me.OrientationMessage.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.OrientationMessage.ForeColor = System.Drawing.Color.Red
        Me.OrientationMessage.Location = New System.Drawing.Point(48, 161)
        Me.OrientationMessage.Name = "OrientationMessage"
        Me.OrientationMessage.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OrientationMessage.Size = New System.Drawing.Size(200, 34)
        Me.OrientationMessage.TabIndex = 21
        Me.OrientationMessage.Text = "Orientation is specified based on a horizontal-up-mounted actuator. "
        '
        'MountFrame
        '
        Me.MountFrame.BackColor = System.Drawing.Color.White
        Me.MountFrame.Controls.Add(Me.TNuts)
        Me.MountFrame.Controls.Add(Me.TS)
        Me.MountFrame.Controls.Add(Me.MPBC)
        Me.MountFrame.Controls.Add(Me.Extended)
        Me.MountFrame.Controls.Add(Me.FloatMount)
        Me.MountFrame.Controls.Add(Me.Note)
        Me.MountFrame.Controls.Add(Me.MPlbl)
        Me.MountFrame.Controls.Add(Me.TubeSupports)
        Me.MountFrame.Controls.Add(Me.TNutslbl)
        Me.MountFrame.Controls.Add(Me.RequiredTS)
        Me.MountFrame.Controls.Add(Me.IncludedTnuts)
        Me.MountFrame.Controls.Add(Me.LblRequired)
        Me.MountFrame.Controls.Add(Me.LblIncluded)
        Me.MountFrame.Controls.Add(Me.MP)
        Me.MountFrame.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.MountFrame.ForeColor = System.Drawing.Color.Blue
        Me.MountFrame.Location = New System.Drawing.Point(90, 21)
        Me.MountFrame.Name = "MountFrame"
        Me.MountFrame.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.MountFrame.Size = New System.Drawing.Size(242, 207)
        Me.MountFrame.TabIndex = 0
        Me.MountFrame.TabStop = False
        Me.MountFrame.Text = " Mounting "
        '
        'MPBC
        '
        Me.MPBC.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MPBC.Cursor = System.Windows.Forms.Cursors.Default
        Me.MPBC.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.MPBC.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MPBC.Location = New System.Drawing.Point(59, 84)
        Me.MPBC.Name = "MPBC"
        Me.MPBC.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.MPBC.Size = New System.Drawing.Size(16, 14)
        Me.MPBC.TabIndex = 22
        Me.MPBC.Text = "Check1"
        Me.MPBC.UseVisualStyleBackColor = False
        Me.MPBC.Visible = False
        '
        'Note
        '
        Me.Note.AutoSize = True
        Me.Note.BackColor = System.Drawing.Color.White
        Me.Note.Cursor = System.Windows.Forms.Cursors.Default
        Me.Note.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Note.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Note.Location = New System.Drawing.Point(54, 107)
        Me.Note.Name = "Note"
        Me.Note.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Note.Size = New System.Drawing.Size(153, 13)
        Me.Note.TabIndex = 13
        Me.Note.Text = "( Two mounting plates per kit )"
        Me.Note.Visible = False
        '
        'MPlbl
        '
        Me.MPlbl.AutoSize = True
        Me.MPlbl.BackColor = System.Drawing.Color.White
        Me.MPlbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.MPlbl.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.MPlbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MPlbl.Location = New System.Drawing.Point(84, 84)
        Me.MPlbl.Name = "MPlbl"
        Me.MPlbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.MPlbl.Size = New System.Drawing.Size(83, 13)
        Me.MPlbl.TabIndex = 12
        Me.MPlbl.Text = "Mounting Plates"
        '
        'TubeSupports
        '
        Me.TubeSupports.AutoSize = True
        Me.TubeSupports.BackColor = System.Drawing.Color.White
        Me.TubeSupports.Cursor = System.Windows.Forms.Cursors.Default
        Me.TubeSupports.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.TubeSupports.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TubeSupports.Location = New System.Drawing.Point(86, 47)
        Me.TubeSupports.Name = "TubeSupports"
        Me.TubeSupports.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TubeSupports.Size = New System.Drawing.Size(85, 13)
        Me.TubeSupports.TabIndex = 11
        Me.TubeSupports.Text = "Tube Support(s)"
        '
        'TNutslbl
        '
        Me.TNutslbl.AutoSize = True
        Me.TNutslbl.BackColor = System.Drawing.Color.White
        Me.TNutslbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.TNutslbl.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.TNutslbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TNutslbl.Location = New System.Drawing.Point(84, 132)
        Me.TNutslbl.Name = "TNutslbl"
        Me.TNutslbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TNutslbl.Size = New System.Drawing.Size(39, 13)
        Me.TNutslbl.TabIndex = 10
        Me.TNutslbl.Text = "T-Nuts"
        '
        'RequiredTS
        '
        Me.RequiredTS.BackColor = System.Drawing.Color.White
        Me.RequiredTS.Cursor = System.Windows.Forms.Cursors.Default
        Me.RequiredTS.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.RequiredTS.ForeColor = System.Drawing.Color.Red
        Me.RequiredTS.Location = New System.Drawing.Point(159, 64)
        Me.RequiredTS.Name = "RequiredTS"
        Me.RequiredTS.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RequiredTS.Size = New System.Drawing.Size(48, 15)
        Me.RequiredTS.TabIndex = 9
        Me.RequiredTS.Text = "Required:"
        '
        'IncludedTnuts
        '
        Me.IncludedTnuts.BackColor = System.Drawing.Color.White
        Me.IncludedTnuts.Cursor = System.Windows.Forms.Cursors.Default
        Me.IncludedTnuts.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.IncludedTnuts.ForeColor = System.Drawing.Color.Red
        Me.IncludedTnuts.Location = New System.Drawing.Point(159, 148)
        Me.IncludedTnuts.Name = "IncludedTnuts"
        Me.IncludedTnuts.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.IncludedTnuts.Size = New System.Drawing.Size(55, 16)
        Me.IncludedTnuts.TabIndex = 8
        Me.IncludedTnuts.Text = "Included:"
        '
        'LblRequired
        '
        Me.LblRequired.BackColor = System.Drawing.Color.White
        Me.LblRequired.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblRequired.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.LblRequired.ForeColor = System.Drawing.Color.Red
        Me.LblRequired.Location = New System.Drawing.Point(95, 64)
        Me.LblRequired.Name = "LblRequired"
        Me.LblRequired.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblRequired.Size = New System.Drawing.Size(56, 13)
        Me.LblRequired.TabIndex = 7
        Me.LblRequired.Text = "Required:"
        '
        'LblIncluded
        '
        Me.LblIncluded.BackColor = System.Drawing.Color.White
        Me.LblIncluded.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblIncluded.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.LblIncluded.ForeColor = System.Drawing.Color.Red
        Me.LblIncluded.Location = New System.Drawing.Point(83, 148)
        Me.LblIncluded.Name = "LblIncluded"
        Me.LblIncluded.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblIncluded.Size = New System.Drawing.Size(64, 15)
        Me.LblIncluded.TabIndex = 6
        Me.LblIncluded.Text = "Included:"
        '
        'Mountings
        '
        Me.Mountings.BackColor = System.Drawing.Color.Silver
        Me.Mountings.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Mountings.Cursor = System.Windows.Forms.Cursors.Default
        Me.Mountings.Location = New System.Drawing.Point(204, 268)
        Me.Mountings.Name = "Mountings"
        Me.Mountings.Size = New System.Drawing.Size(300, 130)
        Me.Mountings.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Mountings.TabIndex = 24
        Me.Mountings.TabStop = False
        '
        'LblActuatorSelected
        '
        Me.LblActuatorSelected.AutoSize = True
        Me.LblActuatorSelected.BackColor = System.Drawing.Color.White
        Me.LblActuatorSelected.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblActuatorSelected.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.LblActuatorSelected.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblActuatorSelected.Location = New System.Drawing.Point(87, 5)
        Me.LblActuatorSelected.Name = "LblActuatorSelected"
        Me.LblActuatorSelected.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblActuatorSelected.Size = New System.Drawing.Size(26, 13)
        Me.LblActuatorSelected.TabIndex = 1
        Me.LblActuatorSelected.Text = "BC2"
        '
        'ElMount
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(694, 425)
        Me.ControlBox = False
        Me.Controls.Add(Me.Grease)
        Me.Controls.Add(Me.MotorMounts)
        Me.Controls.Add(Me.MountFrame)
        Me.Controls.Add(Me.Mountings)
        Me.Controls.Add(Me.LblActuatorSelected)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(5, 248)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ElMount"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Options"
        Me.MotorMounts.ResumeLayout(False)
        Me.MountFrame.ResumeLayout(False)
        Me.MountFrame.PerformLayout()
        CType(Me.Mountings, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optMnt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
