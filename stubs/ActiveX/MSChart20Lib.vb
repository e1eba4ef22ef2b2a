' Stand-in for the MSChart20Lib object model of the Microsoft Chart control (MSCHRT20.OCX),
' which cannot be had here. Only the parts the program's forms use: Plot, Axis (title, value
' scale), the series collection (pen colour, line, markers, exclusion, data point labels) and
' the enums they name. Every change repaints the chart that owns the part.
Namespace MSChart20Lib

    Public Enum VtChAxisId
        VtChAxisIdX = 0
        VtChAxisIdY = 1
    End Enum

    Public Enum VtChLabelLocationType
        VtChLabelLocationTypeNone = 0
        VtChLabelLocationTypeAbovePoint = 2
    End Enum

    Public Enum VtMarkerStyle
        VtMarkerStyleSquare = 0
        VtMarkerStyleCircle = 1
    End Enum

    ''' <summary>A part of a chart; a change to it repaints the chart.</summary>
    Public MustInherit Class VcPart
        Private ReadOnly owner As System.Windows.Forms.Control

        Protected Sub New(ByVal owner As System.Windows.Forms.Control)
            Me.owner = owner
        End Sub

        Protected ReadOnly Property Chart As System.Windows.Forms.Control
            Get
                Return owner
            End Get
        End Property

        Protected Sub Changed()
            If owner IsNot Nothing Then owner.Invalidate()
        End Sub
    End Class

    Public Interface IVcValueScale
        Property Auto As Boolean
        Property Minimum As Double
        Property Maximum As Double
    End Interface

    ''' <summary>
    ''' The value range of an axis. Auto takes it from the data; setting Minimum or Maximum turns
    ''' Auto off, and the bound not set stays automatic.
    ''' </summary>
    Public Class VcValueScale
        Inherits VcPart
        Implements IVcValueScale

        Private autoScale As Boolean = True
        Private min As Double
        Private max As Double
        Friend MinimumSet As Boolean
        Friend MaximumSet As Boolean

        Friend Sub New(ByVal owner As System.Windows.Forms.Control)
            MyBase.New(owner)
        End Sub

        Public Property Auto As Boolean Implements IVcValueScale.Auto
            Get
                Return autoScale
            End Get
            Set(ByVal value As Boolean)
                autoScale = value
                If value Then
                    MinimumSet = False
                    MaximumSet = False
                End If
                Changed()
            End Set
        End Property

        Public Property Minimum As Double Implements IVcValueScale.Minimum
            Get
                Return min
            End Get
            Set(ByVal value As Double)
                min = value
                MinimumSet = True
                autoScale = False
                Changed()
            End Set
        End Property

        Public Property Maximum As Double Implements IVcValueScale.Maximum
            Get
                Return max
            End Get
            Set(ByVal value As Double)
                max = value
                MaximumSet = True
                autoScale = False
                Changed()
            End Set
        End Property
    End Class

    Public Class VcAxisTitle
        Inherits VcPart
        Private titleText As String = ""

        Friend Sub New(ByVal owner As System.Windows.Forms.Control)
            MyBase.New(owner)
        End Sub

        Public Property Text As String
            Get
                Return titleText
            End Get
            Set(ByVal value As String)
                titleText = If(value, "")
                Changed()
            End Set
        End Property

        ''' <summary>The same text as Text.</summary>
        Public Property _Text As String
            Get
                Return Text
            End Get
            Set(ByVal value As String)
                Text = value
            End Set
        End Property
    End Class

    Public Class VcAxis
        Inherits VcPart
        Private ReadOnly title As VcAxisTitle
        Private ReadOnly scale As VcValueScale

        Friend Sub New(ByVal owner As System.Windows.Forms.Control)
            MyBase.New(owner)
            title = New VcAxisTitle(owner)
            scale = New VcValueScale(owner)
        End Sub

        Public ReadOnly Property AxisTitle As VcAxisTitle
            Get
                Return title
            End Get
        End Property

        Public ReadOnly Property ValueScale As IVcValueScale
            Get
                Return scale
            End Get
        End Property

        Friend ReadOnly Property Scaling As VcValueScale
            Get
                Return scale
            End Get
        End Property
    End Class

    ''' <summary>A colour part. Until one component is set, the chart picks the colour.</summary>
    Public Class VcColor
        Inherits VcPart
        Private r As Integer = -1
        Private g As Integer = -1
        Private b As Integer = -1

        Friend Sub New(ByVal owner As System.Windows.Forms.Control)
            MyBase.New(owner)
        End Sub

        Public Sub [Set](ByVal red As Short, ByVal green As Short, ByVal blue As Short)
            r = red
            g = green
            b = blue
            Changed()
        End Sub

        Public Property Red As Short
            Get
                Return CShort(Math.Max(r, 0))
            End Get
            Set(ByVal value As Short)
                r = value
                Changed()
            End Set
        End Property

        Public Property Green As Short
            Get
                Return CShort(Math.Max(g, 0))
            End Get
            Set(ByVal value As Short)
                g = value
                Changed()
            End Set
        End Property

        Public Property Blue As Short
            Get
                Return CShort(Math.Max(b, 0))
            End Get
            Set(ByVal value As Short)
                b = value
                Changed()
            End Set
        End Property

        Friend Function ToColor(ByVal fallback As Color) As Color
            If r < 0 AndAlso g < 0 AndAlso b < 0 Then Return fallback
            Return Color.FromArgb(Math.Min(Red, 255S), Math.Min(Green, 255S), Math.Min(Blue, 255S))
        End Function
    End Class

    Public Class VcPen
        Inherits VcPart
        Private ReadOnly colour As VcColor

        Friend Sub New(ByVal owner As System.Windows.Forms.Control)
            MyBase.New(owner)
            colour = New VcColor(owner)
        End Sub

        Public ReadOnly Property VtColor As VcColor
            Get
                Return colour
            End Get
        End Property
    End Class

    Public Class VcSeriesMarker
        Inherits VcPart
        Private showIt As Boolean = True
        Private autoIt As Boolean = True

        Friend Sub New(ByVal owner As System.Windows.Forms.Control)
            MyBase.New(owner)
        End Sub

        Public Property Show As Boolean
            Get
                Return showIt
            End Get
            Set(ByVal value As Boolean)
                showIt = value
                Changed()
            End Set
        End Property

        ''' <summary>True: a small marker in the series colour; False: the data points' Marker.</summary>
        Public Property Auto As Boolean
            Get
                Return autoIt
            End Get
            Set(ByVal value As Boolean)
                autoIt = value
                Changed()
            End Set
        End Property
    End Class

    Public Class VcSeriesPosition
        Inherits VcPart
        Private isExcluded As Boolean

        Friend Sub New(ByVal owner As System.Windows.Forms.Control)
            MyBase.New(owner)
        End Sub

        ''' <summary>An excluded series is neither drawn nor counted in the scales.</summary>
        Public Property Excluded As Boolean
            Get
                Return isExcluded
            End Get
            Set(ByVal value As Boolean)
                isExcluded = value
                Changed()
            End Set
        End Property
    End Class

    Public Class VcDataPointLabel
        Inherits VcPart
        Private location As VtChLabelLocationType = VtChLabelLocationType.VtChLabelLocationTypeNone

        Friend Sub New(ByVal owner As System.Windows.Forms.Control)
            MyBase.New(owner)
        End Sub

        ''' <summary>Any location but None writes each point's value above it.</summary>
        Public Property LocationType As VtChLabelLocationType
            Get
                Return location
            End Get
            Set(ByVal value As VtChLabelLocationType)
                location = value
                Changed()
            End Set
        End Property
    End Class

    Public Class VcMarker
        Inherits VcPart
        Private isVisible As Boolean
        Private markerSize As Short = 90
        Private markerStyle As VtMarkerStyle = VtMarkerStyle.VtMarkerStyleSquare
        Private ReadOnly markerPen As VcPen

        Friend Sub New(ByVal owner As System.Windows.Forms.Control)
            MyBase.New(owner)
            markerPen = New VcPen(owner)
        End Sub

        Public Property Visible As Boolean
            Get
                Return isVisible
            End Get
            Set(ByVal value As Boolean)
                isVisible = value
                Changed()
            End Set
        End Property

        ''' <summary>In twips.</summary>
        Public Property Size As Short
            Get
                Return markerSize
            End Get
            Set(ByVal value As Short)
                markerSize = value
                Changed()
            End Set
        End Property

        Public Property Style As VtMarkerStyle
            Get
                Return markerStyle
            End Get
            Set(ByVal value As VtMarkerStyle)
                markerStyle = value
                Changed()
            End Set
        End Property

        Public ReadOnly Property Pen As VcPen
            Get
                Return markerPen
            End Get
        End Property
    End Class

    ''' <summary>The look of a series' data points (index -1 of DataPoints: all of them).</summary>
    Public Class VcDataPoint
        Inherits VcPart
        Private ReadOnly label As VcDataPointLabel
        Private ReadOnly pointMarker As VcMarker

        Friend Sub New(ByVal owner As System.Windows.Forms.Control)
            MyBase.New(owner)
            label = New VcDataPointLabel(owner)
            pointMarker = New VcMarker(owner)
        End Sub

        Public ReadOnly Property DataPointLabel As VcDataPointLabel
            Get
                Return label
            End Get
        End Property

        Public ReadOnly Property Marker As VcMarker
            Get
                Return pointMarker
            End Get
        End Property
    End Class

    Public Class VcDataPoints
        Inherits VcPart
        Private ReadOnly allPoints As VcDataPoint

        Friend Sub New(ByVal owner As System.Windows.Forms.Control)
            MyBase.New(owner)
            allPoints = New VcDataPoint(owner)
        End Sub

        ''' <summary>The forms only ask for index -1, all the points of the series.</summary>
        Default Public ReadOnly Property Item(ByVal index As Short) As VcDataPoint
            Get
                ' Any index gives the one shared all-points object here, whereas MSChart's
                ' DataPoints(-1) means all points and a positive index selects a single point.
                ' Setting one point's look in this stub therefore changes every point of the
                ' series.
                Return allPoints
            End Get
        End Property
    End Class

    Public Class VcSeries
        Inherits VcPart
        Private drawLine As Boolean = True
        Private ReadOnly marker As VcSeriesMarker
        Private ReadOnly seriesPosition As VcSeriesPosition
        Private ReadOnly seriesPen As VcPen
        Private ReadOnly points As VcDataPoints

        Friend Sub New(ByVal owner As System.Windows.Forms.Control)
            MyBase.New(owner)
            marker = New VcSeriesMarker(owner)
            seriesPosition = New VcSeriesPosition(owner)
            seriesPen = New VcPen(owner)
            points = New VcDataPoints(owner)
        End Sub

        Public Property ShowLine As Boolean
            Get
                Return drawLine
            End Get
            Set(ByVal value As Boolean)
                drawLine = value
                Changed()
            End Set
        End Property

        Public ReadOnly Property SeriesMarker As VcSeriesMarker
            Get
                Return marker
            End Get
        End Property

        Public ReadOnly Property Position As VcSeriesPosition
            Get
                Return seriesPosition
            End Get
        End Property

        Public ReadOnly Property Pen As VcPen
            Get
                Return seriesPen
            End Get
        End Property

        Public ReadOnly Property DataPoints As VcDataPoints
            Get
                Return points
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Series by their 1-based number (a column of the chart's data grid). A series keeps its
    ''' settings when new data is given, as the forms set them before ChartData.
    ''' </summary>
    Public Class VcSeriesCollection
        Inherits VcPart
        Private ReadOnly items As New Dictionary(Of Short, VcSeries)

        Friend Sub New(ByVal owner As System.Windows.Forms.Control)
            MyBase.New(owner)
        End Sub

        Default Public ReadOnly Property Item(ByVal index As Short) As VcSeries
            Get
                Dim s As VcSeries = Nothing
                If Not items.TryGetValue(index, s) Then
                    s = New VcSeries(Chart)
                    items(index) = s
                End If
                Return s
            End Get
        End Property
    End Class

    Public Class VcPlot
        Inherits VcPart
        Private uniform As Boolean
        Private ReadOnly axes As New Dictionary(Of VtChAxisId, VcAxis)
        Private ReadOnly series As VcSeriesCollection

        Friend Sub New(ByVal owner As System.Windows.Forms.Control)
            MyBase.New(owner)
            series = New VcSeriesCollection(owner)
        End Sub

        ''' <summary>Kept only: the charts here always scale their axes apart.</summary>
        Public Property UniformAxis As Boolean
            Get
                Return uniform
            End Get
            Set(ByVal value As Boolean)
                uniform = value
            End Set
        End Property

        Public ReadOnly Property Axis(ByVal axisId As VtChAxisId, Optional ByVal index As Object = Nothing) As VcAxis
            Get
                Dim a As VcAxis = Nothing
                If Not axes.TryGetValue(axisId, a) Then
                    a = New VcAxis(Chart)
                    axes(axisId) = a
                End If
                Return a
            End Get
        End Property

        Public ReadOnly Property SeriesCollection As VcSeriesCollection
            Get
                Return series
            End Get
        End Property
    End Class

End Namespace
