<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AllWhichisup
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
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
	Public WithEvents _WhereGoing_1 As System.Windows.Forms.RadioButton
	Public WithEvents _WhereGoing_0 As System.Windows.Forms.RadioButton
	Public WithEvents ActuatorOrient As System.Windows.Forms.Label
	Public WithEvents WhereGoing As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AllWhichisup))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Done = New System.Windows.Forms.Button
        Me._WhereGoing_1 = New System.Windows.Forms.RadioButton
        Me._WhereGoing_0 = New System.Windows.Forms.RadioButton
        Me.ActuatorOrient = New System.Windows.Forms.Label
        Me.WhereGoing = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
        Me.grbGravityDetermination = New System.Windows.Forms.GroupBox
        CType(Me.WhereGoing, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Done
        '
        Me.Done.BackColor = System.Drawing.Color.LightGray
        Me.Done.Cursor = System.Windows.Forms.Cursors.Default
        Me.Done.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Done.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Done.Location = New System.Drawing.Point(234, 118)
        Me.Done.Name = "Done"
        Me.Done.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Done.Size = New System.Drawing.Size(75, 35)
        Me.Done.TabIndex = 1
        Me.Done.Text = "&DONE"
        Me.ToolTip1.SetToolTip(Me.Done, "Done")
        Me.Done.UseVisualStyleBackColor = False
        '
        '_WhereGoing_1
        '
        Me._WhereGoing_1.BackColor = System.Drawing.Color.White
        Me._WhereGoing_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._WhereGoing_1.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me._WhereGoing_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.WhereGoing.SetIndex(Me._WhereGoing_1, CType(1, Short))
        Me._WhereGoing_1.Location = New System.Drawing.Point(64, 77)
        Me._WhereGoing_1.Name = "_WhereGoing_1"
        Me._WhereGoing_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._WhereGoing_1.Size = New System.Drawing.Size(166, 25)
        Me._WhereGoing_1.TabIndex = 1
        Me._WhereGoing_1.TabStop = True
        Me._WhereGoing_1.Text = "The motor end up"
        Me._WhereGoing_1.UseVisualStyleBackColor = False
        '
        '_WhereGoing_0
        '
        Me._WhereGoing_0.BackColor = System.Drawing.Color.White
        Me._WhereGoing_0.Checked = True
        Me._WhereGoing_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._WhereGoing_0.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me._WhereGoing_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.WhereGoing.SetIndex(Me._WhereGoing_0, CType(0, Short))
        Me._WhereGoing_0.Location = New System.Drawing.Point(64, 50)
        Me._WhereGoing_0.Name = "_WhereGoing_0"
        Me._WhereGoing_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._WhereGoing_0.Size = New System.Drawing.Size(166, 21)
        Me._WhereGoing_0.TabIndex = 0
        Me._WhereGoing_0.TabStop = True
        Me._WhereGoing_0.Text = "The motor end down"
        Me._WhereGoing_0.UseVisualStyleBackColor = False
        '
        'ActuatorOrient
        '
        Me.ActuatorOrient.BackColor = System.Drawing.Color.White
        Me.ActuatorOrient.Cursor = System.Windows.Forms.Cursors.Default
        Me.ActuatorOrient.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.ActuatorOrient.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ActuatorOrient.Location = New System.Drawing.Point(12, 11)
        Me.ActuatorOrient.Name = "ActuatorOrient"
        Me.ActuatorOrient.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ActuatorOrient.Size = New System.Drawing.Size(263, 17)
        Me.ActuatorOrient.TabIndex = 3
        Me.ActuatorOrient.Text = "Actuator will be mounted with"
        '
        'grbGravityDetermination
        '
        Me.grbGravityDetermination.BackColor = System.Drawing.Color.White
        Me.grbGravityDetermination.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.grbGravityDetermination.ForeColor = System.Drawing.Color.Blue
        Me.grbGravityDetermination.Location = New System.Drawing.Point(15, 31)
        Me.grbGravityDetermination.Name = "grbGravityDetermination"
        Me.grbGravityDetermination.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grbGravityDetermination.Size = New System.Drawing.Size(294, 83)
        Me.grbGravityDetermination.TabIndex = 9
        Me.grbGravityDetermination.TabStop = False
        Me.grbGravityDetermination.Text = " Gravity Determination "
        '
        'AllWhichisup
        '
        Me.AcceptButton = Me.Done
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(321, 155)
        Me.ControlBox = False
        Me.Controls.Add(Me.Done)
        Me.Controls.Add(Me._WhereGoing_1)
        Me.Controls.Add(Me._WhereGoing_0)
        Me.Controls.Add(Me.ActuatorOrient)
        Me.Controls.Add(Me.grbGravityDetermination)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AllWhichisup"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Gravity Determination"
        CType(Me.WhereGoing, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents grbGravityDetermination As System.Windows.Forms.GroupBox
    Friend WithEvents HelpProviderFenlenex As System.Windows.Forms.HelpProvider
#End Region
End Class
