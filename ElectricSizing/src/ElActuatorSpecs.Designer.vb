<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ElActuatorSpecs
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
	Public WithEvents Loads As AxMSChart20Lib.AxMSChart
	Public WithEvents Moments As AxMSChart20Lib.AxMSChart
	Public WithEvents Others As System.Windows.Forms.PictureBox
	Public WithEvents Dual180 As System.Windows.Forms.PictureBox
	Public WithEvents ColorLegend As System.Windows.Forms.PictureBox
	Public WithEvents Applbl As System.Windows.Forms.Label
	Public WithEvents Actlbl As System.Windows.Forms.Label
	Public WithEvents WhichActuator As System.Windows.Forms.Label
	Public WithEvents WorstAt As System.Windows.Forms.Label
	Public WithEvents AtSegment As System.Windows.Forms.Label
	Public WithEvents Header As System.Windows.Forms.Label
	Public WithEvents Picture1 As System.Windows.Forms.Panel
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
Me.components = New System.ComponentModel.Container
Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ElActuatorSpecs))
Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
Me.Done = New System.Windows.Forms.Button
Me.Picture1 = New System.Windows.Forms.Panel
Me.Loads = New AxMSChart20Lib.AxMSChart
Me.Moments = New AxMSChart20Lib.AxMSChart
Me.Others = New System.Windows.Forms.PictureBox
Me.Dual180 = New System.Windows.Forms.PictureBox
Me.ColorLegend = New System.Windows.Forms.PictureBox
Me.Applbl = New System.Windows.Forms.Label
Me.Actlbl = New System.Windows.Forms.Label
Me.WhichActuator = New System.Windows.Forms.Label
Me.WorstAt = New System.Windows.Forms.Label
Me.AtSegment = New System.Windows.Forms.Label
Me.Header = New System.Windows.Forms.Label
Me.Picture1.SuspendLayout()
CType(Me.Loads, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.Moments, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.Others, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.Dual180, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.ColorLegend, System.ComponentModel.ISupportInitialize).BeginInit()
Me.SuspendLayout()
'
'Done
'
Me.Done.BackColor = System.Drawing.Color.LightGray
Me.Done.Cursor = System.Windows.Forms.Cursors.Default
Me.Done.Font = New System.Drawing.Font("Tahoma", 8!, System.Drawing.FontStyle.Bold)
Me.Done.ForeColor = System.Drawing.SystemColors.ControlText
Me.Done.Location = New System.Drawing.Point(611, 536)
Me.Done.Name = "Done"
Me.Done.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.Done.Size = New System.Drawing.Size(75, 35)
Me.Done.TabIndex = 10
Me.Done.Text = "&DONE"
Me.ToolTip1.SetToolTip(Me.Done, "Done")
Me.Done.UseVisualStyleBackColor = False
Me.Done.Visible = False
'
'Picture1
'
Me.Picture1.BackColor = System.Drawing.Color.White
Me.Picture1.Controls.Add(Me.Done)
Me.Picture1.Controls.Add(Me.Loads)
Me.Picture1.Controls.Add(Me.Moments)
Me.Picture1.Controls.Add(Me.Others)
Me.Picture1.Controls.Add(Me.Dual180)
Me.Picture1.Controls.Add(Me.ColorLegend)
Me.Picture1.Controls.Add(Me.Applbl)
Me.Picture1.Controls.Add(Me.Actlbl)
Me.Picture1.Controls.Add(Me.WhichActuator)
Me.Picture1.Controls.Add(Me.WorstAt)
Me.Picture1.Controls.Add(Me.AtSegment)
Me.Picture1.Controls.Add(Me.Header)
Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
Me.Picture1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
Me.Picture1.Location = New System.Drawing.Point(5, 4)
Me.Picture1.Name = "Picture1"
Me.Picture1.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.Picture1.Size = New System.Drawing.Size(688, 573)
Me.Picture1.TabIndex = 0
Me.Picture1.TabStop = True
'
'Loads
'
Me.Loads.DataSource = Nothing
Me.Loads.Location = New System.Drawing.Point(468, 46)
Me.Loads.Name = "Loads"
Me.Loads.OcxState = CType(resources.GetObject("Loads.OcxState"), System.Windows.Forms.AxHost.State)
Me.Loads.Size = New System.Drawing.Size(210, 458)
Me.Loads.TabIndex = 1
'
'Moments
'
Me.Moments.DataSource = Nothing
Me.Moments.Location = New System.Drawing.Point(203, 45)
Me.Moments.Name = "Moments"
Me.Moments.OcxState = CType(resources.GetObject("Moments.OcxState"), System.Windows.Forms.AxHost.State)
Me.Moments.Size = New System.Drawing.Size(254, 458)
Me.Moments.TabIndex = 2
'
'Others
'
Me.Others.Cursor = System.Windows.Forms.Cursors.Default
Me.Others.Image = CType(resources.GetObject("Others.Image"), System.Drawing.Image)
Me.Others.Location = New System.Drawing.Point(0, 193)
Me.Others.Name = "Others"
Me.Others.Size = New System.Drawing.Size(188, 240)
Me.Others.TabIndex = 4
Me.Others.TabStop = False
'
'Dual180
'
Me.Dual180.Cursor = System.Windows.Forms.Cursors.Default
Me.Dual180.Image = CType(resources.GetObject("Dual180.Image"), System.Drawing.Image)
Me.Dual180.Location = New System.Drawing.Point(20, 181)
Me.Dual180.Name = "Dual180"
Me.Dual180.Size = New System.Drawing.Size(171, 260)
Me.Dual180.TabIndex = 5
Me.Dual180.TabStop = False
'
'ColorLegend
'
Me.ColorLegend.Cursor = System.Windows.Forms.Cursors.Default
Me.ColorLegend.Image = CType(resources.GetObject("ColorLegend.Image"), System.Drawing.Image)
Me.ColorLegend.Location = New System.Drawing.Point(291, 497)
Me.ColorLegend.Name = "ColorLegend"
Me.ColorLegend.Size = New System.Drawing.Size(30, 64)
Me.ColorLegend.TabIndex = 6
Me.ColorLegend.TabStop = False
'
'Applbl
'
Me.Applbl.BackColor = System.Drawing.Color.White
Me.Applbl.Cursor = System.Windows.Forms.Cursors.Default
Me.Applbl.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.Applbl.ForeColor = System.Drawing.SystemColors.ControlText
Me.Applbl.Location = New System.Drawing.Point(333, 509)
Me.Applbl.Name = "Applbl"
Me.Applbl.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.Applbl.Size = New System.Drawing.Size(218, 21)
Me.Applbl.TabIndex = 9
Me.Applbl.Text = "Application Values"
'
'Actlbl
'
Me.Actlbl.BackColor = System.Drawing.Color.White
Me.Actlbl.Cursor = System.Windows.Forms.Cursors.Default
Me.Actlbl.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.Actlbl.ForeColor = System.Drawing.SystemColors.ControlText
Me.Actlbl.Location = New System.Drawing.Point(331, 536)
Me.Actlbl.Name = "Actlbl"
Me.Actlbl.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.Actlbl.Size = New System.Drawing.Size(224, 21)
Me.Actlbl.TabIndex = 8
Me.Actlbl.Text = "Actuator's Maximum Rating"
'
'WhichActuator
'
Me.WhichActuator.BackColor = System.Drawing.Color.White
Me.WhichActuator.Cursor = System.Windows.Forms.Cursors.Default
Me.WhichActuator.Font = New System.Drawing.Font("Arial", 9!)
Me.WhichActuator.ForeColor = System.Drawing.SystemColors.ControlText
Me.WhichActuator.Location = New System.Drawing.Point(8, 18)
Me.WhichActuator.Name = "WhichActuator"
Me.WhichActuator.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.WhichActuator.Size = New System.Drawing.Size(400, 20)
Me.WhichActuator.TabIndex = 7
Me.WhichActuator.Text = "BC2"
'
'WorstAt
'
Me.WorstAt.AutoSize = True
Me.WorstAt.BackColor = System.Drawing.Color.White
Me.WorstAt.Cursor = System.Windows.Forms.Cursors.Default
Me.WorstAt.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.WorstAt.ForeColor = System.Drawing.SystemColors.ControlText
Me.WorstAt.Location = New System.Drawing.Point(8, 525)
Me.WorstAt.Name = "WorstAt"
Me.WorstAt.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.WorstAt.Size = New System.Drawing.Size(167, 14)
Me.WorstAt.TabIndex = 6
Me.WorstAt.Text = "Worst Loading At Motion Profile#:"
'
'AtSegment
'
Me.AtSegment.BackColor = System.Drawing.Color.White
Me.AtSegment.Cursor = System.Windows.Forms.Cursors.Default
Me.AtSegment.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.AtSegment.ForeColor = System.Drawing.SystemColors.ControlText
Me.AtSegment.Location = New System.Drawing.Point(257, 526)
Me.AtSegment.Name = "AtSegment"
Me.AtSegment.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.AtSegment.Size = New System.Drawing.Size(22, 19)
Me.AtSegment.TabIndex = 5
Me.AtSegment.Text = "0"
'
'Header
'
Me.Header.BackColor = System.Drawing.Color.White
Me.Header.Cursor = System.Windows.Forms.Cursors.Default
Me.Header.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Bold)
Me.Header.ForeColor = System.Drawing.SystemColors.ControlText
Me.Header.Location = New System.Drawing.Point(488, 0)
Me.Header.Name = "Header"
Me.Header.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.Header.Size = New System.Drawing.Size(197, 19)
Me.Header.TabIndex = 4
'
'ElActuatorSpecs
'
Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
Me.BackColor = System.Drawing.Color.White
Me.ClientSize = New System.Drawing.Size(704, 581)
Me.ControlBox = False
Me.Controls.Add(Me.Picture1)
Me.Cursor = System.Windows.Forms.Cursors.Default
Me.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
Me.Location = New System.Drawing.Point(162, 120)
Me.MaximizeBox = False
Me.MinimizeBox = False
Me.Name = "ElActuatorSpecs"
Me.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.ShowInTaskbar = False
Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
Me.Text = "Actuator Moment Loading Specifications"
Me.Picture1.ResumeLayout(False)
Me.Picture1.PerformLayout()
CType(Me.Loads, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.Moments, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.Others, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.Dual180, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.ColorLegend, System.ComponentModel.ISupportInitialize).EndInit()
Me.ResumeLayout(False)

End Sub
	Public WithEvents Done As System.Windows.Forms.Button
	Friend WithEvents HelpProviderFenlenex As System.Windows.Forms.HelpProvider
#End Region 
End Class
