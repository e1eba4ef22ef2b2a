Option Strict Off
Option Explicit On

''' <summary>
''' A job entered in Metric units sizes like its English twin. The stroke and loads stay in the
''' user's units (mm, kg); the profile PD is held in inches, as AllAdvPrf leaves it on closing and
''' MotionData builds it.
''' </summary>
Public Class MetricTests

    ''' <summary>12 in (304.8 mm) in 1 s, a third each accelerating, at 18 in/s and decelerating, 10 lb (4.536 kg).</summary>
    Private Shared Function Passes(ByVal Rod As Boolean, ByVal Metric As Boolean) As List(Of Boolean)
        Dim Result As New List(Of Boolean)
        InitializeGlobals()
        UserSettings.Units = If(Metric, "Metric", "English")
        FromWhat = If(Rod, 1, 0)
        DefineUnits()
        InitializeER()
        ER.Orientation = 1
        ER.Stroke = If(Metric, 304.8F, 12)
        ER.Series(0) = 1
        NumberMotions = 0
        ReDim MD(0)
        MD(0).NumberLoads = 0
        ReDim MD(0).LFD(0)
        MD(0).LFD(0).Initialize()
        MD(0).LFD(0).IsLoad = True
        MD(0).LFD(0).ActLoad = If(Metric, 4.5359237F, 10)
        PD.Numpoints = 3
        PD.Timedata = New Single() {0, 1 / 3.0F, 2 / 3.0F, 1}
        PD.Velocitydata = New Single() {0, 18, 18, 0}
        PD.DistanceData = New Single() {0, 3, 9, 12}
        PD.WhatSeries = New Short() {0, 0, 0, 0}
        PD.SpeedFactor = New Single() {1, 1, 1, 1}
        If Rod Then RodSizing() Else RodlessSizing()
        For I As Short = 0 To MatchedActuators
            Result.Add(DD(I).Failed)
        Next
        Return Result
    End Function

    <Fact>
    Public Sub MetricJobPassesTheSameCandidatesAsItsEnglishTwin()
        For Each Rod As Boolean In {False, True}
            Dim English As List(Of Boolean) = Passes(Rod, False)
            Assert.Contains(True, English)
            Assert.Equal(English, Passes(Rod, True))
        Next
    End Sub

End Class
