<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class AllDwell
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
	Public WithEvents Done As System.Windows.Forms.Button
	Public WithEvents Cancel As System.Windows.Forms.Button
	Public WithEvents EditPrevious As System.Windows.Forms.RadioButton
	Public WithEvents UsePrevious As System.Windows.Forms.RadioButton
	Public WithEvents LoadFrame As System.Windows.Forms.GroupBox
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents DwellTimelbl As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AllDwell))
Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
Me.UsePrevious = New System.Windows.Forms.RadioButton
Me.Done = New System.Windows.Forms.Button
Me.Cancel = New System.Windows.Forms.Button
Me.DwellTime = New System.Windows.Forms.TextBox
Me.LoadFrame = New System.Windows.Forms.GroupBox
Me.EditPrevious = New System.Windows.Forms.RadioButton
Me.Label2 = New System.Windows.Forms.Label
Me.DwellTimelbl = New System.Windows.Forms.Label
Me.LoadFrame.SuspendLayout()
Me.SuspendLayout()
'
'UsePrevious
'
Me.UsePrevious.BackColor = System.Drawing.Color.White
Me.UsePrevious.Checked = True
Me.UsePrevious.Cursor = System.Windows.Forms.Cursors.Default
Me.UsePrevious.Font = New System.Drawing.Font("Tahoma", 8!)
Me.UsePrevious.ForeColor = System.Drawing.SystemColors.ControlText
Me.UsePrevious.Location = New System.Drawing.Point(13, 18)
Me.UsePrevious.Name = "UsePrevious"
Me.UsePrevious.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.UsePrevious.Size = New System.Drawing.Size(190, 30)
Me.UsePrevious.TabIndex = 1
Me.UsePrevious.TabStop = True
Me.UsePrevious.Text = "Use Existing Loads and Forces"
Me.ToolTip1.SetToolTip(Me.UsePrevious, "User previous motion's load and forces")
Me.UsePrevious.UseVisualStyleBackColor = False
'
'Done
'
Me.Done.BackColor = System.Drawing.Color.LightGray
Me.Done.Cursor = System.Windows.Forms.Cursors.Default
Me.Done.Font = New System.Drawing.Font("Tahoma", 8!, System.Drawing.FontStyle.Bold)
Me.Done.ForeColor = System.Drawing.SystemColors.ControlText
Me.Done.Location = New System.Drawing.Point(136, 133)
Me.Done.Name = "Done"
Me.Done.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.Done.Size = New System.Drawing.Size(75, 35)
Me.Done.TabIndex = 3
Me.Done.Text = "&DONE"
Me.ToolTip1.SetToolTip(Me.Done, "Done")
Me.Done.UseVisualStyleBackColor = False
'
'Cancel
'
Me.Cancel.BackColor = System.Drawing.Color.LightGray
Me.Cancel.Cursor = System.Windows.Forms.Cursors.Default
Me.Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
Me.Cancel.Font = New System.Drawing.Font("Tahoma", 8!, System.Drawing.FontStyle.Bold)
Me.Cancel.ForeColor = System.Drawing.SystemColors.ControlText
Me.Cancel.Location = New System.Drawing.Point(217, 133)
Me.Cancel.Name = "Cancel"
Me.Cancel.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.Cancel.Size = New System.Drawing.Size(75, 35)
Me.Cancel.TabIndex = 2
Me.Cancel.Text = "&CANCEL"
Me.ToolTip1.SetToolTip(Me.Cancel, "Cancel")
Me.Cancel.UseVisualStyleBackColor = False
'
'DwellTime
'
Me.DwellTime.Font = New System.Drawing.Font("Tahoma", 8!)
Me.DwellTime.Location = New System.Drawing.Point(91, 14)
Me.DwellTime.MaxLength = 40
Me.DwellTime.Name = "DwellTime"
Me.DwellTime.ShortcutsEnabled = False
Me.DwellTime.Size = New System.Drawing.Size(60, 20)
Me.DwellTime.TabIndex = 0
Me.DwellTime.Text = "0.000"
Me.ToolTip1.SetToolTip(Me.DwellTime, "Dwell Time")
'
'LoadFrame
'
Me.LoadFrame.BackColor = System.Drawing.Color.White
Me.LoadFrame.Controls.Add(Me.EditPrevious)
Me.LoadFrame.Controls.Add(Me.UsePrevious)
Me.LoadFrame.Font = New System.Drawing.Font("Tahoma", 8!, System.Drawing.FontStyle.Bold)
Me.LoadFrame.ForeColor = System.Drawing.Color.Blue
Me.LoadFrame.Location = New System.Drawing.Point(12, 39)
Me.LoadFrame.Name = "LoadFrame"
Me.LoadFrame.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.LoadFrame.Size = New System.Drawing.Size(280, 90)
Me.LoadFrame.TabIndex = 3
Me.LoadFrame.TabStop = False
Me.LoadFrame.Text = "Loads and Forces"
'
'EditPrevious
'
Me.EditPrevious.BackColor = System.Drawing.Color.White
Me.EditPrevious.Cursor = System.Windows.Forms.Cursors.Default
Me.EditPrevious.Font = New System.Drawing.Font("Tahoma", 8!)
Me.EditPrevious.ForeColor = System.Drawing.SystemColors.ControlText
Me.EditPrevious.Location = New System.Drawing.Point(13, 49)
Me.EditPrevious.Name = "EditPrevious"
Me.EditPrevious.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.EditPrevious.Size = New System.Drawing.Size(169, 36)
Me.EditPrevious.TabIndex = 3
Me.EditPrevious.TabStop = True
Me.EditPrevious.Text = "Edit Load and Forces"
Me.EditPrevious.UseVisualStyleBackColor = False
'
'Label2
'
Me.Label2.AutoSize = True
Me.Label2.BackColor = System.Drawing.Color.White
Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
Me.Label2.Font = New System.Drawing.Font("Tahoma", 8!)
Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
Me.Label2.Location = New System.Drawing.Point(156, 16)
Me.Label2.Name = "Label2"
Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.Label2.Size = New System.Drawing.Size(23, 13)
Me.Label2.TabIndex = 2
Me.Label2.Text = "sec"
'
'DwellTimelbl
'
Me.DwellTimelbl.BackColor = System.Drawing.Color.White
Me.DwellTimelbl.Cursor = System.Windows.Forms.Cursors.Default
Me.DwellTimelbl.Font = New System.Drawing.Font("Tahoma", 8!)
Me.DwellTimelbl.ForeColor = System.Drawing.SystemColors.ControlText
Me.DwellTimelbl.Location = New System.Drawing.Point(9, 16)
Me.DwellTimelbl.Name = "DwellTimelbl"
Me.DwellTimelbl.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.DwellTimelbl.Size = New System.Drawing.Size(80, 14)
Me.DwellTimelbl.TabIndex = 0
Me.DwellTimelbl.Text = "Dwell Time"
'
'AllDwell
'
Me.AcceptButton = Me.Done
Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 14!)
Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
Me.BackColor = System.Drawing.Color.White
Me.CancelButton = Me.Cancel
Me.ClientSize = New System.Drawing.Size(304, 171)
Me.ControlBox = False
Me.Controls.Add(Me.DwellTime)
Me.Controls.Add(Me.Done)
Me.Controls.Add(Me.Cancel)
Me.Controls.Add(Me.LoadFrame)
Me.Controls.Add(Me.Label2)
Me.Controls.Add(Me.DwellTimelbl)
Me.Cursor = System.Windows.Forms.Cursors.Default
Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
Me.Location = New System.Drawing.Point(3, 22)
Me.MaximizeBox = False
Me.MinimizeBox = False
Me.Name = "AllDwell"
Me.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.ShowInTaskbar = False
Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
Me.Text = "Add/Edit Dwell"
Me.LoadFrame.ResumeLayout(False)
Me.ResumeLayout(False)
Me.PerformLayout()

End Sub
	Friend WithEvents DwellTime As System.Windows.Forms.TextBox
	Friend WithEvents HelpProviderFenlenex As System.Windows.Forms.HelpProvider
#End Region 
End Class
