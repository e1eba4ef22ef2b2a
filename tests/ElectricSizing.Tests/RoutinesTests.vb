Option Strict Off
Option Explicit On

''' <summary>
''' The sizing's order code, price, moment and motor checks (QueryPrice, GetConfigurator,
''' SwitchString, MomentActuator, CheckMotor) through RodlessSizing. Each job is one 24 in/s move
''' of 12 in with 3 in of accel and decel, in English units.
''' </summary>
Public Class RoutinesTests

    ''' <summary>
    ''' Shared across the class's tests, so InitializeGlobals runs only for the first job; later
    ''' jobs keep those globals and NewJob resets just the units, ER, motion and profile.
    ''' </summary>
    Private Shared Started As Boolean

    ''' <summary>
    ''' Builds a rodless job (FromWhat 0) with series 0 to 7 switched on and one load of Load lb
    ''' whose centre of gravity sits HeightZ in above the carrier. The profile reaches 24 in/s in
    ''' 0.25 s, so it accelerates at 24 / 0.25 = 96 in/s^2.
    ''' </summary>
    Private Sub NewJob(ByVal Load As Single, ByVal HeightZ As Single)
        If Not Started Then
            InitializeGlobals()
            Started = True
        End If
        UserSettings.Units = "English"
        DefineUnits()
        FromWhat = 0
        InitializeER()
        ER.Orientation = 1
        ER.Stroke = 24
        For i As Short = 0 To 7
            ER.Series(i) = 1
        Next
        ER.Style(1) = 1
        NumberMotions = 0
        ReDim MD(0)
        MD(0).NumberLoads = 0
        ReDim MD(0).LFD(0)
        MD(0).LFD(0).Initialize()
        MD(0).LFD(0).IsLoad = True
        MD(0).LFD(0).ActLoad = Load
        MD(0).LFD(0).COG(2) = HeightZ
        PD.Numpoints = 3
        PD.Timedata = New Single() {0, 0.25, 0.75, 1.0}
        PD.Velocitydata = New Single() {0, 24, 24, 0}
        PD.DistanceData = New Single() {0, 3, 12, 3}
        PD.WhatSeries = New Short() {0, 0, 0, 0}
        PD.SpeedFactor = New Single() {1, 1, 1, 1}
    End Sub

    ''' <summary>The stored rodless candidates, as ElResult and ElWhyFailed fetch them.</summary>
    Private Function Stored() As List(Of ElectricStructures.ElSizedActuators)
        ' FetchSpecfic leaves each candidate in the global SelectedEl, so the list is filled from
        ' that global after every fetch; MatchedActuators is the last index, not a count.
        Dim Data As New ElectricData
        Dim Result As New List(Of ElectricStructures.ElSizedActuators)
        For i As Short = 0 To MatchedActuators
            Data.FetchSpecfic(DD(i).Match)
            Result.Add(SelectedEl)
        Next
        Return Result
    End Function

    ''' <summary>
    ''' Returns the first PRD price whose option code and actuator key both match, or -1 when no row
    ''' matches, which the positive-price assertion then catches.
    ''' </summary>
    Private Function PriceOf(ByVal Code As String, ByVal Key As String) As Single
        For i As Short = 0 To NoPRD
            If PRD(i).Option_Renamed = Code And PRD(i).Actuator = Key Then Return PRD(i).Price
        Next
        Return -1
    End Function

    <Fact>
    Public Sub StrokeIsPricedPerInch()
        NewJob(20, 2)
        ER.Stroke = 12
        RodlessSizing()
        Dim Short12 As Single = DD(0).Price
        Dim Code12 As String = DD(0).ConfigString
        NewJob(20, 2)
        RodlessSizing()

        ' The stroke price is keyed by the first word of the actuator name joined to its screw or
        ' belt code.
        Dim PerInch As Single = PriceOf("SK", Split(DD(0).Actuator)(0) & DD(0).ScrewBelt)
        Assert.True(PerInch > 0)
        Assert.Equal(Replace(Code12, "SK12.000", "SK24.000"), DD(0).ConfigString)
        ' The 24 in job must cost the 12 in job plus 12 extra inches at the per-inch price.
        Assert.Equal(Short12 + 12 * PerInch, DD(0).Price, 2)
    End Sub

    <Fact>
    Public Sub SwitchesJoinTheOrderCodeAndThePrice()
        NewJob(20, 2)
        RodlessSizing()
        Call New ElectricData().FetchSpecfic(DD(0).Match)
        ' GetConfigurator also sets ER.TotalPrice, so this call gives the price without switches
        ' that the later call is compared against.
        Dim Without As String = GetConfigurator()
        Dim PriceWithout As Single = ER.TotalPrice

        ' One entry in SD with NumberSwitches 0 is one switch; the configurator must add "SW2Q "
        ' once and its ANY price once.
        ER.NumberSwitches = 0
        ReDim ER.SD(0)
        ER.SD(0).Switches = 1
        ER.SD(0).Lead = 2
        Dim WithSwitch As String = GetConfigurator()

        Assert.Contains("SW2Q ", WithSwitch)
        Assert.Equal(Without, WithSwitch.Replace("SW2Q ", ""))
        Assert.Equal(PriceWithout + PriceOf("SW2Q", "ANY"), ER.TotalPrice, 2)
    End Sub

    <Fact>
    Public Sub HeavyOffsetLoadFailsOnPitchMomentAndLoadFactor()
        NewJob(300, 6)
        RodlessSizing()

        Dim Candidates = Stored()
        For Each Candidate In Candidates
            With Candidate
                ' The carrier pitches under the inertia of 300 lb at 96 in/s^2, 6 in above it.
                Assert.Equal(300 / 386.0 * 96 * 6, .MomentValues(1), 0)
                If .MomentValues(1) > .ActuatorValues(1) Then
                    Assert.False(.Passed)
                    Assert.StartsWith("Failed. Moment Y", .Moment(1))
                End If
                ' The load factor sums five ratios: the three moments and two of the forces, each
                ' over its rating in ActuatorValues 0 to 4.
                Dim Sum As Single = .MomentValues(0) / .ActuatorValues(0) + .MomentValues(1) / .ActuatorValues(1) + .MomentValues(2) / .ActuatorValues(2) + .ForceValues(1) / .ActuatorValues(3) + .ForceValues(2) / .ActuatorValues(4)
                Assert.Equal(Sum > .LoadFactor, .LoadFactorMessage.StartsWith("Failed. Load Factor"))
            End With
        Next
        Assert.Contains(Candidates, Function(c) c.Moment(1).StartsWith("Failed"))
    End Sub

    <Fact>
    Public Sub GuidedLoadPutsNoPitchMomentOnTheCarrier()
        NewJob(300, 6)
        ' The load is marked as supported on the second axis, so no pitch moment reaches the
        ' carrier.
        MD(0).LFD(0).Supported(1) = 1
        RodlessSizing()

        Dim Candidates = Stored()
        Assert.NotEmpty(Candidates)
        For Each Candidate In Candidates
            Assert.Equal(0, Candidate.MomentValues(1))
            Assert.False(Candidate.Moment(1).StartsWith("Failed"))
        Next
    End Sub

    <Fact>
    Public Sub SteppersTooSlowForTheMoveFailOnTheMotor()
        NewJob(20, 2)
        ' Only the motor types change; candidates whose motor cannot reach the move's speed must
        ' then fail.
        ER.MotorType(0) = 0
        ER.MotorType(1) = 1
        RodlessSizing()

        Dim TooSlow = Stored().FindAll(Function(c) c.MotorFailure.StartsWith("Failed. Speed required"))
        Assert.NotEmpty(TooSlow)
        For Each Candidate In TooSlow
            Assert.False(Candidate.Passed)
        Next
    End Sub

    <Fact>
    Public Sub TorqueMarginBelowTheChosenOneFails()
        NewJob(20, 2)
        ' A required margin of 1000 is above every candidate's, so all fail; those already failing
        ' on the motor are left out of the margin check below.
        ER.TorqueMargins(0) = 1000
        RodlessSizing()

        Dim Candidates = Stored()
        For Each Candidate In Candidates
            Assert.False(Candidate.Passed)
        Next
        Dim Able = Candidates.FindAll(Function(c) c.TorqueMargin(0) >= 1 And Not c.MotorFailure.StartsWith("Failed"))
        Assert.NotEmpty(Able)
        For Each Candidate In Able
            Assert.StartsWith("Failed. Torque Margin", Candidate.MarginFailure)
        Next
    End Sub

End Class
