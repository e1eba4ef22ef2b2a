' Checks a selected electric actuator against a motion profile and builds the description text for
' a selected rod configuration. CheckThrust walks the points in Common.PD and compares speed,
' segment thrust, a thrust-speed ratio and acceleration with the screw ratings in
' ElectricStructures.SD. It records failures and a screw life figure on SelectedEl. ConfigRod
' reads the screw, reducer, motor and drive tables by index and writes summary strings onto
' SelectedRod.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Partial Module Electric
	''' <summary>
	''' Module-wide actuator and rod that the methods below read and overwrite in place.
	''' </summary>
	Public SelectedRod As ElectricStructures.ElSizedRod
	Public SelectedEl As ElectricStructures.ElSizedActuators
	
    ''' <summary>
    ''' HS indexes the screw table SD; when a speed, thrust or Acme limit is exceeded, Passed is
    ''' cleared and the loop ends, so later points are not checked or added to the life total.
    ''' </summary>
    Private Sub CheckThrust(ByVal HS As Short)
        Dim Life As Double
        Dim i As Short
        Dim Acc As Single
        Dim Nut() As Single
        Dim Type As String
        Try
            Type = SelectedEl.ScrewBeltType

            ReDim Nut(1)

            For i = 1 To Common.PD.Numpoints

                Acc = (Common.PD.Velocitydata(i) - Common.PD.Velocitydata(i - 1)) / (Common.PD.Timedata(i) - Common.PD.Timedata(i - 1))

                ' Caps the allowed speed at the screw's rated speed, so the speed check below uses
                ' the lower of the two.
                If SelectedEl.CriticalSpeed > ElectricStructures.SD(HS).Speed Then
                    SelectedEl.CriticalSpeed = ElectricStructures.SD(HS).Speed
                End If

                ' Keeps the largest ratio in PV_Renamed(0) and its point index in PV_Renamed(1),
                ' starting from whatever is already stored; at rest the thrust ratio is scaled by
                ' 0.1, otherwise by the speed ratio, e.g. half rated thrust at half rated speed
                ' gives 0.25.
                If Common.PD.Velocitydata(i) = 0 And (ElectricStructures.CD.ThrustSegs(i - 1) / ElectricStructures.SD(HS).Thrust) * 0.1 > SelectedEl.PV_Renamed(0) Then

                    SelectedEl.PV_Renamed(0) = Math.Abs(ElectricStructures.CD.ThrustSegs(i - 1) / ElectricStructures.SD(HS).Thrust) * 0.1
                    SelectedEl.PV_Renamed(1) = i
                ElseIf (ElectricStructures.CD.ThrustSegs(i - 1) / ElectricStructures.SD(HS).Thrust) * (Math.Abs(Common.PD.Velocitydata(i)) / ElectricStructures.SD(HS).Speed) > SelectedEl.PV_Renamed(0) Then

                    SelectedEl.PV_Renamed(0) = Math.Abs((ElectricStructures.CD.ThrustSegs(i - 1) / ElectricStructures.SD(HS).Thrust) * (Common.PD.Velocitydata(i) / ElectricStructures.SD(HS).Speed))
                    SelectedEl.PV_Renamed(1) = i

                End If

                ' Only the first matching check is recorded for a point.
                If Math.Abs(Common.PD.Velocitydata(i)) > SelectedEl.CriticalSpeed Then

                    SelectedEl.Passed = False
                    SelectedEl.ThrustFailure = Common.FailedMessages(12) & " " & VB6.Format(Math.Abs(Common.PD.Velocitydata(i)), "0.00") & " >" & VB6.Format(SelectedEl.CriticalSpeed, "0.00")

                    Exit For

                ElseIf ElectricStructures.CD.ThrustSegs(i - 1) > ElectricStructures.SD(HS).Thrust Then

                    SelectedEl.Passed = False
                    SelectedEl.ThrustFailure = Common.FailedMessages(13) & " " & VB6.Format(ElectricStructures.CD.ThrustSegs(i - 1), "0.00") & " >" & VB6.Format(ElectricStructures.SD(HS).Thrust, "0.00")

                    Exit For

                ElseIf SelectedEl.PV_Renamed(0) > 0.1 And SelectedEl.ScrewBeltType = "Acme" Then

                    ' The limit tests the running peak, but the message prints the ratio at the
                    ' current point.
                    SelectedEl.Passed = False
                    SelectedEl.NutFailure = Common.FailedMessages(14) & VB6.Format((ElectricStructures.CD.ThrustSegs(i - 1) / ElectricStructures.SD(HS).Thrust) * (Math.Abs(Common.PD.Velocitydata(i)) / ElectricStructures.SD(HS).Speed), "0.000") & " >  0.1"

                    Exit For

                ElseIf Math.Abs(Acc) > SelectedEl.MaxAccel Then
                    ' This check does not leave the loop, so a later point can overwrite
                    ' ThrustFailure.
                    SelectedEl.Passed = False
                    SelectedEl.ThrustFailure = Common.FailedMessages(66) & " " & VB6.Format(Acc, "0.00") & " >" & SelectedEl.MaxAccel

                End If

                'You have to be careful of how you release balls, you could possibly lower your life by adding extra preload and then subtracting it, ball nuts the rule was to not relaease balls
                'Ball screw life rule calculation

                If Type = "Ball" Or Type = "Roller" Then

                    ' Each segment adds (rated thrust / segment thrust)^(10/3) × 1e6, e.g. thrust
                    ' at half the rating adds about 1.0e7.
                    Life = Life + System.Math.Pow(ElectricStructures.SD(HS).Thrust / ElectricStructures.CD.ThrustSegs(i - 1), 3.3333333333333335) * 1000000.0#

                ElseIf Type = "Acme" Then

                End If

            Next i

            If Common.PD.Numpoints > 1 Then

                ' With one point or fewer, BallLife keeps its earlier value.
                SelectedEl.BallLife = Life / (Common.PD.Numpoints - 1)

            End If

        Catch ex As Exception
            modError.report_error("Electric.CheckThrust", "Exception", "Exception: " & ex.ToString)
        End Try

    End Sub
    ''' <summary>
    ''' HS, HR, HM and HD index the screw, reducer, motor and drive tables.
    ''' </summary>
    Private Sub ConfigRod(ByVal j As Short, ByVal HR As Short, ByVal HS As Short, ByVal HM As Short, ByVal HD As Short)
        Try
            SelectedRod.Config = SelectedRod.Actuator & " " & ElectricStructures.SD(HS).Option_Renamed & " " & ElectricStructures.RD(HR).Option_Renamed & " " & ElectricStructures.MDA(HM).Motor

            If SelectedRod.ScrewType = "Acme" Then

                ' Appends rather than replaces, so each call adds another PV suffix.
                SelectedRod.ScrewNutUsed = SelectedRod.ScrewNutUsed & ", PV = " & VB6.Format(SelectedRod.PV_Renamed(0), "0.000")

            End If

            ' Must precede MotorUsed, which embeds DriveChosen.
            SelectedRod.DriveChosen = ElectricStructures.DMD(HD).Drive
            SelectedRod.MotorChosen = ElectricStructures.MDA(HM).Motor

            SelectedRod.MotorUsed = ElectricStructures.MDA(HM).Motor & " " & ElectricStructures.MDA(HM).MotorType & " " & ElectricStructures.MDA(HM).Encoder & " Encoder Count per Rev and Drive - " & SelectedRod.DriveChosen & "  Speed " & SelectedRod.MaxSpeed(0)
            SelectedRod.MotorMountUsed = ElectricStructures.RD(HR).Option_Renamed & " " & ElectricStructures.RD(HR).Mount & " Ratio " & ElectricStructures.RD(HR).Reduction
            ' InertiaMatch holds lowest ratio, its segment, highest ratio and its segment in
            ' elements 0 to 3.
            SelectedRod.AddInfo = "Lowest J ratio = " & VB6.Format(SelectedRod.InertiaMatch(0), "0.0000") & " at segment " & VB6.Format(SelectedRod.InertiaMatch(1), "0") & ", Highest J ratio = " & VB6.Format(SelectedRod.InertiaMatch(2), "0.0000") & " at segment " & VB6.Format(SelectedRod.InertiaMatch(3), "0") & ", T margin " & (SelectedRod.TorqueMargin(0))
            SelectedRod.Config = SelectedRod.Config & "  J ratio = " & VB6.Format(SelectedRod.InertiaMatch(2), "0.0000") & " at segment " & VB6.Format(SelectedRod.InertiaMatch(3), "0") & ", T margin = " & (SelectedRod.TorqueMargin(0))

        Catch ex As Exception
            modError.report_error("Electric.ConfigRod", "Exception", "Exception: " & ex.ToString)
        End Try

    End Sub
End Module
