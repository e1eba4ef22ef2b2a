<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class AllTestPrf
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
		AddHandler Me.Load, AddressOf AllTestPrf_Load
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
	Public WithEvents Timer1 As System.Windows.Forms.Timer
	Public WithEvents Done As System.Windows.Forms.Button
	Public WithEvents Stopit As System.Windows.Forms.Button
	Public WithEvents Begin As System.Windows.Forms.Button
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
    Public WithEvents Rod As AxARProgBarCtrl.AxARProgressBar
    Public WithEvents RodSlider As AxMSComctlLib.AxSlider
    Public WithEvents RodPicture As System.Windows.Forms.PictureBox
	Public WithEvents RodFrame As System.Windows.Forms.Panel
    Public WithEvents Rodless As AxMSComctlLib.AxSlider
    Public WithEvents RodlessPicture As System.Windows.Forms.PictureBox
    Public WithEvents RodlessFrame As System.Windows.Forms.Panel
    Public WithEvents RodDrawing As System.Windows.Forms.Label
    Public WithEvents Elapsedlbl As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents TickMessage As System.Windows.Forms.Label
	
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AllTestPrf))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Done = New System.Windows.Forms.Button()
        Me.Stopit = New System.Windows.Forms.Button()
        Me.Begin = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.RodFrame = New System.Windows.Forms.Panel()
        Me.Rod = New AxARProgBarCtrl.AxARProgressBar()
        Me.RodSlider = New AxMSComctlLib.AxSlider()
        Me.RodPicture = New System.Windows.Forms.PictureBox()
        Me.RodlessFrame = New System.Windows.Forms.Panel()
        Me.Rodless = New AxMSComctlLib.AxSlider()
        Me.RodlessPicture = New System.Windows.Forms.PictureBox()
        Me.RodDrawing = New System.Windows.Forms.Label()
        Me.Elapsedlbl = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TickMessage = New System.Windows.Forms.Label()
        Me.RodFrame.SuspendLayout()
        CType(Me.Rod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RodSlider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RodPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RodlessFrame.SuspendLayout()
        CType(Me.Rodless, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RodlessPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Done
        '
        Me.Done.BackColor = System.Drawing.Color.LightGray
        Me.Done.Cursor = System.Windows.Forms.Cursors.Default
        Me.Done.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Done.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Done.Location = New System.Drawing.Point(488, 175)
        Me.Done.Name = "Done"
        Me.Done.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Done.Size = New System.Drawing.Size(75, 35)
        Me.Done.TabIndex = 3
        Me.Done.Text = "&DONE"
        Me.ToolTip1.SetToolTip(Me.Done, "Done")
        Me.Done.UseVisualStyleBackColor = False
        '
        'Stopit
        '
        Me.Stopit.BackColor = System.Drawing.Color.LightGray
        Me.Stopit.Cursor = System.Windows.Forms.Cursors.Default
        Me.Stopit.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Stopit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Stopit.Location = New System.Drawing.Point(405, 175)
        Me.Stopit.Name = "Stopit"
        Me.Stopit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Stopit.Size = New System.Drawing.Size(75, 35)
        Me.Stopit.TabIndex = 1
        Me.Stopit.Text = "&STOP"
        Me.ToolTip1.SetToolTip(Me.Stopit, "Stop")
        Me.Stopit.UseVisualStyleBackColor = False
        '
        'Begin
        '
        Me.Begin.BackColor = System.Drawing.Color.LightGray
        Me.Begin.Cursor = System.Windows.Forms.Cursors.Default
        Me.Begin.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Begin.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Begin.Location = New System.Drawing.Point(321, 175)
        Me.Begin.Name = "Begin"
        Me.Begin.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Begin.Size = New System.Drawing.Size(75, 35)
        Me.Begin.TabIndex = 0
        Me.Begin.Text = "&BEGIN"
        Me.ToolTip1.SetToolTip(Me.Begin, "Begin")
        Me.Begin.UseVisualStyleBackColor = False
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 5
        '
        'RodFrame
        '
        Me.RodFrame.BackColor = System.Drawing.Color.White
        Me.RodFrame.Controls.Add(Me.Rod)
        Me.RodFrame.Controls.Add(Me.RodSlider)
        Me.RodFrame.Controls.Add(Me.RodPicture)
        Me.RodFrame.Cursor = System.Windows.Forms.Cursors.Default
        Me.RodFrame.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.RodFrame.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RodFrame.Location = New System.Drawing.Point(1, 27)
        Me.RodFrame.Name = "RodFrame"
        Me.RodFrame.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RodFrame.Size = New System.Drawing.Size(571, 80)
        Me.RodFrame.TabIndex = 2
        Me.RodFrame.Text = "Frame1"
        '
        'Rod
        '
        Me.Rod.Enabled = True
        Me.Rod.Location = New System.Drawing.Point(306, 32)
        Me.Rod.Name = "Rod"
        Me.Rod.OcxState = CType(resources.GetObject("Rod.OcxState"), System.Windows.Forms.AxHost.State)
        Me.Rod.Size = New System.Drawing.Size(259, 22)
        Me.Rod.TabIndex = 6
        '
        'RodSlider
        '
        Me.RodSlider.Location = New System.Drawing.Point(320, 13)
        Me.RodSlider.Name = "RodSlider"
        Me.RodSlider.OcxState = CType(resources.GetObject("RodSlider.OcxState"), System.Windows.Forms.AxHost.State)
        Me.RodSlider.Size = New System.Drawing.Size(260, 33)
        Me.RodSlider.TabIndex = 7
        Me.RodSlider.Visible = False
        '
        'RodPicture
        '
        Me.RodPicture.BackColor = System.Drawing.Color.White
        Me.RodPicture.Cursor = System.Windows.Forms.Cursors.Default
        Me.RodPicture.Image = CType(resources.GetObject("RodPicture.Image"), System.Drawing.Image)
        Me.RodPicture.Location = New System.Drawing.Point(61, 14)
        Me.RodPicture.Name = "RodPicture"
        Me.RodPicture.Size = New System.Drawing.Size(309, 69)
        Me.RodPicture.TabIndex = 8
        Me.RodPicture.TabStop = False
        '
        'RodlessFrame
        '
        Me.RodlessFrame.BackColor = System.Drawing.Color.White
        Me.RodlessFrame.Controls.Add(Me.Rodless)
        Me.RodlessFrame.Controls.Add(Me.RodlessPicture)
        Me.RodlessFrame.Cursor = System.Windows.Forms.Cursors.Default
        Me.RodlessFrame.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RodlessFrame.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RodlessFrame.Location = New System.Drawing.Point(20, 28)
        Me.RodlessFrame.Name = "RodlessFrame"
        Me.RodlessFrame.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RodlessFrame.Size = New System.Drawing.Size(566, 80)
        Me.RodlessFrame.TabIndex = 8
        Me.RodlessFrame.Text = "Frame1"
        '
        'Rodless
        '
        Me.Rodless.Location = New System.Drawing.Point(105, 12)
        Me.Rodless.Name = "Rodless"
        Me.Rodless.OcxState = CType(resources.GetObject("Rodless.OcxState"), System.Windows.Forms.AxHost.State)
        Me.Rodless.Size = New System.Drawing.Size(287, 24)
        Me.Rodless.TabIndex = 9
        '
        'RodlessPicture
        '
        Me.RodlessPicture.Cursor = System.Windows.Forms.Cursors.Default
        Me.RodlessPicture.Image = CType(resources.GetObject("RodlessPicture.Image"), System.Drawing.Image)
        Me.RodlessPicture.Location = New System.Drawing.Point(14, 23)
        Me.RodlessPicture.Name = "RodlessPicture"
        Me.RodlessPicture.Size = New System.Drawing.Size(492, 58)
        Me.RodlessPicture.TabIndex = 10
        Me.RodlessPicture.TabStop = False
        '
        'RodDrawing
        '
        Me.RodDrawing.BackColor = System.Drawing.Color.White
        Me.RodDrawing.Cursor = System.Windows.Forms.Cursors.Default
        Me.RodDrawing.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.RodDrawing.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RodDrawing.Location = New System.Drawing.Point(21, 185)
        Me.RodDrawing.Name = "RodDrawing"
        Me.RodDrawing.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RodDrawing.Size = New System.Drawing.Size(196, 17)
        Me.RodDrawing.TabIndex = 11
        Me.RodDrawing.Text = "Illustration represents RSA and GSA"
        Me.RodDrawing.Visible = False
        '
        'Elapsedlbl
        '
        Me.Elapsedlbl.BackColor = System.Drawing.Color.White
        Me.Elapsedlbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.Elapsedlbl.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Elapsedlbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Elapsedlbl.Location = New System.Drawing.Point(21, 109)
        Me.Elapsedlbl.Name = "Elapsedlbl"
        Me.Elapsedlbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Elapsedlbl.Size = New System.Drawing.Size(95, 17)
        Me.Elapsedlbl.TabIndex = 4
        Me.Elapsedlbl.Text = "Elapsed Time"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(127, 110)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(56, 16)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "0 s"
        '
        'TickMessage
        '
        Me.TickMessage.BackColor = System.Drawing.Color.White
        Me.TickMessage.Cursor = System.Windows.Forms.Cursors.Default
        Me.TickMessage.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.TickMessage.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TickMessage.Location = New System.Drawing.Point(467, 5)
        Me.TickMessage.Name = "TickMessage"
        Me.TickMessage.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TickMessage.Size = New System.Drawing.Size(110, 18)
        Me.TickMessage.TabIndex = 2
        Me.TickMessage.Text = "One tick is one inch"
        '
        'AllTestPrf
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(575, 216)
        Me.ControlBox = False
        Me.Controls.Add(Me.Done)
        Me.Controls.Add(Me.Stopit)
        Me.Controls.Add(Me.Begin)
        Me.Controls.Add(Me.RodFrame)
        Me.Controls.Add(Me.RodlessFrame)
        Me.Controls.Add(Me.RodDrawing)
        Me.Controls.Add(Me.Elapsedlbl)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TickMessage)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AllTestPrf"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Test Profile"
        Me.RodFrame.ResumeLayout(False)
        CType(Me.Rod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RodSlider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RodPicture, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RodlessFrame.ResumeLayout(False)
        CType(Me.Rodless, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RodlessPicture, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents HelpProviderFenlenex As System.Windows.Forms.HelpProvider
#End Region
End Class
