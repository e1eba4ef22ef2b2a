<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class AllAddSeg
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
    Public WithEvents UsePrevious As System.Windows.Forms.RadioButton
    Public WithEvents EditPrevious As System.Windows.Forms.RadioButton
    Public WithEvents LoadFrame As System.Windows.Forms.GroupBox
	Public WithEvents SegChar As System.Windows.Forms.ComboBox
	Public WithEvents Cancel As System.Windows.Forms.Button
	Public WithEvents Done As System.Windows.Forms.Button
	Public WithEvents DistanceDenotes As System.Windows.Forms.Label
	Public WithEvents PositiveMessage As System.Windows.Forms.Label
    Public WithEvents _VelocityUnit_1 As System.Windows.Forms.Label
    Public WithEvents PrevVelocity As System.Windows.Forms.Label
    Public WithEvents AccDecUnit As System.Windows.Forms.Label
    Public WithEvents LengthUnit As System.Windows.Forms.Label
    Public WithEvents _VelocityUnit_0 As System.Windows.Forms.Label
    Public WithEvents TimeUnit As System.Windows.Forms.Label
    Public WithEvents PreviousMotion As System.Windows.Forms.Label
    Public WithEvents PickKnown As System.Windows.Forms.Label
    Public WithEvents DTlbl As System.Windows.Forms.Label
    Public WithEvents ADlbl As System.Windows.Forms.Label
    Public WithEvents FVlbl As System.Windows.Forms.Label
    Public WithEvents ETlbl As System.Windows.Forms.Label
    Public WithEvents VelocityUnit As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Friend WithEvents ElapsedTime As System.Windows.Forms.TextBox
    Friend WithEvents FinalVel As System.Windows.Forms.TextBox
    Friend WithEvents FinalDist As System.Windows.Forms.TextBox
    Friend WithEvents AccDecel As System.Windows.Forms.TextBox
    Public WithEvents grbAddEditSegment As System.Windows.Forms.GroupBox
    Friend WithEvents HelpProviderFenlenex As System.Windows.Forms.HelpProvider
#End Region
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AllAddSeg))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.UsePrevious = New System.Windows.Forms.RadioButton
        Me.EditPrevious = New System.Windows.Forms.RadioButton
        Me.SegChar = New System.Windows.Forms.ComboBox
        Me.Cancel = New System.Windows.Forms.Button
        Me.Done = New System.Windows.Forms.Button
        Me.ElapsedTime = New System.Windows.Forms.TextBox
        Me.FinalVel = New System.Windows.Forms.TextBox
        Me.FinalDist = New System.Windows.Forms.TextBox
        Me.AccDecel = New System.Windows.Forms.TextBox
        Me.LoadFrame = New System.Windows.Forms.GroupBox
        Me.DistanceDenotes = New System.Windows.Forms.Label
        Me.PositiveMessage = New System.Windows.Forms.Label
        Me._VelocityUnit_1 = New System.Windows.Forms.Label
        Me.PrevVelocity = New System.Windows.Forms.Label
        Me.AccDecUnit = New System.Windows.Forms.Label
        Me.LengthUnit = New System.Windows.Forms.Label
        Me._VelocityUnit_0 = New System.Windows.Forms.Label
        Me.TimeUnit = New System.Windows.Forms.Label
        Me.PreviousMotion = New System.Windows.Forms.Label
        Me.PickKnown = New System.Windows.Forms.Label
        Me.DTlbl = New System.Windows.Forms.Label
        Me.ADlbl = New System.Windows.Forms.Label
        Me.FVlbl = New System.Windows.Forms.Label
        Me.ETlbl = New System.Windows.Forms.Label
        Me.VelocityUnit = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.grbAddEditSegment = New System.Windows.Forms.GroupBox
        Me.LoadFrame.SuspendLayout()
        CType(Me.VelocityUnit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UsePrevious
        '
        Me.UsePrevious.BackColor = System.Drawing.Color.White
        Me.UsePrevious.Checked = True
        Me.UsePrevious.Cursor = System.Windows.Forms.Cursors.Default
        Me.UsePrevious.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.UsePrevious.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UsePrevious.Location = New System.Drawing.Point(13, 18)
        Me.UsePrevious.Name = "UsePrevious"
        Me.UsePrevious.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UsePrevious.Size = New System.Drawing.Size(145, 38)
        Me.UsePrevious.TabIndex = 5
        Me.UsePrevious.TabStop = True
        Me.UsePrevious.Text = "Use Existing Loads and Forces"
        Me.ToolTip1.SetToolTip(Me.UsePrevious, "If a previous motion exists the motion will utilize its loads and forces")
        Me.UsePrevious.UseVisualStyleBackColor = False
        '
        'EditPrevious
        '
        Me.EditPrevious.BackColor = System.Drawing.Color.White
        Me.EditPrevious.Cursor = System.Windows.Forms.Cursors.Default
        Me.EditPrevious.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.EditPrevious.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EditPrevious.Location = New System.Drawing.Point(13, 54)
        Me.EditPrevious.Name = "EditPrevious"
        Me.EditPrevious.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EditPrevious.Size = New System.Drawing.Size(145, 36)
        Me.EditPrevious.TabIndex = 6
        Me.EditPrevious.TabStop = True
        Me.EditPrevious.Text = "Edit Load and Forces"
        Me.ToolTip1.SetToolTip(Me.EditPrevious, "Edit or add loads from previous move")
        Me.EditPrevious.UseVisualStyleBackColor = False
        '
        'SegChar
        '
        Me.SegChar.BackColor = System.Drawing.Color.White
        Me.SegChar.Cursor = System.Windows.Forms.Cursors.Default
        Me.SegChar.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SegChar.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.SegChar.ForeColor = System.Drawing.SystemColors.WindowText
        Me.SegChar.Items.AddRange(New Object() {"Time and Accel/Decel", "Time and Distance", "Time and Velocity", "Velocity and Distance", "Accel/Decel and Velocity"})
        Me.SegChar.Location = New System.Drawing.Point(199, 12)
        Me.SegChar.Name = "SegChar"
        Me.SegChar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SegChar.Size = New System.Drawing.Size(226, 21)
        Me.SegChar.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.SegChar, "Two elements can define a line")
        '
        'Cancel
        '
        Me.Cancel.BackColor = System.Drawing.Color.LightGray
        Me.Cancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Cancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Cancel.Location = New System.Drawing.Point(350, 207)
        Me.Cancel.Name = "Cancel"
        Me.Cancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Cancel.Size = New System.Drawing.Size(75, 35)
        Me.Cancel.TabIndex = 7
        Me.Cancel.Text = "&CANCEL"
        Me.ToolTip1.SetToolTip(Me.Cancel, "Cancel")
        Me.Cancel.UseVisualStyleBackColor = False
        '
        'Done
        '
        Me.Done.BackColor = System.Drawing.Color.LightGray
        Me.Done.Cursor = System.Windows.Forms.Cursors.Default
        Me.Done.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Done.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Done.Location = New System.Drawing.Point(265, 207)
        Me.Done.Name = "Done"
        Me.Done.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Done.Size = New System.Drawing.Size(75, 35)
        Me.Done.TabIndex = 6
        Me.Done.Text = "&DONE"
        Me.ToolTip1.SetToolTip(Me.Done, "Done")
        Me.Done.UseVisualStyleBackColor = False
        '
        'ElapsedTime
        '
        Me.ElapsedTime.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.ElapsedTime.Location = New System.Drawing.Point(142, 57)
        Me.ElapsedTime.MaxLength = 40
        Me.ElapsedTime.Name = "ElapsedTime"
        Me.ElapsedTime.ShortcutsEnabled = False
        Me.ElapsedTime.Size = New System.Drawing.Size(60, 20)
        Me.ElapsedTime.TabIndex = 1
        Me.ElapsedTime.Text = "0.000"
        Me.ToolTip1.SetToolTip(Me.ElapsedTime, "Time to make this single move")
        '
        'FinalVel
        '
        Me.FinalVel.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.FinalVel.Location = New System.Drawing.Point(142, 83)
        Me.FinalVel.MaxLength = 40
        Me.FinalVel.Name = "FinalVel"
        Me.FinalVel.ShortcutsEnabled = False
        Me.FinalVel.Size = New System.Drawing.Size(60, 20)
        Me.FinalVel.TabIndex = 2
        Me.FinalVel.Text = "0.000"
        Me.ToolTip1.SetToolTip(Me.FinalVel, "Velocity when this move is done")
        '
        'FinalDist
        '
        Me.FinalDist.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.FinalDist.Location = New System.Drawing.Point(142, 109)
        Me.FinalDist.MaxLength = 40
        Me.FinalDist.Name = "FinalDist"
        Me.FinalDist.ShortcutsEnabled = False
        Me.FinalDist.Size = New System.Drawing.Size(60, 20)
        Me.FinalDist.TabIndex = 3
        Me.FinalDist.Text = "0.000"
        Me.ToolTip1.SetToolTip(Me.FinalDist, "Distance moved during this move")
        '
        'AccDecel
        '
        Me.AccDecel.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.AccDecel.Location = New System.Drawing.Point(142, 135)
        Me.AccDecel.MaxLength = 40
        Me.AccDecel.Name = "AccDecel"
        Me.AccDecel.ShortcutsEnabled = False
        Me.AccDecel.Size = New System.Drawing.Size(60, 20)
        Me.AccDecel.TabIndex = 4
        Me.AccDecel.Text = "0.000"
        Me.ToolTip1.SetToolTip(Me.AccDecel, "Acceleration or deceleration for this move")
        '
        'LoadFrame
        '
        Me.LoadFrame.BackColor = System.Drawing.Color.White
        Me.LoadFrame.Controls.Add(Me.UsePrevious)
        Me.LoadFrame.Controls.Add(Me.EditPrevious)
        Me.LoadFrame.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.LoadFrame.ForeColor = System.Drawing.Color.Blue
        Me.LoadFrame.Location = New System.Drawing.Point(248, 57)
        Me.LoadFrame.Name = "LoadFrame"
        Me.LoadFrame.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LoadFrame.Size = New System.Drawing.Size(167, 98)
        Me.LoadFrame.TabIndex = 14
        Me.LoadFrame.TabStop = False
        Me.LoadFrame.Text = "Loads and Forces"
        '
        'DistanceDenotes
        '
        Me.DistanceDenotes.BackColor = System.Drawing.Color.White
        Me.DistanceDenotes.Cursor = System.Windows.Forms.Cursors.Default
        Me.DistanceDenotes.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.DistanceDenotes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DistanceDenotes.Location = New System.Drawing.Point(5, 193)
        Me.DistanceDenotes.Name = "DistanceDenotes"
        Me.DistanceDenotes.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DistanceDenotes.Size = New System.Drawing.Size(312, 15)
        Me.DistanceDenotes.TabIndex = 23
        Me.DistanceDenotes.Text = "Positive Distance denotes away from the motor"
        '
        'PositiveMessage
        '
        Me.PositiveMessage.BackColor = System.Drawing.Color.White
        Me.PositiveMessage.Cursor = System.Windows.Forms.Cursors.Default
        Me.PositiveMessage.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.PositiveMessage.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PositiveMessage.Location = New System.Drawing.Point(5, 173)
        Me.PositiveMessage.Name = "PositiveMessage"
        Me.PositiveMessage.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PositiveMessage.Size = New System.Drawing.Size(321, 18)
        Me.PositiveMessage.TabIndex = 22
        Me.PositiveMessage.Text = "Except for time, positive and negative signs will denote direction"
        '
        '_VelocityUnit_1
        '
        Me._VelocityUnit_1.BackColor = System.Drawing.Color.White
        Me._VelocityUnit_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._VelocityUnit_1.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me._VelocityUnit_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VelocityUnit.SetIndex(Me._VelocityUnit_1, CType(1, Short))
        Me._VelocityUnit_1.Location = New System.Drawing.Point(214, 213)
        Me._VelocityUnit_1.Name = "_VelocityUnit_1"
        Me._VelocityUnit_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._VelocityUnit_1.Size = New System.Drawing.Size(34, 16)
        Me._VelocityUnit_1.TabIndex = 21
        Me._VelocityUnit_1.Text = "in/s"
        '
        'PrevVelocity
        '
        Me.PrevVelocity.BackColor = System.Drawing.Color.White
        Me.PrevVelocity.Cursor = System.Windows.Forms.Cursors.Default
        Me.PrevVelocity.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.PrevVelocity.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PrevVelocity.Location = New System.Drawing.Point(169, 214)
        Me.PrevVelocity.Name = "PrevVelocity"
        Me.PrevVelocity.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PrevVelocity.Size = New System.Drawing.Size(40, 14)
        Me.PrevVelocity.TabIndex = 20
        Me.PrevVelocity.Text = "0.000"
        '
        'AccDecUnit
        '
        Me.AccDecUnit.BackColor = System.Drawing.Color.White
        Me.AccDecUnit.Cursor = System.Windows.Forms.Cursors.Default
        Me.AccDecUnit.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.AccDecUnit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AccDecUnit.Location = New System.Drawing.Point(208, 137)
        Me.AccDecUnit.Name = "AccDecUnit"
        Me.AccDecUnit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AccDecUnit.Size = New System.Drawing.Size(47, 14)
        Me.AccDecUnit.TabIndex = 19
        Me.AccDecUnit.Text = "in/s^2"
        '
        'LengthUnit
        '
        Me.LengthUnit.BackColor = System.Drawing.Color.White
        Me.LengthUnit.Cursor = System.Windows.Forms.Cursors.Default
        Me.LengthUnit.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.LengthUnit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LengthUnit.Location = New System.Drawing.Point(208, 111)
        Me.LengthUnit.Name = "LengthUnit"
        Me.LengthUnit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LengthUnit.Size = New System.Drawing.Size(41, 16)
        Me.LengthUnit.TabIndex = 18
        Me.LengthUnit.Text = "in"
        '
        '_VelocityUnit_0
        '
        Me._VelocityUnit_0.BackColor = System.Drawing.Color.White
        Me._VelocityUnit_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._VelocityUnit_0.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me._VelocityUnit_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VelocityUnit.SetIndex(Me._VelocityUnit_0, CType(0, Short))
        Me._VelocityUnit_0.Location = New System.Drawing.Point(208, 85)
        Me._VelocityUnit_0.Name = "_VelocityUnit_0"
        Me._VelocityUnit_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._VelocityUnit_0.Size = New System.Drawing.Size(45, 16)
        Me._VelocityUnit_0.TabIndex = 17
        Me._VelocityUnit_0.Text = "in/s"
        '
        'TimeUnit
        '
        Me.TimeUnit.BackColor = System.Drawing.Color.White
        Me.TimeUnit.Cursor = System.Windows.Forms.Cursors.Default
        Me.TimeUnit.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.TimeUnit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TimeUnit.Location = New System.Drawing.Point(208, 59)
        Me.TimeUnit.Name = "TimeUnit"
        Me.TimeUnit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TimeUnit.Size = New System.Drawing.Size(40, 14)
        Me.TimeUnit.TabIndex = 16
        Me.TimeUnit.Text = "sec"
        '
        'PreviousMotion
        '
        Me.PreviousMotion.BackColor = System.Drawing.Color.White
        Me.PreviousMotion.Cursor = System.Windows.Forms.Cursors.Default
        Me.PreviousMotion.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.PreviousMotion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PreviousMotion.Location = New System.Drawing.Point(5, 213)
        Me.PreviousMotion.Name = "PreviousMotion"
        Me.PreviousMotion.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PreviousMotion.Size = New System.Drawing.Size(171, 17)
        Me.PreviousMotion.TabIndex = 15
        Me.PreviousMotion.Text = "Previous Motion's Final Velocity"
        '
        'PickKnown
        '
        Me.PickKnown.AutoSize = True
        Me.PickKnown.BackColor = System.Drawing.Color.White
        Me.PickKnown.Cursor = System.Windows.Forms.Cursors.Default
        Me.PickKnown.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.PickKnown.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PickKnown.Location = New System.Drawing.Point(5, 15)
        Me.PickKnown.Name = "PickKnown"
        Me.PickKnown.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PickKnown.Size = New System.Drawing.Size(179, 13)
        Me.PickKnown.TabIndex = 13
        Me.PickKnown.Text = "Pick Known Segment Characteristics"
        '
        'DTlbl
        '
        Me.DTlbl.AutoSize = True
        Me.DTlbl.BackColor = System.Drawing.Color.White
        Me.DTlbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.DTlbl.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.DTlbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DTlbl.Location = New System.Drawing.Point(24, 111)
        Me.DTlbl.Name = "DTlbl"
        Me.DTlbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DTlbl.Size = New System.Drawing.Size(93, 13)
        Me.DTlbl.TabIndex = 10
        Me.DTlbl.Text = "Distance Traveled"
        '
        'ADlbl
        '
        Me.ADlbl.AutoSize = True
        Me.ADlbl.BackColor = System.Drawing.Color.White
        Me.ADlbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.ADlbl.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.ADlbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ADlbl.Location = New System.Drawing.Point(24, 137)
        Me.ADlbl.Name = "ADlbl"
        Me.ADlbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ADlbl.Size = New System.Drawing.Size(62, 13)
        Me.ADlbl.TabIndex = 9
        Me.ADlbl.Text = "Accel/Decel"
        '
        'FVlbl
        '
        Me.FVlbl.AutoSize = True
        Me.FVlbl.BackColor = System.Drawing.Color.White
        Me.FVlbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.FVlbl.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.FVlbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FVlbl.Location = New System.Drawing.Point(24, 85)
        Me.FVlbl.Name = "FVlbl"
        Me.FVlbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FVlbl.Size = New System.Drawing.Size(69, 13)
        Me.FVlbl.TabIndex = 8
        Me.FVlbl.Text = "Final Velocity"
        '
        'ETlbl
        '
        Me.ETlbl.AutoSize = True
        Me.ETlbl.BackColor = System.Drawing.Color.White
        Me.ETlbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.ETlbl.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.ETlbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ETlbl.Location = New System.Drawing.Point(24, 59)
        Me.ETlbl.Name = "ETlbl"
        Me.ETlbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ETlbl.Size = New System.Drawing.Size(69, 13)
        Me.ETlbl.TabIndex = 7
        Me.ETlbl.Text = "Elapsed Time"
        '
        'grbAddEditSegment
        '
        Me.grbAddEditSegment.BackColor = System.Drawing.Color.White
        Me.grbAddEditSegment.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.grbAddEditSegment.ForeColor = System.Drawing.Color.Blue
        Me.grbAddEditSegment.Location = New System.Drawing.Point(8, 40)
        Me.grbAddEditSegment.Name = "grbAddEditSegment"
        Me.grbAddEditSegment.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grbAddEditSegment.Size = New System.Drawing.Size(417, 124)
        Me.grbAddEditSegment.TabIndex = 43
        Me.grbAddEditSegment.TabStop = False
        Me.grbAddEditSegment.Text = "Select"
        '
        'AllAddSeg
        '
        Me.AcceptButton = Me.Done
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.Cancel
        Me.ClientSize = New System.Drawing.Size(430, 248)
        Me.ControlBox = False
        Me.Controls.Add(Me.AccDecel)
        Me.Controls.Add(Me.FinalDist)
        Me.Controls.Add(Me.FinalVel)
        Me.Controls.Add(Me.ElapsedTime)
        Me.Controls.Add(Me.LoadFrame)
        Me.Controls.Add(Me.SegChar)
        Me.Controls.Add(Me.Cancel)
        Me.Controls.Add(Me.Done)
        Me.Controls.Add(Me.DistanceDenotes)
        Me.Controls.Add(Me.PositiveMessage)
        Me.Controls.Add(Me._VelocityUnit_1)
        Me.Controls.Add(Me.PrevVelocity)
        Me.Controls.Add(Me.AccDecUnit)
        Me.Controls.Add(Me.LengthUnit)
        Me.Controls.Add(Me._VelocityUnit_0)
        Me.Controls.Add(Me.TimeUnit)
        Me.Controls.Add(Me.PreviousMotion)
        Me.Controls.Add(Me.PickKnown)
        Me.Controls.Add(Me.DTlbl)
        Me.Controls.Add(Me.ADlbl)
        Me.Controls.Add(Me.FVlbl)
        Me.Controls.Add(Me.ETlbl)
        Me.Controls.Add(Me.grbAddEditSegment)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AllAddSeg"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Add/Edit Segment"
        Me.LoadFrame.ResumeLayout(False)
        CType(Me.VelocityUnit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
