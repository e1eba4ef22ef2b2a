<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ThrustSpecs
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
	Public WithEvents Actlbl As System.Windows.Forms.Label
	Public WithEvents Applbl As System.Windows.Forms.Label
	Public WithEvents ColorLegend As System.Windows.Forms.PictureBox
	Public WithEvents frmLegend As System.Windows.Forms.GroupBox
	Public WithEvents Thrust As AxMSChart20Lib.AxMSChart
	Public WithEvents _ForceUnit_0 As System.Windows.Forms.Label
	Public WithEvents AppThrust As System.Windows.Forms.Label
	Public WithEvents AppMax As System.Windows.Forms.Label
	Public WithEvents ThrustStatement As System.Windows.Forms.Label
	Public WithEvents MaxThrust As System.Windows.Forms.Label
	Public WithEvents _ForceUnit_1 As System.Windows.Forms.Label
	Public WithEvents AppData As System.Windows.Forms.GroupBox
	Public WithEvents BeltThrust As AxMSChart20Lib.AxMSChart
	Public WithEvents lblVerticalBelt As System.Windows.Forms.Label
	Public WithEvents Configer As System.Windows.Forms.Label
	Public WithEvents Header As System.Windows.Forms.Label
	Public WithEvents Picture1 As System.Windows.Forms.Panel
	Public WithEvents ForceUnit As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ThrustSpecs))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Done = New System.Windows.Forms.Button
        Me.Picture1 = New System.Windows.Forms.Panel
        Me.frmLegend = New System.Windows.Forms.GroupBox
        Me.Actlbl = New System.Windows.Forms.Label
        Me.Applbl = New System.Windows.Forms.Label
        Me.ColorLegend = New System.Windows.Forms.PictureBox
        Me.Thrust = New AxMSChart20Lib.AxMSChart
        Me.AppData = New System.Windows.Forms.GroupBox
        Me._ForceUnit_0 = New System.Windows.Forms.Label
        Me.AppThrust = New System.Windows.Forms.Label
        Me.AppMax = New System.Windows.Forms.Label
        Me.ThrustStatement = New System.Windows.Forms.Label
        Me.MaxThrust = New System.Windows.Forms.Label
        Me._ForceUnit_1 = New System.Windows.Forms.Label
        Me.BeltThrust = New AxMSChart20Lib.AxMSChart
        Me.lblVerticalBelt = New System.Windows.Forms.Label
        Me.Configer = New System.Windows.Forms.Label
        Me.Header = New System.Windows.Forms.Label
        Me.ForceUnit = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.Picture1.SuspendLayout()
        Me.frmLegend.SuspendLayout()
        CType(Me.ColorLegend, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Thrust, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.AppData.SuspendLayout()
        CType(Me.BeltThrust, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ForceUnit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Done
        '
        Me.Done.BackColor = System.Drawing.Color.LightGray
        Me.Done.Cursor = System.Windows.Forms.Cursors.Default
        Me.Done.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Done.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Done.Location = New System.Drawing.Point(610, 533)
        Me.Done.Name = "Done"
        Me.Done.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Done.Size = New System.Drawing.Size(75, 35)
        Me.Done.TabIndex = 18
        Me.Done.Text = "&DONE"
        Me.ToolTip1.SetToolTip(Me.Done, "Done")
        Me.Done.UseVisualStyleBackColor = False
        '
        'Picture1
        '
        Me.Picture1.BackColor = System.Drawing.Color.White
        Me.Picture1.Controls.Add(Me.Done)
        Me.Picture1.Controls.Add(Me.frmLegend)
        Me.Picture1.Controls.Add(Me.Thrust)
        Me.Picture1.Controls.Add(Me.AppData)
        Me.Picture1.Controls.Add(Me.BeltThrust)
        Me.Picture1.Controls.Add(Me.lblVerticalBelt)
        Me.Picture1.Controls.Add(Me.Configer)
        Me.Picture1.Controls.Add(Me.Header)
        Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.Location = New System.Drawing.Point(7, 0)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture1.Size = New System.Drawing.Size(692, 569)
        Me.Picture1.TabIndex = 0
        Me.Picture1.TabStop = True
        '
        'frmLegend
        '
        Me.frmLegend.BackColor = System.Drawing.Color.White
        Me.frmLegend.Controls.Add(Me.Actlbl)
        Me.frmLegend.Controls.Add(Me.Applbl)
        Me.frmLegend.Controls.Add(Me.ColorLegend)
        Me.frmLegend.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frmLegend.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frmLegend.Location = New System.Drawing.Point(40, 400)
        Me.frmLegend.Name = "frmLegend"
        Me.frmLegend.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.frmLegend.Size = New System.Drawing.Size(548, 81)
        Me.frmLegend.TabIndex = 12
        Me.frmLegend.TabStop = False
        '
        'Actlbl
        '
        Me.Actlbl.BackColor = System.Drawing.Color.White
        Me.Actlbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.Actlbl.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Actlbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Actlbl.Location = New System.Drawing.Point(47, 47)
        Me.Actlbl.Name = "Actlbl"
        Me.Actlbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Actlbl.Size = New System.Drawing.Size(224, 21)
        Me.Actlbl.TabIndex = 14
        Me.Actlbl.Text = "Actuator's Maximum Rating"
        '
        'Applbl
        '
        Me.Applbl.BackColor = System.Drawing.Color.White
        Me.Applbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.Applbl.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Applbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Applbl.Location = New System.Drawing.Point(48, 20)
        Me.Applbl.Name = "Applbl"
        Me.Applbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Applbl.Size = New System.Drawing.Size(218, 21)
        Me.Applbl.TabIndex = 13
        Me.Applbl.Text = "Application Values"
        '
        'ColorLegend
        '
        Me.ColorLegend.Cursor = System.Windows.Forms.Cursors.Default
        Me.ColorLegend.Image = CType(resources.GetObject("ColorLegend.Image"), System.Drawing.Image)
        Me.ColorLegend.Location = New System.Drawing.Point(8, 8)
        Me.ColorLegend.Name = "ColorLegend"
        Me.ColorLegend.Size = New System.Drawing.Size(30, 64)
        Me.ColorLegend.TabIndex = 15
        Me.ColorLegend.TabStop = False
        '
        'Thrust
        '
        Me.Thrust.DataSource = Nothing
        Me.Thrust.Location = New System.Drawing.Point(40, 88)
        Me.Thrust.Name = "Thrust"
        Me.Thrust.OcxState = CType(resources.GetObject("Thrust.OcxState"), System.Windows.Forms.AxHost.State)
        Me.Thrust.Size = New System.Drawing.Size(548, 294)
        Me.Thrust.TabIndex = 1
        '
        'AppData
        '
        Me.AppData.BackColor = System.Drawing.Color.White
        Me.AppData.Controls.Add(Me._ForceUnit_0)
        Me.AppData.Controls.Add(Me.AppThrust)
        Me.AppData.Controls.Add(Me.AppMax)
        Me.AppData.Controls.Add(Me.ThrustStatement)
        Me.AppData.Controls.Add(Me.MaxThrust)
        Me.AppData.Controls.Add(Me._ForceUnit_1)
        Me.AppData.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.AppData.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AppData.Location = New System.Drawing.Point(40, 488)
        Me.AppData.Name = "AppData"
        Me.AppData.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AppData.Size = New System.Drawing.Size(551, 56)
        Me.AppData.TabIndex = 2
        Me.AppData.TabStop = False
        Me.AppData.Text = "Application Information"
        '
        '_ForceUnit_0
        '
        Me._ForceUnit_0.BackColor = System.Drawing.Color.White
        Me._ForceUnit_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._ForceUnit_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._ForceUnit_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ForceUnit.SetIndex(Me._ForceUnit_0, CType(0, Short))
        Me._ForceUnit_0.Location = New System.Drawing.Point(369, 16)
        Me._ForceUnit_0.Name = "_ForceUnit_0"
        Me._ForceUnit_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._ForceUnit_0.Size = New System.Drawing.Size(35, 14)
        Me._ForceUnit_0.TabIndex = 8
        Me._ForceUnit_0.Text = "lbs"
        '
        'AppThrust
        '
        Me.AppThrust.AutoSize = True
        Me.AppThrust.BackColor = System.Drawing.Color.White
        Me.AppThrust.Cursor = System.Windows.Forms.Cursors.Default
        Me.AppThrust.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AppThrust.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AppThrust.Location = New System.Drawing.Point(302, 16)
        Me.AppThrust.Name = "AppThrust"
        Me.AppThrust.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AppThrust.Size = New System.Drawing.Size(28, 14)
        Me.AppThrust.TabIndex = 7
        Me.AppThrust.Text = "0.00"
        '
        'AppMax
        '
        Me.AppMax.AutoSize = True
        Me.AppMax.BackColor = System.Drawing.Color.White
        Me.AppMax.Cursor = System.Windows.Forms.Cursors.Default
        Me.AppMax.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AppMax.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AppMax.Location = New System.Drawing.Point(11, 16)
        Me.AppMax.Name = "AppMax"
        Me.AppMax.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AppMax.Size = New System.Drawing.Size(118, 14)
        Me.AppMax.TabIndex = 6
        Me.AppMax.Text = "Applicaton Max Thrust:"
        '
        'ThrustStatement
        '
        Me.ThrustStatement.AutoSize = True
        Me.ThrustStatement.BackColor = System.Drawing.Color.White
        Me.ThrustStatement.Cursor = System.Windows.Forms.Cursors.Default
        Me.ThrustStatement.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ThrustStatement.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ThrustStatement.Location = New System.Drawing.Point(11, 35)
        Me.ThrustStatement.Name = "ThrustStatement"
        Me.ThrustStatement.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ThrustStatement.Size = New System.Drawing.Size(119, 14)
        Me.ThrustStatement.TabIndex = 5
        Me.ThrustStatement.Text = "Maximum Rated Thrust:"
        '
        'MaxThrust
        '
        Me.MaxThrust.AutoSize = True
        Me.MaxThrust.BackColor = System.Drawing.Color.White
        Me.MaxThrust.Cursor = System.Windows.Forms.Cursors.Default
        Me.MaxThrust.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MaxThrust.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MaxThrust.Location = New System.Drawing.Point(302, 34)
        Me.MaxThrust.Name = "MaxThrust"
        Me.MaxThrust.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.MaxThrust.Size = New System.Drawing.Size(28, 14)
        Me.MaxThrust.TabIndex = 4
        Me.MaxThrust.Text = "0.00"
        '
        '_ForceUnit_1
        '
        Me._ForceUnit_1.BackColor = System.Drawing.Color.White
        Me._ForceUnit_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._ForceUnit_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._ForceUnit_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ForceUnit.SetIndex(Me._ForceUnit_1, CType(1, Short))
        Me._ForceUnit_1.Location = New System.Drawing.Point(369, 34)
        Me._ForceUnit_1.Name = "_ForceUnit_1"
        Me._ForceUnit_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._ForceUnit_1.Size = New System.Drawing.Size(32, 14)
        Me._ForceUnit_1.TabIndex = 3
        Me._ForceUnit_1.Text = "lbs"
        '
        'BeltThrust
        '
        Me.BeltThrust.DataSource = Nothing
        Me.BeltThrust.Location = New System.Drawing.Point(40, 72)
        Me.BeltThrust.Name = "BeltThrust"
        Me.BeltThrust.OcxState = CType(resources.GetObject("BeltThrust.OcxState"), System.Windows.Forms.AxHost.State)
        Me.BeltThrust.Size = New System.Drawing.Size(297, 313)
        Me.BeltThrust.TabIndex = 15
        '
        'lblVerticalBelt
        '
        Me.lblVerticalBelt.AutoSize = True
        Me.lblVerticalBelt.BackColor = System.Drawing.Color.White
        Me.lblVerticalBelt.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVerticalBelt.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVerticalBelt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVerticalBelt.Location = New System.Drawing.Point(40, 384)
        Me.lblVerticalBelt.Name = "lblVerticalBelt"
        Me.lblVerticalBelt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVerticalBelt.Size = New System.Drawing.Size(395, 14)
        Me.lblVerticalBelt.TabIndex = 16
        Me.lblVerticalBelt.Text = "Note: Vertical belt applications have a mandatory 2:1 safety margin on belt thrus" & _
            "t"
        Me.lblVerticalBelt.Visible = False
        '
        'Configer
        '
        Me.Configer.BackColor = System.Drawing.Color.White
        Me.Configer.Cursor = System.Windows.Forms.Cursors.Default
        Me.Configer.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Configer.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Configer.Location = New System.Drawing.Point(34, 21)
        Me.Configer.Name = "Configer"
        Me.Configer.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Configer.Size = New System.Drawing.Size(400, 20)
        Me.Configer.TabIndex = 11
        Me.Configer.Text = "Label1"
        '
        'Header
        '
        Me.Header.BackColor = System.Drawing.Color.White
        Me.Header.Cursor = System.Windows.Forms.Cursors.Default
        Me.Header.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Header.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Header.Location = New System.Drawing.Point(488, 1)
        Me.Header.Name = "Header"
        Me.Header.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Header.Size = New System.Drawing.Size(197, 20)
        Me.Header.TabIndex = 10
        '
        'ThrustSpecs
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(704, 581)
        Me.ControlBox = False
        Me.Controls.Add(Me.Picture1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(162, 120)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ThrustSpecs"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Thrust Capacity"
        Me.Picture1.ResumeLayout(False)
        Me.Picture1.PerformLayout()
        Me.frmLegend.ResumeLayout(False)
        CType(Me.ColorLegend, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Thrust, System.ComponentModel.ISupportInitialize).EndInit()
        Me.AppData.ResumeLayout(False)
        Me.AppData.PerformLayout()
        CType(Me.BeltThrust, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ForceUnit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents Done As System.Windows.Forms.Button
    Friend WithEvents HelpProviderFenlenex As System.Windows.Forms.HelpProvider
#End Region
End Class
