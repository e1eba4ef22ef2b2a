Imports System.Math
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PrintMotion
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
        MdiParent = ElMDIForm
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
    Public WithEvents Tabled As AxMSHierarchicalFlexGridLib.AxMSHFlexGrid
    Public WithEvents Profile As AxMSChart20Lib.AxMSChart
    Public WithEvents Header As System.Windows.Forms.Label
    Public WithEvents Motionlbl As System.Windows.Forms.Label
    Public WithEvents Picture1 As System.Windows.Forms.Panel
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PrintMotion))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Picture1 = New System.Windows.Forms.Panel
        Me.Tabled = New AxMSHierarchicalFlexGridLib.AxMSHFlexGrid
        Me.Profile = New AxMSChart20Lib.AxMSChart
        Me.Header = New System.Windows.Forms.Label
        Me.Motionlbl = New System.Windows.Forms.Label
        Me.Picture1.SuspendLayout()
        CType(Me.Tabled, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Profile, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Picture1
        '
        Me.Picture1.BackColor = System.Drawing.Color.White
        Me.Picture1.Controls.Add(Me.Tabled)
        Me.Picture1.Controls.Add(Me.Profile)
        Me.Picture1.Controls.Add(Me.Header)
        Me.Picture1.Controls.Add(Me.Motionlbl)
        Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.Location = New System.Drawing.Point(78, -3)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture1.Size = New System.Drawing.Size(612, 610)
        Me.Picture1.TabIndex = 0
        Me.Picture1.TabStop = True
        '
        'Tabled
        '
        Me.Tabled.DataSource = Nothing
        Me.Tabled.Location = New System.Drawing.Point(0, 307)
        Me.Tabled.Name = "Tabled"
        Me.Tabled.OcxState = CType(resources.GetObject("Tabled.OcxState"), System.Windows.Forms.AxHost.State)
        Me.Tabled.Size = New System.Drawing.Size(575, 300)
        Me.Tabled.TabIndex = 1
        '
        'Profile
        '
        Me.Profile.DataSource = Nothing
        Me.Profile.Location = New System.Drawing.Point(3, 48)
        Me.Profile.Name = "Profile"
        Me.Profile.OcxState = CType(resources.GetObject("Profile.OcxState"), System.Windows.Forms.AxHost.State)
        Me.Profile.Size = New System.Drawing.Size(516, 240)
        Me.Profile.TabIndex = 2
        '
        'Header
        '
        Me.Header.BackColor = System.Drawing.Color.White
        Me.Header.Cursor = System.Windows.Forms.Cursors.Default
        Me.Header.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Header.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Header.Location = New System.Drawing.Point(406, 2)
        Me.Header.Name = "Header"
        Me.Header.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Header.Size = New System.Drawing.Size(197, 19)
        Me.Header.TabIndex = 4
        '
        'Motionlbl
        '
        Me.Motionlbl.AutoSize = True
        Me.Motionlbl.BackColor = System.Drawing.Color.White
        Me.Motionlbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.Motionlbl.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Motionlbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Motionlbl.Location = New System.Drawing.Point(-1, 23)
        Me.Motionlbl.Name = "Motionlbl"
        Me.Motionlbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Motionlbl.Size = New System.Drawing.Size(439, 22)
        Me.Motionlbl.TabIndex = 3
        Me.Motionlbl.Text = "Motion Data Based upon Segment in Motion Profile"
        '
        'PrintMotion
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(707, 610)
        Me.ControlBox = False
        Me.Controls.Add(Me.Picture1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(162, 0)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PrintMotion"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Motion Data"
        Me.Picture1.ResumeLayout(False)
        Me.Picture1.PerformLayout()
        CType(Me.Tabled, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Profile, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents HelpProviderFenlenex As System.Windows.Forms.HelpProvider
#End Region 
End Class
