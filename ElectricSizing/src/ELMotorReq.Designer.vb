<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ELMotorReq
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
	Public WithEvents Done As System.Windows.Forms.Button
    Public WithEvents MotorSpeedlbl As System.Windows.Forms.Label
    Public WithEvents MotorSpeed As System.Windows.Forms.Label
    Public WithEvents Ratiolbl As System.Windows.Forms.Label
    Public WithEvents Ratio As System.Windows.Forms.Label
    Public WithEvents PeakTorquelbl As System.Windows.Forms.Label
    Public WithEvents PeakTorque As System.Windows.Forms.Label
    Public WithEvents RMSTorquelbl As System.Windows.Forms.Label
    Public WithEvents RMSTorque As System.Windows.Forms.Label
    Public WithEvents InertiaUnit As System.Windows.Forms.Label
    Public WithEvents _MomentUnit_1 As System.Windows.Forms.Label
    Public WithEvents _MomentUnit_2 As System.Windows.Forms.Label
    Public WithEvents RotateUnit As System.Windows.Forms.Label
    Public WithEvents MomentUnit As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ELMotorReq))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Done = New System.Windows.Forms.Button
        Me.MotorSpeedlbl = New System.Windows.Forms.Label
        Me.MotorSpeed = New System.Windows.Forms.Label
        Me.Ratiolbl = New System.Windows.Forms.Label
        Me.Ratio = New System.Windows.Forms.Label
        Me.PeakTorquelbl = New System.Windows.Forms.Label
        Me.PeakTorque = New System.Windows.Forms.Label
        Me.RMSTorquelbl = New System.Windows.Forms.Label
        Me.RMSTorque = New System.Windows.Forms.Label
        Me.InertiaUnit = New System.Windows.Forms.Label
        Me._MomentUnit_1 = New System.Windows.Forms.Label
        Me._MomentUnit_2 = New System.Windows.Forms.Label
        Me.RotateUnit = New System.Windows.Forms.Label
        Me.MomentUnit = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.grbMountingOrientation = New System.Windows.Forms.GroupBox
        CType(Me.MomentUnit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Done
        '
        Me.Done.BackColor = System.Drawing.Color.LightGray
        Me.Done.Cursor = System.Windows.Forms.Cursors.Default
        Me.Done.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Done.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Done.Location = New System.Drawing.Point(257, 163)
        Me.Done.Name = "Done"
        Me.Done.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Done.Size = New System.Drawing.Size(75, 35)
        Me.Done.TabIndex = 0
        Me.Done.Text = "&DONE"
        Me.ToolTip1.SetToolTip(Me.Done, "Done")
        Me.Done.UseVisualStyleBackColor = False
        '
        'MotorSpeedlbl
        '
        Me.MotorSpeedlbl.BackColor = System.Drawing.Color.White
        Me.MotorSpeedlbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.MotorSpeedlbl.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.MotorSpeedlbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MotorSpeedlbl.Location = New System.Drawing.Point(27, 31)
        Me.MotorSpeedlbl.Name = "MotorSpeedlbl"
        Me.MotorSpeedlbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.MotorSpeedlbl.Size = New System.Drawing.Size(117, 16)
        Me.MotorSpeedlbl.TabIndex = 12
        Me.MotorSpeedlbl.Text = "Peak Motor Speed"
        '
        'MotorSpeed
        '
        Me.MotorSpeed.AutoSize = True
        Me.MotorSpeed.BackColor = System.Drawing.Color.White
        Me.MotorSpeed.Cursor = System.Windows.Forms.Cursors.Default
        Me.MotorSpeed.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.MotorSpeed.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MotorSpeed.Location = New System.Drawing.Point(190, 31)
        Me.MotorSpeed.Name = "MotorSpeed"
        Me.MotorSpeed.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.MotorSpeed.Size = New System.Drawing.Size(13, 13)
        Me.MotorSpeed.TabIndex = 11
        Me.MotorSpeed.Text = "0"
        '
        'Ratiolbl
        '
        Me.Ratiolbl.BackColor = System.Drawing.Color.White
        Me.Ratiolbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.Ratiolbl.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Ratiolbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Ratiolbl.Location = New System.Drawing.Point(27, 60)
        Me.Ratiolbl.Name = "Ratiolbl"
        Me.Ratiolbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ratiolbl.Size = New System.Drawing.Size(142, 16)
        Me.Ratiolbl.TabIndex = 10
        Me.Ratiolbl.Text = "Peak Reflected Inertia"
        '
        'Ratio
        '
        Me.Ratio.AutoSize = True
        Me.Ratio.BackColor = System.Drawing.Color.White
        Me.Ratio.Cursor = System.Windows.Forms.Cursors.Default
        Me.Ratio.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Ratio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Ratio.Location = New System.Drawing.Point(189, 60)
        Me.Ratio.Name = "Ratio"
        Me.Ratio.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ratio.Size = New System.Drawing.Size(29, 13)
        Me.Ratio.TabIndex = 9
        Me.Ratio.Text = "0.00"
        '
        'PeakTorquelbl
        '
        Me.PeakTorquelbl.BackColor = System.Drawing.Color.White
        Me.PeakTorquelbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.PeakTorquelbl.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.PeakTorquelbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PeakTorquelbl.Location = New System.Drawing.Point(27, 89)
        Me.PeakTorquelbl.Name = "PeakTorquelbl"
        Me.PeakTorquelbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PeakTorquelbl.Size = New System.Drawing.Size(117, 16)
        Me.PeakTorquelbl.TabIndex = 8
        Me.PeakTorquelbl.Text = "Peak Torque"
        '
        'PeakTorque
        '
        Me.PeakTorque.AutoSize = True
        Me.PeakTorque.BackColor = System.Drawing.Color.White
        Me.PeakTorque.Cursor = System.Windows.Forms.Cursors.Default
        Me.PeakTorque.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.PeakTorque.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PeakTorque.Location = New System.Drawing.Point(190, 89)
        Me.PeakTorque.Name = "PeakTorque"
        Me.PeakTorque.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PeakTorque.Size = New System.Drawing.Size(29, 13)
        Me.PeakTorque.TabIndex = 7
        Me.PeakTorque.Text = "0.00"
        '
        'RMSTorquelbl
        '
        Me.RMSTorquelbl.BackColor = System.Drawing.Color.White
        Me.RMSTorquelbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.RMSTorquelbl.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.RMSTorquelbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RMSTorquelbl.Location = New System.Drawing.Point(27, 120)
        Me.RMSTorquelbl.Name = "RMSTorquelbl"
        Me.RMSTorquelbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RMSTorquelbl.Size = New System.Drawing.Size(119, 16)
        Me.RMSTorquelbl.TabIndex = 6
        Me.RMSTorquelbl.Text = "RMS Torque"
        '
        'RMSTorque
        '
        Me.RMSTorque.AutoSize = True
        Me.RMSTorque.BackColor = System.Drawing.Color.White
        Me.RMSTorque.Cursor = System.Windows.Forms.Cursors.Default
        Me.RMSTorque.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.RMSTorque.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RMSTorque.Location = New System.Drawing.Point(190, 120)
        Me.RMSTorque.Name = "RMSTorque"
        Me.RMSTorque.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RMSTorque.Size = New System.Drawing.Size(29, 13)
        Me.RMSTorque.TabIndex = 5
        Me.RMSTorque.Text = "0.00"
        '
        'InertiaUnit
        '
        Me.InertiaUnit.AutoSize = True
        Me.InertiaUnit.BackColor = System.Drawing.Color.White
        Me.InertiaUnit.Cursor = System.Windows.Forms.Cursors.Default
        Me.InertiaUnit.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.InertiaUnit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.InertiaUnit.Location = New System.Drawing.Point(261, 60)
        Me.InertiaUnit.Name = "InertiaUnit"
        Me.InertiaUnit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.InertiaUnit.Size = New System.Drawing.Size(41, 13)
        Me.InertiaUnit.TabIndex = 4
        Me.InertiaUnit.Text = "in^2-lb"
        '
        '_MomentUnit_1
        '
        Me._MomentUnit_1.BackColor = System.Drawing.Color.White
        Me._MomentUnit_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._MomentUnit_1.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me._MomentUnit_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MomentUnit.SetIndex(Me._MomentUnit_1, CType(1, Short))
        Me._MomentUnit_1.Location = New System.Drawing.Point(261, 89)
        Me._MomentUnit_1.Name = "_MomentUnit_1"
        Me._MomentUnit_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._MomentUnit_1.Size = New System.Drawing.Size(61, 16)
        Me._MomentUnit_1.TabIndex = 3
        Me._MomentUnit_1.Text = "in-lb"
        '
        '_MomentUnit_2
        '
        Me._MomentUnit_2.BackColor = System.Drawing.Color.White
        Me._MomentUnit_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._MomentUnit_2.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me._MomentUnit_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MomentUnit.SetIndex(Me._MomentUnit_2, CType(2, Short))
        Me._MomentUnit_2.Location = New System.Drawing.Point(261, 120)
        Me._MomentUnit_2.Name = "_MomentUnit_2"
        Me._MomentUnit_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._MomentUnit_2.Size = New System.Drawing.Size(63, 16)
        Me._MomentUnit_2.TabIndex = 2
        Me._MomentUnit_2.Text = "in-lb"
        '
        'RotateUnit
        '
        Me.RotateUnit.BackColor = System.Drawing.Color.White
        Me.RotateUnit.Cursor = System.Windows.Forms.Cursors.Default
        Me.RotateUnit.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.RotateUnit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RotateUnit.Location = New System.Drawing.Point(261, 31)
        Me.RotateUnit.Name = "RotateUnit"
        Me.RotateUnit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RotateUnit.Size = New System.Drawing.Size(37, 16)
        Me.RotateUnit.TabIndex = 1
        Me.RotateUnit.Text = "RPM"
        '
        'grbMountingOrientation
        '
        Me.grbMountingOrientation.BackColor = System.Drawing.Color.White
        Me.grbMountingOrientation.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.grbMountingOrientation.ForeColor = System.Drawing.Color.Blue
        Me.grbMountingOrientation.Location = New System.Drawing.Point(12, 7)
        Me.grbMountingOrientation.Name = "grbMountingOrientation"
        Me.grbMountingOrientation.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grbMountingOrientation.Size = New System.Drawing.Size(320, 152)
        Me.grbMountingOrientation.TabIndex = 26
        Me.grbMountingOrientation.TabStop = False
        Me.grbMountingOrientation.Text = "Motor Requirements"
        '
        'ELMotorReq
        '
        Me.AcceptButton = Me.Done
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(344, 200)
        Me.ControlBox = False
        Me.Controls.Add(Me.Done)
        Me.Controls.Add(Me.MotorSpeedlbl)
        Me.Controls.Add(Me.MotorSpeed)
        Me.Controls.Add(Me.Ratiolbl)
        Me.Controls.Add(Me.Ratio)
        Me.Controls.Add(Me.PeakTorquelbl)
        Me.Controls.Add(Me.PeakTorque)
        Me.Controls.Add(Me.RMSTorquelbl)
        Me.Controls.Add(Me.RMSTorque)
        Me.Controls.Add(Me.InertiaUnit)
        Me.Controls.Add(Me._MomentUnit_1)
        Me.Controls.Add(Me._MomentUnit_2)
        Me.Controls.Add(Me.RotateUnit)
        Me.Controls.Add(Me.grbMountingOrientation)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ELMotorReq"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Motor Requirements"
        CType(Me.MomentUnit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents grbMountingOrientation As System.Windows.Forms.GroupBox
    Friend WithEvents HelpProviderFenlenex As System.Windows.Forms.HelpProvider
#End Region
End Class
