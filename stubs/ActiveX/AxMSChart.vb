' Stand-in for AxMSChart20Lib.AxMSChart, the Windows Forms wrapper of the Microsoft Chart
' ActiveX control (MSCHRT20.OCX). There is no COM here and Mono's AxHost makes no window on
' Linux, so this is a plain control that draws the data it is given.
'
' Its data is a grid of rows and 1-based columns (series), as in the original:
' - ChartData takes a 2-D array. Leading columns that hold nothing are skipped; the next column
'   holds the row labels when it holds text (the forms leave column 0 empty and put a label in
'   column 1); each column after it is one series. Numbers given as text count as numbers, and
'   an empty cell is no point.
' - RowCount, ColumnCount, Row, Column, Data and RowLabel fill the same grid cell by cell.
' The chart type lived in the designer's OcxState, which cannot be read here, so it follows how
' the data came: given as ChartData it is drawn as an XY chart, where series 1 and 2 are the x
' and y of the first curve, series 3 and 4 the next, and so on (the curve is series 1, 3, 5...);
' given cell by cell it is drawn as bars, one group per row and one bar per column.
Imports System.ComponentModel
Imports System.Drawing.Drawing2D
Imports MSChart20Lib

Namespace AxMSChart20Lib

    Public Class _DMSChartEvents_MouseUpEvent
        Public button As Short
        Public shift As Short
        Public x As Integer
        Public y As Integer

        Public Sub New(ByVal button As Short, ByVal shift As Short, ByVal x As Integer, ByVal y As Integer)
            Me.button = button
            Me.shift = shift
            Me.x = x
            Me.y = y
        End Sub
    End Class

    Public Class _DMSChartEvents_PointSelectedEvent
        Public series As Short
        Public dataPoint As Short
        Public mouseFlags As Short
        Public cancel As Short

        Public Sub New(ByVal series As Short, ByVal dataPoint As Short, ByVal mouseFlags As Short, ByVal cancel As Short)
            Me.series = series
            Me.dataPoint = dataPoint
            Me.mouseFlags = mouseFlags
            Me.cancel = cancel
        End Sub
    End Class

    Public Class _DMSChartEvents_SeriesSelectedEvent
        Public series As Short
        Public mouseFlags As Short
        Public cancel As Short

        Public Sub New(ByVal series As Short, ByVal mouseFlags As Short, ByVal cancel As Short)
            Me.series = series
            Me.mouseFlags = mouseFlags
            Me.cancel = cancel
        End Sub
    End Class

    Public Class AxMSChart
        Inherits Control
        Implements ISupportInitialize

        ''' <summary>The part number SelectPart takes for a whole series.</summary>
        Private Const PartSeries As Short = 5

        Private Shared ReadOnly Palette As Color() = {Color.FromArgb(0, 0, 200), Color.FromArgb(200, 0, 0), Color.FromArgb(0, 150, 0), Color.DarkOrange, Color.DarkMagenta, Color.Teal}

        Private ReadOnly chartPlot As VcPlot
        ' cells(row, column) and labels(row), 1-based; index 0 is unused.
        Private cells(0, 0) As Object
        Private labels(0) As String
        Private rows As Short
        Private columns As Short
        Private currentRow As Short = 1
        Private currentColumn As Short = 1
        Private chartArray As Object
        Private xyChart As Boolean
        Private title As String = ""
        Private selectedSeries As Short
        ' Where each drawn XY series' points were painted: series number, then (row, point).
        Private ReadOnly painted As New Dictionary(Of Short, List(Of KeyValuePair(Of Short, PointF)))

        Public Event MouseUpEvent(ByVal sender As Object, ByVal e As _DMSChartEvents_MouseUpEvent)
        Public Event PointSelected(ByVal sender As Object, ByVal e As _DMSChartEvents_PointSelectedEvent)
        Public Event SeriesSelected(ByVal sender As Object, ByVal e As _DMSChartEvents_SeriesSelectedEvent)

        Public Sub New()
            chartPlot = New VcPlot(Me)
            BackColor = Color.White
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
        End Sub

        Public Property OcxState As AxHost.State

        ''' <summary>
        ''' DataSource is only stored and nothing here reads it, so it fills no rows or series.
        ''' MSChart instead binds to the data source and fills its grid from it.
        ''' </summary>
        Public Property DataSource As Object

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Public ReadOnly Property Plot As VcPlot
            Get
                Return chartPlot
            End Get
        End Property

        Public Property TitleText As String
            Get
                Return title
            End Get
            Set(ByVal value As String)
                title = If(value, "")
                Invalidate()
            End Set
        End Property

        Public Property ChartData As Object
            Get
                Return chartArray
            End Get
            Set(ByVal value As Object)
                Dim a As Array = TryCast(value, Array)
                If a Is Nothing OrElse a.Rank <> 2 Then Throw New ArgumentException("ChartData takes a two-dimensional array.")
                Dim r0 As Integer = a.GetLowerBound(0), r1 As Integer = a.GetUpperBound(0)
                Dim first As Integer = a.GetLowerBound(1), last As Integer = a.GetUpperBound(1)
                Dim labelColumn As Integer = Integer.MinValue
                While first <= last AndAlso ColumnHolds(a, first, False)
                    first += 1
                End While
                If first <= last AndAlso ColumnHolds(a, first, True) Then
                    labelColumn = first
                    first += 1
                End If
                ' Only a column of text becomes labels here. A first row of text stays a data row
                ' whose cells parse to no number and so give no points, whereas MSChart uses
                ' strings in the first row of ChartData as series labels.
                rows = CShort(r1 - r0 + 1)
                columns = CShort(Math.Max(0, last - first + 1))
                ReDim cells(rows, columns)
                ReDim labels(rows)
                For r As Integer = 1 To rows
                    If labelColumn <> Integer.MinValue Then labels(r) = CStr(If(a.GetValue(r0 + r - 1, labelColumn), ""))
                    For c As Integer = 1 To columns
                        cells(r, c) = a.GetValue(r0 + r - 1, first + c - 1)
                    Next
                Next
                chartArray = value
                xyChart = True
                Invalidate()
            End Set
        End Property

        ''' <summary>True when column c holds text (wantText) or holds nothing at all (not wantText).</summary>
        Private Shared Function ColumnHolds(ByVal a As Array, ByVal c As Integer, ByVal wantText As Boolean) As Boolean
            For r As Integer = a.GetLowerBound(0) To a.GetUpperBound(0)
                Dim v As Object = a.GetValue(r, c)
                If wantText Then
                    If TypeOf v Is String Then Return True
                ElseIf v IsNot Nothing AndAlso Not IsDBNull(v) AndAlso Not (TypeOf v Is String AndAlso CStr(v) = "") Then
                    Return False
                End If
            Next
            Return Not wantText
        End Function

        Public Property RowCount As Short
            Get
                Return rows
            End Get
            Set(ByVal value As Short)
                ResizeGrid(value, columns)
            End Set
        End Property

        Public Property ColumnCount As Short
            Get
                Return columns
            End Get
            Set(ByVal value As Short)
                ResizeGrid(rows, value)
            End Set
        End Property

        ''' <summary>The current row (1-based). The design-time grid size is lost with OcxState, so a row past the end adds rows.</summary>
        Public Property Row As Short
            Get
                Return currentRow
            End Get
            Set(ByVal value As Short)
                currentRow = value
                If value > rows Then ResizeGrid(value, columns)
            End Set
        End Property

        ''' <summary>The current column (1-based); a column past the end adds columns.</summary>
        Public Property Column As Short
            Get
                Return currentColumn
            End Get
            Set(ByVal value As Short)
                currentColumn = value
                If value > columns Then ResizeGrid(rows, value)
            End Set
        End Property

        ''' <summary>The value of the current cell. Setting it makes the chart a bar chart.</summary>
        Public Property Data As String
            Get
                If currentRow < 1 OrElse currentRow > rows OrElse currentColumn < 1 OrElse currentColumn > columns Then Return ""
                Return CStr(If(cells(currentRow, currentColumn), ""))
            End Get
            Set(ByVal value As String)
                If currentRow < 1 OrElse currentColumn < 1 Then Throw New ArgumentOutOfRangeException("Data", "No current cell.")
                cells(currentRow, currentColumn) = value
                xyChart = False
                Invalidate()
            End Set
        End Property

        Public Property RowLabel As String
            Get
                If currentRow < 1 OrElse currentRow > rows Then Return ""
                Return If(labels(currentRow), "")
            End Get
            Set(ByVal value As String)
                If currentRow < 1 Then Throw New ArgumentOutOfRangeException("RowLabel", "No current row.")
                labels(currentRow) = value
                Invalidate()
            End Set
        End Property

        ''' <summary>Selects a part of the chart; only a whole series (part 5) is shown as selected.</summary>
        Public Sub SelectPart(ByVal part As Short, ByVal index1 As Short, ByVal index2 As Short, ByVal index3 As Short, ByVal index4 As Short)
            selectedSeries = If(part = PartSeries, index1, 0S)
            Invalidate()
        End Sub

        Private Sub ResizeGrid(ByVal newRows As Short, ByVal newColumns As Short)
            If newRows < 0 OrElse newColumns < 0 Then Throw New ArgumentOutOfRangeException("newRows", "A count cannot be negative.")
            Dim newCells(newRows, newColumns) As Object
            Dim newLabels(newRows) As String
            For r As Integer = 1 To Math.Min(rows, newRows)
                newLabels(r) = labels(r)
                For c As Integer = 1 To Math.Min(columns, newColumns)
                    newCells(r, c) = cells(r, c)
                Next
            Next
            cells = newCells
            labels = newLabels
            rows = newRows
            columns = newColumns
            Invalidate()
        End Sub

        ''' <summary>The number in a cell, or Nothing for an empty or non-numeric cell.</summary>
        Private Function Value(ByVal r As Integer, ByVal c As Integer) As Double?
            Dim v As Object = cells(r, c)
            If v Is Nothing OrElse IsDBNull(v) Then Return Nothing
            If TypeOf v Is String Then
                Dim d As Double
                If Double.TryParse(CStr(v), Globalization.NumberStyles.Float, Globalization.CultureInfo.CurrentCulture, d) OrElse
                   Double.TryParse(CStr(v), Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, d) Then Return d
                Return Nothing
            End If
            Try
                Return Convert.ToDouble(v)
            Catch ex As Exception
                Return Nothing
            End Try
        End Function

        Private Function SeriesColour(ByVal series As Short, ByVal paletteIndex As Integer) As Color
            Return chartPlot.SeriesCollection(series).Pen.VtColor.ToColor(Palette(paletteIndex Mod Palette.Length))
        End Function

        ' ---- drawing ----

        Private Structure AxisScale
            Public Low As Double
            Public High As Double
            Public StepSize As Double

            Public Function Map(ByVal v As Double, ByVal fromPixel As Single, ByVal toPixel As Single) As Single
                Return CSng(fromPixel + (v - Low) / (High - Low) * (toPixel - fromPixel))
            End Function

            Public Function Label(ByVal v As Double) As String
                Dim decimals As Integer = Math.Max(0, CInt(-Math.Floor(Math.Log10(StepSize) + 0.000001)))
                Return v.ToString("F" & decimals)
            End Function
        End Structure

        ''' <summary>A rounded range over the data, or the axis' own bounds where Auto is off.</summary>
        Private Shared Function MakeScale(ByVal low As Double, ByVal high As Double, ByVal axis As VcAxis, ByVal pixels As Integer, ByVal withZero As Boolean) As AxisScale
            Dim vs As VcValueScale = axis.Scaling
            If low > high Then
                low = 0
                high = 1
            End If
            If withZero Then
                low = Math.Min(low, 0)
                high = Math.Max(high, 0)
            End If
            Dim fixedLow As Boolean = Not vs.Auto AndAlso vs.MinimumSet
            Dim fixedHigh As Boolean = Not vs.Auto AndAlso vs.MaximumSet
            If fixedLow Then low = vs.Minimum
            If fixedHigh Then high = vs.Maximum
            If high <= low Then
                If fixedHigh Then low = high - 1 Else high = low + If(low = 0, 1, Math.Abs(low))
            End If
            Dim rough As Double = (high - low) / Math.Max(2, pixels \ 45)
            Dim magnitude As Double = Math.Pow(10, Math.Floor(Math.Log10(rough)))
            Dim stepSize As Double = magnitude * 10
            For Each f As Double In {1, 2, 5}
                If magnitude * f >= rough Then
                    stepSize = magnitude * f
                    Exit For
                End If
            Next
            Dim s As New AxisScale With {.StepSize = stepSize}
            s.Low = If(fixedLow, low, Math.Floor(low / stepSize + 0.000001) * stepSize)
            s.High = If(fixedHigh, high, Math.Ceiling(high / stepSize - 0.000001) * stepSize)
            If s.High <= s.Low Then s.High = s.Low + stepSize
            Return s
        End Function

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g As Graphics = e.Graphics
            g.SmoothingMode = SmoothingMode.AntiAlias
            painted.Clear()
            Dim fontHeight As Integer = Font.Height
            Dim top As Integer = 6
            Using textBrush As New SolidBrush(ForeColor)
                If title <> "" Then
                    Using titleFont As New Font(Font.FontFamily, Font.Size + 2, FontStyle.Bold)
                        Dim w As Single = g.MeasureString(title, titleFont).Width
                        g.DrawString(title, titleFont, textBrush, (Width - w) / 2, top)
                        top += titleFont.Height + 4
                    End Using
                End If
                Dim xTitle As String = chartPlot.Axis(VtChAxisId.VtChAxisIdX).AxisTitle.Text
                Dim yTitle As String = chartPlot.Axis(VtChAxisId.VtChAxisIdY).AxisTitle.Text
                Dim bottom As Integer = Height - 6 - fontHeight - 4 - If(xTitle <> "", fontHeight + 2, 0)
                If bottom - top < 20 Then Return

                ' The values to scale: XY pairs, or bar cells.
                Dim xLow As Double = Double.MaxValue, xHigh As Double = Double.MinValue
                Dim yLow As Double = Double.MaxValue, yHigh As Double = Double.MinValue
                Dim curves As New List(Of Short)
                Dim barSeries As New List(Of Short)
                If xyChart Then
                    For s As Short = 1 To CShort(columns - 1) Step 2
                        If chartPlot.SeriesCollection(s).Position.Excluded Then Continue For
                        curves.Add(s)
                        For r As Integer = 1 To rows
                            Dim x As Double? = Value(r, s), y As Double? = Value(r, s + 1)
                            If x.HasValue AndAlso y.HasValue Then
                                xLow = Math.Min(xLow, x.Value) : xHigh = Math.Max(xHigh, x.Value)
                                yLow = Math.Min(yLow, y.Value) : yHigh = Math.Max(yHigh, y.Value)
                            End If
                        Next
                    Next
                Else
                    For c As Short = 1 To columns
                        If chartPlot.SeriesCollection(c).Position.Excluded Then Continue For
                        barSeries.Add(c)
                        For r As Integer = 1 To rows
                            Dim y As Double? = Value(r, c)
                            If y.HasValue Then
                                yLow = Math.Min(yLow, y.Value) : yHigh = Math.Max(yHigh, y.Value)
                            End If
                        Next
                    Next
                End If

                Dim yScale As AxisScale = MakeScale(yLow, yHigh, chartPlot.Axis(VtChAxisId.VtChAxisIdY), bottom - top, Not xyChart)
                Dim yLabelWidth As Single = 0
                Dim v As Double = yScale.Low
                While v <= yScale.High + yScale.StepSize / 1000
                    yLabelWidth = Math.Max(yLabelWidth, g.MeasureString(yScale.Label(v), Font).Width)
                    v += yScale.StepSize
                End While
                Dim left As Integer = 6 + If(yTitle <> "", fontHeight + 4, 0) + CInt(yLabelWidth) + 6
                Dim plotArea As New Rectangle(left, top + fontHeight \ 2, Math.Max(10, Width - left - 16), Math.Max(10, bottom - top - fontHeight \ 2))

                ' Grid lines and value axis.
                Using gridPen As New Pen(Color.Gainsboro), axisPen As New Pen(ForeColor)
                    v = yScale.Low
                    While v <= yScale.High + yScale.StepSize / 1000
                        Dim py As Single = yScale.Map(v, plotArea.Bottom, plotArea.Top)
                        g.DrawLine(gridPen, plotArea.Left, py, plotArea.Right, py)
                        Dim text As String = yScale.Label(v)
                        Dim size As SizeF = g.MeasureString(text, Font)
                        g.DrawString(text, Font, textBrush, plotArea.Left - 4 - size.Width, py - size.Height / 2)
                        v += yScale.StepSize
                    End While
                    g.DrawRectangle(axisPen, plotArea)
                End Using
                If yTitle <> "" Then
                    Dim state As GraphicsState = g.Save()
                    Dim size As SizeF = g.MeasureString(yTitle, Font)
                    g.TranslateTransform(6, plotArea.Top + (plotArea.Height + size.Width) / 2)
                    g.RotateTransform(-90)
                    g.DrawString(yTitle, Font, textBrush, 0, 0)
                    g.Restore(state)
                End If
                If xTitle <> "" Then
                    Dim size As SizeF = g.MeasureString(xTitle, Font)
                    g.DrawString(xTitle, Font, textBrush, plotArea.Left + (plotArea.Width - size.Width) / 2, plotArea.Bottom + fontHeight + 4)
                End If

                If xyChart Then
                    DrawCurves(g, textBrush, curves, plotArea, MakeScale(xLow, xHigh, chartPlot.Axis(VtChAxisId.VtChAxisIdX), plotArea.Width, False), yScale)
                Else
                    DrawBars(g, textBrush, barSeries, plotArea, yScale)
                End If
            End Using
        End Sub

        Private Sub DrawCurves(ByVal g As Graphics, ByVal textBrush As Brush, ByVal curves As List(Of Short), ByVal plotArea As Rectangle, ByVal xScale As AxisScale, ByVal yScale As AxisScale)
            Using gridPen As New Pen(Color.Gainsboro)
                Dim v As Double = xScale.Low
                While v <= xScale.High + xScale.StepSize / 1000
                    Dim px As Single = xScale.Map(v, plotArea.Left, plotArea.Right)
                    g.DrawLine(gridPen, px, plotArea.Top, px, plotArea.Bottom)
                    Dim text As String = xScale.Label(v)
                    g.DrawString(text, Font, textBrush, px - g.MeasureString(text, Font).Width / 2, plotArea.Bottom + 3)
                    v += xScale.StepSize
                End While
            End Using
            Dim clip As Region = g.Clip
            g.SetClip(Rectangle.Inflate(plotArea, 6, 6))
            For Each s As Short In curves
                Dim series As VcSeries = chartPlot.SeriesCollection(s)
                Dim colour As Color = SeriesColour(s, (s - 1) \ 2)
                Dim points As New List(Of KeyValuePair(Of Short, PointF))
                For r As Short = 1 To rows
                    Dim x As Double? = Value(r, s), y As Double? = Value(r, s + 1)
                    If x.HasValue AndAlso y.HasValue Then
                        points.Add(New KeyValuePair(Of Short, PointF)(r, New PointF(xScale.Map(x.Value, plotArea.Left, plotArea.Right), yScale.Map(y.Value, plotArea.Bottom, plotArea.Top))))
                    End If
                Next
                painted(s) = points
                If series.ShowLine AndAlso points.Count > 1 Then
                    Using linePen As New Pen(colour, If(s = selectedSeries, 3.5F, 2.0F))
                        g.DrawLines(linePen, points.ConvertAll(Function(p) p.Value).ToArray())
                    End Using
                End If
                Dim all As VcDataPoint = series.DataPoints(-1)
                If series.SeriesMarker.Show AndAlso (series.SeriesMarker.Auto OrElse all.Marker.Visible) Then
                    Dim auto As Boolean = series.SeriesMarker.Auto
                    Dim d As Single = If(auto, 5.0F, Math.Max(3.0F, all.Marker.Size / 10.0F))
                    Using markerBrush As New SolidBrush(If(auto, colour, all.Marker.Pen.VtColor.ToColor(colour)))
                        For Each p As KeyValuePair(Of Short, PointF) In points
                            Dim box As New RectangleF(p.Value.X - d / 2, p.Value.Y - d / 2, d, d)
                            If Not auto AndAlso all.Marker.Style = VtMarkerStyle.VtMarkerStyleCircle Then g.FillEllipse(markerBrush, box) Else g.FillRectangle(markerBrush, box)
                        Next
                    End Using
                End If
                If all.DataPointLabel.LocationType <> VtChLabelLocationType.VtChLabelLocationTypeNone Then
                    For Each p As KeyValuePair(Of Short, PointF) In points
                        Dim text As String = CStr(Value(p.Key, s + 1).Value)
                        g.DrawString(text, Font, textBrush, p.Value.X - g.MeasureString(text, Font).Width / 2, p.Value.Y - Font.Height - 2)
                    Next
                End If
            Next
            g.Clip = clip
        End Sub

        Private Sub DrawBars(ByVal g As Graphics, ByVal textBrush As Brush, ByVal barSeries As List(Of Short), ByVal plotArea As Rectangle, ByVal yScale As AxisScale)
            If rows < 1 Then Return
            Dim groupWidth As Single = CSng(plotArea.Width / rows)
            Dim barWidth As Single = groupWidth * 0.7F / Math.Max(1, barSeries.Count)
            Dim baseY As Single = yScale.Map(Math.Max(yScale.Low, Math.Min(0, yScale.High)), plotArea.Bottom, plotArea.Top)
            For r As Integer = 1 To rows
                Dim groupLeft As Single = plotArea.Left + (r - 1) * groupWidth + groupWidth * 0.15F
                For i As Integer = 0 To barSeries.Count - 1
                    Dim c As Short = barSeries(i)
                    Dim y As Double? = Value(r, c)
                    If Not y.HasValue Then Continue For
                    Dim py As Single = yScale.Map(Math.Max(yScale.Low, Math.Min(yScale.High, y.Value)), plotArea.Bottom, plotArea.Top)
                    Dim bar As New RectangleF(groupLeft + i * barWidth, Math.Min(py, baseY), barWidth, Math.Abs(baseY - py))
                    Using barBrush As New SolidBrush(SeriesColour(c, c - 1))
                        g.FillRectangle(barBrush, bar)
                    End Using
                    If chartPlot.SeriesCollection(c).DataPoints(-1).DataPointLabel.LocationType <> VtChLabelLocationType.VtChLabelLocationTypeNone Then
                        Dim text As String = CStr(y.Value)
                        g.DrawString(text, Font, textBrush, bar.Left + (bar.Width - g.MeasureString(text, Font).Width) / 2, bar.Top - Font.Height - 1)
                    End If
                Next
                Dim label As String = If(labels(r), "")
                g.DrawString(label, Font, textBrush, plotArea.Left + (r - 0.5F) * groupWidth - g.MeasureString(label, Font).Width / 2, plotArea.Bottom + 3)
            Next
        End Sub

        ' ---- mouse ----

        ''' <summary>
        ''' A left press on a curve (its line or a point) selects that series and raises
        ''' SeriesSelected; a press on a point of the series already selected raises PointSelected.
        ''' Elsewhere it clears the selection.
        ''' </summary>
        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            ' A right or middle press, or any press on a bar chart, raises neither SeriesSelected
            ' nor PointSelected in this stub. MSChart raises these events for series and points of
            ' its other chart types too.
            If e.Button <> MouseButtons.Left OrElse Not xyChart Then Return
            Dim hitSeries As Short = 0, hitRow As Short = 0
            Dim best As Single = 6
            For Each entry As KeyValuePair(Of Short, List(Of KeyValuePair(Of Short, PointF))) In painted
                For Each p As KeyValuePair(Of Short, PointF) In entry.Value
                    Dim d As Single = Distance(e.Location, p.Value, p.Value)
                    If d < best OrElse (d = best AndAlso entry.Key = selectedSeries) Then
                        best = d
                        hitSeries = entry.Key
                        hitRow = p.Key
                    End If
                Next
            Next
            If hitSeries = 0 Then
                best = 5
                For Each entry As KeyValuePair(Of Short, List(Of KeyValuePair(Of Short, PointF))) In painted
                    If Not chartPlot.SeriesCollection(entry.Key).ShowLine Then Continue For
                    For i As Integer = 1 To entry.Value.Count - 1
                        Dim d As Single = Distance(e.Location, entry.Value(i - 1).Value, entry.Value(i).Value)
                        If d < best OrElse (d = best AndAlso entry.Key = selectedSeries) Then
                            best = d
                            hitSeries = entry.Key
                        End If
                    Next
                Next
            End If
            If hitSeries = 0 Then
                selectedSeries = 0
                Invalidate()
            ElseIf hitRow > 0 AndAlso hitSeries = selectedSeries Then
                RaiseEvent PointSelected(Me, New _DMSChartEvents_PointSelectedEvent(hitSeries, hitRow, 0, 0))
            Else
                ' The series is selected before SeriesSelected is raised, and cancel is never read
                ' back, so a handler cannot stop the selection as it can in MSChart. mouseFlags is
                ' sent as 0 here even while Shift or Ctrl is held.
                selectedSeries = hitSeries
                Invalidate()
                RaiseEvent SeriesSelected(Me, New _DMSChartEvents_SeriesSelectedEvent(hitSeries, 0, 0))
            End If
        End Sub

        ''' <summary>The distance from p to the segment a-b.</summary>
        Private Shared Function Distance(ByVal p As Point, ByVal a As PointF, ByVal b As PointF) As Single
            Dim dx As Single = b.X - a.X, dy As Single = b.Y - a.Y
            Dim t As Single = 0
            If dx <> 0 OrElse dy <> 0 Then t = Math.Max(0, Math.Min(1, ((p.X - a.X) * dx + (p.Y - a.Y) * dy) / (dx * dx + dy * dy)))
            Dim cx As Single = a.X + t * dx - p.X, cy As Single = a.Y + t * dy - p.Y
            Return CSng(Math.Sqrt(cx * cx + cy * cy))
        End Function

        ''' <summary>Raises MouseUpEvent with the button (1 left, 2 right, 4 middle), the shift state (1 Shift, 2 Ctrl, 4 Alt) and the point in pixels.</summary>
        Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            Dim button As Short = 0
            If e.Button = MouseButtons.Left Then button = 1
            If e.Button = MouseButtons.Right Then button = 2
            If e.Button = MouseButtons.Middle Then button = 4
            Dim shift As Short = 0
            If (ModifierKeys And Keys.Shift) = Keys.Shift Then shift = shift Or 1S
            If (ModifierKeys And Keys.Control) = Keys.Control Then shift = shift Or 2S
            If (ModifierKeys And Keys.Alt) = Keys.Alt Then shift = shift Or 4S
            RaiseEvent MouseUpEvent(Me, New _DMSChartEvents_MouseUpEvent(button, shift, e.X, e.Y))
        End Sub

    End Class

End Namespace
