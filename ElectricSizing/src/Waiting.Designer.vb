<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Friend Class Waiting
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
	Public WithEvents Animation1 As AxMSComCtl2.AxAnimation
	Public WithEvents PercentDone As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Waiting))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.Animation1 = New AxMSComCtl2.AxAnimation
		Me.PercentDone = New System.Windows.Forms.Label
		Me.lblStatus = New System.Windows.Forms.Label
		Me.pictPB = New System.Windows.Forms.PictureBox
		CType(Me.Animation1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.pictPB, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		Me.Animation1.Location = New System.Drawing.Point(2, 3)
		Me.Animation1.Name = "Animation1"
		Me.Animation1.OcxState = CType(resources.GetObject("Animation1.OcxState"), System.Windows.Forms.AxHost.State)
		Me.Animation1.Size = New System.Drawing.Size(25, 19)
		Me.Animation1.TabIndex = 0
		Me.Animation1.Visible = False
		Me.PercentDone.BackColor = System.Drawing.Color.Silver
		Me.PercentDone.Cursor = System.Windows.Forms.Cursors.Default
		Me.PercentDone.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PercentDone.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
		Me.PercentDone.Location = New System.Drawing.Point(156, 11)
		Me.PercentDone.Name = "PercentDone"
		Me.PercentDone.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.PercentDone.Size = New System.Drawing.Size(60, 17)
		Me.PercentDone.TabIndex = 1
		Me.PercentDone.Text = "0.0%"
		Me.PercentDone.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.lblStatus.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblStatus.ForeColor = System.Drawing.Color.Blue
		Me.lblStatus.Location = New System.Drawing.Point(-68, 11)
		Me.lblStatus.Name = "lblStatus"
		Me.lblStatus.Size = New System.Drawing.Size(151, 18)
		Me.lblStatus.TabIndex = 13
		Me.lblStatus.Text = "       Please wait..."
		Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.pictPB.Image = CType(resources.GetObject("pictPB.Image"), System.Drawing.Image)
		Me.pictPB.Location = New System.Drawing.Point(-49, 14)
		Me.pictPB.Name = "pictPB"
		Me.pictPB.Size = New System.Drawing.Size(202, 11)
		Me.pictPB.TabIndex = 12
		Me.pictPB.TabStop = False
		Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 18.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.Silver
		Me.ClientSize = New System.Drawing.Size(220, 31)
		Me.Controls.Add(Me.lblStatus)
		Me.Controls.Add(Me.pictPB)
		Me.Controls.Add(Me.Animation1)
		Me.Controls.Add(Me.PercentDone)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(580, 50)
		Me.Name = "Waiting"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "Searching in progress..."
		CType(Me.Animation1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.pictPB, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
	End Sub
	Private WithEvents lblStatus As System.Windows.Forms.Label
	Private WithEvents pictPB As System.Windows.Forms.PictureBox
#End Region 
End Class
