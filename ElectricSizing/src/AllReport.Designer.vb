<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AllReport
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
	Public WithEvents Header As System.Windows.Forms.Label
	Public WithEvents Title As System.Windows.Forms.Label
	Public WithEvents Versionlbl As System.Windows.Forms.Label
	Public WithEvents Datelbl As System.Windows.Forms.Label
	Public WithEvents Engineerlbl As System.Windows.Forms.Label
	Public WithEvents txtEngineer As System.Windows.Forms.Label
	Public WithEvents Customlbl As System.Windows.Forms.Label
	Public WithEvents Distriblbl As System.Windows.Forms.Label
	Public WithEvents AppDescriptlbl As System.Windows.Forms.Label
	Public WithEvents Configlbl As System.Windows.Forms.Label
	Public WithEvents Config As System.Windows.Forms.Label
	Public WithEvents Actuatorlbl As System.Windows.Forms.Label
	Public WithEvents Actuator As System.Windows.Forms.Label
	Public WithEvents StrokeLengthLbl As System.Windows.Forms.Label
	Public WithEvents StrokeLength As System.Windows.Forms.Label
	Public WithEvents _LengthUnit_0 As System.Windows.Forms.Label
	Public WithEvents Motorlbl As System.Windows.Forms.Label
	Public WithEvents Motor As System.Windows.Forms.Label
	Public WithEvents Breakdownlbl As System.Windows.Forms.Label
	Public WithEvents TotalPricelbl As System.Windows.Forms.Label
	Public WithEvents TotalPrice As System.Windows.Forms.Label
	Public WithEvents txtCustom As System.Windows.Forms.TextBox
	Public WithEvents txtDistrib As System.Windows.Forms.TextBox
	Public WithEvents txtDescript As System.Windows.Forms.TextBox
	Public WithEvents DistLogo As System.Windows.Forms.PictureBox
	Public WithEvents Breakdown As System.Windows.Forms.ListView
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.Header = New System.Windows.Forms.Label
		Me.Title = New System.Windows.Forms.Label
		Me.Versionlbl = New System.Windows.Forms.Label
		Me.Datelbl = New System.Windows.Forms.Label
		Me.Engineerlbl = New System.Windows.Forms.Label
		Me.txtEngineer = New System.Windows.Forms.Label
		Me.Customlbl = New System.Windows.Forms.Label
		Me.Distriblbl = New System.Windows.Forms.Label
		Me.AppDescriptlbl = New System.Windows.Forms.Label
		Me.Configlbl = New System.Windows.Forms.Label
		Me.Config = New System.Windows.Forms.Label
		Me.Actuatorlbl = New System.Windows.Forms.Label
		Me.Actuator = New System.Windows.Forms.Label
		Me.StrokeLengthLbl = New System.Windows.Forms.Label
		Me.StrokeLength = New System.Windows.Forms.Label
		Me._LengthUnit_0 = New System.Windows.Forms.Label
		Me.Motorlbl = New System.Windows.Forms.Label
		Me.Motor = New System.Windows.Forms.Label
		Me.Breakdownlbl = New System.Windows.Forms.Label
		Me.TotalPricelbl = New System.Windows.Forms.Label
		Me.TotalPrice = New System.Windows.Forms.Label
		Me.txtCustom = New System.Windows.Forms.TextBox
		Me.txtDistrib = New System.Windows.Forms.TextBox
		Me.txtDescript = New System.Windows.Forms.TextBox
		Me.DistLogo = New System.Windows.Forms.PictureBox
		Me.Breakdown = New System.Windows.Forms.ListView
		CType(Me.DistLogo, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'Header
		'
		Me.Header.BackColor = System.Drawing.Color.White
		Me.Header.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me.Header.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Header.Location = New System.Drawing.Point(500, 4)
		Me.Header.Name = "Header"
		Me.Header.Size = New System.Drawing.Size(200, 16)
		Me.Header.TabIndex = 0
		Me.Header.Text = ""
		'
		'Title
		'
		Me.Title.BackColor = System.Drawing.Color.White
		Me.Title.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Bold)
		Me.Title.ForeColor = System.Drawing.Color.Blue
		Me.Title.Location = New System.Drawing.Point(150, 30)
		Me.Title.Name = "Title"
		Me.Title.Size = New System.Drawing.Size(340, 30)
		Me.Title.TabIndex = 1
		Me.Title.Text = "Configurator Breakdown"
		'
		'Versionlbl
		'
		Me.Versionlbl.BackColor = System.Drawing.Color.White
		Me.Versionlbl.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me.Versionlbl.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Versionlbl.Location = New System.Drawing.Point(500, 30)
		Me.Versionlbl.Name = "Versionlbl"
		Me.Versionlbl.Size = New System.Drawing.Size(200, 16)
		Me.Versionlbl.TabIndex = 2
		Me.Versionlbl.Text = ""
		'
		'Datelbl
		'
		Me.Datelbl.BackColor = System.Drawing.Color.White
		Me.Datelbl.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me.Datelbl.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Datelbl.Location = New System.Drawing.Point(500, 48)
		Me.Datelbl.Name = "Datelbl"
		Me.Datelbl.Size = New System.Drawing.Size(200, 16)
		Me.Datelbl.TabIndex = 3
		Me.Datelbl.Text = ""
		'
		'Engineerlbl
		'
		Me.Engineerlbl.BackColor = System.Drawing.Color.White
		Me.Engineerlbl.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
		Me.Engineerlbl.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Engineerlbl.Location = New System.Drawing.Point(16, 104)
		Me.Engineerlbl.Name = "Engineerlbl"
		Me.Engineerlbl.Size = New System.Drawing.Size(110, 16)
		Me.Engineerlbl.TabIndex = 4
		Me.Engineerlbl.Text = "Prepared by:"
		'
		'txtEngineer
		'
		Me.txtEngineer.BackColor = System.Drawing.Color.White
		Me.txtEngineer.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me.txtEngineer.ForeColor = System.Drawing.SystemColors.ControlText
		Me.txtEngineer.Location = New System.Drawing.Point(130, 104)
		Me.txtEngineer.Name = "txtEngineer"
		Me.txtEngineer.Size = New System.Drawing.Size(300, 16)
		Me.txtEngineer.TabIndex = 5
		Me.txtEngineer.Text = ""
		'
		'Customlbl
		'
		Me.Customlbl.BackColor = System.Drawing.Color.White
		Me.Customlbl.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
		Me.Customlbl.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Customlbl.Location = New System.Drawing.Point(16, 128)
		Me.Customlbl.Name = "Customlbl"
		Me.Customlbl.Size = New System.Drawing.Size(110, 16)
		Me.Customlbl.TabIndex = 6
		Me.Customlbl.Text = "Customer:"
		'
		'Distriblbl
		'
		Me.Distriblbl.BackColor = System.Drawing.Color.White
		Me.Distriblbl.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
		Me.Distriblbl.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Distriblbl.Location = New System.Drawing.Point(16, 152)
		Me.Distriblbl.Name = "Distriblbl"
		Me.Distriblbl.Size = New System.Drawing.Size(110, 16)
		Me.Distriblbl.TabIndex = 7
		Me.Distriblbl.Text = "Distributor:"
		'
		'AppDescriptlbl
		'
		Me.AppDescriptlbl.BackColor = System.Drawing.Color.White
		Me.AppDescriptlbl.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
		Me.AppDescriptlbl.ForeColor = System.Drawing.SystemColors.ControlText
		Me.AppDescriptlbl.Location = New System.Drawing.Point(16, 176)
		Me.AppDescriptlbl.Name = "AppDescriptlbl"
		Me.AppDescriptlbl.Size = New System.Drawing.Size(110, 16)
		Me.AppDescriptlbl.TabIndex = 8
		Me.AppDescriptlbl.Text = "Application:"
		'
		'Configlbl
		'
		Me.Configlbl.BackColor = System.Drawing.Color.White
		Me.Configlbl.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
		Me.Configlbl.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Configlbl.Location = New System.Drawing.Point(16, 244)
		Me.Configlbl.Name = "Configlbl"
		Me.Configlbl.Size = New System.Drawing.Size(110, 16)
		Me.Configlbl.TabIndex = 9
		Me.Configlbl.Text = "Order Code:"
		'
		'Config
		'
		Me.Config.BackColor = System.Drawing.Color.White
		Me.Config.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
		Me.Config.ForeColor = System.Drawing.Color.Red
		Me.Config.Location = New System.Drawing.Point(130, 242)
		Me.Config.Name = "Config"
		Me.Config.Size = New System.Drawing.Size(560, 36)
		Me.Config.TabIndex = 10
		Me.Config.Text = ""
		'
		'Actuatorlbl
		'
		Me.Actuatorlbl.BackColor = System.Drawing.Color.White
		Me.Actuatorlbl.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
		Me.Actuatorlbl.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Actuatorlbl.Location = New System.Drawing.Point(16, 284)
		Me.Actuatorlbl.Name = "Actuatorlbl"
		Me.Actuatorlbl.Size = New System.Drawing.Size(110, 16)
		Me.Actuatorlbl.TabIndex = 11
		Me.Actuatorlbl.Text = "Actuator:"
		'
		'Actuator
		'
		Me.Actuator.BackColor = System.Drawing.Color.White
		Me.Actuator.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me.Actuator.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Actuator.Location = New System.Drawing.Point(130, 284)
		Me.Actuator.Name = "Actuator"
		Me.Actuator.Size = New System.Drawing.Size(200, 16)
		Me.Actuator.TabIndex = 12
		Me.Actuator.Text = ""
		'
		'StrokeLengthLbl
		'
		Me.StrokeLengthLbl.BackColor = System.Drawing.Color.White
		Me.StrokeLengthLbl.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
		Me.StrokeLengthLbl.ForeColor = System.Drawing.SystemColors.ControlText
		Me.StrokeLengthLbl.Location = New System.Drawing.Point(360, 284)
		Me.StrokeLengthLbl.Name = "StrokeLengthLbl"
		Me.StrokeLengthLbl.Size = New System.Drawing.Size(110, 16)
		Me.StrokeLengthLbl.TabIndex = 13
		Me.StrokeLengthLbl.Text = "Stroke:"
		'
		'StrokeLength
		'
		Me.StrokeLength.BackColor = System.Drawing.Color.White
		Me.StrokeLength.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me.StrokeLength.ForeColor = System.Drawing.SystemColors.ControlText
		Me.StrokeLength.Location = New System.Drawing.Point(470, 284)
		Me.StrokeLength.Name = "StrokeLength"
		Me.StrokeLength.Size = New System.Drawing.Size(80, 16)
		Me.StrokeLength.TabIndex = 14
		Me.StrokeLength.Text = ""
		'
		'_LengthUnit_0
		'
		Me._LengthUnit_0.BackColor = System.Drawing.Color.White
		Me._LengthUnit_0.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me._LengthUnit_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._LengthUnit_0.Location = New System.Drawing.Point(552, 284)
		Me._LengthUnit_0.Name = "_LengthUnit_0"
		Me._LengthUnit_0.Size = New System.Drawing.Size(40, 16)
		Me._LengthUnit_0.TabIndex = 15
		Me._LengthUnit_0.Text = "in"
		'
		'Motorlbl
		'
		Me.Motorlbl.BackColor = System.Drawing.Color.White
		Me.Motorlbl.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
		Me.Motorlbl.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Motorlbl.Location = New System.Drawing.Point(16, 304)
		Me.Motorlbl.Name = "Motorlbl"
		Me.Motorlbl.Size = New System.Drawing.Size(110, 16)
		Me.Motorlbl.TabIndex = 16
		Me.Motorlbl.Text = "Motor/Drive:"
		'
		'Motor
		'
		Me.Motor.BackColor = System.Drawing.Color.White
		Me.Motor.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me.Motor.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Motor.Location = New System.Drawing.Point(130, 304)
		Me.Motor.Name = "Motor"
		Me.Motor.Size = New System.Drawing.Size(560, 16)
		Me.Motor.TabIndex = 17
		Me.Motor.Text = ""
		'
		'Breakdownlbl
		'
		Me.Breakdownlbl.BackColor = System.Drawing.Color.White
		Me.Breakdownlbl.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
		Me.Breakdownlbl.ForeColor = System.Drawing.Color.Blue
		Me.Breakdownlbl.Location = New System.Drawing.Point(16, 330)
		Me.Breakdownlbl.Name = "Breakdownlbl"
		Me.Breakdownlbl.Size = New System.Drawing.Size(300, 16)
		Me.Breakdownlbl.TabIndex = 18
		Me.Breakdownlbl.Text = "Configuration Breakdown"
		'
		'TotalPricelbl
		'
		Me.TotalPricelbl.BackColor = System.Drawing.Color.White
		Me.TotalPricelbl.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
		Me.TotalPricelbl.ForeColor = System.Drawing.SystemColors.ControlText
		Me.TotalPricelbl.Location = New System.Drawing.Point(400, 540)
		Me.TotalPricelbl.Name = "TotalPricelbl"
		Me.TotalPricelbl.Size = New System.Drawing.Size(150, 16)
		Me.TotalPricelbl.TabIndex = 19
		Me.TotalPricelbl.Text = "Total Price:"
		'
		'TotalPrice
		'
		Me.TotalPrice.BackColor = System.Drawing.Color.White
		Me.TotalPrice.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
		Me.TotalPrice.ForeColor = System.Drawing.SystemColors.ControlText
		Me.TotalPrice.Location = New System.Drawing.Point(550, 540)
		Me.TotalPrice.Name = "TotalPrice"
		Me.TotalPrice.Size = New System.Drawing.Size(140, 16)
		Me.TotalPrice.TabIndex = 20
		Me.TotalPrice.Text = ""
		'
		'txtCustom
		'
		Me.txtCustom.BackColor = System.Drawing.Color.White
		Me.txtCustom.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.txtCustom.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me.txtCustom.Location = New System.Drawing.Point(130, 126)
		Me.txtCustom.MaxLength = 0
		Me.txtCustom.Name = "txtCustom"
		Me.txtCustom.Size = New System.Drawing.Size(400, 20)
		Me.txtCustom.TabIndex = 21
		'
		'txtDistrib
		'
		Me.txtDistrib.BackColor = System.Drawing.Color.White
		Me.txtDistrib.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.txtDistrib.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me.txtDistrib.Location = New System.Drawing.Point(130, 150)
		Me.txtDistrib.MaxLength = 0
		Me.txtDistrib.Name = "txtDistrib"
		Me.txtDistrib.Size = New System.Drawing.Size(400, 20)
		Me.txtDistrib.TabIndex = 22
		'
		'txtDescript
		'
		Me.txtDescript.BackColor = System.Drawing.Color.White
		Me.txtDescript.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.txtDescript.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me.txtDescript.Location = New System.Drawing.Point(130, 174)
		Me.txtDescript.MaxLength = 0
		Me.txtDescript.Multiline = True
		Me.txtDescript.Name = "txtDescript"
		Me.txtDescript.Size = New System.Drawing.Size(560, 60)
		Me.txtDescript.TabIndex = 23
		'
		'DistLogo
		'
		Me.DistLogo.BackColor = System.Drawing.Color.White
		Me.DistLogo.Location = New System.Drawing.Point(16, 8)
		Me.DistLogo.Name = "DistLogo"
		Me.DistLogo.Size = New System.Drawing.Size(120, 80)
		Me.DistLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
		Me.DistLogo.TabIndex = 24
		Me.DistLogo.TabStop = False
		'
		'Breakdown
		'
		Me.Breakdown.BackColor = System.Drawing.Color.White
		Me.Breakdown.Font = New System.Drawing.Font("Tahoma", 8.0!)
		Me.Breakdown.FullRowSelect = True
		Me.Breakdown.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
		Me.Breakdown.Location = New System.Drawing.Point(16, 350)
		Me.Breakdown.Name = "Breakdown"
		Me.Breakdown.Size = New System.Drawing.Size(674, 180)
		Me.Breakdown.TabIndex = 25
		Me.Breakdown.View = System.Windows.Forms.View.Details
		'
		'AllReport
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.White
		Me.ClientSize = New System.Drawing.Size(707, 610)
		Me.ControlBox = False
		Me.Controls.Add(Me.Header)
		Me.Controls.Add(Me.Title)
		Me.Controls.Add(Me.Versionlbl)
		Me.Controls.Add(Me.Datelbl)
		Me.Controls.Add(Me.Engineerlbl)
		Me.Controls.Add(Me.txtEngineer)
		Me.Controls.Add(Me.Customlbl)
		Me.Controls.Add(Me.Distriblbl)
		Me.Controls.Add(Me.AppDescriptlbl)
		Me.Controls.Add(Me.Configlbl)
		Me.Controls.Add(Me.Config)
		Me.Controls.Add(Me.Actuatorlbl)
		Me.Controls.Add(Me.Actuator)
		Me.Controls.Add(Me.StrokeLengthLbl)
		Me.Controls.Add(Me.StrokeLength)
		Me.Controls.Add(Me._LengthUnit_0)
		Me.Controls.Add(Me.Motorlbl)
		Me.Controls.Add(Me.Motor)
		Me.Controls.Add(Me.Breakdownlbl)
		Me.Controls.Add(Me.TotalPricelbl)
		Me.Controls.Add(Me.TotalPrice)
		Me.Controls.Add(Me.txtCustom)
		Me.Controls.Add(Me.txtDistrib)
		Me.Controls.Add(Me.txtDescript)
		Me.Controls.Add(Me.DistLogo)
		Me.Controls.Add(Me.Breakdown)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.KeyPreview = True
		Me.Location = New System.Drawing.Point(162, 0)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "AllReport"
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "Application Report"
		CType(Me.DistLogo, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Friend WithEvents HelpProviderFenlenex As System.Windows.Forms.HelpProvider
#End Region
End Class
