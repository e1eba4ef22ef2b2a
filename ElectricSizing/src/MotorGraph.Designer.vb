<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MotorGraph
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
    Public WithEvents ContAvaillbl As System.Windows.Forms.Label
    Public WithEvents ContTorque As System.Windows.Forms.Label
    Public WithEvents _Moment_0 As System.Windows.Forms.Label
    Public WithEvents Peaklbl As System.Windows.Forms.Label
    Public WithEvents PeakTorque As System.Windows.Forms.Label
    Public WithEvents _Moment_1 As System.Windows.Forms.Label
    Public WithEvents RMSlbl As System.Windows.Forms.Label
    Public WithEvents RMSTorque As System.Windows.Forms.Label
    Public WithEvents _Moment_2 As System.Windows.Forms.Label
    Public WithEvents MaxSpeedlbl As System.Windows.Forms.Label
    Public WithEvents MaxSpeed As System.Windows.Forms.Label
    Public WithEvents Speed As System.Windows.Forms.Label
    Public WithEvents AppData As System.Windows.Forms.GroupBox
    Public WithEvents TvsS As AxMSChart20Lib.AxMSChart
    Public WithEvents Config As System.Windows.Forms.Label
    Public WithEvents ContLegend As System.Windows.Forms.Label
    Public WithEvents PeakLegend As System.Windows.Forms.Label
    Public WithEvents Image1 As System.Windows.Forms.PictureBox
    Public WithEvents Header As System.Windows.Forms.Label
    Public WithEvents Picture1 As System.Windows.Forms.Panel
    Public WithEvents Moment As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MotorGraph))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Done = New System.Windows.Forms.Button
        Me.Picture1 = New System.Windows.Forms.Panel
        Me.AppData = New System.Windows.Forms.GroupBox
        Me.SpeedRMS = New System.Windows.Forms.Label
        Me.RMSVel = New System.Windows.Forms.Label
        Me.RMSVellbl = New System.Windows.Forms.Label
        Me.ContAvaillbl = New System.Windows.Forms.Label
        Me.ContTorque = New System.Windows.Forms.Label
        Me._Moment_0 = New System.Windows.Forms.Label
        Me.Peaklbl = New System.Windows.Forms.Label
        Me.PeakTorque = New System.Windows.Forms.Label
        Me._Moment_1 = New System.Windows.Forms.Label
        Me.RMSlbl = New System.Windows.Forms.Label
        Me.RMSTorque = New System.Windows.Forms.Label
        Me._Moment_2 = New System.Windows.Forms.Label
        Me.MaxSpeedlbl = New System.Windows.Forms.Label
        Me.MaxSpeed = New System.Windows.Forms.Label
        Me.Speed = New System.Windows.Forms.Label
        Me.TvsS = New AxMSChart20Lib.AxMSChart
        Me.Config = New System.Windows.Forms.Label
        Me.ContLegend = New System.Windows.Forms.Label
        Me.PeakLegend = New System.Windows.Forms.Label
        Me.Image1 = New System.Windows.Forms.PictureBox
        Me.Header = New System.Windows.Forms.Label
        Me.Moment = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.Picture1.SuspendLayout()
        Me.AppData.SuspendLayout()
        CType(Me.TvsS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Moment, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Done
        '
        Me.Done.BackColor = System.Drawing.Color.LightGray
        Me.Done.Cursor = System.Windows.Forms.Cursors.Default
        Me.Done.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Done.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Done.Location = New System.Drawing.Point(595, 537)
        Me.Done.Name = "Done"
        Me.Done.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Done.Size = New System.Drawing.Size(75, 35)
        Me.Done.TabIndex = 21
        Me.Done.Text = "&DONE"
        Me.ToolTip1.SetToolTip(Me.Done, "Done")
        Me.Done.UseVisualStyleBackColor = False
        '
        'Picture1
        '
        Me.Picture1.BackColor = System.Drawing.Color.White
        Me.Picture1.Controls.Add(Me.Done)
        Me.Picture1.Controls.Add(Me.AppData)
        Me.Picture1.Controls.Add(Me.TvsS)
        Me.Picture1.Controls.Add(Me.Config)
        Me.Picture1.Controls.Add(Me.ContLegend)
        Me.Picture1.Controls.Add(Me.PeakLegend)
        Me.Picture1.Controls.Add(Me.Image1)
        Me.Picture1.Controls.Add(Me.Header)
        Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.Location = New System.Drawing.Point(22, -4)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture1.Size = New System.Drawing.Size(673, 573)
        Me.Picture1.TabIndex = 0
        Me.Picture1.TabStop = True
        '
        'AppData
        '
        Me.AppData.BackColor = System.Drawing.Color.White
        Me.AppData.Controls.Add(Me.SpeedRMS)
        Me.AppData.Controls.Add(Me.RMSVel)
        Me.AppData.Controls.Add(Me.RMSVellbl)
        Me.AppData.Controls.Add(Me.ContAvaillbl)
        Me.AppData.Controls.Add(Me.ContTorque)
        Me.AppData.Controls.Add(Me._Moment_0)
        Me.AppData.Controls.Add(Me.Peaklbl)
        Me.AppData.Controls.Add(Me.PeakTorque)
        Me.AppData.Controls.Add(Me._Moment_1)
        Me.AppData.Controls.Add(Me.RMSlbl)
        Me.AppData.Controls.Add(Me.RMSTorque)
        Me.AppData.Controls.Add(Me._Moment_2)
        Me.AppData.Controls.Add(Me.MaxSpeedlbl)
        Me.AppData.Controls.Add(Me.MaxSpeed)
        Me.AppData.Controls.Add(Me.Speed)
        Me.AppData.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.AppData.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AppData.Location = New System.Drawing.Point(4, 332)
        Me.AppData.Name = "AppData"
        Me.AppData.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AppData.Size = New System.Drawing.Size(531, 106)
        Me.AppData.TabIndex = 2
        Me.AppData.TabStop = False
        Me.AppData.Text = "Application Information"
        '
        'SpeedRMS
        '
        Me.SpeedRMS.AutoSize = True
        Me.SpeedRMS.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SpeedRMS.Location = New System.Drawing.Point(232, 80)
        Me.SpeedRMS.Name = "SpeedRMS"
        Me.SpeedRMS.Size = New System.Drawing.Size(28, 14)
        Me.SpeedRMS.TabIndex = 17
        Me.SpeedRMS.Text = "RPM"
        '
        'RMSVel
        '
        Me.RMSVel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RMSVel.Location = New System.Drawing.Point(186, 80)
        Me.RMSVel.Name = "RMSVel"
        Me.RMSVel.Size = New System.Drawing.Size(40, 14)
        Me.RMSVel.TabIndex = 16
        Me.RMSVel.Text = "0000"
        '
        'RMSVellbl
        '
        Me.RMSVellbl.AutoSize = True
        Me.RMSVellbl.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RMSVellbl.Location = New System.Drawing.Point(9, 80)
        Me.RMSVellbl.Name = "RMSVellbl"
        Me.RMSVellbl.Size = New System.Drawing.Size(63, 14)
        Me.RMSVellbl.TabIndex = 15
        Me.RMSVellbl.Text = "RMS Speed"
        '
        'ContAvaillbl
        '
        Me.ContAvaillbl.AutoSize = True
        Me.ContAvaillbl.BackColor = System.Drawing.Color.White
        Me.ContAvaillbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.ContAvaillbl.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContAvaillbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ContAvaillbl.Location = New System.Drawing.Point(9, 17)
        Me.ContAvaillbl.Name = "ContAvaillbl"
        Me.ContAvaillbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ContAvaillbl.Size = New System.Drawing.Size(148, 14)
        Me.ContAvaillbl.TabIndex = 14
        Me.ContAvaillbl.Text = "Continuous Available Torque:"
        '
        'ContTorque
        '
        Me.ContTorque.BackColor = System.Drawing.Color.White
        Me.ContTorque.Cursor = System.Windows.Forms.Cursors.Default
        Me.ContTorque.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContTorque.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ContTorque.Location = New System.Drawing.Point(186, 17)
        Me.ContTorque.Name = "ContTorque"
        Me.ContTorque.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ContTorque.Size = New System.Drawing.Size(40, 16)
        Me.ContTorque.TabIndex = 13
        Me.ContTorque.Text = "0.00"
        '
        '_Moment_0
        '
        Me._Moment_0.BackColor = System.Drawing.Color.White
        Me._Moment_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Moment_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Moment_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Moment.SetIndex(Me._Moment_0, CType(0, Short))
        Me._Moment_0.Location = New System.Drawing.Point(232, 17)
        Me._Moment_0.Name = "_Moment_0"
        Me._Moment_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Moment_0.Size = New System.Drawing.Size(57, 16)
        Me._Moment_0.TabIndex = 12
        Me._Moment_0.Text = "in-lb"
        '
        'Peaklbl
        '
        Me.Peaklbl.AutoSize = True
        Me.Peaklbl.BackColor = System.Drawing.Color.White
        Me.Peaklbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.Peaklbl.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Peaklbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Peaklbl.Location = New System.Drawing.Point(9, 33)
        Me.Peaklbl.Name = "Peaklbl"
        Me.Peaklbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Peaklbl.Size = New System.Drawing.Size(70, 14)
        Me.Peaklbl.TabIndex = 11
        Me.Peaklbl.Text = "Peak Torque "
        '
        'PeakTorque
        '
        Me.PeakTorque.BackColor = System.Drawing.Color.White
        Me.PeakTorque.Cursor = System.Windows.Forms.Cursors.Default
        Me.PeakTorque.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PeakTorque.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PeakTorque.Location = New System.Drawing.Point(186, 33)
        Me.PeakTorque.Name = "PeakTorque"
        Me.PeakTorque.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PeakTorque.Size = New System.Drawing.Size(40, 12)
        Me.PeakTorque.TabIndex = 10
        Me.PeakTorque.Text = "0.00"
        '
        '_Moment_1
        '
        Me._Moment_1.BackColor = System.Drawing.Color.White
        Me._Moment_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Moment_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Moment_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Moment.SetIndex(Me._Moment_1, CType(1, Short))
        Me._Moment_1.Location = New System.Drawing.Point(232, 33)
        Me._Moment_1.Name = "_Moment_1"
        Me._Moment_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Moment_1.Size = New System.Drawing.Size(57, 12)
        Me._Moment_1.TabIndex = 9
        Me._Moment_1.Text = "in-lb"
        '
        'RMSlbl
        '
        Me.RMSlbl.AutoSize = True
        Me.RMSlbl.BackColor = System.Drawing.Color.White
        Me.RMSlbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.RMSlbl.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RMSlbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RMSlbl.Location = New System.Drawing.Point(9, 49)
        Me.RMSlbl.Name = "RMSlbl"
        Me.RMSlbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RMSlbl.Size = New System.Drawing.Size(66, 14)
        Me.RMSlbl.TabIndex = 8
        Me.RMSlbl.Text = "RMS Torque"
        '
        'RMSTorque
        '
        Me.RMSTorque.BackColor = System.Drawing.Color.White
        Me.RMSTorque.Cursor = System.Windows.Forms.Cursors.Default
        Me.RMSTorque.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RMSTorque.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RMSTorque.Location = New System.Drawing.Point(186, 50)
        Me.RMSTorque.Name = "RMSTorque"
        Me.RMSTorque.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RMSTorque.Size = New System.Drawing.Size(40, 12)
        Me.RMSTorque.TabIndex = 7
        Me.RMSTorque.Text = "0.00"
        '
        '_Moment_2
        '
        Me._Moment_2.BackColor = System.Drawing.Color.White
        Me._Moment_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Moment_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Moment_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Moment.SetIndex(Me._Moment_2, CType(2, Short))
        Me._Moment_2.Location = New System.Drawing.Point(232, 50)
        Me._Moment_2.Name = "_Moment_2"
        Me._Moment_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Moment_2.Size = New System.Drawing.Size(57, 12)
        Me._Moment_2.TabIndex = 6
        Me._Moment_2.Text = "in-lb"
        '
        'MaxSpeedlbl
        '
        Me.MaxSpeedlbl.AutoSize = True
        Me.MaxSpeedlbl.BackColor = System.Drawing.Color.White
        Me.MaxSpeedlbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.MaxSpeedlbl.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MaxSpeedlbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MaxSpeedlbl.Location = New System.Drawing.Point(9, 66)
        Me.MaxSpeedlbl.Name = "MaxSpeedlbl"
        Me.MaxSpeedlbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.MaxSpeedlbl.Size = New System.Drawing.Size(85, 14)
        Me.MaxSpeedlbl.TabIndex = 5
        Me.MaxSpeedlbl.Text = "Maximum Speed"
        '
        'MaxSpeed
        '
        Me.MaxSpeed.BackColor = System.Drawing.Color.White
        Me.MaxSpeed.Cursor = System.Windows.Forms.Cursors.Default
        Me.MaxSpeed.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MaxSpeed.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MaxSpeed.Location = New System.Drawing.Point(186, 66)
        Me.MaxSpeed.Name = "MaxSpeed"
        Me.MaxSpeed.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.MaxSpeed.Size = New System.Drawing.Size(40, 14)
        Me.MaxSpeed.TabIndex = 4
        Me.MaxSpeed.Text = "0000"
        '
        'Speed
        '
        Me.Speed.BackColor = System.Drawing.Color.White
        Me.Speed.Cursor = System.Windows.Forms.Cursors.Default
        Me.Speed.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Speed.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Speed.Location = New System.Drawing.Point(232, 66)
        Me.Speed.Name = "Speed"
        Me.Speed.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Speed.Size = New System.Drawing.Size(57, 12)
        Me.Speed.TabIndex = 3
        Me.Speed.Text = "RPM"
        '
        'TvsS
        '
        Me.TvsS.DataSource = Nothing
        Me.TvsS.Location = New System.Drawing.Point(2, 54)
        Me.TvsS.Name = "TvsS"
        Me.TvsS.OcxState = CType(resources.GetObject("TvsS.OcxState"), System.Windows.Forms.AxHost.State)
        Me.TvsS.Size = New System.Drawing.Size(532, 278)
        Me.TvsS.TabIndex = 1
        '
        'Config
        '
        Me.Config.BackColor = System.Drawing.Color.White
        Me.Config.Cursor = System.Windows.Forms.Cursors.Default
        Me.Config.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Config.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Config.Location = New System.Drawing.Point(2, 30)
        Me.Config.Name = "Config"
        Me.Config.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Config.Size = New System.Drawing.Size(400, 20)
        Me.Config.TabIndex = 19
        Me.Config.Text = "Label1"
        '
        'ContLegend
        '
        Me.ContLegend.BackColor = System.Drawing.Color.White
        Me.ContLegend.Cursor = System.Windows.Forms.Cursors.Default
        Me.ContLegend.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContLegend.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ContLegend.Location = New System.Drawing.Point(57, 471)
        Me.ContLegend.Name = "ContLegend"
        Me.ContLegend.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ContLegend.Size = New System.Drawing.Size(288, 14)
        Me.ContLegend.TabIndex = 18
        Me.ContLegend.Text = "Continous Torque Available from Motor/Drive"
        '
        'PeakLegend
        '
        Me.PeakLegend.BackColor = System.Drawing.Color.White
        Me.PeakLegend.Cursor = System.Windows.Forms.Cursors.Default
        Me.PeakLegend.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PeakLegend.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PeakLegend.Location = New System.Drawing.Point(59, 448)
        Me.PeakLegend.Name = "PeakLegend"
        Me.PeakLegend.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PeakLegend.Size = New System.Drawing.Size(281, 14)
        Me.PeakLegend.TabIndex = 17
        Me.PeakLegend.Text = "Peak Torque Available from Motor/Drive"
        '
        'Image1
        '
        Me.Image1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image1.Image = CType(resources.GetObject("Image1.Image"), System.Drawing.Image)
        Me.Image1.Location = New System.Drawing.Point(-1, 444)
        Me.Image1.Name = "Image1"
        Me.Image1.Size = New System.Drawing.Size(56, 48)
        Me.Image1.TabIndex = 20
        Me.Image1.TabStop = False
        '
        'Header
        '
        Me.Header.BackColor = System.Drawing.Color.White
        Me.Header.Cursor = System.Windows.Forms.Cursors.Default
        Me.Header.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Header.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Header.Location = New System.Drawing.Point(473, 6)
        Me.Header.Name = "Header"
        Me.Header.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Header.Size = New System.Drawing.Size(197, 20)
        Me.Header.TabIndex = 16
        '
        'MotorGraph
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(704, 581)
        Me.ControlBox = False
        Me.Controls.Add(Me.Picture1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(162, 120)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "MotorGraph"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Motor Specifications"
        Me.Picture1.ResumeLayout(False)
        Me.AppData.ResumeLayout(False)
        Me.AppData.PerformLayout()
        CType(Me.TvsS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Moment, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents Done As System.Windows.Forms.Button
    Friend WithEvents SpeedRMS As System.Windows.Forms.Label
    Friend WithEvents RMSVel As System.Windows.Forms.Label
    Friend WithEvents RMSVellbl As System.Windows.Forms.Label
    Friend WithEvents HelpProviderFenlenex As System.Windows.Forms.HelpProvider
#End Region
End Class
