<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LogoDiscl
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
	Public WithEvents btnAgree As System.Windows.Forms.Button
	Public WithEvents btnDisagree As System.Windows.Forms.Button
	Public WithEvents SizeandSelect As System.Windows.Forms.Label
	Public WithEvents version As System.Windows.Forms.Label
	Public WithEvents Disclaimer As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(LogoDiscl))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnAgree = New System.Windows.Forms.Button
        Me.btnDisagree = New System.Windows.Forms.Button
        Me.SizeandSelect = New System.Windows.Forms.Label
        Me.version = New System.Windows.Forms.Label
        Me.Disclaimer = New System.Windows.Forms.Label
        Me.LanguageFrame = New System.Windows.Forms.GroupBox
        Me.EnglishLanguage = New System.Windows.Forms.RadioButton
        Me.FrenchLanguage = New System.Windows.Forms.RadioButton
        Me.lblBackGroundBand = New System.Windows.Forms.Label
        Me.picApplicationName = New System.Windows.Forms.PictureBox
        Me.LanguageFrame.SuspendLayout()
        CType(Me.picApplicationName, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnAgree
        '
        Me.btnAgree.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btnAgree.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnAgree.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.btnAgree.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnAgree.Location = New System.Drawing.Point(428, 334)
        Me.btnAgree.Name = "btnAgree"
        Me.btnAgree.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnAgree.Size = New System.Drawing.Size(75, 35)
        Me.btnAgree.TabIndex = 0
        Me.btnAgree.Text = "&AGREE"
        Me.ToolTip1.SetToolTip(Me.btnAgree, "Agree")
        Me.btnAgree.UseVisualStyleBackColor = False
        '
        'btnDisagree
        '
        Me.btnDisagree.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.btnDisagree.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnDisagree.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.btnDisagree.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnDisagree.Location = New System.Drawing.Point(509, 334)
        Me.btnDisagree.Name = "btnDisagree"
        Me.btnDisagree.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnDisagree.Size = New System.Drawing.Size(75, 35)
        Me.btnDisagree.TabIndex = 1
        Me.btnDisagree.Text = "&DISAGREE"
        Me.ToolTip1.SetToolTip(Me.btnDisagree, "Disagree")
        Me.btnDisagree.UseVisualStyleBackColor = False
        '
        'SizeandSelect
        '
        Me.SizeandSelect.AutoSize = True
        Me.SizeandSelect.BackColor = System.Drawing.Color.White
        Me.SizeandSelect.Cursor = System.Windows.Forms.Cursors.Default
        Me.SizeandSelect.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold)
        Me.SizeandSelect.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SizeandSelect.Location = New System.Drawing.Point(82, 120)
        Me.SizeandSelect.Name = "SizeandSelect"
        Me.SizeandSelect.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SizeandSelect.Size = New System.Drawing.Size(405, 25)
        Me.SizeandSelect.TabIndex = 3
        Me.SizeandSelect.Text = "Electric Sizing and Selection Software"
        '
        'version
        '
        Me.version.AutoSize = True
        Me.version.BackColor = System.Drawing.Color.Transparent
        Me.version.Cursor = System.Windows.Forms.Cursors.Default
        Me.version.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.version.ForeColor = System.Drawing.Color.Black
        Me.version.Location = New System.Drawing.Point(14, 177)
        Me.version.Name = "version"
        Me.version.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.version.Size = New System.Drawing.Size(55, 13)
        Me.version.TabIndex = 1
        Me.version.Text = "Version :"
        '
        'Disclaimer
        '
        Me.Disclaimer.AutoSize = True
        Me.Disclaimer.BackColor = System.Drawing.Color.White
        Me.Disclaimer.Cursor = System.Windows.Forms.Cursors.Default
        Me.Disclaimer.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Disclaimer.ForeColor = System.Drawing.Color.Blue
        Me.Disclaimer.Location = New System.Drawing.Point(14, 201)
        Me.Disclaimer.Name = "Disclaimer"
        Me.Disclaimer.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Disclaimer.Size = New System.Drawing.Size(551, 112)
        Me.Disclaimer.TabIndex = 2
        Me.Disclaimer.Text = resources.GetString("Disclaimer.Text")
        '
        'LanguageFrame
        '
        Me.LanguageFrame.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LanguageFrame.Controls.Add(Me.EnglishLanguage)
        Me.LanguageFrame.Controls.Add(Me.FrenchLanguage)
        Me.LanguageFrame.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LanguageFrame.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LanguageFrame.Location = New System.Drawing.Point(56, 444)
        Me.LanguageFrame.Name = "LanguageFrame"
        Me.LanguageFrame.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LanguageFrame.Size = New System.Drawing.Size(471, 39)
        Me.LanguageFrame.TabIndex = 9
        Me.LanguageFrame.TabStop = False
        Me.LanguageFrame.Text = "Language"
        Me.LanguageFrame.Visible = False
        '
        'EnglishLanguage
        '
        Me.EnglishLanguage.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.EnglishLanguage.Cursor = System.Windows.Forms.Cursors.Default
        Me.EnglishLanguage.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EnglishLanguage.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EnglishLanguage.Location = New System.Drawing.Point(9, 16)
        Me.EnglishLanguage.Name = "EnglishLanguage"
        Me.EnglishLanguage.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EnglishLanguage.Size = New System.Drawing.Size(86, 17)
        Me.EnglishLanguage.TabIndex = 6
        Me.EnglishLanguage.TabStop = True
        Me.EnglishLanguage.Text = "English"
        Me.EnglishLanguage.UseVisualStyleBackColor = False
        '
        'FrenchLanguage
        '
        Me.FrenchLanguage.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.FrenchLanguage.Cursor = System.Windows.Forms.Cursors.Default
        Me.FrenchLanguage.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FrenchLanguage.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FrenchLanguage.Location = New System.Drawing.Point(134, 16)
        Me.FrenchLanguage.Name = "FrenchLanguage"
        Me.FrenchLanguage.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FrenchLanguage.Size = New System.Drawing.Size(166, 18)
        Me.FrenchLanguage.TabIndex = 5
        Me.FrenchLanguage.TabStop = True
        Me.FrenchLanguage.Text = "Francais"
        Me.FrenchLanguage.UseVisualStyleBackColor = False
        '
        'lblBackGroundBand
        '
        Me.lblBackGroundBand.BackColor = System.Drawing.Color.White
        Me.lblBackGroundBand.Location = New System.Drawing.Point(-2, 21)
        Me.lblBackGroundBand.Name = "lblBackGroundBand"
        Me.lblBackGroundBand.Size = New System.Drawing.Size(599, 86)
        Me.lblBackGroundBand.TabIndex = 11
        '
        'picApplicationName
        '
        Me.picApplicationName.Image = My.Resources.Resources.TelrovikLogo2Cspot__HRmac
        Me.picApplicationName.Location = New System.Drawing.Point(65, 21)
        Me.picApplicationName.Margin = New System.Windows.Forms.Padding(0)
        Me.picApplicationName.Name = "picApplicationName"
        Me.picApplicationName.Size = New System.Drawing.Size(459, 86)
        Me.picApplicationName.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picApplicationName.TabIndex = 10
        Me.picApplicationName.TabStop = False
        '
        'LogoDiscl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(594, 375)
        Me.ControlBox = False
        Me.Controls.Add(Me.picApplicationName)
        Me.Controls.Add(Me.lblBackGroundBand)
        Me.Controls.Add(Me.LanguageFrame)
        Me.Controls.Add(Me.btnAgree)
        Me.Controls.Add(Me.btnDisagree)
        Me.Controls.Add(Me.SizeandSelect)
        Me.Controls.Add(Me.version)
        Me.Controls.Add(Me.Disclaimer)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(11, 128)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "LogoDiscl"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Fenlenex Disclaimer"
        Me.LanguageFrame.ResumeLayout(False)
        CType(Me.picApplicationName, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents LanguageFrame As System.Windows.Forms.GroupBox
    Public WithEvents EnglishLanguage As System.Windows.Forms.RadioButton
    Public WithEvents FrenchLanguage As System.Windows.Forms.RadioButton
    Friend WithEvents picApplicationName As System.Windows.Forms.PictureBox
    Friend WithEvents lblBackGroundBand As System.Windows.Forms.Label
	Friend WithEvents HelpProviderFenlenex As System.Windows.Forms.HelpProvider
#End Region 
End Class
