<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class ScreworBeltSpecs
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
	Public WithEvents _SpeedUnit_1 As System.Windows.Forms.Label
	Public WithEvents MaxSpeed As System.Windows.Forms.Label
	Public WithEvents CriticalScrew As System.Windows.Forms.Label
	Public WithEvents _SpeedUnit_0 As System.Windows.Forms.Label
	Public WithEvents AppSpeed As System.Windows.Forms.Label
	Public WithEvents Applbl As System.Windows.Forms.Label
	Public WithEvents SpeedBelt As System.Windows.Forms.Label
	Public WithEvents AppData As System.Windows.Forms.GroupBox
	Public WithEvents CritSpeed As AxMSChart20Lib.AxMSChart
	Public WithEvents AuxCarrierExcuse As System.Windows.Forms.Label
	Public WithEvents BellowsExcuse As System.Windows.Forms.Label
	Public WithEvents Header As System.Windows.Forms.Label
	Public WithEvents Configer As System.Windows.Forms.Label
	Public WithEvents Picture1 As System.Windows.Forms.Panel
	Public WithEvents SpeedUnit As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ScreworBeltSpecs))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.Done = New System.Windows.Forms.Button()
		Me.Picture1 = New System.Windows.Forms.Panel()
		Me.AppData = New System.Windows.Forms.GroupBox()
		Me._SpeedUnit_1 = New System.Windows.Forms.Label()
		Me.MaxSpeed = New System.Windows.Forms.Label()
		Me.CriticalScrew = New System.Windows.Forms.Label()
		Me._SpeedUnit_0 = New System.Windows.Forms.Label()
		Me.AppSpeed = New System.Windows.Forms.Label()
		Me.Applbl = New System.Windows.Forms.Label()
		Me.SpeedBelt = New System.Windows.Forms.Label()
		Me.CritSpeed = New AxMSChart20Lib.AxMSChart()
		Me.AuxCarrierExcuse = New System.Windows.Forms.Label()
		Me.BellowsExcuse = New System.Windows.Forms.Label()
		Me.Header = New System.Windows.Forms.Label()
		Me.Configer = New System.Windows.Forms.Label()
		Me.SpeedUnit = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
		Me.Picture1.SuspendLayout
		Me.AppData.SuspendLayout
		CType(Me.CritSpeed,System.ComponentModel.ISupportInitialize).BeginInit
		CType(Me.SpeedUnit,System.ComponentModel.ISupportInitialize).BeginInit
		Me.SuspendLayout
		'
		'Done
		'
		Me.Done.BackColor = System.Drawing.Color.LightGray
		Me.Done.Cursor = System.Windows.Forms.Cursors.Default
		Me.Done.Font = New System.Drawing.Font("Tahoma", 8!, System.Drawing.FontStyle.Bold)
		Me.Done.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Done.Location = New System.Drawing.Point(614, 533)
		Me.Done.Name = "Done"
		Me.Done.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Done.Size = New System.Drawing.Size(75, 35)
		Me.Done.TabIndex = 15
		Me.Done.Text = "&DONE"
		Me.ToolTip1.SetToolTip(Me.Done, "Done")
		Me.Done.UseVisualStyleBackColor = false
		'
		'Picture1
		'
		Me.Picture1.BackColor = System.Drawing.Color.White
		Me.Picture1.Controls.Add(Me.Done)
		Me.Picture1.Controls.Add(Me.AppData)
		Me.Picture1.Controls.Add(Me.CritSpeed)
		Me.Picture1.Controls.Add(Me.AuxCarrierExcuse)
		Me.Picture1.Controls.Add(Me.BellowsExcuse)
		Me.Picture1.Controls.Add(Me.Header)
		Me.Picture1.Controls.Add(Me.Configer)
		Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Picture1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture1.Location = New System.Drawing.Point(2, 0)
		Me.Picture1.Name = "Picture1"
		Me.Picture1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Picture1.Size = New System.Drawing.Size(690, 569)
		Me.Picture1.TabIndex = 0
		Me.Picture1.TabStop = true
		'
		'AppData
		'
		Me.AppData.BackColor = System.Drawing.Color.White
		Me.AppData.Controls.Add(Me._SpeedUnit_1)
		Me.AppData.Controls.Add(Me.MaxSpeed)
		Me.AppData.Controls.Add(Me.CriticalScrew)
		Me.AppData.Controls.Add(Me._SpeedUnit_0)
		Me.AppData.Controls.Add(Me.AppSpeed)
		Me.AppData.Controls.Add(Me.Applbl)
		Me.AppData.Controls.Add(Me.SpeedBelt)
		Me.AppData.Font = New System.Drawing.Font("Tahoma", 8!, System.Drawing.FontStyle.Bold)
		Me.AppData.ForeColor = System.Drawing.SystemColors.ControlText
		Me.AppData.Location = New System.Drawing.Point(32, 320)
		Me.AppData.Name = "AppData"
		Me.AppData.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.AppData.Size = New System.Drawing.Size(477, 57)
		Me.AppData.TabIndex = 1
		Me.AppData.TabStop = false
		Me.AppData.Text = "Application Information"
		'
		'_SpeedUnit_1
		'
		Me._SpeedUnit_1.BackColor = System.Drawing.Color.White
		Me._SpeedUnit_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._SpeedUnit_1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me._SpeedUnit_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.SpeedUnit.SetIndex(Me._SpeedUnit_1, CType(1,Short))
		Me._SpeedUnit_1.Location = New System.Drawing.Point(313, 36)
		Me._SpeedUnit_1.Name = "_SpeedUnit_1"
		Me._SpeedUnit_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._SpeedUnit_1.Size = New System.Drawing.Size(32, 12)
		Me._SpeedUnit_1.TabIndex = 8
		Me._SpeedUnit_1.Text = "in/s"
		'
		'MaxSpeed
		'
		Me.MaxSpeed.AutoSize = true
		Me.MaxSpeed.BackColor = System.Drawing.Color.White
		Me.MaxSpeed.Cursor = System.Windows.Forms.Cursors.Default
		Me.MaxSpeed.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.MaxSpeed.ForeColor = System.Drawing.SystemColors.ControlText
		Me.MaxSpeed.Location = New System.Drawing.Point(247, 36)
		Me.MaxSpeed.Name = "MaxSpeed"
		Me.MaxSpeed.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.MaxSpeed.Size = New System.Drawing.Size(28, 14)
		Me.MaxSpeed.TabIndex = 7
		Me.MaxSpeed.Text = "0.00"
		'
		'CriticalScrew
		'
		Me.CriticalScrew.AutoSize = true
		Me.CriticalScrew.BackColor = System.Drawing.Color.White
		Me.CriticalScrew.Cursor = System.Windows.Forms.Cursors.Default
		Me.CriticalScrew.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.CriticalScrew.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CriticalScrew.Location = New System.Drawing.Point(11, 35)
		Me.CriticalScrew.Name = "CriticalScrew"
		Me.CriticalScrew.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CriticalScrew.Size = New System.Drawing.Size(125, 14)
		Me.CriticalScrew.TabIndex = 6
		Me.CriticalScrew.Text = "Critical Speed of Screw:"
		'
		'_SpeedUnit_0
		'
		Me._SpeedUnit_0.BackColor = System.Drawing.Color.White
		Me._SpeedUnit_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._SpeedUnit_0.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me._SpeedUnit_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.SpeedUnit.SetIndex(Me._SpeedUnit_0, CType(0,Short))
		Me._SpeedUnit_0.Location = New System.Drawing.Point(314, 18)
		Me._SpeedUnit_0.Name = "_SpeedUnit_0"
		Me._SpeedUnit_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._SpeedUnit_0.Size = New System.Drawing.Size(35, 13)
		Me._SpeedUnit_0.TabIndex = 5
		Me._SpeedUnit_0.Text = "in/s"
		'
		'AppSpeed
		'
		Me.AppSpeed.AutoSize = true
		Me.AppSpeed.BackColor = System.Drawing.Color.White
		Me.AppSpeed.Cursor = System.Windows.Forms.Cursors.Default
		Me.AppSpeed.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.AppSpeed.ForeColor = System.Drawing.SystemColors.ControlText
		Me.AppSpeed.Location = New System.Drawing.Point(247, 17)
		Me.AppSpeed.Name = "AppSpeed"
		Me.AppSpeed.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.AppSpeed.Size = New System.Drawing.Size(28, 14)
		Me.AppSpeed.TabIndex = 4
		Me.AppSpeed.Text = "0.00"
		'
		'Applbl
		'
		Me.Applbl.AutoSize = true
		Me.Applbl.BackColor = System.Drawing.Color.White
		Me.Applbl.Cursor = System.Windows.Forms.Cursors.Default
		Me.Applbl.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.Applbl.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Applbl.Location = New System.Drawing.Point(11, 16)
		Me.Applbl.Name = "Applbl"
		Me.Applbl.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Applbl.Size = New System.Drawing.Size(118, 14)
		Me.Applbl.TabIndex = 3
		Me.Applbl.Text = "Applicaton Max Speed:"
		'
		'SpeedBelt
		'
		Me.SpeedBelt.BackColor = System.Drawing.Color.White
		Me.SpeedBelt.Cursor = System.Windows.Forms.Cursors.Default
		Me.SpeedBelt.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.SpeedBelt.ForeColor = System.Drawing.SystemColors.ControlText
		Me.SpeedBelt.Location = New System.Drawing.Point(12, 34)
		Me.SpeedBelt.Name = "SpeedBelt"
		Me.SpeedBelt.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.SpeedBelt.Size = New System.Drawing.Size(151, 15)
		Me.SpeedBelt.TabIndex = 2
		Me.SpeedBelt.Text = "Maximum Speed of Belt"
		'
		'CritSpeed
		'
		Me.CritSpeed.DataSource = Nothing
		Me.CritSpeed.Location = New System.Drawing.Point(30, 46)
		Me.CritSpeed.Name = "CritSpeed"
		Me.CritSpeed.OcxState = CType(resources.GetObject("CritSpeed.OcxState"),System.Windows.Forms.AxHost.State)
		Me.CritSpeed.Size = New System.Drawing.Size(479, 256)
		Me.CritSpeed.TabIndex = 10
		'
		'AuxCarrierExcuse
		'
		Me.AuxCarrierExcuse.BackColor = System.Drawing.Color.White
		Me.AuxCarrierExcuse.Cursor = System.Windows.Forms.Cursors.Default
		Me.AuxCarrierExcuse.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.AuxCarrierExcuse.ForeColor = System.Drawing.SystemColors.ControlText
		Me.AuxCarrierExcuse.Location = New System.Drawing.Point(32, 394)
		Me.AuxCarrierExcuse.Name = "AuxCarrierExcuse"
		Me.AuxCarrierExcuse.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.AuxCarrierExcuse.Size = New System.Drawing.Size(344, 20)
		Me.AuxCarrierExcuse.TabIndex = 14
		Me.AuxCarrierExcuse.Text = "Note:  Additional Stroke is due to auxiliary carrier"
		Me.AuxCarrierExcuse.Visible = false
		'
		'BellowsExcuse
		'
		Me.BellowsExcuse.BackColor = System.Drawing.Color.White
		Me.BellowsExcuse.Cursor = System.Windows.Forms.Cursors.Default
		Me.BellowsExcuse.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.BellowsExcuse.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BellowsExcuse.Location = New System.Drawing.Point(32, 378)
		Me.BellowsExcuse.Name = "BellowsExcuse"
		Me.BellowsExcuse.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.BellowsExcuse.Size = New System.Drawing.Size(449, 20)
		Me.BellowsExcuse.TabIndex = 13
		Me.BellowsExcuse.Text = "Note:  Additional Stroke is due to bellows option"
		Me.BellowsExcuse.Visible = false
		'
		'Header
		'
		Me.Header.BackColor = System.Drawing.Color.White
		Me.Header.Cursor = System.Windows.Forms.Cursors.Default
		Me.Header.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Bold)
		Me.Header.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Header.Location = New System.Drawing.Point(490, 3)
		Me.Header.Name = "Header"
		Me.Header.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Header.Size = New System.Drawing.Size(197, 20)
		Me.Header.TabIndex = 12
		'
		'Configer
		'
		Me.Configer.BackColor = System.Drawing.Color.White
		Me.Configer.Cursor = System.Windows.Forms.Cursors.Default
		Me.Configer.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.Configer.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Configer.Location = New System.Drawing.Point(35, 19)
		Me.Configer.Name = "Configer"
		Me.Configer.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Configer.Size = New System.Drawing.Size(400, 20)
		Me.Configer.TabIndex = 11
		Me.Configer.Text = "Label1"
		'
		'ScreworBeltSpecs
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 14!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.White
		Me.ClientSize = New System.Drawing.Size(704, 581)
		Me.ControlBox = false
		Me.Controls.Add(Me.Picture1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Icon = CType(resources.GetObject("$this.Icon"),System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(162, 120)
		Me.MaximizeBox = false
		Me.MinimizeBox = false
		Me.Name = "ScreworBeltSpecs"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = false
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "Critical Speed"
		Me.Picture1.ResumeLayout(false)
		Me.AppData.ResumeLayout(false)
		Me.AppData.PerformLayout
		CType(Me.CritSpeed,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.SpeedUnit,System.ComponentModel.ISupportInitialize).EndInit
		Me.ResumeLayout(false)

End Sub
	Public WithEvents Done As System.Windows.Forms.Button
	Friend WithEvents HelpProviderFenlenex As System.Windows.Forms.HelpProvider
#End Region 
End Class
