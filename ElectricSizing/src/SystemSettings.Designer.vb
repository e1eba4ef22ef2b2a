<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SystemSettings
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
	Public WithEvents Monetary As System.Windows.Forms.TextBox
	Public WithEvents OneDollar As System.Windows.Forms.Label
	Public WithEvents MonetaryFrame As System.Windows.Forms.GroupBox
	Public WithEvents Done As System.Windows.Forms.Button
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SystemSettings))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.Done = New System.Windows.Forms.Button
		Me.Equiv = New System.Windows.Forms.TextBox With {.Text = "1.000"}
		Me.MonetaryFrame = New System.Windows.Forms.GroupBox
		Me.Monetary = New System.Windows.Forms.TextBox With {.Text = "US Dollar"}
		Me.OneDollar = New System.Windows.Forms.Label
		Me.MonetaryFrame.SuspendLayout()
		Me.SuspendLayout()
		'
		'Done
		'
		Me.Done.BackColor = System.Drawing.Color.LightGray
		Me.Done.Cursor = System.Windows.Forms.Cursors.Default
		Me.Done.Font = New System.Drawing.Font("Tahoma", 8!, System.Drawing.FontStyle.Bold)
		Me.Done.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Done.Location = New System.Drawing.Point(251, 57)
		Me.Done.Name = "Done"
		Me.Done.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Done.Size = New System.Drawing.Size(75, 35)
		Me.Done.TabIndex = 2
		Me.Done.Text = "&DONE"
		Me.ToolTip1.SetToolTip(Me.Done, "Done")
		Me.Done.UseVisualStyleBackColor = False
		'
		'Equiv
		'
		Me.Equiv.Font = New System.Drawing.Font("Tahoma", 8!)
		Me.Equiv.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Equiv.Location = New System.Drawing.Point(79, 30)
		Me.Equiv.MaxLength = 40
		Me.Equiv.Name = "Equiv"
		Me.Equiv.ShortcutsEnabled = False
		Me.Equiv.Size = New System.Drawing.Size(50, 20)
		Me.Equiv.TabIndex = 0
		Me.ToolTip1.SetToolTip(Me.Equiv, "Load Supported by Actuator")
		'
		'MonetaryFrame
		'
		Me.MonetaryFrame.BackColor = System.Drawing.Color.White
		Me.MonetaryFrame.Controls.Add(Me.Equiv)
		Me.MonetaryFrame.Controls.Add(Me.Monetary)
		Me.MonetaryFrame.Controls.Add(Me.OneDollar)
		Me.MonetaryFrame.Font = New System.Drawing.Font("Tahoma", 8!, System.Drawing.FontStyle.Bold)
		Me.MonetaryFrame.ForeColor = System.Drawing.Color.Blue
		Me.MonetaryFrame.Location = New System.Drawing.Point(7, 9)
		Me.MonetaryFrame.Name = "MonetaryFrame"
		Me.MonetaryFrame.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.MonetaryFrame.Size = New System.Drawing.Size(221, 83)
		Me.MonetaryFrame.TabIndex = 3
		Me.MonetaryFrame.TabStop = False
		Me.MonetaryFrame.Text = "Monetary"
		'
		'Monetary
		'
		Me.Monetary.AcceptsReturn = True
		Me.Monetary.BackColor = System.Drawing.Color.White
		Me.Monetary.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.Monetary.Font = New System.Drawing.Font("Tahoma", 8!)
		Me.Monetary.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Monetary.Location = New System.Drawing.Point(142, 30)
		Me.Monetary.MaxLength = 0
		Me.Monetary.Name = "Monetary"
		Me.Monetary.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Monetary.Size = New System.Drawing.Size(65, 20)
		Me.Monetary.TabIndex = 1
		'
		'OneDollar
		'
		Me.OneDollar.BackColor = System.Drawing.Color.White
		Me.OneDollar.Cursor = System.Windows.Forms.Cursors.Default
		Me.OneDollar.Font = New System.Drawing.Font("Tahoma", 8!)
		Me.OneDollar.ForeColor = System.Drawing.SystemColors.ControlText
		Me.OneDollar.Location = New System.Drawing.Point(8, 32)
		Me.OneDollar.Name = "OneDollar"
		Me.OneDollar.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.OneDollar.Size = New System.Drawing.Size(69, 17)
		Me.OneDollar.TabIndex = 4
		Me.OneDollar.Text = "1 US Dollar ="
		'
		'SystemSettings
		'
		Me.AcceptButton = Me.Done
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.White
		Me.ClientSize = New System.Drawing.Size(333, 100)
		Me.ControlBox = False
		Me.Controls.Add(Me.MonetaryFrame)
		Me.Controls.Add(Me.Done)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(3, 22)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "SystemSettings"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Language and Monetary"
		Me.MonetaryFrame.ResumeLayout(False)
		Me.MonetaryFrame.PerformLayout()
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents Equiv As System.Windows.Forms.TextBox
	Friend WithEvents HelpProviderFenlenex As System.Windows.Forms.HelpProvider
#End Region
End Class
