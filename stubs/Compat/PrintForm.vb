' Stand-in for the Visual Basic Power Packs PrintForm component (Microsoft.VisualBasic.PowerPacks.Printing.PrintForm):
' prints a picture of a form's client area, one page per Print call. Where no printer is installed, or the print
' action is PrintToFile, the page is written as a PNG file (PrintFileName, or one in the temp folder) instead.
Imports System.ComponentModel
Imports System.Drawing.Printing
Imports System.IO

Namespace Microsoft.VisualBasic.PowerPacks.Printing

    Public Class PrintForm
        Inherits Component

        Public Enum PrintOption
            ClientAreaOnly
        End Enum

        Private settings As New PrinterSettings

        Public Property Form As Form
        Public Property PrintAction As PrintAction = PrintAction.PrintToPrinter
        Public Property PrintFileName As String

        Public Sub New(ByVal Container As IContainer)
            If Container IsNot Nothing Then Container.Add(Me)
        End Sub

        ''' <summary>The printer the pages go to. Setting Nothing keeps the current settings (the default printer).</summary>
        Public Property PrinterSettings As PrinterSettings
            Get
                Return settings
            End Get
            Set(ByVal value As PrinterSettings)
                If value IsNot Nothing Then settings = value
            End Set
        End Property

        Public Sub Print(ByVal printForm As Form, ByVal printFormOption As PrintOption)
            Using page As Bitmap = DrawClientArea(printForm)
                If PrintAction = PrintAction.PrintToFile OrElse Not settings.IsValid Then
                    SavePage(page, printForm)
                Else
                    PrintPage(page, printForm.Text)
                End If
            End Using
        End Sub

        Private Shared Function DrawClientArea(ByVal printForm As Form) As Bitmap
            Dim page As New Bitmap(Math.Max(printForm.ClientSize.Width, 1), Math.Max(printForm.ClientSize.Height, 1))
            DrawControl(printForm, page, Point.Empty)
            Return page
        End Function

        ''' <summary>
        ''' Mono's DrawToBitmap paints a control without its children, so each visible child is painted over its
        ''' parent in turn, back to front, at its place in the client area.
        ''' </summary>
        Private Shared Sub DrawControl(ByVal c As Control, ByVal page As Bitmap, ByVal at As Point)
            c.DrawToBitmap(page, New Rectangle(at, If(TypeOf c Is Form, c.ClientSize, c.Size)))
            If TypeOf c Is ListView AndAlso CType(c, ListView).View = View.Details Then DrawDetails(CType(c, ListView), page, at)
            For i As Integer = c.Controls.Count - 1 To 0 Step -1
                Dim child As Control = c.Controls(i)
                If child.Visible Then DrawControl(child, page, New Point(at.X + child.Left, at.Y + child.Top))
            Next
        End Sub

        ''' <summary>Mono's DrawToBitmap leaves out a ListView's rows too: a Details view is drawn as its column headers over one line per item.</summary>
        Private Shared Sub DrawDetails(ByVal list As ListView, ByVal page As Bitmap, ByVal at As Point)
            Using g As Graphics = Graphics.FromImage(page), back As New SolidBrush(list.BackColor), fore As New SolidBrush(list.ForeColor)
                g.SetClip(New Rectangle(at, list.Size))
                g.FillRectangle(back, New Rectangle(at, list.Size))
                Dim lineHeight As Integer = list.Font.Height + 4
                Dim y As Integer = at.Y + 2
                If list.HeaderStyle <> ColumnHeaderStyle.None Then
                    Dim x As Integer = at.X + 2
                    For Each column As ColumnHeader In list.Columns
                        g.FillRectangle(SystemBrushes.Control, x, y, column.Width, lineHeight)
                        g.DrawRectangle(SystemPens.ControlDark, x, y, column.Width - 1, lineHeight - 1)
                        g.DrawString(column.Text, list.Font, SystemBrushes.ControlText, New RectangleF(x + 3, y + 2, column.Width - 6, lineHeight - 2))
                        x += column.Width
                    Next
                    y += lineHeight
                End If
                For Each item As ListViewItem In list.Items
                    Dim x As Integer = at.X + 2
                    For i As Integer = 0 To Math.Min(list.Columns.Count, item.SubItems.Count) - 1
                        g.DrawString(item.SubItems(i).Text, list.Font, fore, New RectangleF(x + 3, y + 2, list.Columns(i).Width - 6, lineHeight - 2))
                        x += list.Columns(i).Width
                    Next
                    y += lineHeight
                Next
                g.DrawRectangle(SystemPens.ControlDark, at.X, at.Y, list.Width - 1, list.Height - 1)
            End Using
        End Sub

        Private Sub PrintPage(ByVal page As Bitmap, ByVal title As String)
            Using doc As New PrintDocument
                doc.PrinterSettings = settings
                doc.DocumentName = title
                AddHandler doc.PrintPage, Sub(sender As Object, e As PrintPageEventArgs)
                                              ' Scaled down to fit the margins, keeping its proportions.
                                              Dim area As Rectangle = e.MarginBounds
                                              Dim scale As Double = Math.Min(1.0, Math.Min(area.Width / page.Width, area.Height / page.Height))
                                              e.Graphics.DrawImage(page, area.Left, area.Top, CInt(page.Width * scale), CInt(page.Height * scale))
                                              e.HasMorePages = False
                                          End Sub
                doc.Print()
            End Using
        End Sub

        Private Sub SavePage(ByVal page As Bitmap, ByVal printForm As Form)
            Dim fileName As String = PrintFileName
            If String.IsNullOrEmpty(fileName) Then
                fileName = Path.Combine(Path.GetTempPath(), "PrintForm_" & printForm.Name & "_" & DateTime.Now.ToString("yyyyMMdd_HHmmss_fff") & ".png")
            End If
            page.Save(fileName, Imaging.ImageFormat.Png)
            Console.WriteLine("PrintForm: no printer, page written to " & fileName)
        End Sub

    End Class

End Namespace
