<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class ElMDIForm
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
	Public WithEvents MainMenu As System.Windows.Forms.MenuStrip
	Public WithEvents mnuFile As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuNew As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuOpen As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuSave As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuSaveAs As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuFileSep1 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents mnuPrint As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuPDF As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuFileSep2 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents mnuExit As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuSteps As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuOrientation As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuProfile As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuOptions As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuMotors As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuSizing As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuSettings As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuReportSetup As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuSizingOptions As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuSystemSettings As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuHelp As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuContents As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents mnuAbout As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents ElToolbar As System.Windows.Forms.ToolStrip
	Public WithEvents btnPrevious As System.Windows.Forms.ToolStripButton
	Public WithEvents btnNext As System.Windows.Forms.ToolStripButton
	Public CommonDialogOpen As System.Windows.Forms.OpenFileDialog
	Public CommonDialogSave As System.Windows.Forms.SaveFileDialog
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ElMDIForm))
		Me.MainMenu = New System.Windows.Forms.MenuStrip
		Me.mnuFile = New System.Windows.Forms.ToolStripMenuItem
		Me.mnuNew = New System.Windows.Forms.ToolStripMenuItem
		Me.mnuOpen = New System.Windows.Forms.ToolStripMenuItem
		Me.mnuSave = New System.Windows.Forms.ToolStripMenuItem
		Me.mnuSaveAs = New System.Windows.Forms.ToolStripMenuItem
		Me.mnuFileSep1 = New System.Windows.Forms.ToolStripSeparator
		Me.mnuPrint = New System.Windows.Forms.ToolStripMenuItem
		Me.mnuPDF = New System.Windows.Forms.ToolStripMenuItem
		Me.mnuFileSep2 = New System.Windows.Forms.ToolStripSeparator
		Me.mnuExit = New System.Windows.Forms.ToolStripMenuItem
		Me.mnuSteps = New System.Windows.Forms.ToolStripMenuItem
		Me.mnuOrientation = New System.Windows.Forms.ToolStripMenuItem
		Me.mnuProfile = New System.Windows.Forms.ToolStripMenuItem
		Me.mnuOptions = New System.Windows.Forms.ToolStripMenuItem
		Me.mnuMotors = New System.Windows.Forms.ToolStripMenuItem
		Me.mnuSizing = New System.Windows.Forms.ToolStripMenuItem
		Me.mnuSettings = New System.Windows.Forms.ToolStripMenuItem
		Me.mnuReportSetup = New System.Windows.Forms.ToolStripMenuItem
		Me.mnuSizingOptions = New System.Windows.Forms.ToolStripMenuItem
		Me.mnuSystemSettings = New System.Windows.Forms.ToolStripMenuItem
		Me.mnuHelp = New System.Windows.Forms.ToolStripMenuItem
		Me.mnuContents = New System.Windows.Forms.ToolStripMenuItem
		Me.mnuAbout = New System.Windows.Forms.ToolStripMenuItem
		Me.ElToolbar = New System.Windows.Forms.ToolStrip
		Me.btnPrevious = New System.Windows.Forms.ToolStripButton
		Me.btnNext = New System.Windows.Forms.ToolStripButton
		Me.CommonDialogOpen = New System.Windows.Forms.OpenFileDialog
		Me.CommonDialogSave = New System.Windows.Forms.SaveFileDialog
		Me.MainMenu.SuspendLayout()
		Me.ElToolbar.SuspendLayout()
		Me.SuspendLayout()
		'
		'MainMenu
		'
		Me.MainMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFile, Me.mnuSteps, Me.mnuSettings, Me.mnuHelp})
		Me.MainMenu.Location = New System.Drawing.Point(0, 0)
		Me.MainMenu.Name = "MainMenu"
		Me.MainMenu.Size = New System.Drawing.Size(900, 24)
		Me.MainMenu.TabIndex = 0
		'
		'mnuFile
		'
		Me.mnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuNew, Me.mnuOpen, Me.mnuSave, Me.mnuSaveAs, Me.mnuFileSep1, Me.mnuPrint, Me.mnuPDF, Me.mnuFileSep2, Me.mnuExit})
		Me.mnuFile.Name = "mnuFile"
		Me.mnuFile.Text = "&File"
		'
		'mnuNew
		'
		Me.mnuNew.Name = "mnuNew"
		Me.mnuNew.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
		Me.mnuNew.Text = "&New Sizing"
		'
		'mnuOpen
		'
		Me.mnuOpen.Name = "mnuOpen"
		Me.mnuOpen.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
		Me.mnuOpen.Text = "&Open..."
		'
		'mnuSave
		'
		Me.mnuSave.Name = "mnuSave"
		Me.mnuSave.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
		Me.mnuSave.Text = "&Save"
		'
		'mnuSaveAs
		'
		Me.mnuSaveAs.Name = "mnuSaveAs"
		Me.mnuSaveAs.Text = "Save &As..."
		'
		'mnuFileSep1
		'
		Me.mnuFileSep1.Name = "mnuFileSep1"
		'
		'mnuPrint
		'
		Me.mnuPrint.Name = "mnuPrint"
		Me.mnuPrint.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
		Me.mnuPrint.Text = "&Print..."
		'
		'mnuPDF
		'
		Me.mnuPDF.Name = "mnuPDF"
		Me.mnuPDF.Text = "Save Report as P&DF..."
		'
		'mnuFileSep2
		'
		Me.mnuFileSep2.Name = "mnuFileSep2"
		'
		'mnuExit
		'
		Me.mnuExit.Name = "mnuExit"
		Me.mnuExit.Text = "E&xit"
		'
		'mnuSteps
		'
		Me.mnuSteps.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuOrientation, Me.mnuProfile, Me.mnuOptions, Me.mnuMotors, Me.mnuSizing})
		Me.mnuSteps.Name = "mnuSteps"
		Me.mnuSteps.Text = "&Sizing Steps"
		'
		'mnuOrientation
		'
		Me.mnuOrientation.Enabled = False
		Me.mnuOrientation.Name = "mnuOrientation"
		Me.mnuOrientation.Text = "&Application and Orientation"
		'
		'mnuProfile
		'
		Me.mnuProfile.Enabled = False
		Me.mnuProfile.Name = "mnuProfile"
		Me.mnuProfile.Text = "&Motion Profile"
		'
		'mnuOptions
		'
		Me.mnuOptions.Enabled = False
		Me.mnuOptions.Name = "mnuOptions"
		Me.mnuOptions.Text = "Actuator &Options"
		'
		'mnuMotors
		'
		Me.mnuMotors.Enabled = False
		Me.mnuMotors.Name = "mnuMotors"
		Me.mnuMotors.Text = "Mo&tor Selection"
		'
		'mnuSizing
		'
		Me.mnuSizing.Enabled = False
		Me.mnuSizing.Name = "mnuSizing"
		Me.mnuSizing.Text = "Sizing &Results"
		'
		'mnuSettings
		'
		Me.mnuSettings.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuReportSetup, Me.mnuSizingOptions, Me.mnuSystemSettings})
		Me.mnuSettings.Name = "mnuSettings"
		Me.mnuSettings.Text = "S&ettings"
		'
		'mnuReportSetup
		'
		Me.mnuReportSetup.Name = "mnuReportSetup"
		Me.mnuReportSetup.Text = "&Report Setup..."
		'
		'mnuSizingOptions
		'
		Me.mnuSizingOptions.Name = "mnuSizingOptions"
		Me.mnuSizingOptions.Text = "&Sorting Options..."
		'
		'mnuSystemSettings
		'
		Me.mnuSystemSettings.Name = "mnuSystemSettings"
		Me.mnuSystemSettings.Text = "&Language and Monetary..."
		'
		'mnuHelp
		'
		Me.mnuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuContents, Me.mnuAbout})
		Me.mnuHelp.Name = "mnuHelp"
		Me.mnuHelp.Text = "&Help"
		'
		'mnuContents
		'
		Me.mnuContents.Name = "mnuContents"
		Me.mnuContents.ShortcutKeys = System.Windows.Forms.Keys.F1
		Me.mnuContents.Text = "&Contents"
		'
		'mnuAbout
		'
		Me.mnuAbout.Name = "mnuAbout"
		Me.mnuAbout.Text = "&About..."
		'
		'ElToolbar
		'
		Me.ElToolbar.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
		Me.ElToolbar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnPrevious, Me.btnNext})
		Me.ElToolbar.Location = New System.Drawing.Point(0, 24)
		Me.ElToolbar.Name = "ElToolbar"
		Me.ElToolbar.Size = New System.Drawing.Size(900, 25)
		Me.ElToolbar.TabIndex = 1
		Me.ElToolbar.Visible = False
		'
		'btnPrevious
		'
		Me.btnPrevious.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
		Me.btnPrevious.Name = "btnPrevious"
		Me.btnPrevious.Text = "<< &Previous"
		Me.btnPrevious.Visible = False
		'
		'btnNext
		'
		Me.btnNext.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
		Me.btnNext.Name = "btnNext"
		Me.btnNext.Text = "&Next >>"
		Me.btnNext.Visible = False
		'
		'CommonDialogOpen
		'
		Me.CommonDialogOpen.Filter = "All Files (*.*)|*.*"
		Me.CommonDialogOpen.Title = "Open Sizing"
		'
		'CommonDialogSave
		'
		Me.CommonDialogSave.Filter = "All Files (*.*)|*.*"
		Me.CommonDialogSave.Title = "Save Sizing"
		'
		'ElMDIForm
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(900, 760)
		Me.Controls.Add(Me.ElToolbar)
		Me.Controls.Add(Me.MainMenu)
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.IsMdiContainer = True
		Me.MainMenuStrip = Me.MainMenu
		Me.Name = "ElMDIForm"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Fenlenex Electric Sizing and Selection - Untitled"
		Me.MainMenu.ResumeLayout(False)
		Me.MainMenu.PerformLayout()
		Me.ElToolbar.ResumeLayout(False)
		Me.ElToolbar.PerformLayout()
		Me.ResumeLayout(False)
		Me.PerformLayout()
	End Sub
#End Region
End Class
