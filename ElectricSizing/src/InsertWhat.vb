Option Strict Off
Option Explicit On

''' <summary>
''' Asked by AllAdvPrf's insert command. It tells the caller what to insert through
''' EditWhichLoad: 0 a velocity profile (AllBasPrf), 1 a single segment (AllAddSeg), 2 a dwell
''' (AllDwell).
''' </summary>
Friend Class InsertWhat
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' EditWhichLoad still holds the last load index when this opens, so it is set here to match
	''' the preselected profile option.
	''' </summary>
	Private Sub InsertWhat_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Try
			CenterForm(Me)
			optProfile.Checked = True
			EditWhichLoad = 0
		Catch ex As Exception
			report_error("InsertWhat.InsertWhat_Load", "Exception", "Exception: " & ex.ToString)
		End Try
	End Sub

	Private Sub Done_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Done.Click
		Try
			If optProfile.Checked Then
				EditWhichLoad = 0
			ElseIf optSegment.Checked Then
				EditWhichLoad = 1
			Else
				EditWhichLoad = 2
			End If
			Me.Close()
		Catch ex As Exception
			report_error("InsertWhat.Done_Click", "Exception", "Exception: " & ex.ToString)
		End Try
	End Sub

	Private Sub InsertWhat_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
		Try
			HelpProviderFenlenex = New HelpProvider
			HelpProviderFenlenex.HelpNamespace = AppPath & "\ElectricHelp.chm"
			Help.ShowHelp(Me, HelpProviderFenlenex.HelpNamespace, System.Windows.Forms.HelpNavigator.KeywordIndex, "Motion Profile")
			hlpevent.Handled = True
		Catch ex As Exception
			report_error("InsertWhat.InsertWhat_HelpRequested", "Exception", "Exception: " & ex.ToString)
		End Try
	End Sub
End Class
