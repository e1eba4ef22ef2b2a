Option Strict Off
Option Explicit On
''' <summary>
''' The main window. The wizard screens and report pages are its MDI children; its toolbar's Next
''' and Previous run the active child's public btnNext_Click and btnPrevious_Click, and its menus
''' hold the file commands, the steps reached so far and the settings dialogs.
''' </summary>
Friend Class ElMDIForm
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Follows ER.CurrentScreen and ER.FurthestScreen, so every caller sets those first. A step
	''' menu opens only a step already reached (10 orientation, 20 profile, 30 options, 40 motors,
	''' 50 sizing), printing only from a report page (80 and on), and Previous shows from screen 10.
	''' </summary>
	Public Sub UpdateMenus()
		Try
			mnuOrientation.Enabled = ER.FurthestScreen >= 10
			mnuProfile.Enabled = ER.FurthestScreen >= TypeOfDataGatheringRecord.VelocitySettingScreenRecord
			mnuOptions.Enabled = ER.FurthestScreen >= 30
			mnuMotors.Enabled = ER.FurthestScreen >= 40
			mnuSizing.Enabled = ER.FurthestScreen >= 50
			mnuPrint.Enabled = ER.CurrentScreen >= 80
			mnuPDF.Enabled = ER.CurrentScreen >= 80
			btnNext.Enabled = True
			btnNext.Visible = True
			btnPrevious.Visible = ER.CurrentScreen > 0
		Catch ex As Exception
			report_error("ElMDIForm.UpdateMenus", "Exception", "Exception: " & ex.ToString)
		End Try
	End Sub

	''' <summary>
	''' ElResult passes True while it lists the failed actuators, which cannot be carried on to
	''' mounting, and False when it lists the matching ones again.
	''' </summary>
	Public Sub EnableDisableButtons(ByVal Disable As Boolean)
		Try
			btnNext.Enabled = Not Disable
		Catch ex As Exception
			report_error("ElMDIForm.EnableDisableButtons", "Exception", "Exception: " & ex.ToString)
		End Try
	End Sub

	Private Sub btnNext_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnNext.Click
		Try
			' Late bound: every wizard screen and report page has a public btnNext_Click.
			Dim ActiveSheet As Object = Me.ActiveMdiChild
			If ActiveSheet IsNot Nothing Then ActiveSheet.btnNext_Click()
		Catch ex As Exception
			report_error("ElMDIForm.btnNext_Click", "Exception", "Exception: " & ex.ToString)
		End Try
	End Sub

	Private Sub btnPrevious_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnPrevious.Click
		Try
			Dim ActiveSheet As Object = Me.ActiveMdiChild
			If ActiveSheet IsNot Nothing Then ActiveSheet.btnPrevious_Click()
		Catch ex As Exception
			report_error("ElMDIForm.btnPrevious_Click", "Exception", "Exception: " & ex.ToString)
		End Try
	End Sub

	''' <summary>
	''' Unloads the active screen through its RemoteUnload, before a step menu shows another.
	''' </summary>
	Private Sub UnloadActiveSheet()
		Dim ActiveSheet As Object = Me.ActiveMdiChild
		If ActiveSheet IsNot Nothing Then ActiveSheet.RemoteUnload()
	End Sub

	' The step commands are Public because LoadElApp routes an opened job through them.
	Public Sub mnuOrientation_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuOrientation.Click
		Try
			UnloadActiveSheet()
			If FromWhat = 0 Then
				ElRodless.Show()
			Else
				ElRod.Show()
			End If
		Catch ex As Exception
			report_error("ElMDIForm.mnuOrientation_Click", "Exception", "Exception: " & ex.ToString)
		End Try
	End Sub

	Public Sub mnuProfile_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuProfile.Click
		Try
			UnloadActiveSheet()
			AllAdvPrf.Show()
		Catch ex As Exception
			report_error("ElMDIForm.mnuProfile_Click", "Exception", "Exception: " & ex.ToString)
		End Try
	End Sub

	Public Sub mnuOptions_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuOptions.Click
		Try
			UnloadActiveSheet()
			If FromWhat = 0 Then
				ElRodlOp.Show()
			Else
				ElRodOp.Show()
			End If
		Catch ex As Exception
			report_error("ElMDIForm.mnuOptions_Click", "Exception", "Exception: " & ex.ToString)
		End Try
	End Sub

	Public Sub mnuMotors_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuMotors.Click
		Try
			UnloadActiveSheet()
			ElMotors.Show()
		Catch ex As Exception
			report_error("ElMDIForm.mnuMotors_Click", "Exception", "Exception: " & ex.ToString)
		End Try
	End Sub

	Public Sub mnuSizing_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuSizing.Click
		Try
			UnloadActiveSheet()
			ElResult.Show()
		Catch ex As Exception
			report_error("ElMDIForm.mnuSizing_Click", "Exception", "Exception: " & ex.ToString)
		End Try
	End Sub

	''' <summary>
	''' The job file shown in the title, as LoadElApp and SaveElApp set it; empty while the title
	''' reads Untitled, as InitializeER sets it.
	''' </summary>
	Private Function JobFile() As String
		Dim Here As Integer
		JobFile = String.Empty
		Here = InStr(Me.Text, " - ")
		If Here > 0 Then JobFile = Mid(Me.Text, Here + 3)
		If JobFile = "Untitled" Then JobFile = String.Empty
	End Function

	''' <summary>
	''' Asks whether to save a changed job (Anychange). Returns False when the user cancels, or
	''' cancels the save, so the caller stops.
	''' </summary>
	Private Function SaveChangesFirst() As Boolean
		Dim Answer As MsgBoxResult
		SaveChangesFirst = True
		Try
			If Anychange() Then
				Answer = MsgBox("Do you want to save the changes to this sizing?", MsgBoxStyle.YesNoCancel + MsgBoxStyle.Question, "Electric Sizing")
				If Answer = MsgBoxResult.Cancel Then
					SaveChangesFirst = False
				ElseIf Answer = MsgBoxResult.Yes Then
					SaveChangesFirst = SaveJob(JobFile())
				End If
			End If
		Catch ex As Exception
			report_error("ElMDIForm.SaveChangesFirst", "Exception", "Exception: " & ex.ToString)
		End Try
	End Function

	''' <summary>
	''' Saves to fname, or asks for a file when fname is empty. Returns False when the user cancels.
	''' </summary>
	Private Function SaveJob(ByVal fname As String) As Boolean
		SaveJob = False
		Try
			If fname = String.Empty Then
				If CommonDialogSave.ShowDialog(Me) <> System.Windows.Forms.DialogResult.OK Then Exit Function
				fname = CommonDialogSave.FileName
			End If
			SaveElApp(fname)
			SaveJob = True
		Catch ex As Exception
			report_error("ElMDIForm.SaveJob", "Exception", "Exception: " & ex.ToString)
		End Try
	End Function

	Private Sub mnuNew_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuNew.Click
		Try
			If Not SaveChangesFirst() Then Exit Sub
			UnloadActiveSheet()
			StartingNew = True
			InitializeER()
			ElSelect.Show()
		Catch ex As Exception
			report_error("ElMDIForm.mnuNew_Click", "Exception", "Exception: " & ex.ToString)
		End Try
	End Sub

	Private Sub mnuOpen_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuOpen.Click
		Try
			If Not SaveChangesFirst() Then Exit Sub
			If CommonDialogOpen.ShowDialog(Me) <> System.Windows.Forms.DialogResult.OK Then Exit Sub
			StartingNew = False
			LoadElApp(CommonDialogOpen.FileName)
		Catch ex As Exception
			report_error("ElMDIForm.mnuOpen_Click", "Exception", "Exception: " & ex.ToString)
		End Try
	End Sub

	Private Sub mnuSave_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuSave.Click
		Try
			SaveJob(JobFile())
		Catch ex As Exception
			report_error("ElMDIForm.mnuSave_Click", "Exception", "Exception: " & ex.ToString)
		End Try
	End Sub

	Private Sub mnuSaveAs_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuSaveAs.Click
		Try
			SaveJob(String.Empty)
		Catch ex As Exception
			report_error("ElMDIForm.mnuSaveAs_Click", "Exception", "Exception: " & ex.ToString)
		End Try
	End Sub

	Private Sub mnuPrint_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuPrint.Click
		Try
			' Each report page opens the print options from its public btnPrint_Click.
			Dim ActiveSheet As Object = Me.ActiveMdiChild
			If ActiveSheet IsNot Nothing Then ActiveSheet.btnPrint_Click()
		Catch ex As Exception
			report_error("ElMDIForm.mnuPrint_Click", "Exception", "Exception: " & ex.ToString)
		End Try
	End Sub

	Private Sub mnuPDF_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuPDF.Click
		Try
			PDFOptions.Show()
		Catch ex As Exception
			report_error("ElMDIForm.mnuPDF_Click", "Exception", "Exception: " & ex.ToString)
		End Try
	End Sub

	Private Sub mnuExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuExit.Click
		Try
			Me.Close()
		Catch ex As Exception
			report_error("ElMDIForm.mnuExit_Click", "Exception", "Exception: " & ex.ToString)
		End Try
	End Sub

	Private Sub ElMDIForm_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
		Try
			' A hidden window (the disclaimer refused) has no job to save, and Application.Exit
			' (Anychange's own way out when it fails) does not ask again.
			If Me.Visible And eventArgs.CloseReason <> CloseReason.ApplicationExitCall Then
				If Not SaveChangesFirst() Then eventArgs.Cancel = True
			End If
		Catch ex As Exception
			report_error("ElMDIForm.ElMDIForm_FormClosing", "Exception", "Exception: " & ex.ToString)
		End Try
	End Sub

	Private Sub mnuReportSetup_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuReportSetup.Click
		Try
			reportSetup.ShowDialog()
		Catch ex As Exception
			report_error("ElMDIForm.mnuReportSetup_Click", "Exception", "Exception: " & ex.ToString)
		End Try
	End Sub

	Private Sub mnuSizingOptions_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuSizingOptions.Click
		Try
			SizingOptions.ShowDialog()
		Catch ex As Exception
			report_error("ElMDIForm.mnuSizingOptions_Click", "Exception", "Exception: " & ex.ToString)
		End Try
	End Sub

	Private Sub mnuSystemSettings_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuSystemSettings.Click
		Try
			SystemSettings.ShowDialog()
		Catch ex As Exception
			report_error("ElMDIForm.mnuSystemSettings_Click", "Exception", "Exception: " & ex.ToString)
		End Try
	End Sub

	Private Sub mnuContents_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuContents.Click
		Try
			Help.ShowHelp(Me, AppPath & "\ElectricHelp.chm", HelpNavigator.TableOfContents)
		Catch ex As Exception
			report_error("ElMDIForm.mnuContents_Click", "Exception", "Exception: " & ex.ToString)
		End Try
	End Sub

	Private Sub mnuAbout_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuAbout.Click
		Try
			ElAbout.ShowDialog()
		Catch ex As Exception
			report_error("ElMDIForm.mnuAbout_Click", "Exception", "Exception: " & ex.ToString)
		End Try
	End Sub

	''' <summary>
	''' Mono leaves the MDI window manager's TextChanged, SizeChanged, LocationChanged and VisibleChanged
	''' handlers on a child whose MdiParent is set to Nothing, and they throw on its next move or resize as a
	''' free window (the print and PDF passes detach each page). They are taken off as the child leaves the
	''' MDI area; setting MdiParent again gives it a new manager. Where there is no such manager this does nothing.
	''' </summary>
	Private Sub ElMDIForm_ControlAdded(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.ControlEventArgs) Handles MyBase.ControlAdded
		If TypeOf eventArgs.Control Is MdiClient Then AddHandler eventArgs.Control.ControlRemoved, AddressOf MdiChild_Removed
	End Sub

	Private Sub MdiChild_Removed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.ControlEventArgs)
		Try
			Const Flags As Reflection.BindingFlags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
			Dim managerField As Reflection.FieldInfo = GetType(Form).GetField("window_manager", Flags)
			Dim manager As Object = If(managerField Is Nothing, Nothing, managerField.GetValue(eventArgs.Control))
			If manager Is Nothing Then Exit Sub
			For Each eventName As String In New String() {"TextChanged", "SizeChanged", "LocationChanged", "VisibleChanged"}
				Dim handler As Reflection.MethodInfo = manager.GetType().GetMethod("Form" & eventName & "Handler", Flags)
				If handler IsNot Nothing Then GetType(Control).GetEvent(eventName).RemoveEventHandler(eventArgs.Control, [Delegate].CreateDelegate(GetType(EventHandler), manager, handler))
			Next
		Catch ex As Exception
			report_error("ElMDIForm.MdiChild_Removed", "Exception", "Exception: " & ex.ToString)
		End Try
	End Sub
End Class
