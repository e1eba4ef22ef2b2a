<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PDFOptions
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
	Public WithEvents PDFIt As System.Windows.Forms.Button
	Public WithEvents ForgetIt As System.Windows.Forms.Button
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PDFOptions))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PDFIt = New System.Windows.Forms.Button
        Me.ForgetIt = New System.Windows.Forms.Button
        Me.grbMountingOrientation = New System.Windows.Forms.GroupBox
        Me.fpCustom = New System.Windows.Forms.CheckBox
        Me.VelocityGraph = New System.Windows.Forms.CheckBox
        Me.ThrustGraph = New System.Windows.Forms.CheckBox
        Me.MotorGraphPrint = New System.Windows.Forms.CheckBox
        Me.LoadOption = New System.Windows.Forms.CheckBox
        Me.MotionOption = New System.Windows.Forms.CheckBox
        Me.GraphOption = New System.Windows.Forms.CheckBox
        Me.DataOption = New System.Windows.Forms.CheckBox
        Me.ReportOption = New System.Windows.Forms.CheckBox
        Me.Printer = New Microsoft.VisualBasic.PowerPacks.Printing.PrintForm(Me.components)
        Me.grbMountingOrientation.SuspendLayout()
        Me.SuspendLayout()
        '
        'PDFIt
        '
        Me.PDFIt.BackColor = System.Drawing.Color.LightGray
        Me.PDFIt.Cursor = System.Windows.Forms.Cursors.Default
        Me.PDFIt.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.PDFIt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PDFIt.Location = New System.Drawing.Point(164, 314)
        Me.PDFIt.Name = "PDFIt"
        Me.PDFIt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PDFIt.Size = New System.Drawing.Size(85, 35)
        Me.PDFIt.TabIndex = 9
        Me.PDFIt.Text = "&SAVE TO PDF"
        Me.ToolTip1.SetToolTip(Me.PDFIt, "Save to PDF")
        Me.PDFIt.UseVisualStyleBackColor = False
        '
        'ForgetIt
        '
        Me.ForgetIt.BackColor = System.Drawing.Color.LightGray
        Me.ForgetIt.Cursor = System.Windows.Forms.Cursors.Default
        Me.ForgetIt.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ForgetIt.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.ForgetIt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ForgetIt.Location = New System.Drawing.Point(255, 314)
        Me.ForgetIt.Name = "ForgetIt"
        Me.ForgetIt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ForgetIt.Size = New System.Drawing.Size(85, 35)
        Me.ForgetIt.TabIndex = 10
        Me.ForgetIt.Text = "&CANCEL"
        Me.ToolTip1.SetToolTip(Me.ForgetIt, "Cancel")
        Me.ForgetIt.UseVisualStyleBackColor = False
        '
        'grbMountingOrientation
        '
        Me.grbMountingOrientation.BackColor = System.Drawing.Color.White
        Me.grbMountingOrientation.Controls.Add(Me.fpCustom)
        Me.grbMountingOrientation.Controls.Add(Me.VelocityGraph)
        Me.grbMountingOrientation.Controls.Add(Me.ThrustGraph)
        Me.grbMountingOrientation.Controls.Add(Me.MotorGraphPrint)
        Me.grbMountingOrientation.Controls.Add(Me.LoadOption)
        Me.grbMountingOrientation.Controls.Add(Me.MotionOption)
        Me.grbMountingOrientation.Controls.Add(Me.GraphOption)
        Me.grbMountingOrientation.Controls.Add(Me.DataOption)
        Me.grbMountingOrientation.Controls.Add(Me.ReportOption)
        Me.grbMountingOrientation.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.grbMountingOrientation.ForeColor = System.Drawing.Color.Blue
        Me.grbMountingOrientation.Location = New System.Drawing.Point(12, 4)
        Me.grbMountingOrientation.Name = "grbMountingOrientation"
        Me.grbMountingOrientation.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grbMountingOrientation.Size = New System.Drawing.Size(328, 296)
        Me.grbMountingOrientation.TabIndex = 26
        Me.grbMountingOrientation.TabStop = False
        Me.grbMountingOrientation.Text = "Select"
        '
        'fpCustom
        '
        Me.fpCustom.BackColor = System.Drawing.Color.White
        Me.fpCustom.Checked = True
        Me.fpCustom.CheckState = System.Windows.Forms.CheckState.Checked
        Me.fpCustom.Cursor = System.Windows.Forms.Cursors.Default
        Me.fpCustom.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.fpCustom.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fpCustom.Location = New System.Drawing.Point(22, 244)
        Me.fpCustom.Name = "fpCustom"
        Me.fpCustom.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fpCustom.Size = New System.Drawing.Size(230, 20)
        Me.fpCustom.TabIndex = 8
        Me.fpCustom.Text = "Custom Motor Mount"
        Me.fpCustom.UseVisualStyleBackColor = False
        Me.fpCustom.Visible = False
        '
        'VelocityGraph
        '
        Me.VelocityGraph.BackColor = System.Drawing.Color.White
        Me.VelocityGraph.Checked = True
        Me.VelocityGraph.CheckState = System.Windows.Forms.CheckState.Checked
        Me.VelocityGraph.Cursor = System.Windows.Forms.Cursors.Default
        Me.VelocityGraph.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.VelocityGraph.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VelocityGraph.Location = New System.Drawing.Point(22, 217)
        Me.VelocityGraph.Name = "VelocityGraph"
        Me.VelocityGraph.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VelocityGraph.Size = New System.Drawing.Size(230, 20)
        Me.VelocityGraph.TabIndex = 7
        Me.VelocityGraph.Text = "Screw\Belt Velocity Graph"
        Me.VelocityGraph.UseVisualStyleBackColor = False
        '
        'ThrustGraph
        '
        Me.ThrustGraph.BackColor = System.Drawing.Color.White
        Me.ThrustGraph.Checked = True
        Me.ThrustGraph.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ThrustGraph.Cursor = System.Windows.Forms.Cursors.Default
        Me.ThrustGraph.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.ThrustGraph.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ThrustGraph.Location = New System.Drawing.Point(22, 191)
        Me.ThrustGraph.Name = "ThrustGraph"
        Me.ThrustGraph.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ThrustGraph.Size = New System.Drawing.Size(230, 20)
        Me.ThrustGraph.TabIndex = 6
        Me.ThrustGraph.Text = "Thrust Graph"
        Me.ThrustGraph.UseVisualStyleBackColor = False
        '
        'MotorGraphPrint
        '
        Me.MotorGraphPrint.BackColor = System.Drawing.Color.White
        Me.MotorGraphPrint.Checked = True
        Me.MotorGraphPrint.CheckState = System.Windows.Forms.CheckState.Checked
        Me.MotorGraphPrint.Cursor = System.Windows.Forms.Cursors.Default
        Me.MotorGraphPrint.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.MotorGraphPrint.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MotorGraphPrint.Location = New System.Drawing.Point(22, 165)
        Me.MotorGraphPrint.Name = "MotorGraphPrint"
        Me.MotorGraphPrint.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.MotorGraphPrint.Size = New System.Drawing.Size(230, 20)
        Me.MotorGraphPrint.TabIndex = 5
        Me.MotorGraphPrint.Text = "Motor Graph"
        Me.MotorGraphPrint.UseVisualStyleBackColor = False
        '
        'LoadOption
        '
        Me.LoadOption.BackColor = System.Drawing.Color.White
        Me.LoadOption.Checked = True
        Me.LoadOption.CheckState = System.Windows.Forms.CheckState.Checked
        Me.LoadOption.Cursor = System.Windows.Forms.Cursors.Default
        Me.LoadOption.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.LoadOption.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LoadOption.Location = New System.Drawing.Point(22, 141)
        Me.LoadOption.Name = "LoadOption"
        Me.LoadOption.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LoadOption.Size = New System.Drawing.Size(230, 20)
        Me.LoadOption.TabIndex = 4
        Me.LoadOption.Text = "Loads and Forces over Motion Profile"
        Me.LoadOption.UseVisualStyleBackColor = False
        '
        'MotionOption
        '
        Me.MotionOption.BackColor = System.Drawing.Color.White
        Me.MotionOption.Checked = True
        Me.MotionOption.CheckState = System.Windows.Forms.CheckState.Checked
        Me.MotionOption.Cursor = System.Windows.Forms.Cursors.Default
        Me.MotionOption.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.MotionOption.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MotionOption.Location = New System.Drawing.Point(22, 115)
        Me.MotionOption.Name = "MotionOption"
        Me.MotionOption.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.MotionOption.Size = New System.Drawing.Size(230, 20)
        Me.MotionOption.TabIndex = 3
        Me.MotionOption.Text = "Distance and Speeds over Motion Profile"
        Me.MotionOption.UseVisualStyleBackColor = False
        '
        'GraphOption
        '
        Me.GraphOption.BackColor = System.Drawing.Color.White
        Me.GraphOption.Checked = True
        Me.GraphOption.CheckState = System.Windows.Forms.CheckState.Checked
        Me.GraphOption.Cursor = System.Windows.Forms.Cursors.Default
        Me.GraphOption.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.GraphOption.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GraphOption.Location = New System.Drawing.Point(22, 88)
        Me.GraphOption.Name = "GraphOption"
        Me.GraphOption.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GraphOption.Size = New System.Drawing.Size(230, 20)
        Me.GraphOption.TabIndex = 2
        Me.GraphOption.Text = "Moment and Load Graph"
        Me.GraphOption.UseVisualStyleBackColor = False
        '
        'DataOption
        '
        Me.DataOption.BackColor = System.Drawing.Color.White
        Me.DataOption.Checked = True
        Me.DataOption.CheckState = System.Windows.Forms.CheckState.Checked
        Me.DataOption.Cursor = System.Windows.Forms.Cursors.Default
        Me.DataOption.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.DataOption.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DataOption.Location = New System.Drawing.Point(22, 62)
        Me.DataOption.Name = "DataOption"
        Me.DataOption.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DataOption.Size = New System.Drawing.Size(230, 20)
        Me.DataOption.TabIndex = 1
        Me.DataOption.Text = "Sizing Data"
        Me.DataOption.UseVisualStyleBackColor = False
        '
        'ReportOption
        '
        Me.ReportOption.BackColor = System.Drawing.Color.White
        Me.ReportOption.Checked = True
        Me.ReportOption.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ReportOption.Cursor = System.Windows.Forms.Cursors.Default
        Me.ReportOption.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.ReportOption.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ReportOption.Location = New System.Drawing.Point(22, 36)
        Me.ReportOption.Name = "ReportOption"
        Me.ReportOption.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ReportOption.Size = New System.Drawing.Size(230, 20)
        Me.ReportOption.TabIndex = 0
        Me.ReportOption.Text = "Configurator Breakdown"
        Me.ReportOption.UseVisualStyleBackColor = False
        '
        'Printer
        '
        Me.Printer.Form = Me
        Me.Printer.PrintAction = System.Drawing.Printing.PrintAction.PrintToPrinter
        Me.Printer.PrinterSettings = CType(resources.GetObject("Printer.PrinterSettings"), System.Drawing.Printing.PrinterSettings)
        Me.Printer.PrintFileName = Nothing
        '
        'PDFOptions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.ForgetIt
        Me.ClientSize = New System.Drawing.Size(353, 353)
        Me.ControlBox = False
        Me.Controls.Add(Me.PDFIt)
        Me.Controls.Add(Me.ForgetIt)
        Me.Controls.Add(Me.grbMountingOrientation)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PDFOptions"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Save to PDF Format"
        Me.grbMountingOrientation.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
	Public WithEvents grbMountingOrientation As System.Windows.Forms.GroupBox
	Public WithEvents fpCustom As System.Windows.Forms.CheckBox
    Public WithEvents VelocityGraph As System.Windows.Forms.CheckBox
    Public WithEvents ThrustGraph As System.Windows.Forms.CheckBox
    Public WithEvents MotorGraphPrint As System.Windows.Forms.CheckBox
    Public WithEvents LoadOption As System.Windows.Forms.CheckBox
    Public WithEvents MotionOption As System.Windows.Forms.CheckBox
    Public WithEvents GraphOption As System.Windows.Forms.CheckBox
    Public WithEvents DataOption As System.Windows.Forms.CheckBox
    Public WithEvents ReportOption As System.Windows.Forms.CheckBox
    Friend WithEvents Printer As Microsoft.VisualBasic.PowerPacks.Printing.PrintForm
    Friend WithEvents HelpProviderFenlenex As System.Windows.Forms.HelpProvider
#End Region 
End Class
