' Captures chosen sizing screens as bitmaps, gathers them into one Word document and prints that
' document to a PDF printer. PDFIt_Click hides this dialog and shows a progress form. For each
' checked option it opens that screen's form and calls GetFormImage, which copies the form's
' pixels into formImage and passes them to CreateDirSaveImage to write a BMP under the temp folder
' and record its path in objFilesList. When at least one file was saved, CreateFinalDocument makes
' an empty Word document, the images are inserted and then deleted, GeneratePDFDocument prints it,
' and the earlier default printer is set again. imageName must be set before each capture and
' imageDocument before printing, and failures go to report_error instead of being rethrown.
Imports System.IO
Imports Word = Microsoft.Office.Interop.Word
''' <summary>
''' Options dialog whose check boxes decide which screens become pages of the PDF.
''' </summary>
Friend Class PDFOptions
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Full paths of the BMP files saved during the current click, in capture order; recreated at
    ''' the start of each PDFIt_Click.
    ''' </summary>
    Dim objFilesList As ArrayList
    ''' <summary>
    ''' Path returned by CreateFinalDocument, later opened both to insert images and to print; empty
    ''' string when Word could not create the document.
    ''' </summary>
    Dim imageDocument As String
    ''' <summary>
    ''' File name with a leading backslash, appended straight to the folder path, so "\AllData.bmp"
    ''' becomes "...Temp\ApplicationReport\AllData.bmp".
    ''' </summary>
    Dim imageName As String
    ''' <summary>
    ''' Holds only the latest capture; each GetFormImage call replaces it before CreateDirSaveImage
    ''' saves it.
    ''' </summary>
    Private formImage As Bitmap
    ''' <summary>
    ''' False when the default printer at click time is the PDF printer itself, True otherwise.
    ''' </summary>
    Dim validPrinter As Boolean
    ''' <summary>
    ''' State of the main window's Next button before capture, put back on both the success and the
    ''' failure path.
    ''' </summary>
    Dim boolNextVisible As Boolean

    ''' <summary>
    ''' GDI block copy between device contexts; GetFormImage uses it to copy pixels already drawn
    ''' for a form into a bitmap.
    ''' </summary>
    Private Declare Function BitBlt Lib "gdi32.dll" (ByVal hdcDest As IntPtr, ByVal nXDest As Integer, ByVal nYDest As Integer, ByVal nWidth As Integer, ByVal nHeight As Integer, ByVal hdcSrc As IntPtr, ByVal nXSrc As Integer, ByVal nYSrc As Integer, ByVal dwRop As Integer) As Long

    ''' <summary>
    ''' Closes the dialog without capturing or printing anything.
    ''' </summary>
    Private Sub ForgetIt_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ForgetIt.Click
        Try
            Me.Close()
        Catch ex As Exception
            report_error("PDFOptions.ForgetIt_Click", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    Private Sub PDFOptions_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Try
            ' The custom page is offered only when no motor is included, NoMotorMount is 0 or 1,
            ' the mount is "LMI" and the actuator text has no "TK" (InStr returns 0 when not
            ' found); VB's And evaluates every operand, so all four properties are read each time.
            If ER.IncludeMotor = False And (ER.NoMotorMount = 1 Or ER.NoMotorMount = 0) And SelectedEl.MotorMount = "LMI" And InStr(SelectedEl.Actuator, "TK") = 0 Then
                fpCustom.Visible = True
            Else
                ' Clearing the check here is what keeps the custom page out of PDFIt_Click when
                ' the conditions above fail, since that later test only looks at IncludeMotor.
                fpCustom.CheckState = System.Windows.Forms.CheckState.Unchecked
            End If
        Catch ex As Exception
            report_error("PDFOptions.PDFOptions_Load", "Exception", "Exception: " & ex.ToString)
        End Try

    End Sub

    Private Sub PDFIt_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PDFIt.Click
        Try
            ' Saved first because the page forms shown below are created and closed while the main
            ' window stays open.
            If ElMDIForm.btnNext.Visible = True Then
                boolNextVisible = True
            Else
                boolNextVisible = False
            End If
            Dim PDFApp As Object = Nothing
            Dim CurrentPrinter As String = String.Empty
            validPrinter = True
            ' Equals is an exact, case-sensitive match on the name; CurrentPrinter keeps the name
            ' so it can be made the default again after Word prints.
            If Printer.PrinterSettings.PrinterName.Equals("FenlenexPDFCreator") Then
                validPrinter = False
                CurrentPrinter = "FenlenexPDFCreator"
            Else
                validPrinter = True
                CurrentPrinter = Printer.PrinterSettings.PrinterName.ToString
            End If
            Dim thisForm As Form = Nothing

            imageName = String.Empty
            objFilesList = New ArrayList()
            ' The dialog is hidden so it does not sit over the forms whose on-screen pixels are
            ' copied.
            Me.Hide()
            Dim CurrentCurrentScreen As Integer
            ' Inner handler: any failure during capture or printing still restores the screen,
            ' flags, menus and Next button before closing.
            Try
                Application.DoEvents()
                Waiting.Show()
                Waiting.PercentDone.Text = "Loading..."
                Waiting.BringToFront()
                Application.DoEvents()
                ' PrintingIt stays True for the whole capture; HowManyPages counts one per page
                ' taken, for example 2 when only the report and data options are checked.
                PrintingIt = True
                ' The screen current before capture is saved so ER.CurrentScreen can be compared
                ' after each page and restored at the end.
                CurrentCurrentScreen = ER.CurrentScreen
                HowManyPages = 0
                If ReportOption.CheckState = System.Windows.Forms.CheckState.Checked Then
                    HowManyPages = HowManyPages + 1
                    thisForm = New AllReport
                    ' Parent and location are saved, then the form is detached from the MDI parent
                    ' and moved to (100, 0) so it is a top-level window at a known spot; both are
                    ' restored before it is closed.
                    Dim parentHold As Form = thisForm.MdiParent
                    Dim locHold As System.Drawing.Point = thisForm.Location
                    thisForm.Hide()
                    thisForm.MdiParent = Nothing
                    thisForm.Location = New System.Drawing.Point(100, 0)
                    thisForm.Show()
                    ' The border is removed, then DoEvents, Refresh and BringToFront let the form
                    ' paint fully and come to the front before its pixels are copied.
                    thisForm.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
                    Application.DoEvents()
                    thisForm.Refresh()
                    Application.DoEvents()
                    thisForm.BringToFront()
                    ' Must be set before GetFormImage, because CreateDirSaveImage builds the file
                    ' path from it.
                    imageName = "\AllReport.bmp"
                    GetFormImage(thisForm)
                    If validPrinter Then
                    End If
                    thisForm.Location = locHold
                    thisForm.MdiParent = parentHold
                    thisForm.Close()
                    thisForm.Dispose()
                    If ER.CurrentScreen <> CurrentCurrentScreen Then
                        thisForm.Dispose()
                        thisForm.Close()
                    End If
                End If
                ' Brought back to the front after each page so the progress form stays visible
                ' above the next page form.
                Waiting.BringToFront()
                If DataOption.CheckState = System.Windows.Forms.CheckState.Checked Then
                    HowManyPages = HowManyPages + 1
                    thisForm = New AllData
                    Dim parentHold As Form = thisForm.MdiParent
                    Dim locHold As System.Drawing.Point = thisForm.Location
                    thisForm.Hide()
                    thisForm.MdiParent = Nothing
                    thisForm.Location = New System.Drawing.Point(100, 0)
                    thisForm.Show()
                    thisForm.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
                    Application.DoEvents()
                    thisForm.Refresh()
                    Application.DoEvents()
                    thisForm.BringToFront()
                    imageName = "\AllData.bmp"
                    GetFormImage(thisForm)
                    If validPrinter Then
                    End If
                    thisForm.Location = locHold
                    thisForm.MdiParent = parentHold
                    thisForm.Close()
                    thisForm.Dispose()
                    If ER.CurrentScreen <> CurrentCurrentScreen Then
                        thisForm.Dispose()
                        thisForm.Close()
                    End If
                End If
                Waiting.BringToFront()
                ' The graph page is skipped whenever FromWhat is 1, whatever the check box says.
                If FromWhat <> 1 And GraphOption.CheckState = System.Windows.Forms.CheckState.Checked Then
                    HowManyPages = HowManyPages + 1
                    ' Unlike the report and data pages, this and the later pages are shown without
                    ' detaching them from their parent or moving them.
                    thisForm = New ElActuatorSpecs
                    thisForm.Show()
                    thisForm.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
                    Application.DoEvents()
                    thisForm.Refresh()
                    Application.DoEvents()
                    thisForm.BringToFront()
                    imageName = "\ElActuatorSpecs.bmp"
                    GetFormImage(thisForm)
                    If validPrinter Then
                    End If
                    thisForm.Close()
                    thisForm.Dispose()
                    If ER.CurrentScreen <> CurrentCurrentScreen Then
                        thisForm.Dispose()
                        thisForm.Close()
                    End If
                End If
                Waiting.BringToFront()
                If MotionOption.CheckState = System.Windows.Forms.CheckState.Checked Then
                    HowManyPages = HowManyPages + 1
                    thisForm = New PrintMotion
                    thisForm.Show()
                    thisForm.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
                    Application.DoEvents()
                    thisForm.Refresh()
                    Application.DoEvents()
                    thisForm.BringToFront()
                    imageName = "\PrintMotion.bmp"
                    GetFormImage(thisForm)
                    If validPrinter Then
                    End If
                    thisForm.Close()
                    thisForm.Dispose()
                    If ER.CurrentScreen <> CurrentCurrentScreen Then
                        thisForm.Dispose()
                        thisForm.Close()
                    End If
                End If
                Waiting.BringToFront()
                If LoadOption.CheckState = System.Windows.Forms.CheckState.Checked Then
                    HowManyPages = HowManyPages + 1
                    thisForm = New PrintLoads
                    thisForm.Show()
                    thisForm.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
                    Application.DoEvents()
                    thisForm.Refresh()
                    Application.DoEvents()
                    thisForm.BringToFront()
                    imageName = "\PrintLoads.bmp"
                    GetFormImage(thisForm)
                    If validPrinter Then
                    End If
                    thisForm.Close()
                    thisForm.Dispose()
                    If ER.CurrentScreen <> CurrentCurrentScreen Then
                        thisForm.Dispose()
                        thisForm.Close()
                    End If
                End If
                Waiting.BringToFront()
                ' The motor graph is taken only when a motor is included in the selection.
                If MotorGraphPrint.CheckState = System.Windows.Forms.CheckState.Checked And ER.IncludeMotor Then
                    HowManyPages = HowManyPages + 1
                    thisForm = New MotorGraph
                    thisForm.Show()
                    thisForm.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
                    Application.DoEvents()
                    thisForm.Refresh()
                    Application.DoEvents()
                    thisForm.BringToFront()
                    imageName = "\MotorGraph.bmp"
                    GetFormImage(thisForm)
                    If validPrinter Then
                    End If
                    thisForm.Close()
                    thisForm.Dispose()

                    If ER.CurrentScreen <> CurrentCurrentScreen Then
                        thisForm.Dispose()
                        thisForm.Close()
                    End If
                End If
                Waiting.BringToFront()
                If ThrustGraph.CheckState = System.Windows.Forms.CheckState.Checked Then
                    HowManyPages = HowManyPages + 1
                    thisForm = New ThrustSpecs
                    thisForm.Show()
                    thisForm.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
                    Application.DoEvents()
                    thisForm.Refresh()
                    Application.DoEvents()
                    thisForm.BringToFront()
                    imageName = "\ThrustSpecs.bmp"
                    GetFormImage(thisForm)
                    If validPrinter Then
                    End If
                    thisForm.Close()
                    thisForm.Dispose()
                    If ER.CurrentScreen <> CurrentCurrentScreen Then
                        thisForm.Dispose()
                        thisForm.Close()
                    End If
                End If
                Waiting.BringToFront()
                If VelocityGraph.CheckState = System.Windows.Forms.CheckState.Checked Then
                    HowManyPages = HowManyPages + 1
                    thisForm = New ScreworBeltSpecs
                    thisForm.Show()
                    thisForm.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
                    Application.DoEvents()
                    thisForm.Refresh()
                    Application.DoEvents()
                    thisForm.BringToFront()
                    imageName = "\ScreworBeltSpecs.bmp"
                    GetFormImage(thisForm)
                    If validPrinter Then
                    End If
                    thisForm.Close()
                    thisForm.Dispose()
                    If ER.CurrentScreen <> CurrentCurrentScreen Then
                        thisForm.Dispose()
                        thisForm.Close()
                    End If
                End If
                Waiting.BringToFront()
                ' fpCustom starts checked, and Load clears it when the option is not offered.
                If fpCustom.CheckState = System.Windows.Forms.CheckState.Checked And ER.IncludeMotor = False Then
                    HowManyPages = HowManyPages + 1
                    thisForm = New ElCustom
                    thisForm.Show()
                    thisForm.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
                    Application.DoEvents()
                    thisForm.Refresh()
                    Application.DoEvents()
                    thisForm.BringToFront()
                    imageName = "\ElCustom.bmp"
                    GetFormImage(thisForm)
                    If validPrinter Then
                    End If
                    thisForm.Close()
                    thisForm.Dispose()
                    If ER.CurrentScreen <> CurrentCurrentScreen Then
                        thisForm.Dispose()
                        thisForm.Close()
                    End If
                End If
                Waiting.BringToFront()
                Application.DoEvents()
                ' Word is started only if a file was saved; a capture that failed is never added
                ' to the list, so the count can be lower than HowManyPages.
                If objFilesList.Count > 0 Then
                    Application.DoEvents()
                    imageDocument = CreateFinalDocument()
                    Dim intI As Integer = 1

                    Dim oSave As Object = False
                    Dim oVisible As Object = False
                    Dim oMiss As Object = System.Reflection.Missing.Value
                    Dim WordApp As Word.ApplicationClass
                    Dim WordDoc As Word.Document
                    WordApp = New Word.ApplicationClass()
                    WordApp.Visible = False
                    ' The document is opened through late-bound optional arguments; oMiss leaves a
                    ' parameter at Word's default and the third and twelfth arguments pass False.
                    WordDoc = WordApp.Documents.Open(imageDocument, oMiss, oSave, oMiss, oMiss, oMiss, oMiss, oMiss, oMiss, oMiss, oMiss, oVisible, oMiss, oMiss, oMiss, oMiss)
                    WordDoc.Activate()
                    WordApp.ActiveDocument.Content.Collapse(Word.WdCollapseDirection.wdCollapseEnd)

                    Try
                        Dim i As Integer
                        ' intI runs from 1 upward, so the list is read from last to first: with 3
                        ' files the loop takes items 2, 1 and then 0, each inserted at the current
                        ' selection.
                        For i = 0 To objFilesList.Count - 1
                            WordDoc.ActiveWindow.Selection.Range.InlineShapes.AddPicture(objFilesList.Item(objFilesList.Count - intI), oMiss, oMiss, oMiss)
                            ' The document is saved after every picture and the BMP deleted right
                            ' after, so a later failure keeps the pictures already inserted and
                            ' leaves no image behind for them.
                            WordDoc.Save()
                            File.Delete(objFilesList.Item(objFilesList.Count - intI))
                            intI = intI + 1
                            Application.DoEvents()
                        Next
                    Catch ex As Exception
                        report_error("PDFOptions.OpenDocSave Sub", "Exception", "Exception: " & ex.ToString)
                    Finally
                        ' The Finally block closes the document, quits Word and releases both COM
                        ' references even when an insertion fails, so no hidden Word instance is
                        ' left running.
                        WordDoc.Close()
                        WordApp.Quit()
                        System.Runtime.InteropServices.Marshal.ReleaseComObject(WordDoc)
                        WordDoc = Nothing
                        System.Runtime.InteropServices.Marshal.ReleaseComObject(WordApp)
                        WordApp = Nothing
                        System.GC.Collect()
                    End Try

                    ' Printing runs in a fresh Word instance that reopens the saved document from
                    ' imageDocument.
                    GeneratePDFDocument()
                    ' WScript.Network is called late-bound through Object to make the printer
                    ' saved at the start the default again.
                    PDFApp = CreateObject("WScript.Network")
                    PDFApp.SetDefaultPrinter(CurrentPrinter)
                    Application.DoEvents()
                End If
                Waiting.BringToFront()
                Application.DoEvents()

                ' The dialog is closed before the earlier screen's form is activated.
                Me.Close()
                Application.DoEvents()

                ' The saved screen value 80, 90, 100, 110 or the custom page id each pick one form
                ' to activate and give it a FixedSingle border; any other value activates none.
                If CurrentCurrentScreen = 80 Then
                    AllReport.Activate()
                    AllReport.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
                ElseIf CurrentCurrentScreen = 90 Then
                    AllData.Activate()
                    AllData.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
                ElseIf CurrentCurrentScreen = 100 Then
                    PrintMotion.Activate()
                    PrintMotion.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
                ElseIf CurrentCurrentScreen = 110 Then
                    PrintLoads.Activate()
                    PrintLoads.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
                ElseIf CurrentCurrentScreen = Screens.PageIDs.ecCustom Then
                    ElCustom.Activate()
                    ElCustom.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
                End If

                ER.CurrentScreen = CurrentCurrentScreen
                PrintingIt = False

                ElMDIForm.UpdateMenus()
                If boolNextVisible = True Then
                    ElMDIForm.btnNext.Visible = True
                Else
                    ElMDIForm.btnNext.Visible = False
                End If

                Printer = Nothing
                Application.DoEvents()
                Waiting.Close()
                Application.DoEvents()
            Catch ex As Exception
                report_error("PDFOptions.PDFIt_Click Sub", "Exception", "Exception: " & ex.ToString)
                ' The screen, the pages' printing state and the menus go back as on success.
                ER.CurrentScreen = CurrentCurrentScreen
                PrintingIt = False
                ElMDIForm.UpdateMenus()
                ElMDIForm.btnNext.Visible = boolNextVisible
                thisForm.Close()
                thisForm.Dispose()
                System.GC.Collect()
                Printer = Nothing
                Me.Close()
                Application.DoEvents()
                Waiting.Close()
                Application.DoEvents()
            End Try
        Catch ex As Exception
            report_error("PDFOptions.PDFIt_Click", "Exception", "Exception: " & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Copies a shown form into formImage as a bitmap the size of the whole form, then saves it
    ''' through CreateDirSaveImage.
    ''' </summary>
    Private Sub GetFormImage(ByVal objForm As Form)
        Try
            'Declare an image to hold the capture and declare a graphics object to capture the image and hold it
            Dim oGraphic As Graphics = objForm.CreateGraphics()
            Dim formSize As System.Drawing.Size = objForm.Size
            Me.formImage = New Bitmap(formSize.Width, formSize.Height, oGraphic)
            'Create an new graphics image object based on the image variable
            Dim g As Graphics = Graphics.FromImage(Me.formImage)
            ' Both device contexts are taken for the BitBlt and must be released before the bitmap
            ' can be saved.
            Dim hdc1 As IntPtr = oGraphic.GetHdc
            Dim hdc2 As IntPtr = g.GetHdc
            Dim Left_Border, Top_Border, Y_Offset, BW As Integer

            ' Example: a form 816 by 639 with an 800 by 600 client area gives BW 16, Y_Offset 39,
            ' Left_Border 8 and Top_Border 31, assuming the bottom border equals one side border;
            ' integer division drops an odd pixel.
            BW = objForm.Width - objForm.ClientRectangle.Width ' Width of Form Border (both right & left)
            Y_Offset = objForm.Height - objForm.ClientRectangle.Height
            Left_Border = BW \ 2
            Top_Border = Y_Offset - Left_Border

            ' Add BW On The End Of The Next Two Lines To Copy The Form Border.
            BitBlt(hdc2, 0, 0, objForm.ClientRectangle.Width + BW, objForm.ClientRectangle.Height + Y_Offset, hdc1, 0 - Left_Border, _
                  0 - Top_Border, &HCC0020)
            oGraphic.ReleaseHdc(hdc1)
            g.ReleaseHdc(hdc2)

            ' Called only after both device contexts are released, since the bitmap is locked
            ' while its Graphics holds one.
            CreateDirSaveImage()
        Catch ex As Exception
            report_error("PDFOptions.GetFormImage", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Saves formImage as a BMP in the ApplicationReport folder under the temp path and records the
    ''' path in objFilesList.
    ''' </summary>
    Private Sub CreateDirSaveImage()
        Try
            ' GetTempPath ends with a separator, so this gives the folder inside the temp folder
            ' with no trailing separator, matching imageName's leading backslash.
            Dim dirPath As String = System.IO.Path.GetTempPath & "ApplicationReport"
            Dim imageLoad As String = Me.imageName
            If Not System.IO.Directory.Exists(dirPath) Then
                System.IO.Directory.CreateDirectory(dirPath)
            End If
            If System.IO.File.Exists(dirPath & imageLoad) Then
                'Collects all generations
                System.GC.Collect()
                'Existing file is assigned a Normal attribute so it can be deleted
                System.IO.File.SetAttributes(dirPath & imageLoad, System.IO.FileAttributes.Normal)
                System.IO.File.Delete(dirPath & imageLoad)
            End If
            Me.formImage.Save(dirPath & imageLoad, System.Drawing.Imaging.ImageFormat.Bmp)
            ' The path is added only after Save succeeds; on failure the error is reported and
            ' that page is left out of the document.
            objFilesList.Add(dirPath & imageLoad)
        Catch ex As Exception
            report_error("PDFOptions.CreateDirSaveImage", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Creates an empty Word document in the same temp folder and returns its full path, or an
    ''' empty string if Word fails.
    ''' </summary>
    Private Function CreateFinalDocument() As String
        Dim oMiss As Object = System.Reflection.Missing.Value
        Dim strPath As String = System.IO.Path.GetTempPath & "ApplicationReport"
        Dim strFile As String = "\FenlenexSizingPDF.doc"
        If Not System.IO.Directory.Exists(strPath) Then
            System.IO.Directory.CreateDirectory(strPath)
        End If
        If System.IO.File.Exists(strPath & strFile) Then
            'Collects all generations
            System.GC.Collect()
            'Existing file is assigned a Normal attribute so it can be deleted
            System.IO.File.SetAttributes(strPath & strFile, System.IO.FileAttributes.Normal)
            System.IO.File.Delete(strPath & strFile)
        End If
        Dim strWhere As String = ""
        Try
            Dim WordApp As Word.ApplicationClass
            Dim wordDoc As Word.Document

            Try
                WordApp = New Word.ApplicationClass()
                ' Version is converted with CSng; for example "14.0" gives 14, which is at least
                ' 12, so the .docx name is used.
                If CSng(WordApp.Version) >= 12 Then
                    strFile = "\FenlenexSizingPDF.docx"
                Else
                    strFile = "\FenlenexSizingPDF.doc"
                End If
                WordApp.Visible = False
                Dim oMissing As Object = System.Reflection.Missing.Value
                Dim oTemplate As Object = "normal.dot"
                Dim oVisible As Object = False
                Dim oStart As Object = 0
                Dim oEnd As Object = True
                ' strWhere records how far creation got, and the error report includes it to tell
                ' a failure before Add, after Add or after SaveAs apart.
                strWhere = "Before"
                ' Add's fourth parameter is the Visible flag, passed True even though the
                ' application window is hidden.
                wordDoc = WordApp.Documents.Add(oMissing, oMissing, oMissing, oEnd)
                strWhere = "After"
                WordApp.Visible = False
                wordDoc.Activate()
                ' SaveAs is given only the path, so Word picks the file format itself.
                wordDoc.SaveAs(strPath & strFile, oMissing, oMissing, oMissing, oMissing, oMissing, oMissing, oMissing, oMissing, oMissing, oMissing, oMissing, oMissing, oMissing, oMissing, oMissing)
                strWhere = "After2"
                wordDoc.Close()
                WordApp.Quit()
                System.Runtime.InteropServices.Marshal.ReleaseComObject(wordDoc)
                wordDoc = Nothing
                System.Runtime.InteropServices.Marshal.ReleaseComObject(WordApp)
                WordApp = Nothing
                System.GC.Collect()
                Return strPath & strFile
            Catch ex As Exception
                report_error("PDFOptions.CreateFinalDocument", "Exception: " & strWhere, "Exception: " & ex.ToString)
                Return String.Empty
            End Try
        Finally
            ' The outer Finally forces a collection on both the success and the failure return.
            System.GC.Collect()
        End Try
    End Function
    ''' <summary>
    ''' Inserts one image into an existing document, saves it and deletes the image, following the
    ''' same steps as the loop in PDFIt_Click for a single file.
    ''' </summary>
    Private Sub OpenDocSave(ByVal documentPath As String, ByVal imagePath As String)
        Try
            Dim oSave As Object = False
            Dim oVisible As Object = False
            Dim oMiss As Object = System.Reflection.Missing.Value
            Dim WordApp As Word.ApplicationClass
            Dim WordDoc As Word.Document
            WordApp = New Word.ApplicationClass()
            WordApp.Visible = False
            WordDoc = WordApp.Documents.Open(documentPath, oMiss, oSave, oMiss, oMiss, oMiss, oMiss, oMiss, oMiss, oMiss, oMiss, oVisible, oMiss, oMiss, oMiss, oMiss)
            WordDoc.Activate()
            WordApp.ActiveDocument.Content.Collapse(Word.WdCollapseDirection.wdCollapseEnd)
            Try
                WordDoc.ActiveWindow.Selection.Range.InlineShapes.AddPicture(imagePath, oMiss, oMiss, oMiss)
                WordDoc.Save()
            Catch ex As Exception
                report_error("PDFOptions.OpenDocSave Sub", "Exception", "Exception: " & ex.ToString)
            Finally
                ' The image is deleted in Finally, so it is removed even when inserting it failed.
                IO.File.Delete(imagePath)
                WordDoc.Close()
                WordApp.Quit()
                System.Runtime.InteropServices.Marshal.ReleaseComObject(WordDoc)
                WordDoc = Nothing
                System.Runtime.InteropServices.Marshal.ReleaseComObject(WordApp)
                WordApp = Nothing
                System.GC.Collect()
            End Try
        Catch ex As Exception
            report_error("PDFOptions.OpenDocSave", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Prints imageDocument once on the PDF printer through a new Word instance.
    ''' </summary>
    Private Sub GeneratePDFDocument()
        Try
            Dim WordApp As New Word.ApplicationClass()
            Try
                ' The third argument opens the document read-only and the fourth keeps it off
                ' Word's recent-files list.
                WordApp.Documents.Open(imageDocument, , True, False, , , , , , Word.WdOpenFormat.wdOpenFormatAuto)
                ' Setting Word's ActivePrinter also changes the system default printer, which is
                ' why PDFIt_Click sets the saved printer back afterwards.
                WordApp.ActivePrinter = "FenlenexPDFCreator"
                ' The first argument turns off background printing, so the call returns only after
                ' the job is handed to the printer and Quit below does not cut it short.
                WordApp.ActiveDocument.PrintOut(False, , Word.WdPrintOutRange.wdPrintAllDocument, , , , Word.WdPrintOutItem.wdPrintDocumentContent, 1, , , , , "FenlenexPDFCreator")
            Catch ex As Exception
                ' On failure the error is reported, the document, if it opened, is closed unsaved
                ' and Word quits. The caller then goes on to restore the default printer.
                report_error("PDFOptions.GeneratePDFDocument", "Exception", "Exception: " & ex.ToString)
                Me.Cursor = System.Windows.Forms.Cursors.Default
                If WordApp.Documents.Count > 0 Then WordApp.ActiveDocument.Close(False)
                WordApp.Quit(False)
                Exit Sub
            End Try
            ' Success path: Word quits and its COM reference is released.
            WordApp.Quit()
            System.Runtime.InteropServices.Marshal.ReleaseComObject(WordApp)
            WordApp = Nothing
            System.GC.Collect()
        Catch ex As Exception
            report_error("PDFOptions.GeneratePDFDocument", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the help file beside the application at its keyword index, using this form's caption
    ''' as the keyword.
    ''' </summary>
    Private Sub PDFOptions_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        Try
            HelpProviderFenlenex = New System.Windows.Forms.HelpProvider
            HelpProviderFenlenex.HelpNamespace = Common.AppPath & "\ElectricHelp.chm"
            Help.ShowHelp(Me, HelpProviderFenlenex.HelpNamespace, HelpNavigator.KeywordIndex, Text)
            ' Marking the event handled stops it from also reaching the parent form.
            hlpevent.Handled = True
        Catch ex As Exception
            report_error("PDFOptions.PDFOptions_HelpRequested", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub
End Class
