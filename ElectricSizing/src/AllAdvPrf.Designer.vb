<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AllAdvPrf
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
		'Add any initialization after the InitializeComponent() call
		MdiParent = ElMDIForm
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
	Public WithEvents AddDwell As System.Windows.Forms.Button
	Public WithEvents PrData As System.Windows.Forms.ListView
    Public WithEvents TestProfile As System.Windows.Forms.Button
    Public WithEvents EditLoad As System.Windows.Forms.Button
    Public WithEvents EditMotion As System.Windows.Forms.Button
    Public WithEvents AddSegment As System.Windows.Forms.Button
    Public WithEvents AddVel As System.Windows.Forms.Button
    Public WithEvents Profile As AxMSChart20Lib.AxMSChart
    Public WithEvents Line3 As System.Windows.Forms.Label
    Public WithEvents Line2 As System.Windows.Forms.Label
    Public WithEvents Line1 As System.Windows.Forms.Label
    Public WithEvents SegmentLegend As System.Windows.Forms.Label
    Public WithEvents ProfileLegend As System.Windows.Forms.Label
    Public WithEvents SelectedLegend As System.Windows.Forms.Label
    Public WithEvents WarnMotion As System.Windows.Forms.Label
    Public WithEvents Segments As System.Windows.Forms.Label
    Public WithEvents AccelValue As System.Windows.Forms.Label
    Public WithEvents SpeedValue As System.Windows.Forms.Label
    Public WithEvents AccUnit As System.Windows.Forms.Label
    Public WithEvents VelocityUnit As System.Windows.Forms.Label
    Public WithEvents MaxAccel As System.Windows.Forms.Label
    Public WithEvents MaxSpeed As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AllAdvPrf))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.AddDwell = New System.Windows.Forms.Button
        Me.TestProfile = New System.Windows.Forms.Button
        Me.EditLoad = New System.Windows.Forms.Button
        Me.EditMotion = New System.Windows.Forms.Button
        Me.AddSegment = New System.Windows.Forms.Button
        Me.AddVel = New System.Windows.Forms.Button
        Me.PrData = New System.Windows.Forms.ListView
        Me.Profile = New AxMSChart20Lib.AxMSChart
        Me.Line3 = New System.Windows.Forms.Label
        Me.Line2 = New System.Windows.Forms.Label
        Me.Line1 = New System.Windows.Forms.Label
        Me.SegmentLegend = New System.Windows.Forms.Label
        Me.ProfileLegend = New System.Windows.Forms.Label
        Me.SelectedLegend = New System.Windows.Forms.Label
        Me.WarnMotion = New System.Windows.Forms.Label
        Me.Segments = New System.Windows.Forms.Label
        Me.AccelValue = New System.Windows.Forms.Label
        Me.SpeedValue = New System.Windows.Forms.Label
        Me.AccUnit = New System.Windows.Forms.Label
        Me.VelocityUnit = New System.Windows.Forms.Label
        Me.MaxAccel = New System.Windows.Forms.Label
        Me.MaxSpeed = New System.Windows.Forms.Label
        Me.grbOptionSelect = New System.Windows.Forms.GroupBox
        Me.PopupMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.contextDelete = New System.Windows.Forms.ToolStripMenuItem
        Me.contextInsert = New System.Windows.Forms.ToolStripMenuItem
        Me.contextBreak = New System.Windows.Forms.ToolStripMenuItem
        Me.contextCopy = New System.Windows.Forms.ToolStripMenuItem
        Me.contextPasteBefore = New System.Windows.Forms.ToolStripMenuItem
        Me.contextPasteAfter = New System.Windows.Forms.ToolStripMenuItem
        CType(Me.Profile, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PopupMenu.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolTip1
        '
        Me.ToolTip1.AutoPopDelay = 5000
        Me.ToolTip1.InitialDelay = 100
        Me.ToolTip1.ReshowDelay = 100
        '
        'AddDwell
        '
        Me.AddDwell.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.AddDwell.Cursor = System.Windows.Forms.Cursors.Default
        Me.AddDwell.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.AddDwell.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AddDwell.Location = New System.Drawing.Point(555, 102)
        Me.AddDwell.Name = "AddDwell"
        Me.AddDwell.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AddDwell.Size = New System.Drawing.Size(110, 35)
        Me.AddDwell.TabIndex = 2
        Me.AddDwell.Text = "ADD DWELL TIME"
        Me.ToolTip1.SetToolTip(Me.AddDwell, "Add a dwell time")
        Me.AddDwell.UseVisualStyleBackColor = False
        '
        'TestProfile
        '
        Me.TestProfile.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.TestProfile.Cursor = System.Windows.Forms.Cursors.Default
        Me.TestProfile.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.TestProfile.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TestProfile.Location = New System.Drawing.Point(532, 372)
        Me.TestProfile.Name = "TestProfile"
        Me.TestProfile.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TestProfile.Size = New System.Drawing.Size(145, 35)
        Me.TestProfile.TabIndex = 5
        Me.TestProfile.Text = "TEST"
        Me.ToolTip1.SetToolTip(Me.TestProfile, "This will show a demonstration of the motion profile entered")
        Me.TestProfile.UseVisualStyleBackColor = False
        '
        'EditLoad
        '
        Me.EditLoad.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.EditLoad.Cursor = System.Windows.Forms.Cursors.Default
        Me.EditLoad.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.EditLoad.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EditLoad.Location = New System.Drawing.Point(253, 372)
        Me.EditLoad.Name = "EditLoad"
        Me.EditLoad.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditLoad.Size = New System.Drawing.Size(270, 35)
        Me.EditLoad.TabIndex = 4
        Me.EditLoad.Text = "EDIT SELECTED SEGMENT'S LOAD OR FORCE"
        Me.ToolTip1.SetToolTip(Me.EditLoad, "When a segment is selected (blue), this will allow the editing of the loads and f" & _
                "orces")
        Me.EditLoad.UseVisualStyleBackColor = False
        '
        'EditMotion
        '
        Me.EditMotion.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.EditMotion.Cursor = System.Windows.Forms.Cursors.Default
        Me.EditMotion.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.EditMotion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EditMotion.Location = New System.Drawing.Point(20, 372)
        Me.EditMotion.Name = "EditMotion"
        Me.EditMotion.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditMotion.Size = New System.Drawing.Size(225, 35)
        Me.EditMotion.TabIndex = 3
        Me.EditMotion.Text = "EDIT SELECTED SEGMENT'S MOTION"
        Me.ToolTip1.SetToolTip(Me.EditMotion, "When a segment is selected (blue) this will edit that particular motion")
        Me.EditMotion.UseVisualStyleBackColor = False
        '
        'AddSegment
        '
        Me.AddSegment.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.AddSegment.Cursor = System.Windows.Forms.Cursors.Default
        Me.AddSegment.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.AddSegment.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AddSegment.Location = New System.Drawing.Point(555, 60)
        Me.AddSegment.Name = "AddSegment"
        Me.AddSegment.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AddSegment.Size = New System.Drawing.Size(110, 35)
        Me.AddSegment.TabIndex = 1
        Me.AddSegment.Text = "ADD SEGMENT"
        Me.ToolTip1.SetToolTip(Me.AddSegment, "Add a single line to the application")
        Me.AddSegment.UseVisualStyleBackColor = False
        '
        'AddVel
        '
        Me.AddVel.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.AddVel.Cursor = System.Windows.Forms.Cursors.Default
        Me.AddVel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.AddVel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AddVel.Location = New System.Drawing.Point(555, 18)
        Me.AddVel.Name = "AddVel"
        Me.AddVel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AddVel.Size = New System.Drawing.Size(110, 35)
        Me.AddVel.TabIndex = 0
        Me.AddVel.Text = "ADD VELOCITY PROFILE"
        Me.ToolTip1.SetToolTip(Me.AddVel, "Add a trapezoidal, triangle profile to the application")
        Me.AddVel.UseVisualStyleBackColor = False
        '
        'PrData
        '
        Me.PrData.BackColor = System.Drawing.Color.White
        Me.PrData.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.PrData.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PrData.FullRowSelect = True
        Me.PrData.Location = New System.Drawing.Point(20, 238)
        Me.PrData.Name = "PrData"
        Me.PrData.Size = New System.Drawing.Size(657, 133)
        Me.PrData.TabIndex = 6
        Me.PrData.UseCompatibleStateImageBehavior = False
        Me.PrData.View = System.Windows.Forms.View.Details
        '
        'Profile
        '
        Me.Profile.DataSource = Nothing
        Me.Profile.Location = New System.Drawing.Point(20, 5)
        Me.Profile.Name = "Profile"
        Me.Profile.OcxState = CType(resources.GetObject("Profile.OcxState"), System.Windows.Forms.AxHost.State)
        Me.Profile.Size = New System.Drawing.Size(516, 196)
        Me.Profile.TabIndex = 7
        '
        'Line3
        '
        Me.Line3.BackColor = System.Drawing.Color.Lime
        Me.Line3.ForeColor = System.Drawing.Color.Black
        Me.Line3.Location = New System.Drawing.Point(563, 185)
        Me.Line3.Name = "Line3"
        Me.Line3.Size = New System.Drawing.Size(37, 5)
        Me.Line3.TabIndex = 16
        '
        'Line2
        '
        Me.Line2.BackColor = System.Drawing.Color.Blue
        Me.Line2.ForeColor = System.Drawing.Color.Black
        Me.Line2.Location = New System.Drawing.Point(563, 149)
        Me.Line2.Name = "Line2"
        Me.Line2.Size = New System.Drawing.Size(37, 5)
        Me.Line2.TabIndex = 17
        '
        'Line1
        '
        Me.Line1.BackColor = System.Drawing.Color.Red
        Me.Line1.Location = New System.Drawing.Point(563, 167)
        Me.Line1.Name = "Line1"
        Me.Line1.Size = New System.Drawing.Size(37, 5)
        Me.Line1.TabIndex = 18
        '
        'SegmentLegend
        '
        Me.SegmentLegend.BackColor = System.Drawing.Color.White
        Me.SegmentLegend.Cursor = System.Windows.Forms.Cursors.Default
        Me.SegmentLegend.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.SegmentLegend.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SegmentLegend.Location = New System.Drawing.Point(611, 180)
        Me.SegmentLegend.Name = "SegmentLegend"
        Me.SegmentLegend.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SegmentLegend.Size = New System.Drawing.Size(59, 18)
        Me.SegmentLegend.TabIndex = 18
        Me.SegmentLegend.Text = "Segment"
        '
        'ProfileLegend
        '
        Me.ProfileLegend.BackColor = System.Drawing.Color.White
        Me.ProfileLegend.Cursor = System.Windows.Forms.Cursors.Default
        Me.ProfileLegend.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.ProfileLegend.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ProfileLegend.Location = New System.Drawing.Point(611, 162)
        Me.ProfileLegend.Name = "ProfileLegend"
        Me.ProfileLegend.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ProfileLegend.Size = New System.Drawing.Size(53, 14)
        Me.ProfileLegend.TabIndex = 17
        Me.ProfileLegend.Text = "Profile"
        '
        'SelectedLegend
        '
        Me.SelectedLegend.BackColor = System.Drawing.Color.White
        Me.SelectedLegend.Cursor = System.Windows.Forms.Cursors.Default
        Me.SelectedLegend.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.SelectedLegend.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SelectedLegend.Location = New System.Drawing.Point(611, 144)
        Me.SelectedLegend.Name = "SelectedLegend"
        Me.SelectedLegend.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SelectedLegend.Size = New System.Drawing.Size(63, 16)
        Me.SelectedLegend.TabIndex = 16
        Me.SelectedLegend.Text = "Selected"
        '
        'WarnMotion
        '
        Me.WarnMotion.BackColor = System.Drawing.Color.White
        Me.WarnMotion.Cursor = System.Windows.Forms.Cursors.Default
        Me.WarnMotion.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.WarnMotion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.WarnMotion.Location = New System.Drawing.Point(27, 406)
        Me.WarnMotion.Name = "WarnMotion"
        Me.WarnMotion.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.WarnMotion.Size = New System.Drawing.Size(194, 17)
        Me.WarnMotion.TabIndex = 13
        Me.WarnMotion.Text = "More than one motion selected"
        '
        'Segments
        '
        Me.Segments.BackColor = System.Drawing.Color.White
        Me.Segments.Cursor = System.Windows.Forms.Cursors.Default
        Me.Segments.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Segments.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Segments.Location = New System.Drawing.Point(17, 222)
        Me.Segments.Name = "Segments"
        Me.Segments.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Segments.Size = New System.Drawing.Size(92, 15)
        Me.Segments.TabIndex = 11
        Me.Segments.Text = "Segments :"
        '
        'AccelValue
        '
        Me.AccelValue.BackColor = System.Drawing.Color.White
        Me.AccelValue.Cursor = System.Windows.Forms.Cursors.Default
        Me.AccelValue.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.AccelValue.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AccelValue.Location = New System.Drawing.Point(405, 204)
        Me.AccelValue.Name = "AccelValue"
        Me.AccelValue.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AccelValue.Size = New System.Drawing.Size(38, 17)
        Me.AccelValue.TabIndex = 10
        Me.AccelValue.Text = "1.33"
        '
        'SpeedValue
        '
        Me.SpeedValue.BackColor = System.Drawing.Color.White
        Me.SpeedValue.Cursor = System.Windows.Forms.Cursors.Default
        Me.SpeedValue.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.SpeedValue.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SpeedValue.Location = New System.Drawing.Point(135, 204)
        Me.SpeedValue.Name = "SpeedValue"
        Me.SpeedValue.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SpeedValue.Size = New System.Drawing.Size(32, 17)
        Me.SpeedValue.TabIndex = 9
        Me.SpeedValue.Text = "4.5"
        '
        'AccUnit
        '
        Me.AccUnit.BackColor = System.Drawing.Color.White
        Me.AccUnit.Cursor = System.Windows.Forms.Cursors.Default
        Me.AccUnit.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.AccUnit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AccUnit.Location = New System.Drawing.Point(469, 204)
        Me.AccUnit.Name = "AccUnit"
        Me.AccUnit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AccUnit.Size = New System.Drawing.Size(55, 17)
        Me.AccUnit.TabIndex = 8
        Me.AccUnit.Text = "In/Sec^2"
        '
        'VelocityUnit
        '
        Me.VelocityUnit.BackColor = System.Drawing.Color.White
        Me.VelocityUnit.Cursor = System.Windows.Forms.Cursors.Default
        Me.VelocityUnit.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.VelocityUnit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VelocityUnit.Location = New System.Drawing.Point(197, 204)
        Me.VelocityUnit.Name = "VelocityUnit"
        Me.VelocityUnit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VelocityUnit.Size = New System.Drawing.Size(43, 17)
        Me.VelocityUnit.TabIndex = 7
        Me.VelocityUnit.Text = "In/Sec"
        '
        'MaxAccel
        '
        Me.MaxAccel.BackColor = System.Drawing.Color.White
        Me.MaxAccel.Cursor = System.Windows.Forms.Cursors.Default
        Me.MaxAccel.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.MaxAccel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MaxAccel.Location = New System.Drawing.Point(273, 204)
        Me.MaxAccel.Name = "MaxAccel"
        Me.MaxAccel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.MaxAccel.Size = New System.Drawing.Size(103, 17)
        Me.MaxAccel.TabIndex = 6
        Me.MaxAccel.Text = "Max Acceleration"
        '
        'MaxSpeed
        '
        Me.MaxSpeed.BackColor = System.Drawing.Color.White
        Me.MaxSpeed.Cursor = System.Windows.Forms.Cursors.Default
        Me.MaxSpeed.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.MaxSpeed.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MaxSpeed.Location = New System.Drawing.Point(32, 204)
        Me.MaxSpeed.Name = "MaxSpeed"
        Me.MaxSpeed.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.MaxSpeed.Size = New System.Drawing.Size(71, 17)
        Me.MaxSpeed.TabIndex = 5
        Me.MaxSpeed.Text = "Max Speed"
        '
        'grbOptionSelect
        '
        Me.grbOptionSelect.BackColor = System.Drawing.Color.White
        Me.grbOptionSelect.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.grbOptionSelect.ForeColor = System.Drawing.Color.Blue
        Me.grbOptionSelect.Location = New System.Drawing.Point(542, 0)
        Me.grbOptionSelect.Name = "grbOptionSelect"
        Me.grbOptionSelect.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grbOptionSelect.Size = New System.Drawing.Size(135, 203)
        Me.grbOptionSelect.TabIndex = 26
        Me.grbOptionSelect.TabStop = False
        Me.grbOptionSelect.Text = "Select"
        '
        'PopupMenu
        '
        Me.PopupMenu.AutoSize = False
        Me.PopupMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.contextDelete, Me.contextInsert, Me.contextBreak, Me.contextCopy, Me.contextPasteBefore, Me.contextPasteAfter})
        Me.PopupMenu.Name = "PopupMenu"
        Me.PopupMenu.ShowImageMargin = False
        Me.PopupMenu.Size = New System.Drawing.Size(175, 145)
        '
        'contextDelete
        '
        Me.contextDelete.Name = "contextDelete"
        Me.contextDelete.Size = New System.Drawing.Size(211, 22)
        Me.contextDelete.Text = "Delete Segment/Profile"
        '
        'contextInsert
        '
        Me.contextInsert.Name = "contextInsert"
        Me.contextInsert.Size = New System.Drawing.Size(211, 22)
        Me.contextInsert.Text = "Insert Segment/Profile"
        '
        'contextBreak
        '
        Me.contextBreak.Name = "contextBreak"
        Me.contextBreak.Size = New System.Drawing.Size(211, 22)
        Me.contextBreak.Text = "Break Apart Profile"
        '
        'contextCopy
        '
        Me.contextCopy.Name = "contextCopy"
        Me.contextCopy.Size = New System.Drawing.Size(211, 22)
        Me.contextCopy.Text = "Copy Selected Segments"
        '
        'contextPasteBefore
        '
        Me.contextPasteBefore.Name = "contextPasteBefore"
        Me.contextPasteBefore.Size = New System.Drawing.Size(211, 22)
        Me.contextPasteBefore.Text = "Paste Before Selected Segment"
        '
        'contextPasteAfter
        '
        Me.contextPasteAfter.Name = "contextPasteAfter"
        Me.contextPasteAfter.Size = New System.Drawing.Size(211, 22)
        Me.contextPasteAfter.Text = "Paste After All Moves"
        '
        'AllAdvPrf
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(694, 425)
        Me.ControlBox = False
        Me.Controls.Add(Me.AddDwell)
        Me.Controls.Add(Me.PrData)
        Me.Controls.Add(Me.EditMotion)
        Me.Controls.Add(Me.EditLoad)
        Me.Controls.Add(Me.AddSegment)
        Me.Controls.Add(Me.AddVel)
        Me.Controls.Add(Me.Profile)
        Me.Controls.Add(Me.TestProfile)
        Me.Controls.Add(Me.Line3)
        Me.Controls.Add(Me.Line2)
        Me.Controls.Add(Me.Line1)
        Me.Controls.Add(Me.SegmentLegend)
        Me.Controls.Add(Me.ProfileLegend)
        Me.Controls.Add(Me.SelectedLegend)
        Me.Controls.Add(Me.WarnMotion)
        Me.Controls.Add(Me.Segments)
        Me.Controls.Add(Me.AccelValue)
        Me.Controls.Add(Me.SpeedValue)
        Me.Controls.Add(Me.AccUnit)
        Me.Controls.Add(Me.VelocityUnit)
        Me.Controls.Add(Me.MaxAccel)
        Me.Controls.Add(Me.MaxSpeed)
        Me.Controls.Add(Me.grbOptionSelect)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(18, 130)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AllAdvPrf"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Motion Profile"
        CType(Me.Profile, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PopupMenu.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents grbOptionSelect As System.Windows.Forms.GroupBox
    Friend WithEvents PopupMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents contextDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents contextInsert As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents contextBreak As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents contextCopy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents contextPasteBefore As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents contextPasteAfter As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpProviderFenlenex As System.Windows.Forms.HelpProvider
#End Region
End Class
