<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SizingOptions
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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
    Public WithEvents DisplayItems As System.Windows.Forms.CheckBox
    Public WithEvents Done As System.Windows.Forms.Button
    Public WithEvents WhenSortinglbl As System.Windows.Forms.Label
    Public WithEvents Matchlbl As System.Windows.Forms.Label
    Public WithEvents Displaylbl As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents OptInertialbl As System.Windows.Forms.Label
    Public WithEvents Frame2 As System.Windows.Forms.Panel
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SizingOptions))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Done = New System.Windows.Forms.Button
        Me.OptInertia = New System.Windows.Forms.TextBox
        Me.OptTorque = New System.Windows.Forms.TextBox
        Me.FirstSoMany = New System.Windows.Forms.TextBox With {.Text = "25"}
        Me.DisplayItems = New System.Windows.Forms.CheckBox
        Me.Frame2 = New System.Windows.Forms.Panel
        Me.fpNoSpecials = New System.Windows.Forms.CheckBox
        Me.DisplayFailed = New System.Windows.Forms.CheckBox
        Me.WhenSortinglbl = New System.Windows.Forms.Label
        Me.Matchlbl = New System.Windows.Forms.Label
        Me.Displaylbl = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.OptInertialbl = New System.Windows.Forms.Label
        Me.grbMountingOrientation = New System.Windows.Forms.GroupBox
        Me.Frame2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Done
        '
        Me.Done.BackColor = System.Drawing.Color.LightGray
        Me.Done.Cursor = System.Windows.Forms.Cursors.Default
        Me.Done.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Done.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Done.Location = New System.Drawing.Point(246, 199)
        Me.Done.Name = "Done"
        Me.Done.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Done.Size = New System.Drawing.Size(75, 35)
        Me.Done.TabIndex = 6
        Me.Done.Text = "&DONE"
        Me.ToolTip1.SetToolTip(Me.Done, "Done")
        Me.Done.UseVisualStyleBackColor = False
        '
        'OptInertia
        '
        Me.OptInertia.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.OptInertia.ForeColor = System.Drawing.SystemColors.WindowText
        Me.OptInertia.Location = New System.Drawing.Point(24, 47)
        Me.OptInertia.MaxLength = 40
        Me.OptInertia.Name = "OptInertia"
        Me.OptInertia.ShortcutsEnabled = False
        Me.OptInertia.Size = New System.Drawing.Size(50, 20)
        Me.OptInertia.TabIndex = 0
        Me.OptInertia.Text = "0.000"
        Me.ToolTip1.SetToolTip(Me.OptInertia, "Optimal Inertia Ratio")
        '
        'OptTorque
        '
        Me.OptTorque.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.OptTorque.ForeColor = System.Drawing.SystemColors.WindowText
        Me.OptTorque.Location = New System.Drawing.Point(24, 74)
        Me.OptTorque.MaxLength = 40
        Me.OptTorque.Name = "OptTorque"
        Me.OptTorque.ShortcutsEnabled = False
        Me.OptTorque.Size = New System.Drawing.Size(50, 20)
        Me.OptTorque.TabIndex = 1
        Me.OptTorque.Text = "0.000"
        Me.ToolTip1.SetToolTip(Me.OptTorque, "Optimal Torque Margin")
        Me.OptTorque.Visible = False
        '
        'FirstSoMany
        '
        Me.FirstSoMany.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.FirstSoMany.ForeColor = System.Drawing.SystemColors.WindowText
        Me.FirstSoMany.Location = New System.Drawing.Point(112, 99)
        Me.FirstSoMany.MaxLength = 3
        Me.FirstSoMany.Name = "FirstSoMany"
        Me.FirstSoMany.ShortcutsEnabled = False
        Me.FirstSoMany.Size = New System.Drawing.Size(50, 20)
        Me.FirstSoMany.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.FirstSoMany, "Matching Actuators")
        '
        'DisplayItems
        '
        Me.DisplayItems.BackColor = System.Drawing.Color.White
        Me.DisplayItems.Cursor = System.Windows.Forms.Cursors.Default
        Me.DisplayItems.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.DisplayItems.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DisplayItems.Location = New System.Drawing.Point(32, 214)
        Me.DisplayItems.Name = "DisplayItems"
        Me.DisplayItems.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DisplayItems.Size = New System.Drawing.Size(159, 20)
        Me.DisplayItems.TabIndex = 5
        Me.DisplayItems.Text = "Display Itemized Costs"
        Me.DisplayItems.UseVisualStyleBackColor = False
        Me.DisplayItems.Visible = False
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.Color.White
        Me.Frame2.Controls.Add(Me.fpNoSpecials)
        Me.Frame2.Controls.Add(Me.DisplayFailed)
        Me.Frame2.Controls.Add(Me.FirstSoMany)
        Me.Frame2.Controls.Add(Me.OptTorque)
        Me.Frame2.Controls.Add(Me.OptInertia)
        Me.Frame2.Controls.Add(Me.WhenSortinglbl)
        Me.Frame2.Controls.Add(Me.Matchlbl)
        Me.Frame2.Controls.Add(Me.Displaylbl)
        Me.Frame2.Controls.Add(Me.Label2)
        Me.Frame2.Controls.Add(Me.OptInertialbl)
        Me.Frame2.Controls.Add(Me.grbMountingOrientation)
        Me.Frame2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Frame2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(8, 5)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(316, 188)
        Me.Frame2.TabIndex = 5
        Me.Frame2.Text = "Displaying Matching Actuator Options"
        '
        'fpNoSpecials
        '
        Me.fpNoSpecials.BackColor = System.Drawing.Color.White
        Me.fpNoSpecials.Cursor = System.Windows.Forms.Cursors.Default
        Me.fpNoSpecials.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.fpNoSpecials.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fpNoSpecials.Location = New System.Drawing.Point(24, 151)
        Me.fpNoSpecials.Name = "fpNoSpecials"
        Me.fpNoSpecials.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fpNoSpecials.Size = New System.Drawing.Size(182, 20)
        Me.fpNoSpecials.TabIndex = 4
        Me.fpNoSpecials.Text = "Do Not Size Special Products"
        Me.fpNoSpecials.UseVisualStyleBackColor = False
        '
        'DisplayFailed
        '
        Me.DisplayFailed.BackColor = System.Drawing.Color.White
        Me.DisplayFailed.Checked = True
        Me.DisplayFailed.CheckState = System.Windows.Forms.CheckState.Checked
        Me.DisplayFailed.Cursor = System.Windows.Forms.Cursors.Default
        Me.DisplayFailed.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.DisplayFailed.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DisplayFailed.Location = New System.Drawing.Point(24, 125)
        Me.DisplayFailed.Name = "DisplayFailed"
        Me.DisplayFailed.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DisplayFailed.Size = New System.Drawing.Size(187, 20)
        Me.DisplayFailed.TabIndex = 3
        Me.DisplayFailed.Text = "Display Failed Actuators"
        Me.DisplayFailed.UseVisualStyleBackColor = False
        '
        'WhenSortinglbl
        '
        Me.WhenSortinglbl.AutoSize = True
        Me.WhenSortinglbl.BackColor = System.Drawing.Color.White
        Me.WhenSortinglbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.WhenSortinglbl.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.WhenSortinglbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.WhenSortinglbl.Location = New System.Drawing.Point(21, 23)
        Me.WhenSortinglbl.Name = "WhenSortinglbl"
        Me.WhenSortinglbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.WhenSortinglbl.Size = New System.Drawing.Size(195, 13)
        Me.WhenSortinglbl.TabIndex = 10
        Me.WhenSortinglbl.Text = "When sorting by motor performace use"
        '
        'Matchlbl
        '
        Me.Matchlbl.AutoSize = True
        Me.Matchlbl.BackColor = System.Drawing.Color.White
        Me.Matchlbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.Matchlbl.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Matchlbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Matchlbl.Location = New System.Drawing.Point(174, 101)
        Me.Matchlbl.Name = "Matchlbl"
        Me.Matchlbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Matchlbl.Size = New System.Drawing.Size(100, 13)
        Me.Matchlbl.TabIndex = 9
        Me.Matchlbl.Text = "Matching Actuators"
        '
        'Displaylbl
        '
        Me.Displaylbl.AutoSize = True
        Me.Displaylbl.BackColor = System.Drawing.Color.White
        Me.Displaylbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.Displaylbl.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Displaylbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Displaylbl.Location = New System.Drawing.Point(21, 101)
        Me.Displaylbl.Name = "Displaylbl"
        Me.Displaylbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Displaylbl.Size = New System.Drawing.Size(85, 13)
        Me.Displaylbl.TabIndex = 8
        Me.Displaylbl.Text = "Display the first "
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(92, 76)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(115, 13)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Optimal Torque Margin"
        Me.Label2.Visible = False
        '
        'OptInertialbl
        '
        Me.OptInertialbl.AutoSize = True
        Me.OptInertialbl.BackColor = System.Drawing.Color.White
        Me.OptInertialbl.Cursor = System.Windows.Forms.Cursors.Default
        Me.OptInertialbl.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.OptInertialbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OptInertialbl.Location = New System.Drawing.Point(92, 49)
        Me.OptInertialbl.Name = "OptInertialbl"
        Me.OptInertialbl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OptInertialbl.Size = New System.Drawing.Size(106, 13)
        Me.OptInertialbl.TabIndex = 6
        Me.OptInertialbl.Text = "Optimal Inertia Ratio"
        '
        'grbMountingOrientation
        '
        Me.grbMountingOrientation.BackColor = System.Drawing.Color.White
        Me.grbMountingOrientation.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.grbMountingOrientation.ForeColor = System.Drawing.Color.Blue
        Me.grbMountingOrientation.Location = New System.Drawing.Point(5, 7)
        Me.grbMountingOrientation.Name = "grbMountingOrientation"
        Me.grbMountingOrientation.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grbMountingOrientation.Size = New System.Drawing.Size(308, 178)
        Me.grbMountingOrientation.TabIndex = 26
        Me.grbMountingOrientation.TabStop = False
        Me.grbMountingOrientation.Text = "Sorting Options"
        '
        'SizingOptions
        '
        Me.AcceptButton = Me.Done
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(333, 239)
        Me.ControlBox = False
        Me.Controls.Add(Me.DisplayItems)
        Me.Controls.Add(Me.Done)
        Me.Controls.Add(Me.Frame2)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SizingOptions"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Sorting Options"
        Me.Frame2.ResumeLayout(False)
        Me.Frame2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents FirstSoMany As System.Windows.Forms.TextBox
    Friend WithEvents OptTorque As System.Windows.Forms.TextBox
    Friend WithEvents OptInertia As System.Windows.Forms.TextBox
    Public WithEvents grbMountingOrientation As System.Windows.Forms.GroupBox
    Public WithEvents fpNoSpecials As System.Windows.Forms.CheckBox
    Public WithEvents DisplayFailed As System.Windows.Forms.CheckBox
    Friend WithEvents HelpProviderFenlenex As System.Windows.Forms.HelpProvider
End Class
