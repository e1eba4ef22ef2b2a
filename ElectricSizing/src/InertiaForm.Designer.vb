<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InertiaForm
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
	Public WithEvents Calc As System.Windows.Forms.Button
	Public WithEvents DensityLbl As System.Windows.Forms.Label
	Public WithEvents _LengthUnit_2 As System.Windows.Forms.Label
	Public WithEvents _LengthUnit_1 As System.Windows.Forms.Label
	Public WithEvents _LengthUnit_0 As System.Windows.Forms.Label
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents LengthUnit As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(InertiaForm))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Calc = New System.Windows.Forms.Button()
        Me.DiameterOut = New System.Windows.Forms.TextBox()
        Me.DiameterIn = New System.Windows.Forms.TextBox()
        Me.Length = New System.Windows.Forms.TextBox()
        Me.Density = New System.Windows.Forms.TextBox()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.DensityLbl = New System.Windows.Forms.Label()
        Me._LengthUnit_2 = New System.Windows.Forms.Label()
        Me._LengthUnit_1 = New System.Windows.Forms.Label()
        Me._LengthUnit_0 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LengthUnit = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.grbInertia = New System.Windows.Forms.GroupBox()
        CType(Me.LengthUnit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grbInertia.SuspendLayout()
        Me.SuspendLayout()
        '
        'Calc
        '
        Me.Calc.BackColor = System.Drawing.Color.LightGray
        Me.Calc.Cursor = System.Windows.Forms.Cursors.Default
        Me.Calc.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Calc.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Calc.Location = New System.Drawing.Point(103, 151)
        Me.Calc.Name = "Calc"
        Me.Calc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Calc.Size = New System.Drawing.Size(78, 35)
        Me.Calc.TabIndex = 4
        Me.Calc.Text = "&CALCULATE"
        Me.ToolTip1.SetToolTip(Me.Calc, "Calculate")
        Me.Calc.UseVisualStyleBackColor = False
        '
        'DiameterOut
        '
        Me.DiameterOut.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.DiameterOut.Location = New System.Drawing.Point(136, 19)
        Me.DiameterOut.MaxLength = 40
        Me.DiameterOut.Name = "DiameterOut"
        Me.DiameterOut.ShortcutsEnabled = False
        Me.DiameterOut.Size = New System.Drawing.Size(60, 20)
        Me.DiameterOut.TabIndex = 0
        Me.DiameterOut.Text = "0.000"
        Me.ToolTip1.SetToolTip(Me.DiameterOut, "Outside Diameter")
        '
        'DiameterIn
        '
        Me.DiameterIn.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.DiameterIn.Location = New System.Drawing.Point(136, 49)
        Me.DiameterIn.MaxLength = 40
        Me.DiameterIn.Name = "DiameterIn"
        Me.DiameterIn.ShortcutsEnabled = False
        Me.DiameterIn.Size = New System.Drawing.Size(60, 20)
        Me.DiameterIn.TabIndex = 1
        Me.DiameterIn.Text = "0.000"
        Me.ToolTip1.SetToolTip(Me.DiameterIn, "Inside Diameter")
        '
        'Length
        '
        Me.Length.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Length.Location = New System.Drawing.Point(136, 79)
        Me.Length.MaxLength = 40
        Me.Length.Name = "Length"
        Me.Length.ShortcutsEnabled = False
        Me.Length.Size = New System.Drawing.Size(60, 20)
        Me.Length.TabIndex = 2
        Me.Length.Text = "0.000"
        Me.ToolTip1.SetToolTip(Me.Length, "Length")
        '
        'Density
        '
        Me.Density.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Density.Location = New System.Drawing.Point(136, 110)
        Me.Density.MaxLength = 40
        Me.Density.Name = "Density"
        Me.Density.ShortcutsEnabled = False
        Me.Density.Size = New System.Drawing.Size(60, 20)
        Me.Density.TabIndex = 3
        Me.Density.Text = "0.284"
        Me.ToolTip1.SetToolTip(Me.Density, "Density")
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.Color.LightGray
        Me.btnCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.btnCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnCancel.Location = New System.Drawing.Point(187, 151)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnCancel.Size = New System.Drawing.Size(75, 35)
        Me.btnCancel.TabIndex = 5
        Me.btnCancel.Text = "CANC&EL"
        Me.ToolTip1.SetToolTip(Me.btnCancel, "Cancel")
        Me.btnCancel.UseVisualStyleBackColor = False
        '
        'DensityLbl
        '
        Me.DensityLbl.BackColor = System.Drawing.Color.White
        Me.DensityLbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.DensityLbl.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.DensityLbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DensityLbl.Location = New System.Drawing.Point(219, 117)
        Me.DensityLbl.Name = "DensityLbl"
        Me.DensityLbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DensityLbl.Size = New System.Drawing.Size(36, 15)
        Me.DensityLbl.TabIndex = 12
        Me.DensityLbl.Text = "lb/in^3"
        '
        '_LengthUnit_2
        '
        Me._LengthUnit_2.BackColor = System.Drawing.Color.White
        Me._LengthUnit_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._LengthUnit_2.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me._LengthUnit_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LengthUnit.SetIndex(Me._LengthUnit_2, CType(2, Short))
        Me._LengthUnit_2.Location = New System.Drawing.Point(219, 86)
        Me._LengthUnit_2.Name = "_LengthUnit_2"
        Me._LengthUnit_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._LengthUnit_2.Size = New System.Drawing.Size(27, 12)
        Me._LengthUnit_2.TabIndex = 11
        Me._LengthUnit_2.Text = "in"
        '
        '_LengthUnit_1
        '
        Me._LengthUnit_1.BackColor = System.Drawing.Color.White
        Me._LengthUnit_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._LengthUnit_1.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me._LengthUnit_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LengthUnit.SetIndex(Me._LengthUnit_1, CType(1, Short))
        Me._LengthUnit_1.Location = New System.Drawing.Point(219, 56)
        Me._LengthUnit_1.Name = "_LengthUnit_1"
        Me._LengthUnit_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._LengthUnit_1.Size = New System.Drawing.Size(27, 12)
        Me._LengthUnit_1.TabIndex = 10
        Me._LengthUnit_1.Text = "in"
        '
        '_LengthUnit_0
        '
        Me._LengthUnit_0.BackColor = System.Drawing.Color.White
        Me._LengthUnit_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._LengthUnit_0.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me._LengthUnit_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LengthUnit.SetIndex(Me._LengthUnit_0, CType(0, Short))
        Me._LengthUnit_0.Location = New System.Drawing.Point(219, 26)
        Me._LengthUnit_0.Name = "_LengthUnit_0"
        Me._LengthUnit_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._LengthUnit_0.Size = New System.Drawing.Size(27, 12)
        Me._LengthUnit_0.TabIndex = 9
        Me._LengthUnit_0.Text = "in"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.White
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(25, 117)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(105, 12)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Density"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(25, 86)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(80, 14)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Length"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(25, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(105, 12)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Inside Diameter"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(25, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(104, 11)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Outside Diameter"
        '
        'grbInertia
        '
        Me.grbInertia.BackColor = System.Drawing.Color.White
        Me.grbInertia.Controls.Add(Me.Density)
        Me.grbInertia.Controls.Add(Me.Length)
        Me.grbInertia.Controls.Add(Me.DiameterIn)
        Me.grbInertia.Controls.Add(Me.DiameterOut)
        Me.grbInertia.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.grbInertia.ForeColor = System.Drawing.Color.Blue
        Me.grbInertia.Location = New System.Drawing.Point(11, 4)
        Me.grbInertia.Name = "grbInertia"
        Me.grbInertia.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grbInertia.Size = New System.Drawing.Size(256, 143)
        Me.grbInertia.TabIndex = 13
        Me.grbInertia.TabStop = False
        Me.grbInertia.Text = "Inertia"
        '
        'InertiaForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(277, 188)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.Calc)
        Me.Controls.Add(Me.DensityLbl)
        Me.Controls.Add(Me._LengthUnit_2)
        Me.Controls.Add(Me._LengthUnit_1)
        Me.Controls.Add(Me._LengthUnit_0)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.grbInertia)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 18)
        Me.Name = "InertiaForm"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Inertia"
        CType(Me.LengthUnit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grbInertia.ResumeLayout(False)
        Me.grbInertia.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents grbInertia As System.Windows.Forms.GroupBox
    Friend WithEvents Density As System.Windows.Forms.TextBox
    Friend WithEvents Length As System.Windows.Forms.TextBox
    Friend WithEvents DiameterIn As System.Windows.Forms.TextBox
    Friend WithEvents DiameterOut As System.Windows.Forms.TextBox
    Public WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents HelpProviderFenlenex As System.Windows.Forms.HelpProvider
#End Region
End Class
