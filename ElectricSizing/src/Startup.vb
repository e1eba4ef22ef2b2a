Option Strict Off
Option Explicit On
''' <summary>
''' The program's start: the shared settings and tables first, then the splash and the
''' disclaimer over the hidden main window, then the main window's message loop.
''' </summary>
Module Startup

    ''' <summary>
    ''' A job file named on the command line is opened once the disclaimer is accepted.
    ''' </summary>
    Public Sub Main(ByVal CmdArgs() As String)
        Try
            Application.EnableVisualStyles()
            Application.SetCompatibleTextRenderingDefault(False)
            If Type.GetType("Mono.Runtime") IsNot Nothing Then AddHandler Application.Idle, AddressOf FitCaptionlessForms
            AddHandler Application.ThreadException, AddressOf ReportThreadException
            ' Val reads a number with a decimal point whatever the culture, so the texts that Format
            ' writes for it to read back, and the stored texts, use the invariant culture too.
            System.Threading.Thread.CurrentThread.CurrentCulture = System.Globalization.CultureInfo.InvariantCulture
            InitializeGlobals()
            ' A new, empty job (no motions yet), titled Untitled.
            InitializeER()
            ' The main window is made here but stays hidden until the disclaimer is accepted.
            ElMDIForm.Hide()
            ' The splash opens the disclaimer as it closes, so this returns after both.
            Dim splash As New splashFenlenex
            splash.ShowDialog()
            splash.Dispose()
            ' Disagree sets exitprogram. Closing the disclaimer without Accept leaves the main
            ' window hidden, and ends the program too.
            If exitprogram Or Not ElMDIForm.Visible Then Exit Sub
            If CmdArgs.Length > 0 Then
                StartingNew = False
                LoadElApp(CmdArgs(0))
            End If
            Application.Run(ElMDIForm)
        Catch ex As Exception
            report_error("Startup.Main", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Sets what every form reads: AppPath (the program's folder, no trailing separator; it must
    ''' come before dbComp is first used, as its connection strings are built from it), the unit
    ''' constants and messages of datatest.mdb, FailedMessages, the version and the couplers from
    ''' the catalog, and the settings' defaults (those of the SizingOptions designer).
    ''' </summary>
    Public Sub InitializeGlobals()
        Try
            AppPath = System.IO.Path.GetDirectoryName(GetType(Startup).Assembly.Location)
            hashTableGetMetaData = New Hashtable
            hashTableGetMessage = New Hashtable
            GetAllMetaData()
            GetAllMessages()
            UserSettings.Language = "English"
            UserSettings.Units = "English"
            UserSettings.FirstSoMany = 25
            UserSettings.FailedOnes = 1
            ' ElResult divides by the optimal inertia ratio when it sorts by performance.
            UserSettings.OptInertia = 1
            ' A new job takes its report texts from these (InitializeER); a job file holds them.
            UserSettings.Engineer = ""
            UserSettings.Customer = ""
            UserSettings.Distributor = ""
            UserSettings.AppDescription = ""
            GetFailedMessages()
            TOLOSIZE_VERSION = GetVersionInformation()
            GetCouplersData()
        Catch ex As Exception
            report_error("Startup.InitializeGlobals", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' An exception that leaves a window's message handling, outside every handler's Try, goes to the
    ''' error log as the handlers' own do, and the program goes on (under Mono it would end it).
    ''' </summary>
    Public Sub ReportThreadException(ByVal sender As Object, ByVal e As System.Threading.ThreadExceptionEventArgs)
        report_error("Startup.ReportThreadException", "Exception", "Exception: " & e.Exception.ToString)
    End Sub

    Private fittedForms As New System.Runtime.CompilerServices.ConditionalWeakTable(Of Form, Object)

    ''' <summary>
    ''' Under Mono a form with ControlBox False (a dialog, or a wizard screen in the main window) gets
    ''' its outer size while its Text is still empty, so without a caption; the caption it then shows
    ''' with takes the bottom of the designed client area. Once such a form is open, it gets its
    ''' designed client area back (the outer size less the frame Mono gave it, which a caption-less
    ''' probe form of the same border style tells).
    ''' </summary>
    Private Sub FitCaptionlessForms(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Dim probe As Form, found As Object = Nothing
            For Each f As Form In Application.OpenForms
                If f.ControlBox OrElse f.FormBorderStyle = FormBorderStyle.None OrElse f.Text = "" OrElse fittedForms.TryGetValue(f, found) Then Continue For
                fittedForms.Add(f, Nothing)
                probe = New Form With {.ControlBox = False, .ClientSize = New Size(100, 100)}
                probe.FormBorderStyle = f.FormBorderStyle
                f.ClientSize = f.Size - (probe.Size - probe.ClientSize)
                probe.Dispose()
            Next
        Catch ex As Exception
            report_error("Startup.FitCaptionlessForms", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

End Module
