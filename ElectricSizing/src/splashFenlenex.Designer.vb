<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class splashFenlenex
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(splashFenlenex))
        Me.lblApplicationName = New System.Windows.Forms.Label
        Me.lblVersion = New System.Windows.Forms.Label
        Me.lblCopyright = New System.Windows.Forms.Label
        Me.grpLine = New System.Windows.Forms.GroupBox
        Me.timerSplash = New System.Windows.Forms.Timer(Me.components)
        Me.lblVersionInfo = New System.Windows.Forms.Label
        Me.picLogo = New System.Windows.Forms.PictureBox
        Me.picApplicationName = New System.Windows.Forms.PictureBox
        CType(Me.picLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picApplicationName, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblApplicationName
        '
        Me.lblApplicationName.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblApplicationName.Location = New System.Drawing.Point(99, 125)
        Me.lblApplicationName.Name = "lblApplicationName"
        Me.lblApplicationName.Size = New System.Drawing.Size(320, 31)
        Me.lblApplicationName.TabIndex = 2
        Me.lblApplicationName.Text = "Electric Sizing and Selection"
        Me.lblApplicationName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblVersion
        '
        Me.lblVersion.AutoSize = True
        Me.lblVersion.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblVersion.Location = New System.Drawing.Point(329, 218)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.Size = New System.Drawing.Size(55, 13)
        Me.lblVersion.TabIndex = 3
        Me.lblVersion.Text = "Version: "
        '
        'lblCopyright
        '
        Me.lblCopyright.AutoSize = True
        Me.lblCopyright.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblCopyright.Location = New System.Drawing.Point(329, 246)
        Me.lblCopyright.Name = "lblCopyright"
        Me.lblCopyright.Size = New System.Drawing.Size(151, 13)
        Me.lblCopyright.TabIndex = 4
        Me.lblCopyright.Text = "Copyright: Fenlenex, Inc."
        '
        'grpLine
        '
        Me.grpLine.BackColor = System.Drawing.Color.Black
        Me.grpLine.Location = New System.Drawing.Point(12, 120)
        Me.grpLine.Name = "grpLine"
        Me.grpLine.Size = New System.Drawing.Size(474, 2)
        Me.grpLine.TabIndex = 5
        Me.grpLine.TabStop = False
        '
        'timerSplash
        '
        Me.timerSplash.Enabled = True
        Me.timerSplash.Interval = 5000
        '
        'lblVersionInfo
        '
        Me.lblVersionInfo.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblVersionInfo.Location = New System.Drawing.Point(390, 218)
        Me.lblVersionInfo.Name = "lblVersionInfo"
        Me.lblVersionInfo.Size = New System.Drawing.Size(99, 13)
        Me.lblVersionInfo.TabIndex = 6
        Me.lblVersionInfo.Text = "Internal 4.0"
        '
        'picLogo
        '
        Me.picLogo.Image = CType(resources.GetObject("picLogo.Image"), System.Drawing.Image)
        Me.picLogo.Location = New System.Drawing.Point(79, 125)
        Me.picLogo.Margin = New System.Windows.Forms.Padding(0)
        Me.picLogo.Name = "picLogo"
        Me.picLogo.Size = New System.Drawing.Size(31, 31)
        Me.picLogo.TabIndex = 0
        Me.picLogo.TabStop = False
        '
        'picApplicationName
        '
        Me.picApplicationName.Image = My.Resources.Resources.TelrovikLogo2Cspot__HRmac
        Me.picApplicationName.Location = New System.Drawing.Point(79, 12)
        Me.picApplicationName.Margin = New System.Windows.Forms.Padding(0)
        Me.picApplicationName.Name = "picApplicationName"
        Me.picApplicationName.Size = New System.Drawing.Size(401, 80)
        Me.picApplicationName.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picApplicationName.TabIndex = 1
        Me.picApplicationName.TabStop = False
        '
        'splashFenlenex
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(498, 269)
        Me.ControlBox = False
        Me.Controls.Add(Me.picLogo)
        Me.Controls.Add(Me.lblVersionInfo)
        Me.Controls.Add(Me.grpLine)
        Me.Controls.Add(Me.lblCopyright)
        Me.Controls.Add(Me.lblVersion)
        Me.Controls.Add(Me.picApplicationName)
        Me.Controls.Add(Me.lblApplicationName)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "splashFenlenex"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.picLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picApplicationName, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents picLogo As System.Windows.Forms.PictureBox
    Friend WithEvents picApplicationName As System.Windows.Forms.PictureBox
    Friend WithEvents lblApplicationName As System.Windows.Forms.Label
    Friend WithEvents lblVersion As System.Windows.Forms.Label
    Friend WithEvents lblCopyright As System.Windows.Forms.Label
    Friend WithEvents grpLine As System.Windows.Forms.GroupBox
    Friend WithEvents timerSplash As System.Windows.Forms.Timer
    Friend WithEvents lblVersionInfo As System.Windows.Forms.Label
    Friend WithEvents HelpProviderFenlenex As System.Windows.Forms.HelpProvider
End Class
