<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class ElAbout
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
	Public WithEvents ToProduct As AxavHyperLink.AxHyperLinkLabel
    Public WithEvents Done As System.Windows.Forms.Button
	Public WithEvents lblDate As System.Windows.Forms.Label
    Public WithEvents Vers As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ElAbout))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToProduct = New AxavHyperLink.AxHyperLinkLabel
        Me.Done = New System.Windows.Forms.Button
        Me.lblDate = New System.Windows.Forms.Label
        Me.Vers = New System.Windows.Forms.Label
        Me.grbVersion = New System.Windows.Forms.GroupBox
        CType(Me.ToProduct, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToProduct
        '
        Me.ToProduct.Location = New System.Drawing.Point(11, 54)
        Me.ToProduct.Name = "ToProduct"
        Me.ToProduct.OcxState = CType(resources.GetObject("ToProduct.OcxState"), System.Windows.Forms.AxHost.State)
        Me.ToProduct.Size = New System.Drawing.Size(140, 16)
        Me.ToProduct.TabIndex = 0
        '
        'Done
        '
        Me.Done.BackColor = System.Drawing.Color.LightGray
        Me.Done.Cursor = System.Windows.Forms.Cursors.Default
        Me.Done.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Done.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Done.Location = New System.Drawing.Point(208, 44)
        Me.Done.Name = "Done"
        Me.Done.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Done.Size = New System.Drawing.Size(75, 35)
        Me.Done.TabIndex = 1
        Me.Done.Text = "&OK"
        Me.Done.UseVisualStyleBackColor = False
        '
        'lblDate
        '
        Me.lblDate.BackColor = System.Drawing.Color.White
        Me.lblDate.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDate.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.lblDate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDate.Location = New System.Drawing.Point(135, 15)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDate.Size = New System.Drawing.Size(144, 17)
        Me.lblDate.TabIndex = 3
        Me.lblDate.Text = "Version Date: Jan 2007"
        Me.lblDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Vers
        '
        Me.Vers.BackColor = System.Drawing.Color.White
        Me.Vers.Cursor = System.Windows.Forms.Cursors.Default
        Me.Vers.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Vers.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Vers.Location = New System.Drawing.Point(11, 15)
        Me.Vers.Name = "Vers"
        Me.Vers.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Vers.Size = New System.Drawing.Size(120, 18)
        Me.Vers.TabIndex = 1
        Me.Vers.Text = "Version:"
        Me.Vers.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'grbVersion
        '
        Me.grbVersion.BackColor = System.Drawing.Color.White
        Me.grbVersion.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.grbVersion.ForeColor = System.Drawing.Color.Blue
        Me.grbVersion.Location = New System.Drawing.Point(6, 0)
        Me.grbVersion.Name = "grbVersion"
        Me.grbVersion.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grbVersion.Size = New System.Drawing.Size(277, 38)
        Me.grbVersion.TabIndex = 10
        Me.grbVersion.TabStop = False
        Me.grbVersion.Text = " Version "
        '
        'ElAbout
        '
        Me.AcceptButton = Me.Done
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(287, 82)
        Me.ControlBox = False
        Me.Controls.Add(Me.ToProduct)
        Me.Controls.Add(Me.Done)
        Me.Controls.Add(Me.lblDate)
        Me.Controls.Add(Me.Vers)
        Me.Controls.Add(Me.grbVersion)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ElAbout"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "About Fenlenex"
        CType(Me.ToProduct, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents grbVersion As System.Windows.Forms.GroupBox
    Friend WithEvents HelpProviderFenlenex As System.Windows.Forms.HelpProvider
#End Region
End Class
