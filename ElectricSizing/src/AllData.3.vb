' Handles navigation and data entry for a report form: previous and next close it and show the
' neighbouring report form, print opens the print options form, and two text boxes copy each edit
' into ER. Each handler passes any exception to report_error instead of letting it escape.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class AllData
	Inherits System.Windows.Forms.Form
	
	Public Sub btnPrevious_Click()
		'This form unloads and shows the previous form
		Try
			Me.Close()
			' The form closes before AllReport is shown, so the two report pages are not both left
			' open.
			AllReport.Show()

		Catch ex As Exception
			report_error("AllData.btnPrevious_Click", "Exception", "Exception: " & ex.ToString)
		End Try
	End Sub
	
	Public Sub btnNext_Click()
		'This form unloads and shows the next form
		Try
			Me.Close()
			PrintMotion.Show()

		Catch ex As Exception
			report_error("AllData.btnNext_Click", "Exception", "Exception: " & ex.ToString)
		End Try
	End Sub
	
	Public Sub RemoteUnload()
		Try
			'Unload AllData from another form
			Me.Close()

		Catch ex As Exception
			report_error("AllData.RemoteUnload", "Exception", "Exception: " & ex.ToString)
		End Try
	End Sub
	
	
	Public Sub btnPrint_Click()
		'This sub will diaply the print options forms and print the appropriate forms
		Try
			ElPrintOptions.Show()
			' Showing this form again after opening the options form keeps it on screen beside
			' them.
			Me.Show()

		Catch ex As Exception
			report_error("AllData.btnPrint_Click", "Exception", "Exception: " & ex.ToString)
		End Try
	End Sub
	
	Private Sub txtDescript_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtDescript.TextChanged
		Try
			' This runs on every text change, so ER.ApplicationDescr always matches the box.
			ER.ApplicationDescr = txtDescript.Text

		Catch ex As Exception
			report_error("AllData.btnPrint_Click", "Exception", "Exception: " & ex.ToString)
		End Try
	End Sub
	
	Private Sub txtName_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtName.TextChanged
		Try
			ER.Engineer = txtName.Text

		Catch ex As Exception
			report_error("AllData.txtName_TextChanged", "Exception", "Exception: " & ex.ToString)
		End Try
	End Sub
	
	Private Sub AllData_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
		Try
			' A new provider is built on each request, and only its HelpNamespace is used, to hold
			' the help file's path in the application folder.
			HelpProviderFenlenex = New HelpProvider()
			HelpProviderFenlenex.HelpNamespace = Common.AppPath & "\ElectricHelp.chm"
			Help.ShowHelp(Me, HelpProviderFenlenex.HelpNamespace, HelpNavigator.KeywordIndex, "Report Pages")
			' Marking the event handled stops default help handling once the help file opens at
			' the "Report Pages" index keyword.
			hlpevent.Handled = True

		Catch ex As Exception
			report_error("AllData.AllData_HelpRequested", "Exception", "Exception: " & ex.ToString)
		End Try
	End Sub
End Class
