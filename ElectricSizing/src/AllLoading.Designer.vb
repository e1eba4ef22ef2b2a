<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class AllLoading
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
	Public WithEvents ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents Done As System.Windows.Forms.Button
	Public WithEvents EditIt As System.Windows.Forms.Button
	Public WithEvents DeleteIt As System.Windows.Forms.Button
	Public WithEvents AddForce As System.Windows.Forms.Button
	Public WithEvents AddLoad As System.Windows.Forms.Button
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AllLoading))
		Me.EditIt = New System.Windows.Forms.Button()
		Me.DeleteIt = New System.Windows.Forms.Button()
		Me.AddForce = New System.Windows.Forms.Button()
		Me.AddLoad = New System.Windows.Forms.Button()
		Me.Done = New System.Windows.Forms.Button()
		Me.grbOptionSelect = New System.Windows.Forms.GroupBox()
		Me.Degrees = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.InclineRod = New System.Windows.Forms.TextBox()
		Me.ActuatorTilt = New System.Windows.Forms.TextBox()
		Me.Incline = New System.Windows.Forms.TextBox()
		Me._Degrees_1 = New System.Windows.Forms.Label()
		Me._Degrees_0 = New System.Windows.Forms.Label()
		Me.Image2 = New System.Windows.Forms.PictureBox()
		Me.Image1 = New System.Windows.Forms.PictureBox()
		Me.RSAMotorUp = New System.Windows.Forms.PictureBox()
		Me.OtherRod = New System.Windows.Forms.GroupBox()
		Me._Degrees_2 = New System.Windows.Forms.Label()
		Me.RSAMotorDown = New System.Windows.Forms.PictureBox()
		Me.Other = New System.Windows.Forms.GroupBox()
		Me.Loads = New System.Windows.Forms.ListView()
		Me.grbOptionSelect.SuspendLayout()
		CType(Me.Degrees, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Image2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Image1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.RSAMotorUp, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.OtherRod.SuspendLayout()
		CType(Me.RSAMotorDown, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.Other.SuspendLayout()
		Me.SuspendLayout()
		'
		'EditIt
		'
		Me.EditIt.BackColor = System.Drawing.Color.LightGray
		Me.EditIt.Cursor = System.Windows.Forms.Cursors.Default
		Me.EditIt.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
		Me.EditIt.ForeColor = System.Drawing.SystemColors.ControlText
		Me.EditIt.Location = New System.Drawing.Point(315, 23)
		Me.EditIt.Name = "EditIt"
		Me.EditIt.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EditIt.Size = New System.Drawing.Size(140, 35)
		Me.EditIt.TabIndex = 2
		Me.EditIt.Text = "&EDIT"
		Me.EditIt.UseVisualStyleBackColor = False
		'
		'DeleteIt
		'
		Me.DeleteIt.BackColor = System.Drawing.Color.LightGray
		Me.DeleteIt.Cursor = System.Windows.Forms.Cursors.Default
		Me.DeleteIt.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
		Me.DeleteIt.ForeColor = System.Drawing.SystemColors.ControlText
		Me.DeleteIt.Location = New System.Drawing.Point(464, 23)
		Me.DeleteIt.Name = "DeleteIt"
		Me.DeleteIt.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.DeleteIt.Size = New System.Drawing.Size(140, 35)
		Me.DeleteIt.TabIndex = 3
		Me.DeleteIt.Text = "&DELETE"
		Me.DeleteIt.UseVisualStyleBackColor = False
		'
		'AddForce
		'
		Me.AddForce.BackColor = System.Drawing.Color.LightGray
		Me.AddForce.Cursor = System.Windows.Forms.Cursors.Default
		Me.AddForce.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
		Me.AddForce.ForeColor = System.Drawing.SystemColors.ControlText
		Me.AddForce.Location = New System.Drawing.Point(159, 16)
		Me.AddForce.Name = "AddForce"
		Me.AddForce.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.AddForce.Size = New System.Drawing.Size(140, 35)
		Me.AddForce.TabIndex = 1
		Me.AddForce.Text = "ADD &FORCE ELEMENT"
		Me.AddForce.UseVisualStyleBackColor = False
		'
		'AddLoad
		'
		Me.AddLoad.BackColor = System.Drawing.Color.LightGray
		Me.AddLoad.Cursor = System.Windows.Forms.Cursors.Default
		Me.AddLoad.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
		Me.AddLoad.ForeColor = System.Drawing.SystemColors.ControlText
		Me.AddLoad.Location = New System.Drawing.Point(11, 16)
		Me.AddLoad.Name = "AddLoad"
		Me.AddLoad.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.AddLoad.Size = New System.Drawing.Size(140, 35)
		Me.AddLoad.TabIndex = 0
		Me.AddLoad.Text = "ADD &LOAD ELEMENT"
		Me.AddLoad.UseVisualStyleBackColor = False
		'
		'Done
		'
		Me.Done.BackColor = System.Drawing.Color.LightGray
		Me.Done.Cursor = System.Windows.Forms.Cursors.Default
		Me.Done.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
		Me.Done.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Done.Location = New System.Drawing.Point(540, 340)
		Me.Done.Name = "Done"
		Me.Done.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Done.Size = New System.Drawing.Size(75, 35)
		Me.Done.TabIndex = 8
		Me.Done.Text = "DO&NE"
		Me.Done.UseVisualStyleBackColor = False
		'
		'grbOptionSelect
		'
		Me.grbOptionSelect.BackColor = System.Drawing.Color.White
		Me.grbOptionSelect.Controls.Add(Me.AddLoad)
		Me.grbOptionSelect.Controls.Add(Me.AddForce)
		Me.grbOptionSelect.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
		Me.grbOptionSelect.ForeColor = System.Drawing.Color.Blue
		Me.grbOptionSelect.Location = New System.Drawing.Point(8, 7)
		Me.grbOptionSelect.Name = "grbOptionSelect"
		Me.grbOptionSelect.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.grbOptionSelect.Size = New System.Drawing.Size(607, 55)
		Me.grbOptionSelect.TabIndex = 27
		Me.grbOptionSelect.TabStop = False
		Me.grbOptionSelect.Text = "Select"
		'
		'InclineRod
		'
		Me.InclineRod.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me.InclineRod.Location = New System.Drawing.Point(126, 83)
		Me.InclineRod.MaxLength = 40
		Me.InclineRod.Name = "InclineRod"
		Me.InclineRod.ShortcutsEnabled = False
		Me.InclineRod.Size = New System.Drawing.Size(40, 20)
		Me.InclineRod.TabIndex = 15
		Me.InclineRod.Text = "0.000"
		Me.ToolTip1.SetToolTip(Me.InclineRod, "Angle of Incline Degrees")
		'
		'ActuatorTilt
		'
		Me.ActuatorTilt.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me.ActuatorTilt.Location = New System.Drawing.Point(4, 71)
		Me.ActuatorTilt.MaxLength = 40
		Me.ActuatorTilt.Name = "ActuatorTilt"
		Me.ActuatorTilt.ShortcutsEnabled = False
		Me.ActuatorTilt.Size = New System.Drawing.Size(40, 20)
		Me.ActuatorTilt.TabIndex = 16
		Me.ActuatorTilt.Text = "0.000"
		Me.ToolTip1.SetToolTip(Me.ActuatorTilt, "Other Degrees")
		'
		'Incline
		'
		Me.Incline.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me.Incline.Location = New System.Drawing.Point(265, 83)
		Me.Incline.MaxLength = 40
		Me.Incline.Name = "Incline"
		Me.Incline.ShortcutsEnabled = False
		Me.Incline.Size = New System.Drawing.Size(40, 20)
		Me.Incline.TabIndex = 17
		Me.Incline.Text = "0.000"
		Me.ToolTip1.SetToolTip(Me.Incline, "Other Degrees")
		'
		'_Degrees_1
		'
		Me._Degrees_1.BackColor = System.Drawing.Color.White
		Me._Degrees_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Degrees_1.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me._Degrees_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Degrees_1.Location = New System.Drawing.Point(306, 86)
		Me._Degrees_1.Name = "_Degrees_1"
		Me._Degrees_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Degrees_1.Size = New System.Drawing.Size(47, 16)
		Me._Degrees_1.TabIndex = 11
		Me._Degrees_1.Text = "Degrees"
		'
		'_Degrees_0
		'
		Me._Degrees_0.BackColor = System.Drawing.Color.White
		Me._Degrees_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Degrees_0.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Degrees_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Degrees_0.Location = New System.Drawing.Point(46, 75)
		Me._Degrees_0.Name = "_Degrees_0"
		Me._Degrees_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Degrees_0.Size = New System.Drawing.Size(50, 13)
		Me._Degrees_0.TabIndex = 10
		Me._Degrees_0.Text = "Degrees"
		'
		'Image2
		'
		Me.Image2.BackColor = System.Drawing.Color.White
		Me.Image2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Image2.Image = CType(resources.GetObject("Image2.Image"), System.Drawing.Image)
		Me.Image2.Location = New System.Drawing.Point(172, 26)
		Me.Image2.Name = "Image2"
		Me.Image2.Size = New System.Drawing.Size(191, 101)
		Me.Image2.TabIndex = 12
		Me.Image2.TabStop = False
		'
		'Image1
		'
		Me.Image1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Image1.Image = CType(resources.GetObject("Image1.Image"), System.Drawing.Image)
		Me.Image1.Location = New System.Drawing.Point(47, 26)
		Me.Image1.Name = "Image1"
		Me.Image1.Size = New System.Drawing.Size(115, 101)
		Me.Image1.TabIndex = 13
		Me.Image1.TabStop = False
		'
		'RSAMotorUp
		'
		Me.RSAMotorUp.BackColor = System.Drawing.Color.White
		Me.RSAMotorUp.Cursor = System.Windows.Forms.Cursors.Default
		Me.RSAMotorUp.Image = CType(resources.GetObject("RSAMotorUp.Image"), System.Drawing.Image)
		Me.RSAMotorUp.Location = New System.Drawing.Point(15, 18)
		Me.RSAMotorUp.Name = "RSAMotorUp"
		Me.RSAMotorUp.Size = New System.Drawing.Size(103, 126)
		Me.RSAMotorUp.TabIndex = 8
		Me.RSAMotorUp.TabStop = False
		Me.RSAMotorUp.Visible = False
		'
		'OtherRod
		'
		Me.OtherRod.BackColor = System.Drawing.Color.White
		Me.OtherRod.Controls.Add(Me.InclineRod)
		Me.OtherRod.Controls.Add(Me.RSAMotorUp)
		Me.OtherRod.Controls.Add(Me._Degrees_2)
		Me.OtherRod.Controls.Add(Me.RSAMotorDown)
		Me.OtherRod.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
		Me.OtherRod.ForeColor = System.Drawing.Color.Blue
		Me.OtherRod.Location = New System.Drawing.Point(9, 226)
		Me.OtherRod.Name = "OtherRod"
		Me.OtherRod.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.OtherRod.Size = New System.Drawing.Size(224, 149)
		Me.OtherRod.TabIndex = 29
		Me.OtherRod.TabStop = False
		Me.OtherRod.Text = "Angle of Incline"
		'
		'_Degrees_2
		'
		Me._Degrees_2.BackColor = System.Drawing.Color.White
		Me._Degrees_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._Degrees_2.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me._Degrees_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Degrees_2.Location = New System.Drawing.Point(168, 86)
		Me._Degrees_2.Name = "_Degrees_2"
		Me._Degrees_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Degrees_2.Size = New System.Drawing.Size(52, 16)
		Me._Degrees_2.TabIndex = 13
		Me._Degrees_2.Text = "Degrees"
		'
		'RSAMotorDown
		'
		Me.RSAMotorDown.Cursor = System.Windows.Forms.Cursors.Default
		Me.RSAMotorDown.Image = CType(resources.GetObject("RSAMotorDown.Image"), System.Drawing.Image)
		Me.RSAMotorDown.Location = New System.Drawing.Point(15, 18)
		Me.RSAMotorDown.Name = "RSAMotorDown"
		Me.RSAMotorDown.Size = New System.Drawing.Size(104, 126)
		Me.RSAMotorDown.TabIndex = 14
		Me.RSAMotorDown.TabStop = False
		Me.RSAMotorDown.Visible = False
		'
		'Other
		'
		Me.Other.BackColor = System.Drawing.Color.White
		Me.Other.Controls.Add(Me.Incline)
		Me.Other.Controls.Add(Me.ActuatorTilt)
		Me.Other.Controls.Add(Me._Degrees_1)
		Me.Other.Controls.Add(Me._Degrees_0)
		Me.Other.Controls.Add(Me.Image2)
		Me.Other.Controls.Add(Me.Image1)
		Me.Other.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
		Me.Other.ForeColor = System.Drawing.Color.Blue
		Me.Other.Location = New System.Drawing.Point(9, 226)
		Me.Other.Name = "Other"
		Me.Other.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Other.Size = New System.Drawing.Size(374, 149)
		Me.Other.TabIndex = 28
		Me.Other.TabStop = False
		Me.Other.Text = "Other"
		'
		'Loads
		'
		Me.Loads.BackColor = System.Drawing.Color.White
		Me.Loads.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me.Loads.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Loads.FullRowSelect = True
		Me.Loads.Location = New System.Drawing.Point(8, 68)
		Me.Loads.Name = "Loads"
		Me.Loads.Size = New System.Drawing.Size(607, 154)
		Me.Loads.TabIndex = 30
		Me.Loads.UseCompatibleStateImageBehavior = False
		Me.Loads.View = System.Windows.Forms.View.Details
		'
		'AllLoading
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.White
		Me.ClientSize = New System.Drawing.Size(622, 383)
		Me.ControlBox = False
		Me.Controls.Add(Me.Loads)
		Me.Controls.Add(Me.OtherRod)
		Me.Controls.Add(Me.Done)
		Me.Controls.Add(Me.EditIt)
		Me.Controls.Add(Me.DeleteIt)
		Me.Controls.Add(Me.grbOptionSelect)
		Me.Controls.Add(Me.Other)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(200, 210)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "AllLoading"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "Loads and Forces"
		Me.grbOptionSelect.ResumeLayout(False)
		CType(Me.Degrees, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Image2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Image1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.RSAMotorUp, System.ComponentModel.ISupportInitialize).EndInit()
		Me.OtherRod.ResumeLayout(False)
		Me.OtherRod.PerformLayout()
		CType(Me.RSAMotorDown, System.ComponentModel.ISupportInitialize).EndInit()
		Me.Other.ResumeLayout(False)
		Me.Other.PerformLayout()
		Me.ResumeLayout(False)

	End Sub
	Public WithEvents grbOptionSelect As System.Windows.Forms.GroupBox
	Public WithEvents Degrees As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents _Degrees_1 As System.Windows.Forms.Label
	Public WithEvents _Degrees_0 As System.Windows.Forms.Label
	Public WithEvents Image2 As System.Windows.Forms.PictureBox
	Public WithEvents Image1 As System.Windows.Forms.PictureBox
	Public WithEvents RSAMotorUp As System.Windows.Forms.PictureBox
	Public WithEvents OtherRod As System.Windows.Forms.GroupBox
	Public WithEvents _Degrees_2 As System.Windows.Forms.Label
	Public WithEvents RSAMotorDown As System.Windows.Forms.PictureBox
	Public WithEvents Other As System.Windows.Forms.GroupBox
	Friend WithEvents InclineRod As System.Windows.Forms.TextBox
	Friend WithEvents ActuatorTilt As System.Windows.Forms.TextBox
	Friend WithEvents Incline As System.Windows.Forms.TextBox
	Public WithEvents Loads As System.Windows.Forms.ListView
	Friend WithEvents HelpProviderFenlenex As System.Windows.Forms.HelpProvider
#End Region 
End Class
