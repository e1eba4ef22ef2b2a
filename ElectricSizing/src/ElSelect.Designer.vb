<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class ElSelect
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
        Me.MdiParent = My.Forms.ElMDIForm
        My.Forms.ElMDIForm.Show()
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
    Public WithEvents ChooseMetric As System.Windows.Forms.RadioButton
    Public WithEvents ChooseEnglish As System.Windows.Forms.RadioButton
    Public WithEvents MetEx As System.Windows.Forms.Label
    Public WithEvents EngEx As System.Windows.Forms.Label
    Public WithEvents UnitSelection As System.Windows.Forms.GroupBox
    Public WithEvents msgGuided As System.Windows.Forms.Label
    Public WithEvents msgRod As System.Windows.Forms.Label
    Public WithEvents msgRodless As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ElSelect))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.UnitSelection = New System.Windows.Forms.GroupBox
        Me.ChooseMetric = New System.Windows.Forms.RadioButton
        Me.ChooseEnglish = New System.Windows.Forms.RadioButton
        Me.MetEx = New System.Windows.Forms.Label
        Me.EngEx = New System.Windows.Forms.Label
        Me.msgGuided = New System.Windows.Forms.Label
        Me.msgRod = New System.Windows.Forms.Label
        Me.msgRodless = New System.Windows.Forms.Label
        Me.grbActuatorSelection = New System.Windows.Forms.GroupBox
        Me.RodSelect = New AxThreed.AxSSRibbon
        Me.RodlessSelect = New AxThreed.AxSSRibbon
        Me.UnitSelection.SuspendLayout()
        Me.grbActuatorSelection.SuspendLayout()
        CType(Me.RodSelect, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RodlessSelect, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UnitSelection
        '
        Me.UnitSelection.BackColor = System.Drawing.Color.White
        Me.UnitSelection.Controls.Add(Me.ChooseMetric)
        Me.UnitSelection.Controls.Add(Me.ChooseEnglish)
        Me.UnitSelection.Controls.Add(Me.MetEx)
        Me.UnitSelection.Controls.Add(Me.EngEx)
        Me.UnitSelection.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.UnitSelection.ForeColor = System.Drawing.Color.Blue
        Me.UnitSelection.Location = New System.Drawing.Point(72, 307)
        Me.UnitSelection.Name = "UnitSelection"
        Me.UnitSelection.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UnitSelection.Size = New System.Drawing.Size(555, 73)
        Me.UnitSelection.TabIndex = 5
        Me.UnitSelection.TabStop = False
        Me.UnitSelection.Text = "Units"
        '
        'ChooseMetric
        '
        Me.ChooseMetric.BackColor = System.Drawing.Color.White
        Me.ChooseMetric.Cursor = System.Windows.Forms.Cursors.Default
        Me.ChooseMetric.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.ChooseMetric.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ChooseMetric.Location = New System.Drawing.Point(74, 46)
        Me.ChooseMetric.Name = "ChooseMetric"
        Me.ChooseMetric.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ChooseMetric.Size = New System.Drawing.Size(75, 15)
        Me.ChooseMetric.TabIndex = 7
        Me.ChooseMetric.TabStop = True
        Me.ChooseMetric.Text = "Metric "
        Me.ChooseMetric.UseVisualStyleBackColor = False
        '
        'ChooseEnglish
        '
        Me.ChooseEnglish.BackColor = System.Drawing.Color.White
        Me.ChooseEnglish.Checked = True
        Me.ChooseEnglish.Cursor = System.Windows.Forms.Cursors.Default
        Me.ChooseEnglish.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.ChooseEnglish.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ChooseEnglish.Location = New System.Drawing.Point(74, 22)
        Me.ChooseEnglish.Name = "ChooseEnglish"
        Me.ChooseEnglish.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ChooseEnglish.Size = New System.Drawing.Size(74, 17)
        Me.ChooseEnglish.TabIndex = 6
        Me.ChooseEnglish.TabStop = True
        Me.ChooseEnglish.Text = "English "
        Me.ChooseEnglish.UseVisualStyleBackColor = False
        '
        'MetEx
        '
        Me.MetEx.BackColor = System.Drawing.Color.White
        Me.MetEx.Cursor = System.Windows.Forms.Cursors.Default
        Me.MetEx.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.MetEx.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MetEx.Location = New System.Drawing.Point(170, 46)
        Me.MetEx.Name = "MetEx"
        Me.MetEx.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.MetEx.Size = New System.Drawing.Size(107, 15)
        Me.MetEx.TabIndex = 9
        Me.MetEx.Text = "(kg, mm, mm/s, N)"
        '
        'EngEx
        '
        Me.EngEx.BackColor = System.Drawing.Color.White
        Me.EngEx.Cursor = System.Windows.Forms.Cursors.Default
        Me.EngEx.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.EngEx.ForeColor = System.Drawing.SystemColors.ControlText
        Me.EngEx.Location = New System.Drawing.Point(170, 22)
        Me.EngEx.Name = "EngEx"
        Me.EngEx.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EngEx.Size = New System.Drawing.Size(175, 15)
        Me.EngEx.TabIndex = 8
        Me.EngEx.Text = "(lb, In, In/s, In-lb)"
        '
        'msgGuided
        '
        Me.msgGuided.BackColor = System.Drawing.Color.White
        Me.msgGuided.Cursor = System.Windows.Forms.Cursors.Default
        Me.msgGuided.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.msgGuided.ForeColor = System.Drawing.SystemColors.ControlText
        Me.msgGuided.Location = New System.Drawing.Point(306, 193)
        Me.msgGuided.Name = "msgGuided"
        Me.msgGuided.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.msgGuided.Size = New System.Drawing.Size(215, 40)
        Me.msgGuided.TabIndex = 2
        Me.msgGuided.Text = "GSA / GSM" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "SMARTActuator(ICR)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "IMA"
        '
        'msgRod
        '
        Me.msgRod.BackColor = System.Drawing.Color.White
        Me.msgRod.Cursor = System.Windows.Forms.Cursors.Default
        Me.msgRod.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.msgRod.ForeColor = System.Drawing.SystemColors.ControlText
        Me.msgRod.Location = New System.Drawing.Point(378, 185)
        Me.msgRod.Name = "msgRod"
        Me.msgRod.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.msgRod.Size = New System.Drawing.Size(215, 41)
        Me.msgRod.TabIndex = 1
        Me.msgRod.Text = "Rod and Guided Rod" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "RSA / RSM " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ERD" & _
            ""
        '
        'msgRodless
        '
        Me.msgRodless.BackColor = System.Drawing.Color.White
        Me.msgRodless.Cursor = System.Windows.Forms.Cursors.Default
        Me.msgRodless.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.msgRodless.ForeColor = System.Drawing.SystemColors.ControlText
        Me.msgRodless.Location = New System.Drawing.Point(378, 94)
        Me.msgRodless.Name = "msgRodless"
        Me.msgRodless.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.msgRodless.Size = New System.Drawing.Size(242, 40)
        Me.msgRodless.TabIndex = 0
        Me.msgRodless.Text = "Rodless" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "MXE, MXB, B(M)CS, B(M)3S, B(M)3SD    " & _
            "           " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "TKS,B(M)3W, B(M)3WD, TKB " & _
            ""
        '
        'grbActuatorSelection
        '
        Me.grbActuatorSelection.BackColor = System.Drawing.Color.White
        Me.grbActuatorSelection.Controls.Add(Me.RodSelect)
        Me.grbActuatorSelection.Controls.Add(Me.msgGuided)
        Me.grbActuatorSelection.Controls.Add(Me.RodlessSelect)
        Me.grbActuatorSelection.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.grbActuatorSelection.ForeColor = System.Drawing.Color.Blue
        Me.grbActuatorSelection.Location = New System.Drawing.Point(72, 34)
        Me.grbActuatorSelection.Name = "grbActuatorSelection"
        Me.grbActuatorSelection.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grbActuatorSelection.Size = New System.Drawing.Size(555, 270)
        Me.grbActuatorSelection.TabIndex = 6
        Me.grbActuatorSelection.TabStop = False
        Me.grbActuatorSelection.Text = "Actuator"
        '
        'RodSelect
        '
        Me.RodSelect.Location = New System.Drawing.Point(74, 146)
        Me.RodSelect.Name = "RodSelect"
        Me.RodSelect.OcxState = CType(resources.GetObject("RodSelect.OcxState"), System.Windows.Forms.AxHost.State)
        Me.RodSelect.Size = New System.Drawing.Size(200, 46)
        Me.RodSelect.TabIndex = 6
        '
        'RodlessSelect
        '
        Me.RodlessSelect.Location = New System.Drawing.Point(74, 56)
        Me.RodlessSelect.Name = "RodlessSelect"
        Me.RodlessSelect.OcxState = CType(resources.GetObject("RodlessSelect.OcxState"), System.Windows.Forms.AxHost.State)
        Me.RodlessSelect.Size = New System.Drawing.Size(200, 46)
        Me.RodlessSelect.TabIndex = 5
        '
        'ElSelect
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(694, 425)
        Me.ControlBox = False
        Me.Controls.Add(Me.UnitSelection)
        Me.Controls.Add(Me.msgRod)
        Me.Controls.Add(Me.msgRodless)
        Me.Controls.Add(Me.grbActuatorSelection)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(1, 1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ElSelect"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Actuator Style and Units"
        Me.UnitSelection.ResumeLayout(False)
        Me.grbActuatorSelection.ResumeLayout(False)
        CType(Me.RodSelect, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RodlessSelect, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents grbActuatorSelection As System.Windows.Forms.GroupBox
    Public WithEvents RodSelect As AxThreed.AxSSRibbon
    Public WithEvents RodlessSelect As AxThreed.AxSSRibbon
    Friend WithEvents HelpProviderFenlenex As System.Windows.Forms.HelpProvider
#End Region 
End Class
