Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Friend Class AllWhichisup
    Inherits System.Windows.Forms.Form
    Private Sub Done_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Done.Click

        Try

            ' The choice is already stored on each check, so Done only closes.
            Me.Close()

        Catch ex As Exception

            report_error("AllWhichisup.Done_Click", "Exception", "Exception: " & ex.ToString)

        End Try

    End Sub
    Private Sub AllWhichisup_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Try

            Common.CenterForm(Me)
            ' Shows the stored choice; ER.GoingUp must be 0 or 1 to match a button index.
            WhereGoing(ER.GoingUp).Checked = True

        Catch ex As Exception

            report_error("AllWhichisup.AllWhichisup_Load", "Exception", "Exception: " & ex.ToString)

        End Try

    End Sub
    Private Sub WhereGoing_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles WhereGoing.CheckedChanged
        Try

            ' CheckedChanged fires for both the button being cleared and the one being set, so
            ' only the newly checked button writes ER.GoingUp (0 = motor end down, 1 = motor end
            ' up).
            If eventSender.Checked Then
                Dim index As Short = WhereGoing.GetIndex(eventSender)
                If WhereGoing(index).Checked Then
                    ER.GoingUp = index
                End If
            End If

        Catch ex As Exception

            report_error("AllWhichisup.WhereGoing_CheckedChanged", "Exception", "Exception: " & ex.ToString)

        End Try
    End Sub
    Private Sub AllWhichisup_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        Try

            'Create a help provider and provide the path to the help
            'file ending in .chm or .hlp depending on the type of
            'help file (HTML help file or WinHelp file).
            HelpProviderFenlenex = New HelpProvider()
            HelpProviderFenlenex.HelpNamespace = Common.AppPath & "\ElectricHelp.chm"
            'Open the help file at this form's Help navigator
            'and keyword, for this request alone
            ' The help keyword is the form title, so renaming the title changes the help lookup.
            Help.ShowHelp(Me, HelpProviderFenlenex.HelpNamespace, HelpNavigator.KeywordIndex, Me.Text)
            hlpevent.Handled = True

        Catch ex As Exception

            report_error("AllWhichisup.AllWhichisup_HelpRequested", "Exception", "Exception: " & ex.ToString)

        End Try
    End Sub
End Class
