<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ElWhyFailed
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
	Public WithEvents MxAct As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Line1 As System.Windows.Forms.Label
	Public WithEvents MxSpec As System.Windows.Forms.Label
	Public WithEvents MyAct As System.Windows.Forms.Label
	Public WithEvents Line2 As System.Windows.Forms.Label
	Public WithEvents MySpec As System.Windows.Forms.Label
	Public WithEvents MzAct As System.Windows.Forms.Label
	Public WithEvents Line3 As System.Windows.Forms.Label
	Public WithEvents MzSpec As System.Windows.Forms.Label
	Public WithEvents FzAct As System.Windows.Forms.Label
	Public WithEvents Line4 As System.Windows.Forms.Label
	Public WithEvents FzSpec As System.Windows.Forms.Label
	Public WithEvents FyAct As System.Windows.Forms.Label
	Public WithEvents Line5 As System.Windows.Forms.Label
	Public WithEvents FySpec As System.Windows.Forms.Label
	Public WithEvents sign As System.Windows.Forms.Label
	Public WithEvents Factor As System.Windows.Forms.Label
	Public WithEvents Didit As System.Windows.Forms.Label
	Public WithEvents Loadlbl As System.Windows.Forms.Label
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Label7 As System.Windows.Forms.Label
	Public WithEvents Label13 As System.Windows.Forms.Label
	Public WithEvents Label10 As System.Windows.Forms.Label
	Public WithEvents LoadFactor As System.Windows.Forms.Panel
	Public WithEvents Done As System.Windows.Forms.Button
	Public WithEvents Reasons As System.Windows.Forms.TextBox
	Public WithEvents LookingAt As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ElWhyFailed))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Loadlbl = New System.Windows.Forms.Label
        Me.Reasons = New System.Windows.Forms.TextBox
        Me.Done = New System.Windows.Forms.Button
        Me.LoadFactor = New System.Windows.Forms.Panel
        Me.MxAct = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Line1 = New System.Windows.Forms.Label
        Me.MxSpec = New System.Windows.Forms.Label
        Me.MyAct = New System.Windows.Forms.Label
        Me.Line2 = New System.Windows.Forms.Label
        Me.MySpec = New System.Windows.Forms.Label
        Me.MzAct = New System.Windows.Forms.Label
        Me.Line3 = New System.Windows.Forms.Label
        Me.MzSpec = New System.Windows.Forms.Label
        Me.FzAct = New System.Windows.Forms.Label
        Me.Line4 = New System.Windows.Forms.Label
        Me.FzSpec = New System.Windows.Forms.Label
        Me.FyAct = New System.Windows.Forms.Label
        Me.Line5 = New System.Windows.Forms.Label
        Me.FySpec = New System.Windows.Forms.Label
        Me.sign = New System.Windows.Forms.Label
        Me.Factor = New System.Windows.Forms.Label
        Me.Didit = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.LookingAt = New System.Windows.Forms.Label
        Me.LoadFactor.SuspendLayout()
        Me.SuspendLayout()
        '
        'Loadlbl
        '
        Me.Loadlbl.BackColor = System.Drawing.Color.White
        Me.Loadlbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.Loadlbl.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Loadlbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Loadlbl.Location = New System.Drawing.Point(18, 21)
        Me.Loadlbl.Name = "Loadlbl"
        Me.Loadlbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Loadlbl.Size = New System.Drawing.Size(73, 17)
        Me.Loadlbl.TabIndex = 22
        Me.Loadlbl.Text = "Load Factor:"
        Me.ToolTip1.SetToolTip(Me.Loadlbl, "See help file for definition")
        '
        'Reasons
        '
        Me.Reasons.AcceptsReturn = True
        Me.Reasons.BackColor = System.Drawing.Color.White
        Me.Reasons.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Reasons.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Reasons.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Reasons.Location = New System.Drawing.Point(16, 55)
        Me.Reasons.MaxLength = 0
        Me.Reasons.Multiline = True
        Me.Reasons.Name = "Reasons"
        Me.Reasons.ReadOnly = True
        Me.Reasons.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Reasons.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Reasons.Size = New System.Drawing.Size(601, 204)
        Me.Reasons.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.Reasons, "Reasons why this particular actuator did not meet criteria")
        '
        'Done
        '
        Me.Done.BackColor = System.Drawing.Color.LightGray
        Me.Done.Cursor = System.Windows.Forms.Cursors.Default
        Me.Done.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Done.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Done.Location = New System.Drawing.Point(542, 275)
        Me.Done.Name = "Done"
        Me.Done.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Done.Size = New System.Drawing.Size(75, 35)
        Me.Done.TabIndex = 1
        Me.Done.Text = "&DONE"
        Me.ToolTip1.SetToolTip(Me.Done, "Done")
        Me.Done.UseVisualStyleBackColor = False
        '
        'LoadFactor
        '
        Me.LoadFactor.BackColor = System.Drawing.Color.White
        Me.LoadFactor.Controls.Add(Me.MxAct)
        Me.LoadFactor.Controls.Add(Me.Label2)
        Me.LoadFactor.Controls.Add(Me.Line1)
        Me.LoadFactor.Controls.Add(Me.MxSpec)
        Me.LoadFactor.Controls.Add(Me.MyAct)
        Me.LoadFactor.Controls.Add(Me.Line2)
        Me.LoadFactor.Controls.Add(Me.MySpec)
        Me.LoadFactor.Controls.Add(Me.MzAct)
        Me.LoadFactor.Controls.Add(Me.Line3)
        Me.LoadFactor.Controls.Add(Me.MzSpec)
        Me.LoadFactor.Controls.Add(Me.FzAct)
        Me.LoadFactor.Controls.Add(Me.Line4)
        Me.LoadFactor.Controls.Add(Me.FzSpec)
        Me.LoadFactor.Controls.Add(Me.FyAct)
        Me.LoadFactor.Controls.Add(Me.Line5)
        Me.LoadFactor.Controls.Add(Me.FySpec)
        Me.LoadFactor.Controls.Add(Me.sign)
        Me.LoadFactor.Controls.Add(Me.Factor)
        Me.LoadFactor.Controls.Add(Me.Didit)
        Me.LoadFactor.Controls.Add(Me.Loadlbl)
        Me.LoadFactor.Controls.Add(Me.Label4)
        Me.LoadFactor.Controls.Add(Me.Label7)
        Me.LoadFactor.Controls.Add(Me.Label13)
        Me.LoadFactor.Controls.Add(Me.Label10)
        Me.LoadFactor.Cursor = System.Windows.Forms.Cursors.Default
        Me.LoadFactor.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.LoadFactor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LoadFactor.Location = New System.Drawing.Point(16, 260)
        Me.LoadFactor.Name = "LoadFactor"
        Me.LoadFactor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LoadFactor.Size = New System.Drawing.Size(520, 61)
        Me.LoadFactor.TabIndex = 3
        Me.LoadFactor.Text = "Frame1"
        '
        'MxAct
        '
        Me.MxAct.AutoSize = True
        Me.MxAct.BackColor = System.Drawing.Color.White
        Me.MxAct.Cursor = System.Windows.Forms.Cursors.Default
        Me.MxAct.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.MxAct.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MxAct.Location = New System.Drawing.Point(113, 11)
        Me.MxAct.Name = "MxAct"
        Me.MxAct.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.MxAct.Size = New System.Drawing.Size(25, 13)
        Me.MxAct.TabIndex = 21
        Me.MxAct.Text = "200"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(89, 21)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(21, 19)
        Me.Label2.TabIndex = 20
        Me.Label2.Text = "Mx"
        '
        'Line1
        '
        Me.Line1.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line1.Location = New System.Drawing.Point(110, 30)
        Me.Line1.Name = "Line1"
        Me.Line1.Size = New System.Drawing.Size(29, 1)
        Me.Line1.TabIndex = 22
        '
        'MxSpec
        '
        Me.MxSpec.AutoSize = True
        Me.MxSpec.BackColor = System.Drawing.Color.White
        Me.MxSpec.Cursor = System.Windows.Forms.Cursors.Default
        Me.MxSpec.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.MxSpec.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MxSpec.Location = New System.Drawing.Point(113, 37)
        Me.MxSpec.Name = "MxSpec"
        Me.MxSpec.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.MxSpec.Size = New System.Drawing.Size(25, 13)
        Me.MxSpec.TabIndex = 19
        Me.MxSpec.Text = "300"
        '
        'MyAct
        '
        Me.MyAct.AutoSize = True
        Me.MyAct.BackColor = System.Drawing.Color.White
        Me.MyAct.Cursor = System.Windows.Forms.Cursors.Default
        Me.MyAct.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.MyAct.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MyAct.Location = New System.Drawing.Point(175, 11)
        Me.MyAct.Name = "MyAct"
        Me.MyAct.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.MyAct.Size = New System.Drawing.Size(25, 13)
        Me.MyAct.TabIndex = 17
        Me.MyAct.Text = "100"
        '
        'Line2
        '
        Me.Line2.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line2.Location = New System.Drawing.Point(172, 30)
        Me.Line2.Name = "Line2"
        Me.Line2.Size = New System.Drawing.Size(29, 1)
        Me.Line2.TabIndex = 23
        '
        'MySpec
        '
        Me.MySpec.AutoSize = True
        Me.MySpec.BackColor = System.Drawing.Color.White
        Me.MySpec.Cursor = System.Windows.Forms.Cursors.Default
        Me.MySpec.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.MySpec.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MySpec.Location = New System.Drawing.Point(175, 37)
        Me.MySpec.Name = "MySpec"
        Me.MySpec.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.MySpec.Size = New System.Drawing.Size(25, 13)
        Me.MySpec.TabIndex = 16
        Me.MySpec.Text = "150"
        '
        'MzAct
        '
        Me.MzAct.AutoSize = True
        Me.MzAct.BackColor = System.Drawing.Color.White
        Me.MzAct.Cursor = System.Windows.Forms.Cursors.Default
        Me.MzAct.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.MzAct.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MzAct.Location = New System.Drawing.Point(238, 11)
        Me.MzAct.Name = "MzAct"
        Me.MzAct.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.MzAct.Size = New System.Drawing.Size(25, 13)
        Me.MzAct.TabIndex = 14
        Me.MzAct.Text = "100"
        '
        'Line3
        '
        Me.Line3.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line3.Location = New System.Drawing.Point(234, 30)
        Me.Line3.Name = "Line3"
        Me.Line3.Size = New System.Drawing.Size(29, 1)
        Me.Line3.TabIndex = 24
        '
        'MzSpec
        '
        Me.MzSpec.AutoSize = True
        Me.MzSpec.BackColor = System.Drawing.Color.White
        Me.MzSpec.Cursor = System.Windows.Forms.Cursors.Default
        Me.MzSpec.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.MzSpec.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MzSpec.Location = New System.Drawing.Point(238, 37)
        Me.MzSpec.Name = "MzSpec"
        Me.MzSpec.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.MzSpec.Size = New System.Drawing.Size(25, 13)
        Me.MzSpec.TabIndex = 13
        Me.MzSpec.Text = "150"
        '
        'FzAct
        '
        Me.FzAct.AutoSize = True
        Me.FzAct.BackColor = System.Drawing.Color.White
        Me.FzAct.Cursor = System.Windows.Forms.Cursors.Default
        Me.FzAct.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.FzAct.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FzAct.Location = New System.Drawing.Point(361, 11)
        Me.FzAct.Name = "FzAct"
        Me.FzAct.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FzAct.Size = New System.Drawing.Size(25, 13)
        Me.FzAct.TabIndex = 11
        Me.FzAct.Text = "100"
        '
        'Line4
        '
        Me.Line4.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line4.Location = New System.Drawing.Point(358, 32)
        Me.Line4.Name = "Line4"
        Me.Line4.Size = New System.Drawing.Size(29, 1)
        Me.Line4.TabIndex = 25
        '
        'FzSpec
        '
        Me.FzSpec.AutoSize = True
        Me.FzSpec.BackColor = System.Drawing.Color.White
        Me.FzSpec.Cursor = System.Windows.Forms.Cursors.Default
        Me.FzSpec.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.FzSpec.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FzSpec.Location = New System.Drawing.Point(361, 37)
        Me.FzSpec.Name = "FzSpec"
        Me.FzSpec.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FzSpec.Size = New System.Drawing.Size(25, 13)
        Me.FzSpec.TabIndex = 10
        Me.FzSpec.Text = "150"
        '
        'FyAct
        '
        Me.FyAct.AutoSize = True
        Me.FyAct.BackColor = System.Drawing.Color.White
        Me.FyAct.Cursor = System.Windows.Forms.Cursors.Default
        Me.FyAct.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.FyAct.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FyAct.Location = New System.Drawing.Point(302, 11)
        Me.FyAct.Name = "FyAct"
        Me.FyAct.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FyAct.Size = New System.Drawing.Size(25, 13)
        Me.FyAct.TabIndex = 8
        Me.FyAct.Text = "100"
        '
        'Line5
        '
        Me.Line5.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line5.Location = New System.Drawing.Point(297, 31)
        Me.Line5.Name = "Line5"
        Me.Line5.Size = New System.Drawing.Size(29, 1)
        Me.Line5.TabIndex = 26
        '
        'FySpec
        '
        Me.FySpec.AutoSize = True
        Me.FySpec.BackColor = System.Drawing.Color.White
        Me.FySpec.Cursor = System.Windows.Forms.Cursors.Default
        Me.FySpec.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.FySpec.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FySpec.Location = New System.Drawing.Point(302, 37)
        Me.FySpec.Name = "FySpec"
        Me.FySpec.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FySpec.Size = New System.Drawing.Size(25, 13)
        Me.FySpec.TabIndex = 7
        Me.FySpec.Text = "150"
        '
        'sign
        '
        Me.sign.BackColor = System.Drawing.Color.White
        Me.sign.Cursor = System.Windows.Forms.Cursors.Default
        Me.sign.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.sign.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sign.Location = New System.Drawing.Point(401, 24)
        Me.sign.Name = "sign"
        Me.sign.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.sign.Size = New System.Drawing.Size(17, 17)
        Me.sign.TabIndex = 6
        Me.sign.Text = ">"
        '
        'Factor
        '
        Me.Factor.BackColor = System.Drawing.Color.White
        Me.Factor.Cursor = System.Windows.Forms.Cursors.Default
        Me.Factor.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Factor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Factor.Location = New System.Drawing.Point(421, 24)
        Me.Factor.Name = "Factor"
        Me.Factor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Factor.Size = New System.Drawing.Size(35, 19)
        Me.Factor.TabIndex = 5
        Me.Factor.Text = "1"
        '
        'Didit
        '
        Me.Didit.BackColor = System.Drawing.Color.White
        Me.Didit.Cursor = System.Windows.Forms.Cursors.Default
        Me.Didit.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Didit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Didit.Location = New System.Drawing.Point(459, 23)
        Me.Didit.Name = "Didit"
        Me.Didit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Didit.Size = New System.Drawing.Size(58, 13)
        Me.Didit.TabIndex = 4
        Me.Didit.Text = "Failed"
        Me.Didit.Visible = False
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.White
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(144, 22)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(43, 13)
        Me.Label4.TabIndex = 18
        Me.Label4.Text = "+ My"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.White
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(208, 22)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(43, 13)
        Me.Label7.TabIndex = 15
        Me.Label7.Text = "+ Mz"
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.White
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(270, 24)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(43, 13)
        Me.Label13.TabIndex = 9
        Me.Label13.Text = "+ Fy"
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.White
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(332, 24)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(43, 13)
        Me.Label10.TabIndex = 12
        Me.Label10.Text = "+ Fz"
        '
        'LookingAt
        '
        Me.LookingAt.AutoSize = True
        Me.LookingAt.BackColor = System.Drawing.Color.White
        Me.LookingAt.Cursor = System.Windows.Forms.Cursors.Default
        Me.LookingAt.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.LookingAt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LookingAt.Location = New System.Drawing.Point(14, 17)
        Me.LookingAt.Name = "LookingAt"
        Me.LookingAt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LookingAt.Size = New System.Drawing.Size(88, 13)
        Me.LookingAt.TabIndex = 2
        Me.LookingAt.Text = "Actuator Chosen"
        '
        'ElWhyFailed
        '
        Me.AcceptButton = Me.Done
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(636, 325)
        Me.ControlBox = False
        Me.Controls.Add(Me.LoadFactor)
        Me.Controls.Add(Me.Done)
        Me.Controls.Add(Me.Reasons)
        Me.Controls.Add(Me.LookingAt)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ElWhyFailed"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Why Failed"
        Me.LoadFactor.ResumeLayout(False)
        Me.LoadFactor.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents HelpProviderFenlenex As System.Windows.Forms.HelpProvider
#End Region
End Class
