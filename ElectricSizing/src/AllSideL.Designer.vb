<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AllSideL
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
	Public WithEvents BrDescription As System.Windows.Forms.TextBox
	Public WithEvents ActLoad As System.Windows.Forms.TextBox
	Public WithEvents CGX As System.Windows.Forms.TextBox
	Public WithEvents CGY As System.Windows.Forms.TextBox
	Public WithEvents CGZ As System.Windows.Forms.TextBox
	Public WithEvents DistZLbl As System.Windows.Forms.Label
	Public WithEvents DistYLbl As System.Windows.Forms.Label
	Public WithEvents DistXLbl As System.Windows.Forms.Label
	Public WithEvents _LengthUnit_0 As System.Windows.Forms.Label
	Public WithEvents _LengthUnit_1 As System.Windows.Forms.Label
	Public WithEvents _LengthUnit_2 As System.Windows.Forms.Label
	Public WithEvents frameCG As System.Windows.Forms.GroupBox
	Public WithEvents LoadIt As System.Windows.Forms.Button
	Public WithEvents Cancel As System.Windows.Forms.Button
	Public WithEvents _Prevent_0 As System.Windows.Forms.CheckBox
	Public WithEvents _Prevent_1 As System.Windows.Forms.CheckBox
	Public WithEvents _Prevent_2 As System.Windows.Forms.CheckBox
	Public WithEvents GuidesMoments As System.Windows.Forms.GroupBox
	Public WithEvents DescrLabel As System.Windows.Forms.Label
	Public WithEvents LoadLbl As System.Windows.Forms.Label
	Public WithEvents _LoadUnit_0 As System.Windows.Forms.Label
	Public WithEvents DefineLoadLbl As System.Windows.Forms.Label
	Public WithEvents LoadComment As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.LoadIt = New System.Windows.Forms.Button
		Me.Cancel = New System.Windows.Forms.Button
		Me.BrDescription = New System.Windows.Forms.TextBox
		Me.ActLoad = New System.Windows.Forms.TextBox
		Me.CGX = New System.Windows.Forms.TextBox
		Me.CGY = New System.Windows.Forms.TextBox
		Me.CGZ = New System.Windows.Forms.TextBox
		Me.frameCG = New System.Windows.Forms.GroupBox
		Me.DistZLbl = New System.Windows.Forms.Label
		Me.DistYLbl = New System.Windows.Forms.Label
		Me.DistXLbl = New System.Windows.Forms.Label
		Me._LengthUnit_0 = New System.Windows.Forms.Label
		Me._LengthUnit_1 = New System.Windows.Forms.Label
		Me._LengthUnit_2 = New System.Windows.Forms.Label
		Me.GuidesMoments = New System.Windows.Forms.GroupBox
		Me._Prevent_0 = New System.Windows.Forms.CheckBox
		Me._Prevent_1 = New System.Windows.Forms.CheckBox
		Me._Prevent_2 = New System.Windows.Forms.CheckBox
		Me.DescrLabel = New System.Windows.Forms.Label
		Me.LoadLbl = New System.Windows.Forms.Label
		Me._LoadUnit_0 = New System.Windows.Forms.Label
		Me.DefineLoadLbl = New System.Windows.Forms.Label
		Me.LoadComment = New System.Windows.Forms.Label
		Me.frameCG.SuspendLayout()
		Me.GuidesMoments.SuspendLayout()
		Me.SuspendLayout()
		'
		'LoadIt
		'
		Me.LoadIt.BackColor = System.Drawing.Color.LightGray
		Me.LoadIt.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
		Me.LoadIt.Location = New System.Drawing.Point(423, 356)
		Me.LoadIt.Name = "LoadIt"
		Me.LoadIt.Size = New System.Drawing.Size(75, 35)
		Me.LoadIt.TabIndex = 9
		Me.LoadIt.Text = "&LOAD"
		Me.ToolTip1.SetToolTip(Me.LoadIt, "Keep this load")
		Me.LoadIt.UseVisualStyleBackColor = False
		'
		'Cancel
		'
		Me.Cancel.BackColor = System.Drawing.Color.LightGray
		Me.Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.Cancel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
		Me.Cancel.Location = New System.Drawing.Point(504, 356)
		Me.Cancel.Name = "Cancel"
		Me.Cancel.Size = New System.Drawing.Size(75, 35)
		Me.Cancel.TabIndex = 10
		Me.Cancel.Text = "&CANCEL"
		Me.ToolTip1.SetToolTip(Me.Cancel, "Leave the load as it was")
		Me.Cancel.UseVisualStyleBackColor = False
		'
		'DefineLoadLbl
		'
		Me.DefineLoadLbl.BackColor = System.Drawing.Color.White
		Me.DefineLoadLbl.Font = New System.Drawing.Font("Tahoma", 12.0!)
		Me.DefineLoadLbl.ForeColor = System.Drawing.Color.Red
		Me.DefineLoadLbl.Location = New System.Drawing.Point(13, 2)
		Me.DefineLoadLbl.Name = "DefineLoadLbl"
		Me.DefineLoadLbl.Size = New System.Drawing.Size(417, 24)
		Me.DefineLoadLbl.TabIndex = 18
		Me.DefineLoadLbl.Text = "Define Load on Actuator"
		'
		'LoadComment
		'
		Me.LoadComment.AutoSize = True
		Me.LoadComment.BackColor = System.Drawing.Color.White
		Me.LoadComment.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me.LoadComment.Location = New System.Drawing.Point(16, 34)
		Me.LoadComment.Name = "LoadComment"
		Me.LoadComment.TabIndex = 19
		Me.LoadComment.Text = "Enter the load moved by the actuator and where its center of gravity lies"
		'
		'DescrLabel
		'
		Me.DescrLabel.BackColor = System.Drawing.Color.White
		Me.DescrLabel.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me.DescrLabel.Location = New System.Drawing.Point(16, 64)
		Me.DescrLabel.Name = "DescrLabel"
		Me.DescrLabel.Size = New System.Drawing.Size(130, 17)
		Me.DescrLabel.TabIndex = 20
		Me.DescrLabel.Text = "Brief Description"
		'
		'BrDescription
		'
		Me.BrDescription.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me.BrDescription.Location = New System.Drawing.Point(152, 61)
		Me.BrDescription.MaxLength = 40
		Me.BrDescription.Name = "BrDescription"
		Me.BrDescription.Size = New System.Drawing.Size(200, 20)
		Me.BrDescription.TabIndex = 0
		'
		'LoadLbl
		'
		Me.LoadLbl.BackColor = System.Drawing.Color.White
		Me.LoadLbl.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
		Me.LoadLbl.Location = New System.Drawing.Point(16, 99)
		Me.LoadLbl.Name = "LoadLbl"
		Me.LoadLbl.Size = New System.Drawing.Size(130, 17)
		Me.LoadLbl.TabIndex = 21
		Me.LoadLbl.Text = "Load"
		'
		'ActLoad
		'
		Me.ActLoad.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me.ActLoad.Location = New System.Drawing.Point(152, 96)
		Me.ActLoad.MaxLength = 40
		Me.ActLoad.Name = "ActLoad"
		Me.ActLoad.ShortcutsEnabled = False
		Me.ActLoad.Size = New System.Drawing.Size(65, 20)
		Me.ActLoad.TabIndex = 1
		Me.ActLoad.Text = "0.000"
		Me.ToolTip1.SetToolTip(Me.ActLoad, "Load")
		'
		'_LoadUnit_0
		'
		Me._LoadUnit_0.BackColor = System.Drawing.Color.White
		Me._LoadUnit_0.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me._LoadUnit_0.Location = New System.Drawing.Point(222, 99)
		Me._LoadUnit_0.Name = "_LoadUnit_0"
		Me._LoadUnit_0.Size = New System.Drawing.Size(40, 15)
		Me._LoadUnit_0.TabIndex = 22
		Me._LoadUnit_0.Text = "lb"
		'
		'CGX
		'
		Me.CGX.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me.CGX.ForeColor = System.Drawing.Color.Green
		Me.CGX.Location = New System.Drawing.Point(74, 24)
		Me.CGX.MaxLength = 40
		Me.CGX.Name = "CGX"
		Me.CGX.ShortcutsEnabled = False
		Me.CGX.Size = New System.Drawing.Size(65, 20)
		Me.CGX.TabIndex = 3
		Me.CGX.Text = "0.000"
		Me.ToolTip1.SetToolTip(Me.CGX, "Dist X")
		'
		'CGY
		'
		Me.CGY.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me.CGY.ForeColor = System.Drawing.Color.Blue
		Me.CGY.Location = New System.Drawing.Point(74, 54)
		Me.CGY.MaxLength = 40
		Me.CGY.Name = "CGY"
		Me.CGY.ShortcutsEnabled = False
		Me.CGY.Size = New System.Drawing.Size(65, 20)
		Me.CGY.TabIndex = 4
		Me.CGY.Text = "0.000"
		Me.ToolTip1.SetToolTip(Me.CGY, "Dist Y")
		'
		'CGZ
		'
		Me.CGZ.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me.CGZ.ForeColor = System.Drawing.Color.Red
		Me.CGZ.Location = New System.Drawing.Point(74, 83)
		Me.CGZ.MaxLength = 40
		Me.CGZ.Name = "CGZ"
		Me.CGZ.ShortcutsEnabled = False
		Me.CGZ.Size = New System.Drawing.Size(65, 20)
		Me.CGZ.TabIndex = 5
		Me.CGZ.Text = "0.000"
		Me.ToolTip1.SetToolTip(Me.CGZ, "Dist Z")
		'
		'DistXLbl
		'
		Me.DistXLbl.BackColor = System.Drawing.Color.White
		Me.DistXLbl.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me.DistXLbl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.DistXLbl.Location = New System.Drawing.Point(23, 28)
		Me.DistXLbl.Name = "DistXLbl"
		Me.DistXLbl.Size = New System.Drawing.Size(44, 20)
		Me.DistXLbl.TabIndex = 11
		Me.DistXLbl.Text = "Dist X"
		'
		'DistYLbl
		'
		Me.DistYLbl.BackColor = System.Drawing.Color.White
		Me.DistYLbl.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me.DistYLbl.ForeColor = System.Drawing.Color.Blue
		Me.DistYLbl.Location = New System.Drawing.Point(23, 57)
		Me.DistYLbl.Name = "DistYLbl"
		Me.DistYLbl.Size = New System.Drawing.Size(48, 19)
		Me.DistYLbl.TabIndex = 12
		Me.DistYLbl.Text = "Dist Y"
		'
		'DistZLbl
		'
		Me.DistZLbl.BackColor = System.Drawing.Color.White
		Me.DistZLbl.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me.DistZLbl.ForeColor = System.Drawing.Color.Red
		Me.DistZLbl.Location = New System.Drawing.Point(23, 85)
		Me.DistZLbl.Name = "DistZLbl"
		Me.DistZLbl.Size = New System.Drawing.Size(51, 23)
		Me.DistZLbl.TabIndex = 13
		Me.DistZLbl.Text = "Dist Z"
		'
		'_LengthUnit_0
		'
		Me._LengthUnit_0.BackColor = System.Drawing.Color.White
		Me._LengthUnit_0.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me._LengthUnit_0.Location = New System.Drawing.Point(143, 27)
		Me._LengthUnit_0.Name = "_LengthUnit_0"
		Me._LengthUnit_0.Size = New System.Drawing.Size(48, 15)
		Me._LengthUnit_0.TabIndex = 8
		Me._LengthUnit_0.Text = "in"
		'
		'_LengthUnit_1
		'
		Me._LengthUnit_1.BackColor = System.Drawing.Color.White
		Me._LengthUnit_1.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me._LengthUnit_1.Location = New System.Drawing.Point(143, 56)
		Me._LengthUnit_1.Name = "_LengthUnit_1"
		Me._LengthUnit_1.Size = New System.Drawing.Size(48, 15)
		Me._LengthUnit_1.TabIndex = 9
		Me._LengthUnit_1.Text = "in"
		'
		'_LengthUnit_2
		'
		Me._LengthUnit_2.BackColor = System.Drawing.Color.White
		Me._LengthUnit_2.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me._LengthUnit_2.Location = New System.Drawing.Point(143, 85)
		Me._LengthUnit_2.Name = "_LengthUnit_2"
		Me._LengthUnit_2.Size = New System.Drawing.Size(48, 15)
		Me._LengthUnit_2.TabIndex = 10
		Me._LengthUnit_2.Text = "in"
		'
		'frameCG
		'
		Me.frameCG.BackColor = System.Drawing.Color.White
		Me.frameCG.Controls.Add(Me.CGX)
		Me.frameCG.Controls.Add(Me.CGY)
		Me.frameCG.Controls.Add(Me.CGZ)
		Me.frameCG.Controls.Add(Me.DistXLbl)
		Me.frameCG.Controls.Add(Me.DistYLbl)
		Me.frameCG.Controls.Add(Me.DistZLbl)
		Me.frameCG.Controls.Add(Me._LengthUnit_0)
		Me.frameCG.Controls.Add(Me._LengthUnit_1)
		Me.frameCG.Controls.Add(Me._LengthUnit_2)
		Me.frameCG.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
		Me.frameCG.ForeColor = System.Drawing.Color.Blue
		Me.frameCG.Location = New System.Drawing.Point(378, 64)
		Me.frameCG.Name = "frameCG"
		Me.frameCG.Size = New System.Drawing.Size(201, 118)
		Me.frameCG.TabIndex = 7
		Me.frameCG.TabStop = False
		Me.frameCG.Text = " Define Center of Gravity"
		'
		'GuidesMoments
		'
		Me.GuidesMoments.BackColor = System.Drawing.Color.White
		Me.GuidesMoments.Controls.Add(Me._Prevent_0)
		Me.GuidesMoments.Controls.Add(Me._Prevent_1)
		Me.GuidesMoments.Controls.Add(Me._Prevent_2)
		Me.GuidesMoments.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
		Me.GuidesMoments.ForeColor = System.Drawing.Color.Blue
		Me.GuidesMoments.Location = New System.Drawing.Point(16, 200)
		Me.GuidesMoments.Name = "GuidesMoments"
		Me.GuidesMoments.Size = New System.Drawing.Size(286, 86)
		Me.GuidesMoments.TabIndex = 6
		Me.GuidesMoments.TabStop = False
		Me.GuidesMoments.Text = "Guides to Prevent Moments"
		'
		'_Prevent_0
		'
		Me._Prevent_0.BackColor = System.Drawing.Color.White
		Me._Prevent_0.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me._Prevent_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Prevent_0.Location = New System.Drawing.Point(15, 20)
		Me._Prevent_0.Name = "_Prevent_0"
		Me._Prevent_0.Size = New System.Drawing.Size(169, 16)
		Me._Prevent_0.TabIndex = 21
		Me._Prevent_0.Text = "Prevent Mx Moment"
		Me._Prevent_0.UseVisualStyleBackColor = False
		'
		'_Prevent_1
		'
		Me._Prevent_1.BackColor = System.Drawing.Color.White
		Me._Prevent_1.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me._Prevent_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Prevent_1.Location = New System.Drawing.Point(15, 42)
		Me._Prevent_1.Name = "_Prevent_1"
		Me._Prevent_1.Size = New System.Drawing.Size(169, 16)
		Me._Prevent_1.TabIndex = 22
		Me._Prevent_1.Text = "Prevent My Moment"
		Me._Prevent_1.UseVisualStyleBackColor = False
		'
		'_Prevent_2
		'
		Me._Prevent_2.BackColor = System.Drawing.Color.White
		Me._Prevent_2.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me._Prevent_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Prevent_2.Location = New System.Drawing.Point(15, 64)
		Me._Prevent_2.Name = "_Prevent_2"
		Me._Prevent_2.Size = New System.Drawing.Size(169, 16)
		Me._Prevent_2.TabIndex = 23
		Me._Prevent_2.Text = "Prevent Mz Moment"
		Me._Prevent_2.UseVisualStyleBackColor = False
		'
		'AllSideL
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.White
		Me.CancelButton = Me.Cancel
		Me.ClientSize = New System.Drawing.Size(592, 399)
		Me.Controls.Add(Me.BrDescription)
		Me.Controls.Add(Me.ActLoad)
		Me.Controls.Add(Me.frameCG)
		Me.Controls.Add(Me.GuidesMoments)
		Me.Controls.Add(Me.LoadIt)
		Me.Controls.Add(Me.Cancel)
		Me.Controls.Add(Me.DescrLabel)
		Me.Controls.Add(Me.LoadLbl)
		Me.Controls.Add(Me._LoadUnit_0)
		Me.Controls.Add(Me.DefineLoadLbl)
		Me.Controls.Add(Me.LoadComment)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.KeyPreview = True
		Me.Location = New System.Drawing.Point(210, 180)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "AllSideL"
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "Loads"
		Me.frameCG.ResumeLayout(False)
		Me.frameCG.PerformLayout()
		Me.GuidesMoments.ResumeLayout(False)
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Friend WithEvents HelpProviderFenlenex As System.Windows.Forms.HelpProvider
#End Region
End Class
