Option Strict Off
Option Explicit On

''' <summary>
''' A job entered in Metric units sizes like its English twin. The stroke, loads and their centres
''' of gravity stay in the user's units (mm, kg); the profile PD is held in inches, as AllAdvPrf
''' leaves it on closing and MotionData builds it. A rodless job takes the model type from the
''' units on ElRodlOp, so a metric one sizes the metric models.
''' </summary>
Public Class MetricTests

    ''' <summary>
    ''' 12 in (304.8 mm) in 1 s, a third each accelerating, at 18 in/s and decelerating, 10 lb
    ''' (4.536 kg) 2 in (50.8 mm) above the carrier. Returns the candidates as ElResult fetches them.
    ''' </summary>
    Private Shared Function Sized(ByVal Rod As Boolean, ByVal Metric As Boolean) As List(Of Object)
        Dim Result As New List(Of Object)
        Dim Data As New ElectricData
        InitializeGlobals()
        UserSettings.Units = If(Metric, "Metric", "English")
        FromWhat = If(Rod, 1, 0)
        DefineUnits()
        InitializeER()
        ER.Orientation = 1
        ER.Stroke = If(Metric, 304.8F, 12)
        ' The B(M)CS family (rod: RSA), as chosen on ElRodless or ElRod.
        Array.Clear(ER.Series, 0, ER.Series.Length)
        ER.Series(0) = 1
        NumberMotions = 0
        ReDim MD(0)
        MD(0).NumberLoads = 0
        ReDim MD(0).LFD(0)
        MD(0).LFD(0).Initialize()
        MD(0).LFD(0).IsLoad = True
        MD(0).LFD(0).ActLoad = If(Metric, 4.5359237F, 10)
        MD(0).LFD(0).COG(2) = If(Metric, 50.8F, 2)
        PD.Numpoints = 3
        PD.Timedata = New Single() {0, 1 / 3.0F, 2 / 3.0F, 1}
        PD.Velocitydata = New Single() {0, 18, 18, 0}
        PD.DistanceData = New Single() {0, 3, 9, 12}
        PD.WhatSeries = New Short() {0, 0, 0, 0}
        PD.SpeedFactor = New Single() {1, 1, 1, 1}
        If Rod Then
            RodSizing()
        Else
            Dim Options As New ElRodlOp
            Options.Show()
            Options.Close()
            RodlessSizing()
        End If
        For I As Short = 0 To MatchedActuators
            If Rod Then
                Data.FetchRod(DD(I).Match)
                Result.Add(SelectedRod)
            Else
                Data.FetchSpecfic(DD(I).Match)
                Result.Add(SelectedEl)
            End If
        Next
        Return Result
    End Function

    <Fact>
    Public Sub MetricJobPassesTheSameCandidatesAsItsEnglishTwin()
        For Each Rod As Boolean In {False, True}
            Dim English As List(Of Object) = Sized(Rod, False)
            Dim Metric As List(Of Object) = Sized(Rod, True)
            Assert.Contains(English, Function(c) c.Passed)
            Assert.Equal(English.Count, Metric.Count)
            For I As Integer = 0 To English.Count - 1
                Assert.Equal(English(I).Passed, Metric(I).Passed)
                If Not Rod Then
                    ' The metric model of each rodless candidate, its moments and forces in N m and N.
                    Assert.Equal("BM" & Mid(English(I).Actuator, 2), Metric(I).Actuator)
                    For K As Integer = 0 To 2
                        Assert.Equal(InLbtoNewtonM(English(I).MomentValues(K)), Metric(I).MomentValues(K), 3)
                        Assert.Equal(LbftoNewton(English(I).ForceValues(K)), Metric(I).ForceValues(K), 2)
                    Next
                End If
            Next
        Next
    End Sub

End Class
