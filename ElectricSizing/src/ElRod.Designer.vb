<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ElRod
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code"
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        Me.MdiParent = ElMDIForm
        ElMDIForm.Show()
    End Sub
    'Form overrides dispose To clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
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
    Public WithEvents _TiltOrientation_2 As AxThreed.AxSSRibbon
    Public WithEvents _TiltOrientation_1 As AxThreed.AxSSRibbon
    Public WithEvents _TiltOrientation_0 As AxThreed.AxSSRibbon
    Public WithEvents Degrees As System.Windows.Forms.Label
    Public WithEvents PlateOptions As System.Windows.Forms.GroupBox
    Public WithEvents GSA As System.Windows.Forms.CheckBox
    Public WithEvents RSA As System.Windows.Forms.CheckBox
    Public WithEvents HorizontalUp As AxThreed.AxSSRibbon
    Public WithEvents Other As AxThreed.AxSSRibbon
    Public WithEvents Vertical As AxThreed.AxSSRibbon
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents _StrokeLbl_0 As System.Windows.Forms.Label
    Public WithEvents _LengthUnit_0 As System.Windows.Forms.Label
    Public WithEvents _MountingLbl_3 As System.Windows.Forms.Label
    Public WithEvents LengthUnit As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents MountingLbl As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents StrokeLbl As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents TiltOrientation As AxSSRibbonArray.AxSSRibbonArray
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified Using the Windows Form Designer.
    'Do Not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ElRod))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PlateOptions = New System.Windows.Forms.GroupBox
        Me.PlateTilt = New System.Windows.Forms.TextBox
        Me._TiltOrientation_2 = New AxThreed.AxSSRibbon
        Me._TiltOrientation_1 = New AxThreed.AxSSRibbon
        Me._TiltOrientation_0 = New AxThreed.AxSSRibbon
        Me.Degrees = New System.Windows.Forms.Label
        Me.GSA = New System.Windows.Forms.CheckBox
        Me.RSA = New System.Windows.Forms.CheckBox
        Me.HorizontalUp = New AxThreed.AxSSRibbon
        Me.Other = New AxThreed.AxSSRibbon
        Me.Vertical = New AxThreed.AxSSRibbon
        Me.Label1 = New System.Windows.Forms.Label
        Me._StrokeLbl_0 = New System.Windows.Forms.Label
        Me._LengthUnit_0 = New System.Windows.Forms.Label
        Me._MountingLbl_3 = New System.Windows.Forms.Label
        Me.LengthUnit = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.MountingLbl = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.StrokeLbl = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.TiltOrientation = New AxSSRibbonArray.AxSSRibbonArray(Me.components)
        Me.grbMountingOrientation = New System.Windows.Forms.GroupBox
        Me.grbSizing = New System.Windows.Forms.GroupBox
        Me.ERD = New System.Windows.Forms.CheckBox
        Me.picIMA = New System.Windows.Forms.PictureBox
        Me.picICR = New System.Windows.Forms.PictureBox
        Me.ICR = New System.Windows.Forms.CheckBox
        Me.IMA = New System.Windows.Forms.CheckBox
        Me.picGSA = New System.Windows.Forms.PictureBox
        Me.picRSA = New System.Windows.Forms.PictureBox
        Me.StrokeLength = New System.Windows.Forms.TextBox
        Me.picERD = New System.Windows.Forms.PictureBox
        Me.PlateOptions.SuspendLayout()
        CType(Me._TiltOrientation_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._TiltOrientation_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._TiltOrientation_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HorizontalUp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Other, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Vertical, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LengthUnit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MountingLbl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StrokeLbl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TiltOrientation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grbMountingOrientation.SuspendLayout()
        Me.grbSizing.SuspendLayout()
        CType(Me.picIMA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picICR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picGSA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picRSA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picERD, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PlateOptions
        '
        Me.PlateOptions.BackColor = System.Drawing.Color.White
        Me.PlateOptions.Controls.Add(Me.PlateTilt)
        Me.PlateOptions.Controls.Add(Me._TiltOrientation_2)
        Me.PlateOptions.Controls.Add(Me._TiltOrientation_1)
        Me.PlateOptions.Controls.Add(Me._TiltOrientation_0)
        Me.PlateOptions.Controls.Add(Me.Degrees)
        Me.PlateOptions.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.PlateOptions.ForeColor = System.Drawing.Color.Blue
        Me.PlateOptions.Location = New System.Drawing.Point(449, 19)
        Me.PlateOptions.Name = "PlateOptions"
        Me.PlateOptions.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PlateOptions.Size = New System.Drawing.Size(285, 137)
        Me.PlateOptions.TabIndex = 9
        Me.PlateOptions.TabStop = False
        Me.PlateOptions.Text = "Plate Tilt"
        Me.PlateOptions.Visible = False
        '
        'PlateTilt
        '
        Me.PlateTilt.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.PlateTilt.Location = New System.Drawing.Point(111, 111)
        Me.PlateTilt.MaxLength = 40
        Me.PlateTilt.Name = "PlateTilt"
        Me.PlateTilt.ShortcutsEnabled = False
        Me.PlateTilt.Size = New System.Drawing.Size(48, 20)
        Me.PlateTilt.TabIndex = 16
        Me.PlateTilt.Text = "0.0"
        '
        '_TiltOrientation_2
        '
        Me.TiltOrientation.SetIndex(Me._TiltOrientation_2, CType(2, Short))
        Me._TiltOrientation_2.Location = New System.Drawing.Point(188, 14)
        Me._TiltOrientation_2.Name = "_TiltOrientation_2"
        Me._TiltOrientation_2.OcxState = CType(resources.GetObject("_TiltOrientation_2.OcxState"), System.Windows.Forms.AxHost.State)
        Me._TiltOrientation_2.Size = New System.Drawing.Size(90, 95)
        Me._TiltOrientation_2.TabIndex = 12
        '
        '_TiltOrientation_1
        '
        Me.TiltOrientation.SetIndex(Me._TiltOrientation_1, CType(1, Short))
        Me._TiltOrientation_1.Location = New System.Drawing.Point(100, 14)
        Me._TiltOrientation_1.Name = "_TiltOrientation_1"
        Me._TiltOrientation_1.OcxState = CType(resources.GetObject("_TiltOrientation_1.OcxState"), System.Windows.Forms.AxHost.State)
        Me._TiltOrientation_1.Size = New System.Drawing.Size(90, 95)
        Me._TiltOrientation_1.TabIndex = 11
        '
        '_TiltOrientation_0
        '
        Me.TiltOrientation.SetIndex(Me._TiltOrientation_0, CType(0, Short))
        Me._TiltOrientation_0.Location = New System.Drawing.Point(10, 14)
        Me._TiltOrientation_0.Name = "_TiltOrientation_0"
        Me._TiltOrientation_0.OcxState = CType(resources.GetObject("_TiltOrientation_0.OcxState"), System.Windows.Forms.AxHost.State)
        Me._TiltOrientation_0.Size = New System.Drawing.Size(90, 95)
        Me._TiltOrientation_0.TabIndex = 10
        '
        'Degrees
        '
        Me.Degrees.BackColor = System.Drawing.Color.White
        Me.Degrees.Cursor = System.Windows.Forms.Cursors.Default
        Me.Degrees.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Degrees.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Degrees.Location = New System.Drawing.Point(165, 113)
        Me.Degrees.Name = "Degrees"
        Me.Degrees.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Degrees.Size = New System.Drawing.Size(54, 17)
        Me.Degrees.TabIndex = 14
        Me.Degrees.Text = "Degrees"
        '
        'GSA
        '
        Me.GSA.BackColor = System.Drawing.Color.White
        Me.GSA.Cursor = System.Windows.Forms.Cursors.Default
        Me.GSA.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.GSA.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GSA.Location = New System.Drawing.Point(106, 123)
        Me.GSA.Name = "GSA"
        Me.GSA.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GSA.Size = New System.Drawing.Size(50, 20)
        Me.GSA.TabIndex = 8
        Me.GSA.Text = " GSA"
        Me.GSA.UseVisualStyleBackColor = False
        '
        'RSA
        '
        Me.RSA.BackColor = System.Drawing.Color.White
        Me.RSA.Cursor = System.Windows.Forms.Cursors.Default
        Me.RSA.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.RSA.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RSA.Location = New System.Drawing.Point(16, 122)
        Me.RSA.Name = "RSA"
        Me.RSA.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RSA.Size = New System.Drawing.Size(50, 20)
        Me.RSA.TabIndex = 7
        Me.RSA.Text = " RSA"
        Me.RSA.UseVisualStyleBackColor = False
        '
        'HorizontalUp
        '
        Me.HorizontalUp.Location = New System.Drawing.Point(416, 19)
        Me.HorizontalUp.Name = "HorizontalUp"
        Me.HorizontalUp.OcxState = CType(resources.GetObject("HorizontalUp.OcxState"), System.Windows.Forms.AxHost.State)
        Me.HorizontalUp.Size = New System.Drawing.Size(90, 95)
        Me.HorizontalUp.TabIndex = 1
        '
        'Other
        '
        Me.Other.Location = New System.Drawing.Point(505, 19)
        Me.Other.Name = "Other"
        Me.Other.OcxState = CType(resources.GetObject("Other.OcxState"), System.Windows.Forms.AxHost.State)
        Me.Other.Size = New System.Drawing.Size(90, 95)
        Me.Other.TabIndex = 2
        '
        'Vertical
        '
        Me.Vertical.Location = New System.Drawing.Point(593, 19)
        Me.Vertical.Name = "Vertical"
        Me.Vertical.OcxState = CType(resources.GetObject("Vertical.OcxState"), System.Windows.Forms.AxHost.State)
        Me.Vertical.Size = New System.Drawing.Size(90, 95)
        Me.Vertical.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(283, 34)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(385, 17)
        Me.Label1.TabIndex = 15
        Me.Label1.Text = "Recommended to add 1 inch stroke on each end for over travel limit switches."
        '
        '_StrokeLbl_0
        '
        Me._StrokeLbl_0.BackColor = System.Drawing.Color.White
        Me._StrokeLbl_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._StrokeLbl_0.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me._StrokeLbl_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.StrokeLbl.SetIndex(Me._StrokeLbl_0, CType(0, Short))
        Me._StrokeLbl_0.Location = New System.Drawing.Point(81, 33)
        Me._StrokeLbl_0.Name = "_StrokeLbl_0"
        Me._StrokeLbl_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._StrokeLbl_0.Size = New System.Drawing.Size(80, 16)
        Me._StrokeLbl_0.TabIndex = 6
        Me._StrokeLbl_0.Text = "Stroke Length"
        '
        '_LengthUnit_0
        '
        Me._LengthUnit_0.BackColor = System.Drawing.Color.White
        Me._LengthUnit_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._LengthUnit_0.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me._LengthUnit_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LengthUnit.SetIndex(Me._LengthUnit_0, CType(0, Short))
        Me._LengthUnit_0.Location = New System.Drawing.Point(242, 34)
        Me._LengthUnit_0.Name = "_LengthUnit_0"
        Me._LengthUnit_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._LengthUnit_0.Size = New System.Drawing.Size(40, 17)
        Me._LengthUnit_0.TabIndex = 5
        Me._LengthUnit_0.Text = "inches"
        '
        '_MountingLbl_3
        '
        Me._MountingLbl_3.BackColor = System.Drawing.Color.White
        Me._MountingLbl_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._MountingLbl_3.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me._MountingLbl_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MountingLbl.SetIndex(Me._MountingLbl_3, CType(3, Short))
        Me._MountingLbl_3.Location = New System.Drawing.Point(300, 53)
        Me._MountingLbl_3.Name = "_MountingLbl_3"
        Me._MountingLbl_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._MountingLbl_3.Size = New System.Drawing.Size(110, 39)
        Me._MountingLbl_3.TabIndex = 4
        Me._MountingLbl_3.Text = "Mounting Orientation"
        Me._MountingLbl_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'grbMountingOrientation
        '
        Me.grbMountingOrientation.BackColor = System.Drawing.Color.White
        Me.grbMountingOrientation.Controls.Add(Me.Vertical)
        Me.grbMountingOrientation.Controls.Add(Me.HorizontalUp)
        Me.grbMountingOrientation.Controls.Add(Me.Other)
        Me.grbMountingOrientation.Controls.Add(Me._MountingLbl_3)
        Me.grbMountingOrientation.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.grbMountingOrientation.ForeColor = System.Drawing.Color.Blue
        Me.grbMountingOrientation.Location = New System.Drawing.Point(23, 72)
        Me.grbMountingOrientation.Name = "grbMountingOrientation"
        Me.grbMountingOrientation.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grbMountingOrientation.Size = New System.Drawing.Size(740, 133)
        Me.grbMountingOrientation.TabIndex = 16
        Me.grbMountingOrientation.TabStop = False
        Me.grbMountingOrientation.Text = "Mounting Orientation"
        '
        'grbSizing
        '
        Me.grbSizing.BackColor = System.Drawing.Color.White
        Me.grbSizing.Controls.Add(Me.picERD)
        Me.grbSizing.Controls.Add(Me.ERD)
        Me.grbSizing.Controls.Add(Me.picIMA)
        Me.grbSizing.Controls.Add(Me.picICR)
        Me.grbSizing.Controls.Add(Me.GSA)
        Me.grbSizing.Controls.Add(Me.ICR)
        Me.grbSizing.Controls.Add(Me.RSA)
        Me.grbSizing.Controls.Add(Me.PlateOptions)
        Me.grbSizing.Controls.Add(Me.IMA)
        Me.grbSizing.Controls.Add(Me.picGSA)
        Me.grbSizing.Controls.Add(Me.picRSA)
        Me.grbSizing.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.grbSizing.ForeColor = System.Drawing.Color.Blue
        Me.grbSizing.Location = New System.Drawing.Point(23, 211)
        Me.grbSizing.Name = "grbSizing"
        Me.grbSizing.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grbSizing.Size = New System.Drawing.Size(740, 168)
        Me.grbSizing.TabIndex = 17
        Me.grbSizing.TabStop = False
        Me.grbSizing.Text = "Sizing"
        '
        'ERD
        '
        Me.ERD.BackColor = System.Drawing.Color.White
        Me.ERD.Cursor = System.Windows.Forms.Cursors.Default
        Me.ERD.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.ERD.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ERD.Location = New System.Drawing.Point(370, 123)
        Me.ERD.Name = "ERD"
        Me.ERD.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ERD.Size = New System.Drawing.Size(50, 20)
        Me.ERD.TabIndex = 34
        Me.ERD.Text = "ERD"
        Me.ERD.UseVisualStyleBackColor = False
        '
        'picIMA
        '
        Me.picIMA.Image = CType(resources.GetObject("picIMA.Image"), System.Drawing.Image)
        Me.picIMA.Location = New System.Drawing.Point(267, 37)
        Me.picIMA.Name = "picIMA"
        Me.picIMA.Size = New System.Drawing.Size(80, 80)
        Me.picIMA.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picIMA.TabIndex = 33
        Me.picIMA.TabStop = False
        '
        'picICR
        '
        Me.picICR.Image = CType(resources.GetObject("picICR.Image"), System.Drawing.Image)
        Me.picICR.Location = New System.Drawing.Point(180, 37)
        Me.picICR.Name = "picICR"
        Me.picICR.Size = New System.Drawing.Size(80, 80)
        Me.picICR.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picICR.TabIndex = 32
        Me.picICR.TabStop = False
        '
        'ICR
        '
        Me.ICR.AutoSize = True
        Me.ICR.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.ICR.ForeColor = System.Drawing.Color.Black
        Me.ICR.Location = New System.Drawing.Point(195, 124)
        Me.ICR.Name = "ICR"
        Me.ICR.Size = New System.Drawing.Size(44, 17)
        Me.ICR.TabIndex = 31
        Me.ICR.Text = "ICR"
        Me.ICR.UseVisualStyleBackColor = True
        '
        'IMA
        '
        Me.IMA.BackColor = System.Drawing.Color.White
        Me.IMA.Cursor = System.Windows.Forms.Cursors.Default
        Me.IMA.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.IMA.ForeColor = System.Drawing.SystemColors.ControlText
        Me.IMA.Location = New System.Drawing.Point(283, 123)
        Me.IMA.Name = "IMA"
        Me.IMA.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.IMA.Size = New System.Drawing.Size(50, 20)
        Me.IMA.TabIndex = 18
        Me.IMA.Text = "IMA"
        Me.IMA.UseVisualStyleBackColor = False
        '
        'picGSA
        '
        Me.picGSA.Image = CType(resources.GetObject("picGSA.Image"), System.Drawing.Image)
        Me.picGSA.Location = New System.Drawing.Point(93, 37)
        Me.picGSA.Name = "picGSA"
        Me.picGSA.Size = New System.Drawing.Size(80, 80)
        Me.picGSA.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picGSA.TabIndex = 30
        Me.picGSA.TabStop = False
        '
        'picRSA
        '
        Me.picRSA.Image = CType(resources.GetObject("picRSA.Image"), System.Drawing.Image)
        Me.picRSA.Location = New System.Drawing.Point(6, 37)
        Me.picRSA.Name = "picRSA"
        Me.picRSA.Size = New System.Drawing.Size(80, 80)
        Me.picRSA.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picRSA.TabIndex = 29
        Me.picRSA.TabStop = False
        '
        'StrokeLength
        '
        Me.StrokeLength.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.StrokeLength.Location = New System.Drawing.Point(155, 31)
        Me.StrokeLength.MaxLength = 40
        Me.StrokeLength.Name = "StrokeLength"
        Me.StrokeLength.ShortcutsEnabled = False
        Me.StrokeLength.Size = New System.Drawing.Size(84, 20)
        Me.StrokeLength.TabIndex = 0
        Me.StrokeLength.Text = "0.000"
        '
        'picERD
        '
        Me.picERD.Image = CType(resources.GetObject("picERD.Image"), System.Drawing.Image)
        Me.picERD.Location = New System.Drawing.Point(354, 37)
        Me.picERD.Name = "picERD"
        Me.picERD.Size = New System.Drawing.Size(80, 80)
        Me.picERD.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picERD.TabIndex = 35
        Me.picERD.TabStop = False
        '
        'ElRod
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(781, 425)
        Me.ControlBox = False
        Me.Controls.Add(Me.StrokeLength)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me._StrokeLbl_0)
        Me.Controls.Add(Me._LengthUnit_0)
        Me.Controls.Add(Me.grbMountingOrientation)
        Me.Controls.Add(Me.grbSizing)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(1, 1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ElRod"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Rod Style Sizing"
        Me.PlateOptions.ResumeLayout(False)
        Me.PlateOptions.PerformLayout()
        CType(Me._TiltOrientation_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._TiltOrientation_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._TiltOrientation_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HorizontalUp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Other, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Vertical, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LengthUnit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MountingLbl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StrokeLbl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TiltOrientation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grbMountingOrientation.ResumeLayout(False)
        Me.grbSizing.ResumeLayout(False)
        Me.grbSizing.PerformLayout()
        CType(Me.picIMA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picICR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picGSA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picRSA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picERD, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents grbMountingOrientation As System.Windows.Forms.GroupBox
    Public WithEvents grbSizing As System.Windows.Forms.GroupBox
#End Region
    Friend WithEvents StrokeLength As System.Windows.Forms.TextBox
    Friend WithEvents PlateTilt As System.Windows.Forms.TextBox
    Friend WithEvents picGSA As System.Windows.Forms.PictureBox
    Friend WithEvents picRSA As System.Windows.Forms.PictureBox
    Public WithEvents IMA As System.Windows.Forms.CheckBox
    Friend WithEvents ICR As System.Windows.Forms.CheckBox
    Friend WithEvents picICR As System.Windows.Forms.PictureBox
    Friend WithEvents picIMA As System.Windows.Forms.PictureBox
    Public WithEvents ERD As System.Windows.Forms.CheckBox
    Friend WithEvents picERD As System.Windows.Forms.PictureBox
    Friend WithEvents HelpProviderFenlenex As System.Windows.Forms.HelpProvider
End Class
