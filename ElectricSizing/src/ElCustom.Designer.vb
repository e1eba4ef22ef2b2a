<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ElCustom
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
		Me.MdiParent = ElMDIForm
		ElMDIForm.Show()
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
	Public WithEvents lblDims As System.Windows.Forms.Label
	Public WithEvents lblCoupler As System.Windows.Forms.Label
	Public WithEvents lblC As System.Windows.Forms.Label
	Public WithEvents lblCustomerMotor As System.Windows.Forms.Label
	Public WithEvents Label32 As System.Windows.Forms.Label
	Public WithEvents lblMountMsg As System.Windows.Forms.Label
	Public WithEvents lblPilotH As System.Windows.Forms.Label
	Public WithEvents lblShaftL As System.Windows.Forms.Label
	Public WithEvents lblShaftD As System.Windows.Forms.Label
	Public WithEvents lblBC As System.Windows.Forms.Label
	Public WithEvents lblBoltHole As System.Windows.Forms.Label
	Public WithEvents lblPilotD As System.Windows.Forms.Label
	Public WithEvents lblEstLength As System.Windows.Forms.Label
	Public WithEvents Image2 As System.Windows.Forms.PictureBox
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label8 As System.Windows.Forms.Label
	Public WithEvents Label9 As System.Windows.Forms.Label
	Public WithEvents Label10 As System.Windows.Forms.Label
	Public WithEvents Label13 As System.Windows.Forms.Label
	Public WithEvents Label15 As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ElCustom))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.lblDims = New System.Windows.Forms.Label()
        Me.lblCoupler = New System.Windows.Forms.Label()
        Me.lblC = New System.Windows.Forms.Label()
        Me.lblCustomerMotor = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.lblMountMsg = New System.Windows.Forms.Label()
        Me.lblPilotH = New System.Windows.Forms.Label()
        Me.lblShaftL = New System.Windows.Forms.Label()
        Me.lblShaftD = New System.Windows.Forms.Label()
        Me.lblBC = New System.Windows.Forms.Label()
        Me.lblBoltHole = New System.Windows.Forms.Label()
        Me.lblPilotD = New System.Windows.Forms.Label()
        Me.lblEstLength = New System.Windows.Forms.Label()
        Me.Image2 = New System.Windows.Forms.PictureBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        CType(Me.Image2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblDims
        '
        Me.lblDims.BackColor = System.Drawing.Color.White
        Me.lblDims.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDims.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.lblDims.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDims.Location = New System.Drawing.Point(49, 552)
        Me.lblDims.Name = "lblDims"
        Me.lblDims.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDims.Size = New System.Drawing.Size(529, 17)
        Me.lblDims.TabIndex = 18
        Me.lblDims.Text = "Dimensions in inches"
        '
        'lblCoupler
        '
        Me.lblCoupler.BackColor = System.Drawing.Color.White
        Me.lblCoupler.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCoupler.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.lblCoupler.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCoupler.Location = New System.Drawing.Point(208, 392)
        Me.lblCoupler.Name = "lblCoupler"
        Me.lblCoupler.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCoupler.Size = New System.Drawing.Size(129, 17)
        Me.lblCoupler.TabIndex = 17
        Me.lblCoupler.Text = "Coupler"
        Me.lblCoupler.Visible = False
        '
        'lblC
        '
        Me.lblC.BackColor = System.Drawing.Color.White
        Me.lblC.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblC.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.lblC.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblC.Location = New System.Drawing.Point(48, 392)
        Me.lblC.Name = "lblC"
        Me.lblC.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblC.Size = New System.Drawing.Size(129, 17)
        Me.lblC.TabIndex = 16
        Me.lblC.Text = "Coupler -"
        Me.lblC.Visible = False
        '
        'lblCustomerMotor
        '
        Me.lblCustomerMotor.BackColor = System.Drawing.Color.White
        Me.lblCustomerMotor.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCustomerMotor.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.lblCustomerMotor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCustomerMotor.Location = New System.Drawing.Point(208, 368)
        Me.lblCustomerMotor.Name = "lblCustomerMotor"
        Me.lblCustomerMotor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCustomerMotor.Size = New System.Drawing.Size(305, 25)
        Me.lblCustomerMotor.TabIndex = 15
        Me.lblCustomerMotor.Text = "Motor"
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.Color.White
        Me.Label32.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label32.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Label32.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label32.Location = New System.Drawing.Point(48, 368)
        Me.Label32.Name = "Label32"
        Me.Label32.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label32.Size = New System.Drawing.Size(153, 25)
        Me.Label32.TabIndex = 14
        Me.Label32.Text = "Motor Mount for a "
        '
        'lblMountMsg
        '
        Me.lblMountMsg.BackColor = System.Drawing.Color.White
        Me.lblMountMsg.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMountMsg.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblMountMsg.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMountMsg.Location = New System.Drawing.Point(48, 512)
        Me.lblMountMsg.Name = "lblMountMsg"
        Me.lblMountMsg.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMountMsg.Size = New System.Drawing.Size(530, 25)
        Me.lblMountMsg.TabIndex = 13
        Me.lblMountMsg.Text = "Display what was found here"
        '
        'lblPilotH
        '
        Me.lblPilotH.BackColor = System.Drawing.Color.White
        Me.lblPilotH.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPilotH.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.lblPilotH.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPilotH.Location = New System.Drawing.Point(512, 472)
        Me.lblPilotH.Name = "lblPilotH"
        Me.lblPilotH.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPilotH.Size = New System.Drawing.Size(81, 17)
        Me.lblPilotH.TabIndex = 12
        Me.lblPilotH.Text = "0.000"
        '
        'lblShaftL
        '
        Me.lblShaftL.BackColor = System.Drawing.Color.White
        Me.lblShaftL.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblShaftL.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.lblShaftL.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblShaftL.Location = New System.Drawing.Point(512, 448)
        Me.lblShaftL.Name = "lblShaftL"
        Me.lblShaftL.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblShaftL.Size = New System.Drawing.Size(81, 17)
        Me.lblShaftL.TabIndex = 11
        Me.lblShaftL.Text = "0.000"
        '
        'lblShaftD
        '
        Me.lblShaftD.BackColor = System.Drawing.Color.White
        Me.lblShaftD.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblShaftD.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.lblShaftD.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblShaftD.Location = New System.Drawing.Point(512, 424)
        Me.lblShaftD.Name = "lblShaftD"
        Me.lblShaftD.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblShaftD.Size = New System.Drawing.Size(81, 17)
        Me.lblShaftD.TabIndex = 10
        Me.lblShaftD.Text = "0.000"
        '
        'lblBC
        '
        Me.lblBC.BackColor = System.Drawing.Color.White
        Me.lblBC.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblBC.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.lblBC.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBC.Location = New System.Drawing.Point(208, 472)
        Me.lblBC.Name = "lblBC"
        Me.lblBC.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblBC.Size = New System.Drawing.Size(81, 17)
        Me.lblBC.TabIndex = 9
        Me.lblBC.Text = "0.000"
        '
        'lblBoltHole
        '
        Me.lblBoltHole.BackColor = System.Drawing.Color.White
        Me.lblBoltHole.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblBoltHole.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.lblBoltHole.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBoltHole.Location = New System.Drawing.Point(208, 448)
        Me.lblBoltHole.Name = "lblBoltHole"
        Me.lblBoltHole.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblBoltHole.Size = New System.Drawing.Size(81, 17)
        Me.lblBoltHole.TabIndex = 8
        Me.lblBoltHole.Text = "0.000"
        '
        'lblPilotD
        '
        Me.lblPilotD.BackColor = System.Drawing.Color.White
        Me.lblPilotD.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPilotD.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.lblPilotD.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPilotD.Location = New System.Drawing.Point(208, 424)
        Me.lblPilotD.Name = "lblPilotD"
        Me.lblPilotD.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPilotD.Size = New System.Drawing.Size(81, 17)
        Me.lblPilotD.TabIndex = 7
        Me.lblPilotD.Text = "0.000"
        '
        'lblEstLength
        '
        Me.lblEstLength.BackColor = System.Drawing.Color.White
        Me.lblEstLength.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblEstLength.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.lblEstLength.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEstLength.Location = New System.Drawing.Point(602, 512)
        Me.lblEstLength.Name = "lblEstLength"
        Me.lblEstLength.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblEstLength.Size = New System.Drawing.Size(57, 17)
        Me.lblEstLength.TabIndex = 6
        Me.lblEstLength.Text = "Label13"
        Me.lblEstLength.Visible = False
        '
        'Image2
        '
        Me.Image2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image2.Image = CType(resources.GetObject("Image2.Image"), System.Drawing.Image)
        Me.Image2.Location = New System.Drawing.Point(48, 64)
        Me.Image2.Name = "Image2"
        Me.Image2.Size = New System.Drawing.Size(611, 290)
        Me.Image2.TabIndex = 19
        Me.Image2.TabStop = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(48, 424)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(137, 17)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "(B) Pilot Diameter -"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.White
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(48, 448)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(137, 25)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "(C) Mounting Bolt -"
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.White
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(48, 472)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(145, 17)
        Me.Label9.TabIndex = 3
        Me.Label9.Text = "(D) Bolt Circle -"
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.White
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(344, 424)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(145, 17)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "(E) Shaft Diameter -"
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.White
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(344, 448)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(137, 25)
        Me.Label13.TabIndex = 1
        Me.Label13.Text = "(F) Shaft Length -"
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.White
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(344, 472)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.Size = New System.Drawing.Size(129, 25)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "(H) Pilot Height -"
        '
        'ElCustom
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(707, 610)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblDims)
        Me.Controls.Add(Me.lblCoupler)
        Me.Controls.Add(Me.lblC)
        Me.Controls.Add(Me.lblCustomerMotor)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.lblMountMsg)
        Me.Controls.Add(Me.lblPilotH)
        Me.Controls.Add(Me.lblShaftL)
        Me.Controls.Add(Me.lblShaftD)
        Me.Controls.Add(Me.lblBC)
        Me.Controls.Add(Me.lblBoltHole)
        Me.Controls.Add(Me.lblPilotD)
        Me.Controls.Add(Me.lblEstLength)
        Me.Controls.Add(Me.Image2)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label15)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ElCustom"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Custom Motor Mount"
        CType(Me.Image2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents HelpProviderFenlenex As System.Windows.Forms.HelpProvider
#End Region 
End Class
