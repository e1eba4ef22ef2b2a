' Stand-in for AxMSHierarchicalFlexGridLib.AxMSHFlexGrid, the Windows Forms wrapper of the
' Microsoft Hierarchical FlexGrid ActiveX control (MSHFLXGD.OCX), and the MSHierarchicalFlexGridLib
' alignment enum. There is no COM here and Mono's AxHost makes no window on Linux, so this is a
' plain control: a grid of Rows x Cols text cells that paints itself. Row and Col (0-based) pick
' the current cell, whose text is Text; ColWidth and RowHeight are in twips; the first FixedRows
' rows and FixedCols columns are drawn as headings.
Imports System.ComponentModel

Namespace MSHierarchicalFlexGridLib

    ''' <summary>Cell alignments: the value \ 3 is left, centre, right; the value Mod 3 is top, centre, bottom.</summary>
    Public Enum AlignmentSettings
        flexAlignCenterCenter = 4
    End Enum

End Namespace

Namespace AxMSHierarchicalFlexGridLib

    Public Class AxMSHFlexGrid
        Inherits Control
        Implements ISupportInitialize

        ''' <summary>
        ''' Twips become pixels at a fixed 15 per pixel, which matches only a 96 DPI screen. The
        ''' ActiveX grid converts by the screen's actual resolution.
        ''' </summary>
        Private Const TwipsPerPixel As Integer = 15
        Private Const DefaultColWidth As Integer = 960
        Private Const DefaultRowHeight As Integer = 240
        Private Const AlignLeftCenter As Short = 1

        Private ReadOnly cells As New List(Of List(Of String))
        Private ReadOnly widths As New List(Of Integer)
        Private ReadOnly heights As New List(Of Integer)
        Private ReadOnly alignments As New List(Of Short)
        Private columnCount As Integer
        Private currentRow As Integer
        Private currentCol As Integer
        Private fixedRowCount As Integer = 1
        Private fixedColCount As Integer = 1

        Public Sub New()
            BackColor = Color.White
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
            Cols = 2
            Rows = 2
        End Sub

        Public Property OcxState As AxHost.State

        ''' <summary>
        ''' DataSource is only stored: setting a recordset here fills no cells, unlike MSHFlexGrid,
        ''' which binds to it and shows its records.
        ''' </summary>
        Public Property DataSource As Object

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Public Property Rows As Integer
            Get
                Return cells.Count
            End Get
            Set(ByVal value As Integer)
                If value < 0 Then Throw New ArgumentOutOfRangeException("Rows")
                While cells.Count > value
                    cells.RemoveAt(cells.Count - 1)
                    heights.RemoveAt(heights.Count - 1)
                End While
                While cells.Count < value
                    Dim cellsOfRow As New List(Of String)
                    For c As Integer = 1 To columnCount
                        cellsOfRow.Add("")
                    Next
                    cells.Add(cellsOfRow)
                    heights.Add(DefaultRowHeight)
                End While
                Invalidate()
            End Set
        End Property

        Public Property Cols As Integer
            Get
                Return columnCount
            End Get
            Set(ByVal value As Integer)
                If value < 0 Then Throw New ArgumentOutOfRangeException("Cols")
                columnCount = value
                For Each cellsOfRow As List(Of String) In cells
                    While cellsOfRow.Count > value
                        cellsOfRow.RemoveAt(cellsOfRow.Count - 1)
                    End While
                    While cellsOfRow.Count < value
                        cellsOfRow.Add("")
                    End While
                Next
                While widths.Count > value
                    widths.RemoveAt(widths.Count - 1)
                    alignments.RemoveAt(alignments.Count - 1)
                End While
                While widths.Count < value
                    widths.Add(DefaultColWidth)
                    alignments.Add(AlignLeftCenter)
                End While
                Invalidate()
            End Set
        End Property

        Public Property FixedRows As Integer
            Get
                Return fixedRowCount
            End Get
            Set(ByVal value As Integer)
                fixedRowCount = value
                Invalidate()
            End Set
        End Property

        Public Property FixedCols As Integer
            Get
                Return fixedColCount
            End Get
            Set(ByVal value As Integer)
                fixedColCount = value
                Invalidate()
            End Set
        End Property

        Public Property Row As Integer
            Get
                Return currentRow
            End Get
            Set(ByVal value As Integer)
                If value < 0 OrElse value >= Rows Then Throw New ArgumentOutOfRangeException("Row", "Subscript out of range")
                currentRow = value
            End Set
        End Property

        Public Property Col As Integer
            Get
                Return currentCol
            End Get
            Set(ByVal value As Integer)
                If value < 0 OrElse value >= Cols Then Throw New ArgumentOutOfRangeException("Col", "Subscript out of range")
                currentCol = value
            End Set
        End Property

        ''' <summary>The text of the current cell (Row, Col).</summary>
        Public Shadows Property Text As String
            Get
                If currentRow >= Rows OrElse currentCol >= Cols Then Return ""
                Return cells(currentRow)(currentCol)
            End Get
            Set(ByVal value As String)
                If currentRow >= Rows OrElse currentCol >= Cols Then Throw New ArgumentOutOfRangeException("Text", "Subscript out of range")
                cells(currentRow)(currentCol) = If(value, "")
                Invalidate()
            End Set
        End Property

        ''' <summary>The width of column index, in twips.</summary>
        Public Property ColWidth(ByVal index As Integer) As Integer
            Get
                Return widths(index)
            End Get
            Set(ByVal value As Integer)
                widths(index) = value
                Invalidate()
            End Set
        End Property

        ''' <summary>The height of row index, in twips.</summary>
        Public Property RowHeight(ByVal index As Integer) As Integer
            Get
                Return heights(index)
            End Get
            Set(ByVal value As Integer)
                heights(index) = value
                Invalidate()
            End Set
        End Property

        Public Property ColAlignment(ByVal index As Integer) As Short
            Get
                Return alignments(index)
            End Get
            Set(ByVal value As Short)
                alignments(index) = value
                Invalidate()
            End Set
        End Property

        ''' <summary>Empties the text of every cell; the rows, columns and sizes stay.</summary>
        Public Sub Clear()
            For Each cellsOfRow As List(Of String) In cells
                For c As Integer = 0 To cellsOfRow.Count - 1
                    cellsOfRow(c) = ""
                Next
            Next
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g As Graphics = e.Graphics
            Using linePen As New Pen(Color.Gray), fixedBrush As New SolidBrush(SystemColors.Control), textBrush As New SolidBrush(ForeColor)
                Dim y As Integer = 0
                For r As Integer = 0 To Rows - 1
                    Dim h As Integer = heights(r) \ TwipsPerPixel
                    Dim x As Integer = 0
                    For c As Integer = 0 To Cols - 1
                        Dim w As Integer = widths(c) \ TwipsPerPixel
                        Dim cell As New Rectangle(x, y, w, h)
                        If r < fixedRowCount OrElse c < fixedColCount Then g.FillRectangle(fixedBrush, cell)
                        g.DrawRectangle(linePen, cell)
                        Using format As New StringFormat()
                            Dim a As Integer = alignments(c)
                            ' A value of 9 (flexAlignGeneral) is drawn as right-top here, since 9
                            ' \ 3 is capped at 2 and 9 Mod 3 is 0. MSHFlexGrid instead puts text
                            ' on the left and numbers on the right for that value.
                            format.Alignment = CType(Math.Min(2, a \ 3), StringAlignment)
                            format.LineAlignment = CType(a Mod 3, StringAlignment)
                            g.DrawString(cells(r)(c), Font, textBrush, New RectangleF(x + 2, y + 1, w - 4, h - 2), format)
                        End Using
                        x += w
                        ' Drawing stops at the control's edge and there are no scroll bars, so
                        ' rows and columns past it stay hidden, whereas MSHFlexGrid scrolls to
                        ' them.
                        If x > Width Then Exit For
                    Next
                    y += h
                    If y > Height Then Exit For
                Next
            End Using
        End Sub

    End Class

End Namespace
