<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InsertWhat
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
	Public WithEvents optProfile As System.Windows.Forms.RadioButton
	Public WithEvents optSegment As System.Windows.Forms.RadioButton
	Public WithEvents optDwell As System.Windows.Forms.RadioButton
	Public WithEvents InsertFrame As System.Windows.Forms.GroupBox
	Public WithEvents Done As System.Windows.Forms.Button
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.InsertFrame = New System.Windows.Forms.GroupBox
		Me.optProfile = New System.Windows.Forms.RadioButton
		Me.optSegment = New System.Windows.Forms.RadioButton
		Me.optDwell = New System.Windows.Forms.RadioButton
		Me.Done = New System.Windows.Forms.Button
		Me.InsertFrame.SuspendLayout()
		Me.SuspendLayout()
		'
		'optProfile
		'
		Me.optProfile.BackColor = System.Drawing.Color.White
		Me.optProfile.Checked = True
		Me.optProfile.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me.optProfile.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optProfile.Location = New System.Drawing.Point(16, 22)
		Me.optProfile.Name = "optProfile"
		Me.optProfile.Size = New System.Drawing.Size(200, 20)
		Me.optProfile.TabIndex = 0
		Me.optProfile.TabStop = True
		Me.optProfile.Text = "Velocity Profile"
		Me.optProfile.UseVisualStyleBackColor = False
		'
		'optSegment
		'
		Me.optSegment.BackColor = System.Drawing.Color.White
		Me.optSegment.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me.optSegment.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optSegment.Location = New System.Drawing.Point(16, 46)
		Me.optSegment.Name = "optSegment"
		Me.optSegment.Size = New System.Drawing.Size(200, 20)
		Me.optSegment.TabIndex = 1
		Me.optSegment.Text = "Segment"
		Me.optSegment.UseVisualStyleBackColor = False
		'
		'optDwell
		'
		Me.optDwell.BackColor = System.Drawing.Color.White
		Me.optDwell.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me.optDwell.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optDwell.Location = New System.Drawing.Point(16, 70)
		Me.optDwell.Name = "optDwell"
		Me.optDwell.Size = New System.Drawing.Size(200, 20)
		Me.optDwell.TabIndex = 2
		Me.optDwell.Text = "Dwell Time"
		Me.optDwell.UseVisualStyleBackColor = False
		'
		'InsertFrame
		'
		Me.InsertFrame.BackColor = System.Drawing.Color.White
		Me.InsertFrame.Controls.Add(Me.optProfile)
		Me.InsertFrame.Controls.Add(Me.optSegment)
		Me.InsertFrame.Controls.Add(Me.optDwell)
		Me.InsertFrame.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
		Me.InsertFrame.ForeColor = System.Drawing.Color.Blue
		Me.InsertFrame.Location = New System.Drawing.Point(12, 10)
		Me.InsertFrame.Name = "InsertFrame"
		Me.InsertFrame.Size = New System.Drawing.Size(230, 102)
		Me.InsertFrame.TabIndex = 0
		Me.InsertFrame.TabStop = False
		Me.InsertFrame.Text = "Insert Which Motion?"
		'
		'Done
		'
		Me.Done.BackColor = System.Drawing.Color.LightGray
		Me.Done.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
		Me.Done.Location = New System.Drawing.Point(167, 122)
		Me.Done.Name = "Done"
		Me.Done.Size = New System.Drawing.Size(75, 35)
		Me.Done.TabIndex = 1
		Me.Done.Text = "&INSERT"
		Me.ToolTip1.SetToolTip(Me.Done, "Insert")
		Me.Done.UseVisualStyleBackColor = False
		'
		'InsertWhat
		'
		Me.AcceptButton = Me.Done
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.White
		Me.ClientSize = New System.Drawing.Size(254, 190)
		Me.ControlBox = False
		Me.Controls.Add(Me.InsertFrame)
		Me.Controls.Add(Me.Done)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Location = New System.Drawing.Point(300, 200)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "InsertWhat"
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "Insert"
		Me.InsertFrame.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents HelpProviderFenlenex As System.Windows.Forms.HelpProvider
#End Region
End Class
