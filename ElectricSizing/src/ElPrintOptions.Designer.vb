<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ElPrintOptions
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
	Public WithEvents ckbCustom As System.Windows.Forms.CheckBox
	Public WithEvents VelocityGraph As System.Windows.Forms.CheckBox
	Public WithEvents ThrustGraph As System.Windows.Forms.CheckBox
	Public WithEvents MotorGraphPrint As System.Windows.Forms.CheckBox
	Public WithEvents LoadProfile As System.Windows.Forms.CheckBox
	Public WithEvents MotionProfile As System.Windows.Forms.CheckBox
	Public WithEvents ForgetIt As System.Windows.Forms.Button
	Public WithEvents PrintIt As System.Windows.Forms.Button
	Public WithEvents GraphOption As System.Windows.Forms.CheckBox
	Public WithEvents BreakDownOption As System.Windows.Forms.CheckBox
	Public WithEvents ReportOption As System.Windows.Forms.CheckBox
	Public WithEvents HowManylbl As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ElPrintOptions))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ForgetIt = New System.Windows.Forms.Button
        Me.PrintIt = New System.Windows.Forms.Button
        Me.HowMany = New System.Windows.Forms.TextBox
        Me.ckbCustom = New System.Windows.Forms.CheckBox
        Me.VelocityGraph = New System.Windows.Forms.CheckBox
        Me.ThrustGraph = New System.Windows.Forms.CheckBox
        Me.MotorGraphPrint = New System.Windows.Forms.CheckBox
        Me.LoadProfile = New System.Windows.Forms.CheckBox
        Me.MotionProfile = New System.Windows.Forms.CheckBox
        Me.GraphOption = New System.Windows.Forms.CheckBox
        Me.BreakDownOption = New System.Windows.Forms.CheckBox
        Me.ReportOption = New System.Windows.Forms.CheckBox
        Me.HowManylbl = New System.Windows.Forms.Label
        Me.grbMountingOrientation = New System.Windows.Forms.GroupBox
        Me.Printer = New Microsoft.VisualBasic.PowerPacks.Printing.PrintForm(Me.components)
        Me.SuspendLayout()
        '
        'ForgetIt
        '
        Me.ForgetIt.BackColor = System.Drawing.Color.LightGray
        Me.ForgetIt.Cursor = System.Windows.Forms.Cursors.Default
        Me.ForgetIt.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ForgetIt.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.ForgetIt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ForgetIt.Location = New System.Drawing.Point(225, 321)
        Me.ForgetIt.Name = "ForgetIt"
        Me.ForgetIt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ForgetIt.Size = New System.Drawing.Size(75, 35)
        Me.ForgetIt.TabIndex = 11
        Me.ForgetIt.Text = "&CANCEL"
        Me.ToolTip1.SetToolTip(Me.ForgetIt, "Cancel")
        Me.ForgetIt.UseVisualStyleBackColor = False
        '
        'PrintIt
        '
        Me.PrintIt.BackColor = System.Drawing.Color.LightGray
        Me.PrintIt.Cursor = System.Windows.Forms.Cursors.Default
        Me.PrintIt.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.PrintIt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PrintIt.Location = New System.Drawing.Point(144, 321)
        Me.PrintIt.Name = "PrintIt"
        Me.PrintIt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PrintIt.Size = New System.Drawing.Size(75, 35)
        Me.PrintIt.TabIndex = 10
        Me.PrintIt.Text = "&PRINT"
        Me.ToolTip1.SetToolTip(Me.PrintIt, "Print")
        Me.PrintIt.UseVisualStyleBackColor = False
        '
        'HowMany
        '
        Me.HowMany.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.HowMany.ForeColor = System.Drawing.SystemColors.WindowText
        Me.HowMany.Location = New System.Drawing.Point(19, 12)
        Me.HowMany.MaxLength = 40
        Me.HowMany.Name = "HowMany"
        Me.HowMany.ShortcutsEnabled = False
        Me.HowMany.Size = New System.Drawing.Size(41, 20)
        Me.HowMany.TabIndex = 0
        Me.HowMany.Text = "1"
        Me.ToolTip1.SetToolTip(Me.HowMany, "Matching Actuators")
        '
        'ckbCustom
        '
        Me.ckbCustom.BackColor = System.Drawing.Color.White
        Me.ckbCustom.Cursor = System.Windows.Forms.Cursors.Default
        Me.ckbCustom.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.ckbCustom.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ckbCustom.Location = New System.Drawing.Point(35, 294)
        Me.ckbCustom.Name = "ckbCustom"
        Me.ckbCustom.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ckbCustom.Size = New System.Drawing.Size(239, 18)
        Me.ckbCustom.TabIndex = 9
        Me.ckbCustom.Text = "Custom Motor Mount"
        Me.ckbCustom.UseVisualStyleBackColor = False
        Me.ckbCustom.Visible = False
        '
        'VelocityGraph
        '
        Me.VelocityGraph.BackColor = System.Drawing.Color.White
        Me.VelocityGraph.Cursor = System.Windows.Forms.Cursors.Default
        Me.VelocityGraph.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.VelocityGraph.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VelocityGraph.Location = New System.Drawing.Point(35, 264)
        Me.VelocityGraph.Name = "VelocityGraph"
        Me.VelocityGraph.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VelocityGraph.Size = New System.Drawing.Size(239, 18)
        Me.VelocityGraph.TabIndex = 8
        Me.VelocityGraph.Text = "Screw/Belt Velocity Graph"
        Me.VelocityGraph.UseVisualStyleBackColor = False
        '
        'ThrustGraph
        '
        Me.ThrustGraph.BackColor = System.Drawing.Color.White
        Me.ThrustGraph.Cursor = System.Windows.Forms.Cursors.Default
        Me.ThrustGraph.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.ThrustGraph.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ThrustGraph.Location = New System.Drawing.Point(35, 234)
        Me.ThrustGraph.Name = "ThrustGraph"
        Me.ThrustGraph.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ThrustGraph.Size = New System.Drawing.Size(239, 18)
        Me.ThrustGraph.TabIndex = 7
        Me.ThrustGraph.Text = "Thrust Graph"
        Me.ThrustGraph.UseVisualStyleBackColor = False
        '
        'MotorGraphPrint
        '
        Me.MotorGraphPrint.BackColor = System.Drawing.Color.White
        Me.MotorGraphPrint.Cursor = System.Windows.Forms.Cursors.Default
        Me.MotorGraphPrint.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.MotorGraphPrint.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MotorGraphPrint.Location = New System.Drawing.Point(35, 204)
        Me.MotorGraphPrint.Name = "MotorGraphPrint"
        Me.MotorGraphPrint.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.MotorGraphPrint.Size = New System.Drawing.Size(239, 18)
        Me.MotorGraphPrint.TabIndex = 6
        Me.MotorGraphPrint.Text = "Motor Graph"
        Me.MotorGraphPrint.UseVisualStyleBackColor = False
        '
        'LoadProfile
        '
        Me.LoadProfile.BackColor = System.Drawing.Color.White
        Me.LoadProfile.Cursor = System.Windows.Forms.Cursors.Default
        Me.LoadProfile.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.LoadProfile.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LoadProfile.Location = New System.Drawing.Point(35, 174)
        Me.LoadProfile.Name = "LoadProfile"
        Me.LoadProfile.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LoadProfile.Size = New System.Drawing.Size(239, 18)
        Me.LoadProfile.TabIndex = 5
        Me.LoadProfile.Text = "Loads and Forces over Motion Profile"
        Me.LoadProfile.UseVisualStyleBackColor = False
        '
        'MotionProfile
        '
        Me.MotionProfile.BackColor = System.Drawing.Color.White
        Me.MotionProfile.Cursor = System.Windows.Forms.Cursors.Default
        Me.MotionProfile.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.MotionProfile.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MotionProfile.Location = New System.Drawing.Point(35, 144)
        Me.MotionProfile.Name = "MotionProfile"
        Me.MotionProfile.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.MotionProfile.Size = New System.Drawing.Size(239, 18)
        Me.MotionProfile.TabIndex = 4
        Me.MotionProfile.Text = "Distance and Speeds over Motion Profile"
        Me.MotionProfile.UseVisualStyleBackColor = False
        '
        'GraphOption
        '
        Me.GraphOption.BackColor = System.Drawing.Color.White
        Me.GraphOption.Cursor = System.Windows.Forms.Cursors.Default
        Me.GraphOption.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.GraphOption.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GraphOption.Location = New System.Drawing.Point(35, 114)
        Me.GraphOption.Name = "GraphOption"
        Me.GraphOption.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GraphOption.Size = New System.Drawing.Size(239, 18)
        Me.GraphOption.TabIndex = 3
        Me.GraphOption.Text = "Moment and Load Graph"
        Me.GraphOption.UseVisualStyleBackColor = False
        '
        'BreakDownOption
        '
        Me.BreakDownOption.BackColor = System.Drawing.Color.White
        Me.BreakDownOption.Checked = True
        Me.BreakDownOption.CheckState = System.Windows.Forms.CheckState.Checked
        Me.BreakDownOption.Cursor = System.Windows.Forms.Cursors.Default
        Me.BreakDownOption.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.BreakDownOption.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BreakDownOption.Location = New System.Drawing.Point(35, 84)
        Me.BreakDownOption.Name = "BreakDownOption"
        Me.BreakDownOption.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BreakDownOption.Size = New System.Drawing.Size(239, 18)
        Me.BreakDownOption.TabIndex = 2
        Me.BreakDownOption.Text = "Engineering Data"
        Me.BreakDownOption.UseVisualStyleBackColor = False
        '
        'ReportOption
        '
        Me.ReportOption.BackColor = System.Drawing.Color.White
        Me.ReportOption.Checked = True
        Me.ReportOption.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ReportOption.Cursor = System.Windows.Forms.Cursors.Default
        Me.ReportOption.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.ReportOption.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ReportOption.Location = New System.Drawing.Point(35, 54)
        Me.ReportOption.Name = "ReportOption"
        Me.ReportOption.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ReportOption.Size = New System.Drawing.Size(239, 18)
        Me.ReportOption.TabIndex = 1
        Me.ReportOption.Text = "Configurator Breakdown"
        Me.ReportOption.UseVisualStyleBackColor = False
        '
        'HowManylbl
        '
        Me.HowManylbl.BackColor = System.Drawing.Color.White
        Me.HowManylbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.HowManylbl.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.HowManylbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.HowManylbl.Location = New System.Drawing.Point(66, 16)
        Me.HowManylbl.Name = "HowManylbl"
        Me.HowManylbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.HowManylbl.Size = New System.Drawing.Size(186, 15)
        Me.HowManylbl.TabIndex = 6
        Me.HowManylbl.Text = "How Many Copies?"
        '
        'grbMountingOrientation
        '
        Me.grbMountingOrientation.BackColor = System.Drawing.Color.White
        Me.grbMountingOrientation.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.grbMountingOrientation.ForeColor = System.Drawing.Color.Blue
        Me.grbMountingOrientation.Location = New System.Drawing.Point(7, 39)
        Me.grbMountingOrientation.Name = "grbMountingOrientation"
        Me.grbMountingOrientation.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grbMountingOrientation.Size = New System.Drawing.Size(293, 278)
        Me.grbMountingOrientation.TabIndex = 26
        Me.grbMountingOrientation.TabStop = False
        Me.grbMountingOrientation.Text = "Which forms?"
        '
        'Printer
        '
        Me.Printer.Form = Me
        Me.Printer.PrintAction = System.Drawing.Printing.PrintAction.PrintToPrinter
        Me.Printer.PrinterSettings = CType(resources.GetObject("Printer.PrinterSettings"), System.Drawing.Printing.PrinterSettings)
        Me.Printer.PrintFileName = Nothing
        '
        'ElPrintOptions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.ForgetIt
        Me.ClientSize = New System.Drawing.Size(312, 358)
        Me.ControlBox = False
        Me.Controls.Add(Me.HowMany)
        Me.Controls.Add(Me.ckbCustom)
        Me.Controls.Add(Me.VelocityGraph)
        Me.Controls.Add(Me.ThrustGraph)
        Me.Controls.Add(Me.MotorGraphPrint)
        Me.Controls.Add(Me.LoadProfile)
        Me.Controls.Add(Me.MotionProfile)
        Me.Controls.Add(Me.ForgetIt)
        Me.Controls.Add(Me.PrintIt)
        Me.Controls.Add(Me.GraphOption)
        Me.Controls.Add(Me.BreakDownOption)
        Me.Controls.Add(Me.ReportOption)
        Me.Controls.Add(Me.HowManylbl)
        Me.Controls.Add(Me.grbMountingOrientation)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ElPrintOptions"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Which Forms?"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents grbMountingOrientation As System.Windows.Forms.GroupBox
    Friend WithEvents HowMany As System.Windows.Forms.TextBox
    Friend WithEvents Printer As Microsoft.VisualBasic.PowerPacks.Printing.PrintForm
    Friend WithEvents HelpProviderFenlenex As System.Windows.Forms.HelpProvider
#End Region
End Class
