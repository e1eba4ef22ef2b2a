Option Strict Off
Option Explicit On

''' <summary>
''' Rod and rodless sizing through the program's own code, on the catalog shipped in Electric.4.12.2.mdb,
''' and the stored candidates that ElectricData brings back.
''' </summary>
Public Class SizingTests

    ''' <summary>
    ''' A plain new job, as a user sets it up: English units, horizontal, one move of the whole stroke in
    ''' 1 s (a third accelerating, a third at speed, a third decelerating) carrying a 10 lb load, and the
    ''' options and motors a new job starts with (ElMotors adds steppers, IMA and integrated motors to the
    ''' brushless default). No family is chosen yet.
    ''' </summary>
    Private Shared Sub PlainJob(ByVal Rod As Boolean, ByVal Stroke As Single)
        Dim Speed As Single
        InitializeGlobals()
        FromWhat = If(Rod, 1, 0)
        DefineUnits()
        InitializeER()
        Array.Clear(ER.Series, 0, ER.Series.Length)
        ER.Stroke = Stroke
        ER.Orientation = 1
        ER.MotorType(1) = 1
        ER.MotorType(3) = 1
        ER.MotorType(4) = 1

        NumberMotions = 0
        ReDim MD(0)
        MD(0).Distance = Stroke
        MD(0).NumberLoads = 0
        ReDim MD(0).LFD(0)
        MD(0).LFD(0).Initialize()
        MD(0).LFD(0).IsLoad = True
        MD(0).LFD(0).ActLoad = 10
        MD(0).LFD(0).PercentLoad = 100

        Speed = 1.5F * Stroke
        PD.Numpoints = 3
        PD.Timedata = New Single() {0, 1 / 3.0F, 2 / 3.0F, 1}
        PD.Velocitydata = New Single() {0, Speed, Speed, 0}
        PD.DistanceData = New Single() {0, Speed / 6, Speed / 2, Stroke}
        PD.WhatSeries = New Short() {0, 0, 0, 0}
        PD.SpeedFactor = New Single() {1, 1, 1, 1}
    End Sub

    Private Shared Function CountRows(ByVal Passed As Boolean) As Integer
        Dim Count As Integer
        Dim I As Integer
        For I = 0 To MatchedActuators
            If DD(I).Passed = Passed Then Count += 1
        Next I
        Return Count
    End Function

    <Fact>
    Public Sub RodSizing_RSA_ListsPassingAndFailedCandidates()
        Dim I As Short
        Dim ShortModel As Short = -1
        PlainJob(True, 6)
        ER.Series(0) = 1

        RodSizing()

        Assert.True(CountRows(True) > 0, "no RSA candidate passed")
        Assert.True(CountRows(False) > 0, "no RSA candidate failed")
        For I = 0 To MatchedActuators
            ' Each candidate carries its order code and price.
            Assert.StartsWith(Split(DD(I).Actuator)(0), DD(I).ConfigString)
            Assert.True(DD(I).Price > 0)
            If DD(I).Actuator.StartsWith("RSA12") Then ShortModel = I
        Next I
        Assert.True(ShortModel >= 0, "RSA12 was not sized")
        ' RSA12 strokes at most 4 in, so the 6 in job fails it on stroke.
        Dim Data As New ElectricData
        Data.FetchRod(DD(ShortModel).Match)
        Assert.False(SelectedRod.Passed)
        Assert.EndsWith("6 > 4", SelectedRod.StrokeLength)
        ' Why it failed lists the checks that failed (stroke, motor speed, screw speed) and the continuous-duty note,
        ' and no check that passed.
        Dim Why As New ElWhyFailed
        Why.Show()
        Dim Reasons() As String = Why.Reasons.Text.Split(New String() {vbCrLf}, StringSplitOptions.RemoveEmptyEntries)
        Why.Close()
        Assert.Equal(New String() {SelectedRod.StrokeLength, SelectedRod.MotorFailure, SelectedRod.ThrustFailure, SelectedRod.ContFailure}, Reasons)
    End Sub

    <Fact>
    Public Sub RodlessSizing_BC_ListsPassingAndFailedCandidates()
        Dim I As Short
        Dim FineScrew As Short = -1
        PlainJob(False, 12)
        ER.Series(0) = 1

        RodlessSizing()

        Assert.True(CountRows(True) > 0, "no BC candidate passed")
        Assert.True(CountRows(False) > 0, "no BC candidate failed")
        Dim Lowest As Single = Single.MaxValue
        For I = 0 To MatchedActuators
            ' Each candidate carries its order code and price; the lowest passing price is kept.
            Assert.StartsWith(Split(DD(I).Actuator)(0) & " " & DD(I).ScrewBelt & " SK12.000 ", DD(I).ConfigString)
            Assert.True(DD(I).Price > 0)
            If DD(I).Passed And DD(I).Price < Lowest Then Lowest = DD(I).Price
            If DD(I).ScrewBelt = "BN10" Then FineScrew = I
        Next I
        Assert.Equal(Lowest, ER.LowestPrice)
        Assert.True(FineScrew >= 0, "the 10 TPI ball screw was not sized")
        ' The move peaks at 18 in/s; a 10 TPI screw is rated 5 in/s (3000 rpm).
        Dim Data As New ElectricData
        Data.FetchSpecfic(DD(FineScrew).Match)
        Assert.False(SelectedEl.Passed)
        Assert.EndsWith("18.00 >5.00", SelectedEl.ThrustFailure)
    End Sub

    <Fact>
    Public Sub FetchSpecficAndFetchRod_BringBackEachStoredCandidate()
        Dim I As Short
        Dim Data As ElectricData
        PlainJob(False, 12)
        ER.Series(7) = 1
        RodlessSizing()
        Assert.True(MatchedActuators >= 0)
        For I = 0 To MatchedActuators
            SelectedEl = New ElSizedActuators
            ' A new ElectricData each time, as ElResult does after the sizing arrays were cut.
            Data = New ElectricData
            Data.FetchSpecfic(DD(I).Match)
            Assert.Equal(DD(I).ConfigString, Trim(SelectedEl.ConfigString))
            Assert.Equal(DD(I).Passed, SelectedEl.Passed)
            Assert.Equal(DD(I).Inertia, SelectedEl.InertiaMatch(2))
            Assert.Equal(DD(I).Torque, SelectedEl.TorqueMargin(0))
            Assert.Equal(12, SelectedEl.Frames.Length)
        Next I

        PlainJob(True, 6)
        ER.Series(4) = 1
        ER.NutChoices(0) = 1
        RodSizing()
        Assert.True(MatchedActuators >= 0)
        For I = 0 To MatchedActuators
            SelectedRod = New ElSizedRod
            Data = New ElectricData
            Data.FetchRod(DD(I).Match)
            Assert.Equal(DD(I).ConfigString, Trim(SelectedRod.ConfigString))
            Assert.Equal(DD(I).Passed, SelectedRod.Passed)
            Assert.Equal(DD(I).Inertia, SelectedRod.InertiaMatch(2))
            Assert.Equal(DD(I).Torque, SelectedRod.TorqueMargin(0))
        Next I
    End Sub

    <Fact>
    Public Sub RodSizing_ICR_HoldsTheRMSThrustToTheContinuousLine()
        ' ICR20's BN05 screw may carry 250 lb RMS below 2500 rpm (its CONTD row). The plain 10 lb job stays
        ' under that line; an axial push of 300 lb goes over it, though its RMS torque stays small.
        Dim Data As New ElectricData
        For Each Push As Single In New Single() {0, 300}
            PlainJob(True, 4)
            ER.Series(3) = 1
            If Push > 0 Then
                ' A force element beside the load, pushing along the rod.
                MD(0).NumberLoads = 1
                ReDim Preserve MD(0).LFD(1)
                MD(0).LFD(1).Initialize()
                MD(0).LFD(1).Force(0) = Push
            End If
            RodSizing()
            Dim Checked As Boolean = False
            For I As Short = 0 To MatchedActuators
                Data.FetchRod(DD(I).Match)
                If SelectedRod.ScrewNut = "BN05" Then
                    Assert.Equal(If(Push = 0, "Passed", "Failed") & " - Continuous Calc", SelectedRod.ContFailure)
                    Checked = True
                End If
            Next I
            Assert.True(Checked, "ICR20 BN05 was not sized")
        Next
    End Sub

    <Fact>
    Public Sub RodSizing_AForceHeldThroughADwellAddsNothingToTheEquivalentLoad()
        ' The plain move, then a 1 s dwell at the end of it: first holding nothing, then pressing 200 lb along
        ' the rod. The rod does not travel during the dwell, so the load it wears under stays the same.
        Dim Data As New ElectricData
        Dim Held As New List(Of Single)
        For Each Press As Single In New Single() {0, 200}
            PlainJob(True, 12)
            ER.Series(0) = 1
            NumberMotions = 1
            ReDim Preserve MD(1)
            MD(1).NumberLoads = 0
            ReDim MD(1).LFD(0)
            MD(1).LFD(0).Initialize()
            MD(1).LFD(0).Force(0) = Press
            PD.Numpoints = 4
            PD.Timedata = New Single() {0, 1 / 3.0F, 2 / 3.0F, 1, 2}
            PD.Velocitydata = New Single() {0, 18, 18, 0, 0}
            PD.DistanceData = New Single() {0, 3, 9, 12, 12}
            PD.WhatSeries = New Short() {0, 0, 0, 0, 1}
            PD.SpeedFactor = New Single() {1, 1, 1, 1, 1}
            RodSizing()
            Data.FetchRod(DD(0).Match)
            Held.Add(SelectedRod.EquivLoad)
        Next
        Assert.True(Held(0) > 0)
        Assert.Equal(Held(0), Held(1))
    End Sub

    <Fact>
    Public Sub RodSizing_GSA_ALoadFartherOutLoadsTheBearingsMore()
        ' The plain 10 lb load, first over the guide rods' end, then 6 in farther out along the stroke.
        Dim Data As New ElectricData
        Dim Reaction As New List(Of Single)
        For Each Out As Single In New Single() {0, 6}
            PlainJob(True, 12)
            ER.Series(1) = 1
            MD(0).LFD(0).COG(0) = Out
            RodSizing()
            Data.FetchRod(DD(0).Match)
            Assert.Equal("GSA", SelectedRod.Family)
            Reaction.Add(SelectedRod.MaxBearingReact(0))
        Next
        Assert.True(Reaction(1) > Reaction(0), Reaction(1) & " <= " & Reaction(0))
    End Sub

    <Fact>
    Public Sub RodlessSizing_FindsTheChosenActuatorAgainWhenItIsTheLastCandidate()
        ' A slow move (4.5 in/s), so even the last BC candidate passes.
        PlainJob(False, 3)
        ER.Series(0) = 1
        RodlessSizing()
        Assert.True(DD(MatchedActuators).Passed, "the last BC candidate failed")
        Dim Chosen As String = Trim(DD(MatchedActuators).ConfigString)
        ER.LatestAct = Chosen

        RodlessSizing()

        Assert.Equal(Chosen, Trim(ER.LatestAct))
    End Sub

End Class
