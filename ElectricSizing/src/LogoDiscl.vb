' Shows a disclaimer with a language choice at startup and makes the rest of the program wait on
' the user's answer. Loading hides the main MDI window and its Next and Previous buttons.
' Accepting shows that window again with its toolbar and Next button, then opens the selection
' form. Disagreeing closes this form and sets the shared exitprogram flag. The language handler
' sets the captions, including the title that F1 help looks up.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic

Friend Class LogoDiscl
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The main window is made usable before this form closes, and ElSelect is shown only after
    ''' Close returns.
    ''' </summary>
    Private Sub btnAgree_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnAgree.Click
        Try
            ElMDIForm.btnNext.Visible = True
            ElMDIForm.ElToolbar.Visible = True
            ElMDIForm.Visible = True
            Me.Close()
            ElSelect.Show()
        Catch ex As Exception
            report_error("Intro.btnAgree_Click", "Exception", "Exception: " & ex.ToString)
        End Try

    End Sub

    Private Sub btnDisagree_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnDisagree.Click
        Try
            Me.Close()
            ' This handler only records the choice in the shared flag and does not end the program
            ' itself.
            exitprogram = True
        Catch ex As Exception
            report_error("Intro.btnDisagree_Click", "Exception", "Exception: " & ex.ToString)
        End Try

    End Sub
    Private Sub LogoDiscl_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Try
            ElMDIForm.Hide()
            ' Setting Checked raises CheckedChanged only if the box was unchecked, and that
            ' handler fills the English captions.
            UserSettings.Language = "English"
            EnglishLanguage.Checked = True
            exitprogram = False

            ElMDIForm.btnNext.Visible = False
            ElMDIForm.btnPrevious.Visible = False

            ElMDIForm.Visible = False
            version.Text = TOLOSIZE_VERSION
            'THIS MUST BE CALLED AFTER ALL ARE LOADING DONE( *BUG IN VB)
            CenterForm(Me)
        Catch ex As Exception
            report_error("Intro.LogoDiscl_Load", "Exception", "Exception: " & ex.ToString)
        End Try

    End Sub
    Private Sub EnglishLanguage_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles EnglishLanguage.CheckedChanged
        Try
            ' Late-bound access to Checked on an Object sender compiles only because Option Strict
            ' is Off. The unchecking event is ignored.
            If eventSender.Checked Then
                UserSettings.Language = "English"
                btnAgree.Text = "Accept"
                btnDisagree.Text = "Disagree"
                LanguageFrame.Text = "Language"
                Me.Text = "Fenlenex Disclaimer"
                SizeandSelect.Text = "Sizing and Selection Software"
                ' The chunks are joined with line-feed characters, so each chunk ends at a visible
                ' line break.
                Disclaimer.Text = "Fenlenex Sizing and Selection software has been provided as a tool to assist in the sizing" & ControlChars.Lf
                Disclaimer.Text = Disclaimer.Text & "and selection of Fenlenex motion components to be assembled as complete systems.In" & ControlChars.Lf
                Disclaimer.Text = Disclaimer.Text & "order to continue, the user acknowledges and agrees that they are solely responsible for the" & ControlChars.Lf
                Disclaimer.Text = Disclaimer.Text & "final verification, viability and functionality of the user's system, and accordingly agrees that" & ControlChars.Lf
                Disclaimer.Text = Disclaimer.Text & "not withstanding its use of the software it will defend and hold Fenlenex harmless from any" & ControlChars.Lf
                Disclaimer.Text = Disclaimer.Text & "claim, by whomsoever made, regarding the user's system and the user also expressly waives" & ControlChars.Lf
                Disclaimer.Text = Disclaimer.Text & "any claim it may otherwise have against Fenlenex with respect to use of Fenlenex" & ControlChars.Lf
                Disclaimer.Text = Disclaimer.Text & "software."
            End If
        Catch ex As Exception
            report_error("Intro.EnglishLanguage_CheckedChanged", "Exception", "Exception: " & ex.ToString)
        End Try

    End Sub
	Private Sub LogoDiscl_HelpRequested(sender As Object, hlpevent As HelpEventArgs) Handles MyBase.HelpRequested
        Try
            ' A new HelpProvider is created on every request, and only its HelpNamespace is used.
            HelpProviderFenlenex = New System.Windows.Forms.HelpProvider
            HelpProviderFenlenex.HelpNamespace = AppPath & "\ElectricHelp.chm"
            ' The current form caption is the keyword searched in the help index. Setting Handled
            ' stops the request from reaching parent controls.
            Help.ShowHelp(Me, HelpProviderFenlenex.HelpNamespace, System.Windows.Forms.HelpNavigator.KeywordIndex, Me.Text)
            hlpevent.Handled = True
        Catch ex As Exception
            report_error("Intro.LogoDiscl_HelpRequested", "Exception", "Exception: " & ex.ToString)
        End Try

    End Sub
End Class
