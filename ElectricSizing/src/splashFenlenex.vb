''' <summary>
''' Splash form that hides the MDI main form while it shows, and displays the version string. After
''' a timer tick or a click on the form, it closes itself and opens the disclaimer form modally.
''' Pressing help opens the keyword index of the compiled help file in the application folder. Each
''' handler passes any exception to report_error instead of letting it propagate.
''' </summary>
Public NotInheritable Class splashFenlenex
    Private Sub splashFenlenex_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ElMDIForm.Hide()  'keeps MDI form hidden from view
            lblVersionInfo.Text = TOLOSIZE_VERSION

        Catch ex As System.Exception
            report_error("splashFenlenex.splashFenlenex_Load", "Exception", "Exception: " & ex.ToString)

        End Try

    End Sub
    Private Sub timerSplash_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timerSplash.Tick
        Try
            Me.Close()  'closes the splash
            ' Turning the timer off stops further ticks, so the disclaimer is not opened a second
            ' time while the splash is still closing.
            timerSplash.Enabled = False  'Startup disposes the splash after its modal loop ends
            Dim disclaimer As Form
            disclaimer = New LogoDiscl

            ' ShowDialog blocks this handler until the user closes the disclaimer.
            disclaimer.ShowDialog()

        Catch ex As System.Exception
            report_error("splashFenlenex.timerSplash_Tick", "Exception", "Exception: " & ex.ToString)

        End Try
    End Sub

    Private Sub splashFenlenex_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        Try
            ' A new HelpProvider is created on each help request and stored in the shared field.
            HelpProviderFenlenex = New HelpProvider
            HelpProviderFenlenex.HelpNamespace = AppPath & "\ElectricHelp.chm"

            Help.ShowHelp(Me, HelpProviderFenlenex.HelpNamespace, HelpNavigator.KeywordIndex, "Electric Actuator Sizing and Selection")
            ' Marking the event handled keeps it from reaching parent controls' default help
            ' handling.
            hlpevent.Handled = True
        Catch ex As System.Exception
            report_error("splashFenlenex.splashFenlenex_HelpRequested", "Exception", "Exception: " & ex.ToString)

        End Try

    End Sub


    ''' <summary>
    ''' Clicking the splash skips the timer wait and follows the same close-then-disclaimer path as
    ''' the tick handler.
    ''' </summary>
    Private Sub splashFenlenex_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Click
        Try
            Me.Close()              'closes the splash
            timerSplash.Enabled = False  'Startup disposes the splash after its modal loop ends

            Dim disclaimer As Form  'this form will be loaded to show the disclaimer
            disclaimer = New LogoDiscl

            disclaimer.ShowDialog()

        Catch ex As System.Exception
            report_error("splashFenlenex.splashFenlenex_Click", "Exception", "Exception: " & ex.ToString)

        End Try
    End Sub

End Class
