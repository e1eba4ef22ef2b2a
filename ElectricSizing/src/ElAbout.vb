Option Strict Off
Option Explicit On
Friend Class ElAbout
	Inherits System.Windows.Forms.Form
	
	Private Sub Done_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Done.Click
		Try
			Me.Close()
		Catch excep As Exception
			' The first argument names this handler; keep it matching if the method is renamed.
			report_error("ElAbout.Done_Click", "Exception", "Exception: " & excep.ToString)
		End Try
	End Sub
	
    Private Sub ElAbout_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Try
            ' get the version from the application
            Vers.Text = TOLOSIZE_VERSION
            'display version release date if it can be found
            If tolosizeReleasedDate <> String.Empty Then
                ' Only a known date replaces the label text; an empty date leaves the designer's
                ' text showing.
                lblDate.Text = "Version Date: " & tolosizeReleasedDate
            End If
            'hide the link to the home page because the customer does not have an open internet connection.
            ToProduct.Visible = False
        Catch excep As Exception
            report_error("ElAbout.ElAbout_Load", "Exception", "Exception: " & excep.ToString)
        End Try
    End Sub

    Private Sub ElAbout_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        Try
            HelpProviderFenlenex = New System.Windows.Forms.HelpProvider
            ' The help file is expected beside the application, in AppPath.
            HelpProviderFenlenex.HelpNamespace = AppPath & "\" & "ElectricHelp.chm"
            ' The form caption is the index keyword, so changing Me.Text changes which help index
            ' entry opens.
            Help.ShowHelp(Me, HelpProviderFenlenex.HelpNamespace, HelpNavigator.KeywordIndex, Me.Text)
            hlpevent.Handled = True
        Catch excep As Exception
            report_error("ElAbout.ElAbout_HelpRequested", "Exception", "Exception: " & excep.ToString)
        End Try
    End Sub
End Class
