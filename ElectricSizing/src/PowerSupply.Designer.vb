<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PowerSupply
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PowerSupply))
        Me.Done = New System.Windows.Forms.Button
        Me.lblVel = New System.Windows.Forms.Label
        Me.lblVelRMS = New System.Windows.Forms.Label
        Me.lblTor = New System.Windows.Forms.Label
        Me.lblTorRMS = New System.Windows.Forms.Label
        Me.lblScrewNut = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Vel = New System.Windows.Forms.Label
        Me.VelRMS = New System.Windows.Forms.Label
        Me.Tor = New System.Windows.Forms.Label
        Me.TorRMS = New System.Windows.Forms.Label
        Me.ScrewNut = New System.Windows.Forms.Label
        Me.Watt = New System.Windows.Forms.Label
        Me.WattRMS = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'Done
        '
        Me.Done.BackColor = System.Drawing.Color.LightGray
        Me.Done.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Done.Location = New System.Drawing.Point(615, 532)
        Me.Done.Name = "Done"
        Me.Done.Size = New System.Drawing.Size(75, 35)
        Me.Done.TabIndex = 0
        Me.Done.Text = "Done"
        Me.Done.UseVisualStyleBackColor = False
        '
        'lblVel
        '
        Me.lblVel.AutoSize = True
        Me.lblVel.Location = New System.Drawing.Point(13, 44)
        Me.lblVel.Name = "lblVel"
        Me.lblVel.Size = New System.Drawing.Size(44, 13)
        Me.lblVel.TabIndex = 1
        Me.lblVel.Text = "Velocity"
        '
        'lblVelRMS
        '
        Me.lblVelRMS.AutoSize = True
        Me.lblVelRMS.Location = New System.Drawing.Point(13, 61)
        Me.lblVelRMS.Name = "lblVelRMS"
        Me.lblVelRMS.Size = New System.Drawing.Size(71, 13)
        Me.lblVelRMS.TabIndex = 2
        Me.lblVelRMS.Text = "Velocity RMS"
        '
        'lblTor
        '
        Me.lblTor.AutoSize = True
        Me.lblTor.Location = New System.Drawing.Point(13, 78)
        Me.lblTor.Name = "lblTor"
        Me.lblTor.Size = New System.Drawing.Size(37, 13)
        Me.lblTor.TabIndex = 3
        Me.lblTor.Text = "Thrust"
        '
        'lblTorRMS
        '
        Me.lblTorRMS.AutoSize = True
        Me.lblTorRMS.Location = New System.Drawing.Point(13, 95)
        Me.lblTorRMS.Name = "lblTorRMS"
        Me.lblTorRMS.Size = New System.Drawing.Size(64, 13)
        Me.lblTorRMS.TabIndex = 4
        Me.lblTorRMS.Text = "Thrust RMS"
        '
        'lblScrewNut
        '
        Me.lblScrewNut.AutoSize = True
        Me.lblScrewNut.Location = New System.Drawing.Point(13, 112)
        Me.lblScrewNut.Name = "lblScrewNut"
        Me.lblScrewNut.Size = New System.Drawing.Size(57, 13)
        Me.lblScrewNut.TabIndex = 5
        Me.lblScrewNut.Text = "Screw Nut"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(232, 44)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(37, 13)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "in/sec"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(232, 61)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(37, 13)
        Me.Label7.TabIndex = 7
        Me.Label7.Text = "in/sec"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(232, 78)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(20, 13)
        Me.Label8.TabIndex = 8
        Me.Label8.Text = "lbs"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(232, 95)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(20, 13)
        Me.Label9.TabIndex = 9
        Me.Label9.Text = "lbs"
        '
        'Vel
        '
        Me.Vel.Location = New System.Drawing.Point(139, 44)
        Me.Vel.Name = "Vel"
        Me.Vel.Size = New System.Drawing.Size(90, 17)
        Me.Vel.TabIndex = 10
        Me.Vel.Text = "0.0000"
        '
        'VelRMS
        '
        Me.VelRMS.Location = New System.Drawing.Point(139, 61)
        Me.VelRMS.Name = "VelRMS"
        Me.VelRMS.Size = New System.Drawing.Size(90, 17)
        Me.VelRMS.TabIndex = 11
        Me.VelRMS.Text = "0.0000"
        '
        'Tor
        '
        Me.Tor.Location = New System.Drawing.Point(139, 78)
        Me.Tor.Name = "Tor"
        Me.Tor.Size = New System.Drawing.Size(90, 17)
        Me.Tor.TabIndex = 12
        Me.Tor.Text = "0.0000"
        '
        'TorRMS
        '
        Me.TorRMS.Location = New System.Drawing.Point(139, 95)
        Me.TorRMS.Name = "TorRMS"
        Me.TorRMS.Size = New System.Drawing.Size(90, 17)
        Me.TorRMS.TabIndex = 13
        Me.TorRMS.Text = "0.0000"
        '
        'ScrewNut
        '
        Me.ScrewNut.Location = New System.Drawing.Point(139, 112)
        Me.ScrewNut.Name = "ScrewNut"
        Me.ScrewNut.Size = New System.Drawing.Size(90, 13)
        Me.ScrewNut.TabIndex = 14
        Me.ScrewNut.Text = "Fake"
        '
        'Watt
        '
        Me.Watt.Location = New System.Drawing.Point(142, 188)
        Me.Watt.Name = "Watt"
        Me.Watt.Size = New System.Drawing.Size(100, 14)
        Me.Watt.TabIndex = 15
        Me.Watt.Text = "Label1"
        Me.Watt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'WattRMS
        '
        Me.WattRMS.Location = New System.Drawing.Point(142, 234)
        Me.WattRMS.Name = "WattRMS"
        Me.WattRMS.Size = New System.Drawing.Size(100, 17)
        Me.WattRMS.TabIndex = 16
        Me.WattRMS.Text = "Label2"
        Me.WattRMS.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(249, 188)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(63, 13)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = "Peak Watts"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(252, 234)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(62, 13)
        Me.Label2.TabIndex = 18
        Me.Label2.Text = "RMS Watts"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(30, 281)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(599, 13)
        Me.Label3.TabIndex = 19
        Me.Label3.Text = "Fenlenex recommends that you use a power supply that has a minimum rating of at l" & _
            "east the peak wattage for this application."
        '
        'PowerSupply
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(702, 579)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.WattRMS)
        Me.Controls.Add(Me.Watt)
        Me.Controls.Add(Me.ScrewNut)
        Me.Controls.Add(Me.TorRMS)
        Me.Controls.Add(Me.Tor)
        Me.Controls.Add(Me.VelRMS)
        Me.Controls.Add(Me.Vel)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.lblScrewNut)
        Me.Controls.Add(Me.lblTorRMS)
        Me.Controls.Add(Me.lblTor)
        Me.Controls.Add(Me.lblVelRMS)
        Me.Controls.Add(Me.lblVel)
        Me.Controls.Add(Me.Done)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PowerSupply"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PowerSupply"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Done As System.Windows.Forms.Button
    Friend WithEvents lblVel As System.Windows.Forms.Label
    Friend WithEvents lblVelRMS As System.Windows.Forms.Label
    Friend WithEvents lblTor As System.Windows.Forms.Label
    Friend WithEvents lblTorRMS As System.Windows.Forms.Label
    Friend WithEvents lblScrewNut As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Vel As System.Windows.Forms.Label
    Friend WithEvents VelRMS As System.Windows.Forms.Label
    Friend WithEvents Tor As System.Windows.Forms.Label
    Friend WithEvents TorRMS As System.Windows.Forms.Label
    Friend WithEvents ScrewNut As System.Windows.Forms.Label
    Friend WithEvents Watt As System.Windows.Forms.Label
    Friend WithEvents WattRMS As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
End Class
