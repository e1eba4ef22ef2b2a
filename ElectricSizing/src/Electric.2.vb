' Builds one electric rod-actuator record in the ElRod_Renamed array from a row of the RAD table.
' The record at index MatchedActuators is reset and filled with default results, the row's
' identity, allowed mountings and options, load data and frame list. For English users it also
' gets failure message text. Any exception is reported and swallowed, so callers get no signal of
' failure.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Module Electric
    ''' <summary>
    ''' Here selects the source row in RAD. The target slot is always
    ''' ElRod_Renamed(MatchedActuators), so the caller must set that index before calling.
    ''' </summary>
    Public Sub InitializeElRod(ByVal Here As Short)
        Try
            ' Initialize runs before the With block so every assignment below writes into a
            ' freshly prepared entry.
            ElRod_Renamed(MatchedActuators).Initialize()
            With ElRod_Renamed(MatchedActuators)
                .ConfigString = RAD(Here).Actuator
                .Actuator = RAD(Here).Actuator
                .Passed = True
                ' Only index 0 of TorqueMargin starts at 1000 and the other two start at 0; index
                ' 0 of InertiaMatch gets the same treatment below.
                .TorqueMargin(0) = 1000
                .TorqueMargin(1) = 0
                .TorqueMargin(2) = 0
                .MaxLoad = 0
                .Metric = False
                ' Array.Clear zero-fills the whole array, so every InertiaMatch entry except index
                ' 0 starts at zero.
                Array.Clear(.InertiaMatch, 0, .InertiaMatch.Length)
                .InertiaMatch(0) = 1000
                .InertiaMatch(2) = 0
                Array.Clear(.ForceValues, 0, .ForceValues.Length)
                Array.Clear(.ActuatorValues, 0, .ActuatorValues.Length)
                .Actuator = RAD(Here).Actuator
                .Family = RAD(Here).Family
                .Series = RAD(Here).Series
                .AllowFM = RAD(Here).FootMount
                .AllowMP = RAD(Here).MountingPlates
                .AllowFrontFlange = RAD(Here).FrontFlange
                .AllowBackFlange = RAD(Here).BackFlange
                .AllowTrunnion = RAD(Here).Trunnion
                .AllowEye = RAD(Here).EyeMount
                .AllowClevisMount = RAD(Here).ClevisMount
                .AllowExtThread = RAD(Here).ExtThread
                .AllowSpherical = RAD(Here).Spherical
                .AllowClevisRod = RAD(Here).ClevisEnd
                .AllowAlign = RAD(Here).AlignCouple
                .AllowGearheads = RAD(Here).GearHeads
                .AllowRodExt = RAD(Here).RodExt
                .AllowStop = RAD(Here).StopCollars
                .AllowFrontTrunnion = RAD(Here).FrontTrunnion
                .AllowSideMount = RAD(Here).SideMount
                .LoadFactor = RAD(Here).LoadFactor
                .Ix = RAD(Here).Ix
                .DeadLength = RAD(Here).DLRod
                .Deflection(0) = 0
                ' All eleven frame entries, indices 0 through 10, are copied element by element.
                .Frames(0) = RAD(Here).Frame(0)
                .Frames(1) = RAD(Here).Frame(1)
                .Frames(2) = RAD(Here).Frame(2)
                .Frames(3) = RAD(Here).Frame(3)
                .Frames(4) = RAD(Here).Frame(4)
                .Frames(5) = RAD(Here).Frame(5)
                .Frames(6) = RAD(Here).Frame(6)
                .Frames(7) = RAD(Here).Frame(7)
                .Frames(8) = RAD(Here).Frame(8)
                .Frames(9) = RAD(Here).Frame(9)
                .Frames(10) = RAD(Here).Frame(10)
                ' Message fields are loaded only when the language is "English". For any other
                ' language they are not assigned here.
                If UserSettings.Language = "English" Then
                    .BrakeFailure = LookforString(102)
                    .StrokeLength = LookforString(103)
                    .Force(1) = LookforString(104)
                    .Force(2) = LookforString(105)
                    .MarginFailure = LookforString(106)
                    .TorqueFailure = LookforString(107)
                    .MotorFailure = LookforString(108)
                    .NutFailure = LookforString(109)
                    .ThrustFailure = LookforString(110)
                    .BearingFailure = LookforString(111)
                    .DeflectionFailure = LookforString(112)
                    .LoadFactorMessage = LookforString(113)
                    .ContFailure = ""
                End If
                .Motor = "OK"
            End With
        Catch ex As Exception
            ' The error is logged but not rethrown, so the record may be left only partly filled.
            report_error("Electric.InitializeElRod", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub
End Module
