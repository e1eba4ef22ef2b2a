Imports VB = Microsoft.VisualBasic

''' <summary>
''' This dialog picks the copy count and the report pages to print, prints each page through one
''' PrintForm, and then returns to the screen that was active.
''' </summary>
Friend Class ElPrintOptions
	Inherits System.Windows.Forms.Form

    Dim validPrinter As Boolean

    Dim boolFocused As Boolean

    ''' <summary>
    ''' This button is also the form's CancelButton, so Esc does the same. With ControlBox off, this
    ''' and Print are the only ways to close the dialog.
    ''' </summary>
    Private Sub ForgetIt_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ForgetIt.Click
        Try
            Me.Close()
        Catch ex As Exception
            modError.report_error("ElPrOpt.ForgetIt_Click", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    Private Sub ElPrintOptions_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Try
            ' GraphOption starts unchecked and cannot be ticked while hidden, so this page never
            ' prints in that case.
            If FromWhat = 1 Then
                GraphOption.Visible = False
            End If

            ' The custom mount sheet is offered only when no motor is included, NoMotorMount is 0
            ' or 1, the mount is "LMI" and the actuator name contains no "TK". InStr returns 0
            ' when the text is absent.
            If ER.IncludeMotor = False And (ER.NoMotorMount = 1 Or ER.NoMotorMount = 0) And SelectedEl.MotorMount = "LMI" And InStr(SelectedEl.Actuator, "TK") = 0 Then
                ckbCustom.Visible = True
            End If

        Catch ex As Exception
            modError.report_error("ElPrOpt.ElPrintOptions_Load", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Every checked page is built as a new form, shown borderless and printed as client area only,
    ''' once per copy.
    ''' </summary>
    Private Sub PrintIt_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PrintIt.Click
        validPrinter = True

        ' When the selected printer's name exactly matches this one (a case-sensitive comparison),
        ' every chosen page is still built, shown and closed, but Printer.Print is skipped for
        ' each of them.
        If Printer.PrinterSettings.PrinterName.Equals("CutePDF Writer") Then
            validPrinter = False
        End If

        Dim intCurrentScreen As Integer
        ' Short caps the copy count at 32767.
        Dim iCounter As Short
        ' It starts as Nothing so the Catch can tell whether any page form was ever created.
        Dim frmData As System.Windows.Forms.Form = Nothing 'Form used to display data to be printed
        Dim frmParent As Form 'Form, that the 'frmData' normally belongs to
        Dim frmOldLoc As Point 'Original location on the form

        Dim frmParentAS As Form 'Form, AllData normally belongs to
        Dim frmOldLocAS As Point 'Original location on the AllData form

        Try
            'SAVE CURRENT SCREEN NUMBER
            intCurrentScreen = ER.CurrentScreen

            'SAVE FOR PRINTING PASS
            PrintingIt = True

            ' Val reads the leading number in the box, so empty or non-numeric text gives 0 and
            ' the loop never runs, yet the dialog still closes and restores the screen. The limit
            ' is rounded to the Short counter: "2.5" becomes 2, and anything above 32767 throws
            ' and lands in the Catch. Each pass prints the whole set, so two copies of pages A, B
            ' and C come out as A B C A B C.
            For iCounter = 1 To Val(HowMany.Text)
                'Initialize the HowManyPages
                HowManyPages = 0

                ' CheckState 1 is Checked, so an indeterminate box prints nothing. HowManyPages is
                ' reset at the top of every pass, so it counts the pages of one copy, not of the
                ' whole run.
                If ReportOption.CheckState = 1 Then
                    HowManyPages = HowManyPages + 1
                    '---------------------------------------------------------------
                    'BOF: PRINT REPORT

                    'Create instance of AllReport to print
                    frmData = New AllReport

                    'Get a reference to the mdiparent of frmData
                    frmParent = frmData.MdiParent

                    'Save old location
                    frmOldLoc = frmData.Location

                    'Hide the frmData-form, before taking it from the parent
                    frmData.Hide()

                    'Disatach from MdiParent
                    frmData.MdiParent = Nothing

                    'Set new location
                    frmData.Location = New Point(100, 0)

                    'Show. - Otherwise Printer.Print throws a Win32 Exception
                    frmData.Show()

                    'Set formBorderStyle to none
                    frmData.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None

                    'Print it
                    If validPrinter Then Printer.Print(frmData, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.ClientAreaOnly)

                    'Set old location
                    frmData.Location = frmOldLoc

                    'Reattach to old MDIParent
                    frmData.MdiParent = frmParent

                    'Close the form, because printing has finished
                    frmData.Close()

                    'Release all the ressources
                    frmData.Dispose()

                    If Not ER.CurrentScreen = intCurrentScreen Then
                        frmData.Dispose()
                        frmData.Close()
                    End If

                    'EOF: PRINT REPORT
                    '---------------------------------------------------------------
                End If

                ' This is the same detach-print-reattach sequence as the report, using its own
                ' saved parent and location.
                If BreakDownOption.CheckState = 1 Then
                    HowManyPages = HowManyPages + 1
                    '---------------------------------------------------------------
                    'BOF: PRINT BREAKDOWN

                    'Create instance of AllData to print
                    frmData = New AllData

                    'Get a reference to the mdiparent of frmData
                    frmParentAS = frmData.MdiParent

                    'Save old location
                    frmOldLocAS = frmData.Location

                    'Hide the frmData-form, before taking it from the parent
                    frmData.Hide()

                    'Disatach from MdiParent
                    frmData.MdiParent = Nothing

                    'Set new location
                    frmData.Location = New Point(100, 0)

                    'Show. - Otherwise Printer.Print throws a Win32 Exception
                    frmData.Show()

                    'Set formBorderStyle to none
                    frmData.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None

                    'Print it
                    If validPrinter Then Printer.Print(frmData, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.ClientAreaOnly)

                    'Set old location
                    frmData.Location = frmOldLocAS

                    'Reattach to old MDIParent
                    frmData.MdiParent = frmParentAS

                    'Close the form, because printing has finished
                    frmData.Close()

                    'Release all the ressources
                    frmData.Dispose()

                    If Not ER.CurrentScreen = intCurrentScreen Then
                        frmData.Dispose()
                        frmData.Close()
                    End If

                    'EOF: PRINT BREAKDOWN
                    '----------------------------------------------------------------
                End If

                ' Each page form is a new instance, separate from the default form instances
                ' reactivated after the loop.
                If GraphOption.CheckState = 1 Then
                    HowManyPages = HowManyPages + 1
                    '---------------------------------------------------------------
                    'BOF: PRINT GRAPH

                    frmData = New ElActuatorSpecs

                    'Show. - Otherwise Printer.Print throws a Win32 Exception
                    frmData.Show()

                    'Set formBorderStyle to none
                    frmData.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None

                    'Print it
                    If validPrinter Then Printer.Print(frmData, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.ClientAreaOnly)

                    frmData.Close()
                    frmData.Dispose()

                    If Not ER.CurrentScreen = intCurrentScreen Then
                        frmData.Dispose()
                        frmData.Close()
                    End If

                    'EOF: PRINT GRAPH
                    '----------------------------------------------------------------
                End If

                If MotionProfile.CheckState = 1 Then
                    HowManyPages = HowManyPages + 1
                    '---------------------------------------------------------------
                    'BOF: PRINT MOTION PROFILE

                    frmData = New PrintMotion

                    'Show. - Otherwise Printer.Print throws a Win32 Exception
                    frmData.Show()

                    'Set formBorderStyle to none
                    frmData.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None

                    'Print it
                    If validPrinter Then Printer.Print(frmData, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.ClientAreaOnly)

                    frmData.Close()
                    frmData.Dispose()

                    If Not ER.CurrentScreen = intCurrentScreen Then
                        frmData.Dispose()
                        frmData.Close()
                    End If

                    'EOF: PRINT MOTION PROFILE
                    '----------------------------------------------------------------
                End If

                If LoadProfile.CheckState = 1 Then
                    HowManyPages = HowManyPages + 1
                    '---------------------------------------------------------------
                    'BOF: PRINT LOAD PROFILE

                    frmData = New PrintLoads

                    'Show. - Otherwise Printer.Print throws a Win32 Exception
                    frmData.Show()

                    'Set formBorderStyle to none
                    frmData.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None

                    'Print it
                    If validPrinter Then Printer.Print(frmData, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.ClientAreaOnly)

                    frmData.Close()
                    frmData.Dispose()

                    If Not ER.CurrentScreen = intCurrentScreen Then
                        frmData.Dispose()
                        frmData.Close()
                    End If

                    'EOF: PRINT LOAD PROFILE
                    '----------------------------------------------------------------
                End If

                ' With no motor included, this page is skipped and not counted even when its box
                ' is ticked.
                If MotorGraphPrint.CheckState = 1 And ER.IncludeMotor = True Then
                    HowManyPages = HowManyPages + 1
                    '---------------------------------------------------------------
                    'BOF: PRINT MOTOR GRAPH

                    frmData = New MotorGraph

                    'Show. - Otherwise Printer.Print throws a Win32 Exception
                    frmData.Show()

                    'Set formBorderStyle to none
                    frmData.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None

                    'Print it
                    If validPrinter Then Printer.Print(frmData, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.ClientAreaOnly)

                    frmData.Close()
                    frmData.Dispose()

                    If Not ER.CurrentScreen = intCurrentScreen Then
                        frmData.Dispose()
                        frmData.Close()
                    End If

                    'EOF: PRINT MOTOR GRAPH
                    '----------------------------------------------------------------
                End If

                If ThrustGraph.CheckState = 1 Then
                    HowManyPages = HowManyPages + 1
                    '---------------------------------------------------------------
                    'BOF: PRINT THRUST GRAPH

                    frmData = New ThrustSpecs

                    'Show. - Otherwise Printer.Print throws a Win32 Exception
                    frmData.Show()

                    'Set formBorderStyle to none
                    frmData.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None

                    'Print it
                    If validPrinter Then Printer.Print(frmData, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.ClientAreaOnly)

                    frmData.Close()
                    frmData.Dispose()

                    If Not ER.CurrentScreen = intCurrentScreen Then
                        frmData.Dispose()
                        frmData.Close()
                    End If

                    'EOF: PRINT THRUST GRAPH
                    '----------------------------------------------------------------
                End If

                If VelocityGraph.CheckState = 1 Then
                    HowManyPages = HowManyPages + 1
                    '---------------------------------------------------------------
                    'BOF: PRINT VELOCITY GRAPH

                    frmData = New ScreworBeltSpecs

                    'Show. - Otherwise Printer.Print throws a Win32 Exception
                    frmData.Show()

                    'Set formBorderStyle to none
                    frmData.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None

                    'Print it
                    If validPrinter Then Printer.Print(frmData, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.ClientAreaOnly)

                    frmData.Close()
                    frmData.Dispose()

                    If Not ER.CurrentScreen = intCurrentScreen Then
                        frmData.Dispose()
                        frmData.Close()
                    End If

                    'EOF: PRINT VELOCITY GRAPH
                    '----------------------------------------------------------------
                End If

                ' ckbCustom is hidden unless Load showed it, so it can be checked only when that
                ' condition held at load time. IncludeMotor is tested again here as well.
                If ckbCustom.CheckState = 1 And ER.IncludeMotor = False Then
                    HowManyPages = HowManyPages + 1
                    '---------------------------------------------------------------
                    'BOF: PRINT CUSTOM MOTOR PLATE

                    frmData = New ElCustom

                    'Show. - Otherwise Printer.Print throws a Win32 Exception
                    frmData.Show()

                    'Set formBorderStyle to none
                    frmData.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None

                    'Print it
                    If validPrinter Then Printer.Print(frmData, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.ClientAreaOnly)

                    frmData.Close()
                    frmData.Dispose()

                    If Not ER.CurrentScreen = intCurrentScreen Then
                        frmData.Dispose()
                        frmData.Close()
                    End If

                    'EOF: PRINT CUSTOM MOTOR PLATE
                    '----------------------------------------------------------------
                End If

            Next iCounter


            ' The screen number saved before the loop is written back, because the checks after
            ' each page allow for it changing while a page form was open.
            ER.CurrentScreen = intCurrentScreen

            'CLEAR FLAG
            PrintingIt = False

            ' Close does not end this handler, so the code below still runs.
            Call Close()

            'Set the active screen back
            If intCurrentScreen = 80 Then
                ' Screens 80, 90, 100 and 110 map to these four default form instances. Any other
                ' value leaves focus wherever closing the dialog put it.
                AllReport.Activate()
            ElseIf intCurrentScreen = 90 Then
                AllData.Activate()
            ElseIf intCurrentScreen = 100 Then
                PrintMotion.Activate()
            ElseIf intCurrentScreen = 110 Then
                PrintLoads.Activate()
            End If

            My.Forms.ElMDIForm.btnNext.Visible = True

            'CLEAR FLAG
            PrintingIt = False

        Catch ex As Exception
            'Calling the dispose method release all ressources
            If frmData IsNot Nothing Then
                frmData.Close()
                frmData.Dispose()
            End If

            'Call garbage collect to make sure, that all ressources gets released
            GC.Collect()

            'Release the print form
            Printer = Nothing

            'Restore the saved screen number and clear the printing flag
            ER.CurrentScreen = intCurrentScreen
            PrintingIt = False

            'Close the printoptions
            Me.Close()
            modError.report_error("ElPrOpt.PrintIt_Click", "Exception", "Exception: " & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' This records whether the box already had focus when the pointer arrived, so the click
    ''' handler can tell a first click from a later one.
    ''' </summary>
    Private Sub HowMany_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles HowMany.MouseEnter
        Try
            If HowMany.Focused Then
                boolFocused = True
            Else
                boolFocused = False
            End If
        Catch ex As Exception
            modError.report_error("ElPrOpt.HowMany_MouseEnter", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' A first click into the box selects all of its text so a new count can be typed straight over
    ''' it. If the click left a drag selection, that selection is kept, and later clicks place the
    ''' caret normally.
    ''' </summary>
    Private Sub HowMany_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles HowMany.MouseClick
        Try
            If Not boolFocused Then
                If HowMany.SelectionLength = 0 Then
                    HowMany.Focus()
                    HowMany.SelectAll()
                End If
                boolFocused = True
            Else
                boolFocused = True
            End If
        Catch ex As Exception
            modError.report_error("ElPrOpt.HowMany_MouseClick", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Resetting the flag makes the next click after returning select all again.
    ''' </summary>
    Private Sub HowMany_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles HowMany.Leave
        Try
            boolFocused = False
        Catch ex As Exception
            modError.report_error("ElPrOpt.HowMany_Leave", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' F1 looks up the form caption in the keyword index of ElectricHelp.chm under AppPath, so
    ''' renaming the caption changes the help topic found.
    ''' </summary>
    Private Sub ElPrintOptions_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        Try
            HelpProviderFenlenex = New HelpProvider
            HelpProviderFenlenex.HelpNamespace = AppPath & "\ElectricHelp.chm"

            Help.ShowHelp(Me, HelpProviderFenlenex.HelpNamespace, HelpNavigator.KeywordIndex, Me.Text)
            hlpevent.Handled = True
        Catch ex As Exception
            modError.report_error("ElPrOpt.ElPrintOptions_HelpRequested", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub
End Class
