<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class reportSetup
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
	Public WithEvents DistLogo As System.Windows.Forms.PictureBox
	Public WithEvents GetPicture As System.Windows.Forms.Button
	Public CommonDialog1Open As System.Windows.Forms.OpenFileDialog
	Public WithEvents DisplaythePrice As System.Windows.Forms.CheckBox
	Public WithEvents Done As System.Windows.Forms.Button
	Public WithEvents txtDescript As System.Windows.Forms.TextBox
	Public WithEvents txtDistributor As System.Windows.Forms.TextBox
	Public WithEvents txtCustomer As System.Windows.Forms.TextBox
	Public WithEvents txtEngineer As System.Windows.Forms.TextBox
	Public WithEvents _info_4 As System.Windows.Forms.Label
	Public WithEvents _info_3 As System.Windows.Forms.Label
	Public WithEvents _info_2 As System.Windows.Forms.Label
	Public WithEvents _info_0 As System.Windows.Forms.Label
	Public WithEvents DefaultSettings As System.Windows.Forms.GroupBox
	Public WithEvents info As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(reportSetup))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GetPicture = New System.Windows.Forms.Button()
        Me.Done = New System.Windows.Forms.Button()
        Me.txtDescript = New System.Windows.Forms.TextBox()
        Me.txtDistributor = New System.Windows.Forms.TextBox()
        Me.txtCustomer = New System.Windows.Forms.TextBox()
        Me.txtEngineer = New System.Windows.Forms.TextBox()
        Me.DistLogo = New System.Windows.Forms.PictureBox()
        Me.CommonDialog1Open = New System.Windows.Forms.OpenFileDialog()
        Me.DisplaythePrice = New System.Windows.Forms.CheckBox()
        Me.DefaultSettings = New System.Windows.Forms.GroupBox()
        Me._info_4 = New System.Windows.Forms.Label()
        Me._info_3 = New System.Windows.Forms.Label()
        Me._info_2 = New System.Windows.Forms.Label()
        Me._info_0 = New System.Windows.Forms.Label()
        Me.info = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        CType(Me.DistLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DefaultSettings.SuspendLayout()
        CType(Me.info, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GetPicture
        '
        Me.GetPicture.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.GetPicture.Cursor = System.Windows.Forms.Cursors.Default
        Me.GetPicture.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.GetPicture.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GetPicture.Location = New System.Drawing.Point(25, 374)
        Me.GetPicture.Name = "GetPicture"
        Me.GetPicture.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GetPicture.Size = New System.Drawing.Size(151, 35)
        Me.GetPicture.TabIndex = 5
        Me.GetPicture.Text = "&GET DISTRIBUTOR LOGO"
        Me.ToolTip1.SetToolTip(Me.GetPicture, "Get Distributor Logo")
        Me.GetPicture.UseVisualStyleBackColor = False
        '
        'Done
        '
        Me.Done.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.Done.Cursor = System.Windows.Forms.Cursors.Default
        Me.Done.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Done.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Done.Location = New System.Drawing.Point(400, 374)
        Me.Done.Name = "Done"
        Me.Done.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Done.Size = New System.Drawing.Size(75, 35)
        Me.Done.TabIndex = 6
        Me.Done.Text = "&DONE"
        Me.ToolTip1.SetToolTip(Me.Done, "Done")
        Me.Done.UseVisualStyleBackColor = False
        '
        'txtDescript
        '
        Me.txtDescript.AcceptsReturn = True
        Me.txtDescript.BackColor = System.Drawing.Color.White
        Me.txtDescript.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDescript.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.txtDescript.ForeColor = System.Drawing.Color.Black
        Me.txtDescript.Location = New System.Drawing.Point(19, 159)
        Me.txtDescript.MaxLength = 0
        Me.txtDescript.Multiline = True
        Me.txtDescript.Name = "txtDescript"
        Me.txtDescript.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDescript.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtDescript.Size = New System.Drawing.Size(436, 61)
        Me.txtDescript.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.txtDescript, "Application Description")
        '
        'txtDistributor
        '
        Me.txtDistributor.AcceptsReturn = True
        Me.txtDistributor.BackColor = System.Drawing.Color.White
        Me.txtDistributor.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDistributor.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.txtDistributor.ForeColor = System.Drawing.Color.Black
        Me.txtDistributor.Location = New System.Drawing.Point(249, 81)
        Me.txtDistributor.MaxLength = 0
        Me.txtDistributor.Multiline = True
        Me.txtDistributor.Name = "txtDistributor"
        Me.txtDistributor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDistributor.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtDistributor.Size = New System.Drawing.Size(206, 49)
        Me.txtDistributor.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.txtDistributor, "Distributor Contact")
        '
        'txtCustomer
        '
        Me.txtCustomer.AcceptsReturn = True
        Me.txtCustomer.BackColor = System.Drawing.Color.White
        Me.txtCustomer.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCustomer.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.txtCustomer.ForeColor = System.Drawing.Color.Black
        Me.txtCustomer.Location = New System.Drawing.Point(19, 81)
        Me.txtCustomer.MaxLength = 0
        Me.txtCustomer.Multiline = True
        Me.txtCustomer.Name = "txtCustomer"
        Me.txtCustomer.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCustomer.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtCustomer.Size = New System.Drawing.Size(202, 49)
        Me.txtCustomer.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.txtCustomer, "Customer Contact")
        '
        'txtEngineer
        '
        Me.txtEngineer.AcceptsReturn = True
        Me.txtEngineer.BackColor = System.Drawing.Color.White
        Me.txtEngineer.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtEngineer.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.txtEngineer.ForeColor = System.Drawing.Color.Black
        Me.txtEngineer.Location = New System.Drawing.Point(19, 36)
        Me.txtEngineer.MaxLength = 0
        Me.txtEngineer.Name = "txtEngineer"
        Me.txtEngineer.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtEngineer.Size = New System.Drawing.Size(201, 20)
        Me.txtEngineer.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.txtEngineer, "Engineering Performed By")
        '
        'DistLogo
        '
        Me.DistLogo.BackColor = System.Drawing.Color.White
        Me.DistLogo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DistLogo.Cursor = System.Windows.Forms.Cursors.Default
        Me.DistLogo.Enabled = False
        Me.DistLogo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DistLogo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DistLogo.Location = New System.Drawing.Point(25, 271)
        Me.DistLogo.Name = "DistLogo"
        Me.DistLogo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DistLogo.Size = New System.Drawing.Size(264, 75)
        Me.DistLogo.TabIndex = 12
        Me.DistLogo.TabStop = False
        '
        'DisplaythePrice
        '
        Me.DisplaythePrice.BackColor = System.Drawing.Color.White
        Me.DisplaythePrice.Checked = True
        Me.DisplaythePrice.CheckState = System.Windows.Forms.CheckState.Checked
        Me.DisplaythePrice.Cursor = System.Windows.Forms.Cursors.Default
        Me.DisplaythePrice.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.DisplaythePrice.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DisplaythePrice.Location = New System.Drawing.Point(25, 245)
        Me.DisplaythePrice.Name = "DisplaythePrice"
        Me.DisplaythePrice.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DisplaythePrice.Size = New System.Drawing.Size(229, 20)
        Me.DisplaythePrice.TabIndex = 4
        Me.DisplaythePrice.Text = "Display List Price"
        Me.DisplaythePrice.UseVisualStyleBackColor = False
        '
        'DefaultSettings
        '
        Me.DefaultSettings.BackColor = System.Drawing.Color.White
        Me.DefaultSettings.Controls.Add(Me.txtDescript)
        Me.DefaultSettings.Controls.Add(Me.txtDistributor)
        Me.DefaultSettings.Controls.Add(Me.txtCustomer)
        Me.DefaultSettings.Controls.Add(Me.txtEngineer)
        Me.DefaultSettings.Controls.Add(Me._info_4)
        Me.DefaultSettings.Controls.Add(Me._info_3)
        Me.DefaultSettings.Controls.Add(Me._info_2)
        Me.DefaultSettings.Controls.Add(Me._info_0)
        Me.DefaultSettings.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.DefaultSettings.ForeColor = System.Drawing.Color.Blue
        Me.DefaultSettings.Location = New System.Drawing.Point(6, 5)
        Me.DefaultSettings.Name = "DefaultSettings"
        Me.DefaultSettings.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DefaultSettings.Size = New System.Drawing.Size(469, 235)
        Me.DefaultSettings.TabIndex = 7
        Me.DefaultSettings.TabStop = False
        Me.DefaultSettings.Text = " Default Settings "
        '
        '_info_4
        '
        Me._info_4.BackColor = System.Drawing.Color.White
        Me._info_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._info_4.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me._info_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.info.SetIndex(Me._info_4, CType(4, Short))
        Me._info_4.Location = New System.Drawing.Point(16, 141)
        Me._info_4.Name = "_info_4"
        Me._info_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._info_4.Size = New System.Drawing.Size(154, 15)
        Me._info_4.TabIndex = 11
        Me._info_4.Text = "Application Description: "
        '
        '_info_3
        '
        Me._info_3.BackColor = System.Drawing.Color.White
        Me._info_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._info_3.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me._info_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.info.SetIndex(Me._info_3, CType(3, Short))
        Me._info_3.Location = New System.Drawing.Point(249, 63)
        Me._info_3.Name = "_info_3"
        Me._info_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._info_3.Size = New System.Drawing.Size(136, 15)
        Me._info_3.TabIndex = 10
        Me._info_3.Text = "Distributor Contact:"
        '
        '_info_2
        '
        Me._info_2.BackColor = System.Drawing.Color.White
        Me._info_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._info_2.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me._info_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.info.SetIndex(Me._info_2, CType(2, Short))
        Me._info_2.Location = New System.Drawing.Point(16, 63)
        Me._info_2.Name = "_info_2"
        Me._info_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._info_2.Size = New System.Drawing.Size(100, 15)
        Me._info_2.TabIndex = 9
        Me._info_2.Text = "Customer Contact:"
        '
        '_info_0
        '
        Me._info_0.BackColor = System.Drawing.Color.White
        Me._info_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._info_0.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me._info_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.info.SetIndex(Me._info_0, CType(0, Short))
        Me._info_0.Location = New System.Drawing.Point(16, 18)
        Me._info_0.Name = "_info_0"
        Me._info_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._info_0.Size = New System.Drawing.Size(154, 15)
        Me._info_0.TabIndex = 8
        Me._info_0.Text = "Engineering Performed By: "
        '
        'reportSetup
        '
        Me.AcceptButton = Me.Done
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(481, 421)
        Me.ControlBox = False
        Me.Controls.Add(Me.DistLogo)
        Me.Controls.Add(Me.GetPicture)
        Me.Controls.Add(Me.DisplaythePrice)
        Me.Controls.Add(Me.Done)
        Me.Controls.Add(Me.DefaultSettings)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(181, 140)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "reportSetup"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Report Setup"
        CType(Me.DistLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DefaultSettings.ResumeLayout(False)
        Me.DefaultSettings.PerformLayout()
        CType(Me.info, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents HelpProviderFenlenex As System.Windows.Forms.HelpProvider
#End Region 
End Class
