' Sizes rodless belt-driven actuators and checks a chosen motor and drive against the motion
' profile. BeltTorque walks the profile points in PD and writes each segment's torque, thrust,
' inertia ratio and motor speed into CD. It also keeps maxima, RMS values and inertia-ratio checks
' on SelectedEl. CheckBeltThrust and CheckMotor then read those CD segments, so BeltTorque has to
' run first for the same candidate. CheckMotor reads the drive's speed–torque table through
' DriveCurve and MotorTorque and stores margins on SelectedEl or SelectedRod, as FromWhat selects.
' ConfigRodless turns these results into description text, and the Try blocks pass exceptions to
' report_error instead of raising them.
Option Strict Off
Option Explicit On

Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6


Partial Module Electric

    ''' <summary>
    ''' Builds the description of a rodless candidate from reduction RD(HR), screw or belt SD(HS),
    ''' motor MDA(HM) and drive DMD(HD). It reads InertiaMatch, which BeltTorque fills, and
    ''' TorqueMargin, which CheckMotor fills, so both must already have run for the text to describe
    ''' this candidate.
    ''' </summary>
    Private Sub ConfigRodless(ByVal j As Short, ByVal HR As Short, ByVal HS As Short, ByVal HM As Short, ByVal HD As Short)

        Try


            ' ConfigString is appended to, so each call lengthens it; Config on the next line is
            ' rebuilt from the start.
            SelectedEl.ConfigString = SelectedEl.ConfigString & ", " & RD(HR).Option_Renamed & " Reduction " & RD(HR).Reduction
            SelectedEl.Config = SelectedEl.Actuator & " " & SD(HS).Option_Renamed & " " & RD(HR).Option_Renamed & " " & MDA(HM).Motor

            ' Only j = 1 adds the auxiliary carriage name to Config.
            If j = 1 Then
                SelectedEl.Config = SelectedEl.Config & " " & SelectedEl.AuxCarUsed
            End If

            ' The PV value is appended only for Acme screws, formatted to three decimals from
            ' PV_Renamed(0).
            If SelectedEl.ScrewBeltType = "Acme" Then
                SelectedEl.ScrewNutUsed = SelectedEl.ScrewNutUsed & ", PV = " & VB6.Format(SelectedEl.PV_Renamed(0), "0.000")
            End If
            ' DriveChosen is set before MotorUsed is built below, because that text reads it.
            SelectedEl.DriveChosen = DMD(HD).Drive
            SelectedEl.MotorChosen = MDA(HM).Motor
            ' The motor type and name are added only when ElMotors includes a motor.
            If ER.IncludeMotor = True Then
                SelectedEl.ConfigString = SelectedEl.ConfigString & ", " & MDA(HM).MotorType & " " & MDA(HM).Motor
            End If
            If ER.IncludeMotor = True Then
                SelectedEl.MotorUsed = MDA(HM).Motor & " " & MDA(HM).MotorType & " " & MDA(HM).Encoder & " Encoder Count per Rev and Drive - " & SelectedEl.DriveChosen & "  Speed " & SelectedEl.MaxSpeed(0)
            End If
            If ER.IncludeMotor = True Then
                ' The inertia text uses InertiaMatch(2), the highest load-to-motor ratio that
                ' BeltTorque found.
                SelectedEl.ConfigString = SelectedEl.ConfigString & ", " & "Inertia Ratio " & SelectedEl.InertiaMatch(2) & ", Torque"
            End If


            ' MotorMountUsed is set whether or not a motor is included.
            SelectedEl.MotorMountUsed = RD(HR).Option_Renamed & " " & RD(HR).Mount & " Ratio " & RD(HR).Reduction

            If ER.IncludeMotor = True Then
                ' AddInfo shows both inertia extremes with the profile point where each occurred,
                ' plus TorqueMargin(0), the lowest peak-to-required ratio from CheckMotor. Config
                ' receives only the highest ratio.
                SelectedEl.AddInfo = "Lowest J ratio = " & VB6.Format(SelectedEl.InertiaMatch(0), "0.0000") & " at segment " & VB6.Format(SelectedEl.InertiaMatch(1), "0") & ", Highest J ratio = " & VB6.Format(SelectedEl.InertiaMatch(2), "0.0000") & " at segment " & VB6.Format(SelectedEl.InertiaMatch(3), "0") & ", T margin " & SelectedEl.TorqueMargin(0)
                SelectedEl.Config = SelectedEl.Config & "  J ratio = " & VB6.Format(SelectedEl.InertiaMatch(2), "0.0000") & " at segment " & VB6.Format(SelectedEl.InertiaMatch(3), "0") & ", T margin = " & SelectedEl.TorqueMargin(0)
            Else
                ' Without a motor, the inertia and margin figures are left out entirely.
                SelectedEl.AddInfo = "No Motor Option"
            End If

        Catch ex As Exception
            Call report_error("Electric.ConfigRodless", "Exception", "Exception: " & ex.ToString)
        End Try



    End Sub
	''' <summary>
	''' Returns C × Diameter / L² × 0.8 / 60 / Pitch. For example, with C = 3808000, Diameter 0.5
	''' and L = 20, this gives 4760, then 3808 after the 0.8 factor, 63.47 after dividing by 60, and
	''' 317.3 with Pitch 0.2.
	''' </summary>
	Function ScrewCriticalSpeed(ByVal Diameter As Single, ByVal DeadLength As Single, ByVal Pitch As Single, ByVal Distance As Single, ByVal Stroke As Single) As Single

        Try

            ' Only the IMA family keeps the DeadLength passed in; every other family uses zero.
            If SelectedRod.Family = "IMA" Then

            Else
                DeadLength = 0
            End If

            ' When FromWhat is 0, Distance is added to the length and the constant is 4760000.
            ' Otherwise IMA and ERD use 1713600 and all other families 3808000, with the length
            ' being Stroke plus DeadLength.
            If FromWhat = 0 Then
                ScrewCriticalSpeed = 4760000.0# * (Diameter / System.Math.Pow(Stroke + DeadLength + Distance, 2)) * 0.8 / 60.0# / Pitch
            ElseIf SelectedRod.Family = "IMA" Or SelectedRod.Family = "ERD" Then
                ScrewCriticalSpeed = 1713600.0# * (Diameter / System.Math.Pow(Stroke + DeadLength, 2)) * 0.8 / 60.0# / Pitch
            Else
                ScrewCriticalSpeed = 3808000.0# * (Diameter / System.Math.Pow(Stroke + DeadLength, 2)) * 0.8 / 60.0# / Pitch
            End If
        Catch ex As Exception
            Call report_error("Electric.ScrewCriticalSpeed", "Exception", "Exception: " & ex.ToString)
        End Try

    End Function
	''' <summary>
	''' Peak stepper torque at Spd_RPM from the quartic in DMD(HD).Volt115, whichever voltage is
	''' selected. MotorTorque returns this value for steppers as both peak and continuous torque.
	''' </summary>
	Function calStepperPeakTorque(ByVal Spd_RPM As Single, ByVal HD As Short) As Single
		'UPGRADE_WARNING: Dim has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="9B7D5ADD-D8FE-4819-A36C-6DDEF2F246F7"'
		Dim Amp, Volt As Single

        Try

            ' The rpm is turned into revolutions per second before the polynomial is evaluated.
            Spd_RPM = Spd_RPM / 60
            ' Coefficients 0 to 4 run from the fourth power down to the constant, and the sum is
            ' divided by 16. With coefficients {0, 0, 0, -0.5, 200} at 600 rpm (10 rev/s), this
            ' gives (−5 + 200) / 16 = 12.19.
            calStepperPeakTorque = (DMD(HD).Volt115(0) * System.Math.Pow(Spd_RPM, 4) + DMD(HD).Volt115(1) * System.Math.Pow(Spd_RPM, 3) + DMD(HD).Volt115(2) * System.Math.Pow(Spd_RPM, 2) + DMD(HD).Volt115(3) * Spd_RPM + DMD(HD).Volt115(4)) / 16.0#
            ' A curve that goes negative at high speed is clamped to zero.
            If calStepperPeakTorque < 0 Then calStepperPeakTorque = 0
        Catch ex As Exception
            Call report_error("Electric.calStepperPeakTorque", "Exception", "Exception: " & ex.ToString)
        End Try


	End Function
    ''' <summary>
    ''' Checks motor MDA(HM) on drive DMD(HD) against what the current candidate needs (SelectedEl
    ''' when FromWhat is 0, else SelectedRod), using the segment torques and speeds the torque
    ''' routine has just left in CD. The drive curves are read as MotorGraph draws them.
    ''' TorqueMargin(0) is the lowest ratio of available peak torque to required torque over the
    ''' cycle, (1) the motor speed where it occurs and (2) the continuous torque available at the RMS
    ''' speed. A motor that is too slow, too weak at some point or too weak in RMS fails with
    ''' MotorFailure; one that manages but below the margin set in ElMotors fails with MarginFailure.
    ''' Only the first failure found is reported.
    ''' </summary>
    Private Sub CheckMotor(ByVal HM As Short, ByVal HD As Short)
        Dim Curve() As Single
        Dim I As Short
        Dim Speed, Required, Margin As Single
        Dim LowMargin, LowSpeed, LowRequired As Single
        Dim ContAvailable, NeededMargin As Single
        Dim TorqueRMS, VelRMS, MaxSpeed As Single
        Dim MotorType As String
        Dim Failure As String = String.Empty
        Dim MarginText As String = String.Empty

        Try
            ' The motor type decides both the curve table and which margin from ER.TorqueMargins
            ' applies.
            MotorType = MDA(HM).MotorType
            If FromWhat = 0 Then
                TorqueRMS = SelectedEl.TorqueRMS
                VelRMS = SelectedEl.VelRMS
                MaxSpeed = SelectedEl.MaxSpeed(0)
            Else
                TorqueRMS = SelectedRod.TorqueRMS
                VelRMS = SelectedRod.VelRMS
                MaxSpeed = SelectedRod.MaxSpeed(0)
            End If
            ' The same table is passed to every MotorTorque call below, so peak and continuous
            ' torque come from one voltage.
            Curve = DriveCurve(HD, MotorType)

            ' A segment needs its torque up to the higher of its start and end speeds.
            LowMargin = 1000
            ' LowMargin starts at 1000, so if no segment needs torque it stays 1000 and LowSpeed
            ' stays 0, and every torque check below passes.
            For I = 0 To UBound(CD.TorqueSegs)
                Required = System.Math.Abs(CD.TorqueSegs(I))
                Speed = System.Math.Abs(CD.SpeedSegs(I))
                If I > 0 AndAlso System.Math.Abs(CD.SpeedSegs(I - 1)) > Speed Then Speed = System.Math.Abs(CD.SpeedSegs(I - 1))
                ' Segments with zero required torque, such as flat dwells, are skipped to avoid
                ' dividing by zero.
                If Required > 0 Then
                    ' The ratio is available over required torque. For example, 15 in-lb available
                    ' against 10 in-lb required gives a margin of 1.5.
                    Margin = MotorTorque(HM, HD, Curve, Speed, True) / Required
                    If Margin < LowMargin Then
                        LowMargin = Margin
                        LowSpeed = Speed
                        LowRequired = Required
                    End If
                End If
            Next I
            ' Continuous torque is taken at the RMS speed and compared with the RMS torque. For
            ' steppers this value is the peak polynomial at VelRMS.
            ContAvailable = MotorTorque(HM, HD, Curve, VelRMS, False)

            ' ElMotors keeps one margin per kind of motor: 0 brushless, 1 stepper (ACS included),
            ' 2 brushed, 3 the integrated ICR, ICM and IMA motors.
            If MotorType = "Stepper" Or InStr(MotorType, "ACS") > 0 Then
                NeededMargin = ER.TorqueMargins(1)
            ElseIf MotorType = "Brushed" Then
                NeededMargin = ER.TorqueMargins(2)
            ElseIf MotorType = "ICR" Or MotorType = "ICM" Or MotorType = "IMA" Then
                NeededMargin = ER.TorqueMargins(3)
            Else
                NeededMargin = ER.TorqueMargins(0)
            End If

            ' The checks run in this order, and each later one is reached only if the earlier ones
            ' pass.
            If MaxSpeed > MDA(HM).MaxSpeed Then
                Failure = "Failed. Speed required is higher than the motor's maximum speed. " & VB6.Format(MaxSpeed, "0") & " rpm > " & VB6.Format(MDA(HM).MaxSpeed, "0") & " rpm"
            ElseIf LowMargin < 1 Then
                ' LowRequired × LowMargin is the torque the motor had available at LowSpeed, so
                ' the message shows required torque against available torque.
                Failure = "Failed. Torque output too low to move actuator. " & TorqueText(LowRequired) & " > " & TorqueText(LowRequired * LowMargin) & " at " & VB6.Format(LowSpeed, "0") & " rpm"
            ElseIf TorqueRMS > ContAvailable Then
                Failure = "Failed. RMS torque is higher than the motor's continuous torque. " & TorqueText(TorqueRMS) & " > " & TorqueText(ContAvailable)
            ElseIf LowMargin < NeededMargin Then
                ' A cycle that can move, with every margin at least 1, but whose lowest margin is
                ' under NeededMargin fails here. For example, 1.5 < 2.00 is stored as
                ' MarginFailure rather than MotorFailure.
                MarginText = "Failed. Torque Margin is less than required in cycle. " & VB6.Format(LowMargin, "0.00") & " < " & VB6.Format(NeededMargin, "0.00")
            End If

            ' A new array, because the candidate's arrays are shared with the carriage entry it
            ' was copied from.
            If FromWhat = 0 Then
                SelectedEl.TorqueMargin = New Single() {LowMargin, LowSpeed, ContAvailable}
                ' Passed is only ever cleared here, so a motor that passes leaves whatever earlier
                ' checks decided.
                If Failure <> "" Then
                    SelectedEl.Passed = False
                    SelectedEl.MotorFailure = Failure
                ElseIf MarginText <> "" Then
                    SelectedEl.Passed = False
                    SelectedEl.MarginFailure = MarginText
                End If
            Else
                SelectedRod.TorqueMargin = New Single() {LowMargin, LowSpeed, ContAvailable}
                If Failure <> "" Then
                    SelectedRod.Passed = False
                    SelectedRod.MotorFailure = Failure
                ElseIf MarginText <> "" Then
                    SelectedRod.Passed = False
                    SelectedRod.MarginFailure = MarginText
                End If
            End If

        Catch ex As Exception
            Call report_error("Electric.CheckMotor", "Exception", "Exception: " & ex.ToString)
        End Try

    End Sub
    ''' <summary>
    ''' The twelve-slot curve table of DMD(HD) for the voltage chosen in ElMotors: ICR and ICM by
    ''' ER.MotorVoltageDC (1 is Volt230Single), the rest by ER.MotorVoltage (1 Volt230Single, 2 or 3
    ''' Volt230Three, 6 Volt460); Brushed and anything else use Volt115.
    ''' </summary>
    Private Function DriveCurve(ByVal HD As Short, ByVal MotorType As String) As Single()
        If MotorType = "ICR" Or MotorType = "ICM" Then
            If ER.MotorVoltageDC = 1 Then Return DMD(HD).Volt230Single
            Return DMD(HD).Volt115
        End If
        If MotorType = "Brushed" Then Return DMD(HD).Volt115
        Select Case ER.MotorVoltage
            Case 1
                Return DMD(HD).Volt230Single
            Case 2, 3
                Return DMD(HD).Volt230Three
            Case 6
                Return DMD(HD).Volt460
            Case Else
                Return DMD(HD).Volt115
        End Select
    End Function
    ''' <summary>
    ''' Torque (in-lb) motor MDA(HM) gives at Speed (rpm) on its peak or continuous curve. Slots as
    ''' MotorGraph names them: peak 0 slope and 1 intercept up to 2, then 3 slope and 4 intercept;
    ''' continuous 5 slope and 6 intercept up to 7, then 8 slope and 9 intercept, or constant power
    ''' 10 / speed up to 11 when 8 and 9 are 0. ACS motors are capped at their catalog peak and
    ''' continuous torque, the integrated IMA, ICR and ICM at their continuous torque. Steppers use
    ''' the polynomial of calStepperPeakTorque for both. Never below 0.
    ''' </summary>
    Private Function MotorTorque(ByVal HM As Short, ByVal HD As Short, ByVal Curve() As Single, ByVal Speed As Single, ByVal Peak As Boolean) As Single
        Dim Torque As Single
        Dim MotorType As String = MDA(HM).MotorType
        ' Only the exact type "Stepper" takes the polynomial; the ACS types go through the linear
        ' curves below.
        If MotorType = "Stepper" Then Return calStepperPeakTorque(Speed, HD)
        If Peak Then
            If Speed <= Curve(2) Then
                ' For example, slope −0.01 and intercept 50 with break speed 3000 give 30 in-lb at
                ' 2000 rpm. The ACS peak cap is applied only up to that break; above it, the
                ' second line is used without a cap.
                Torque = Curve(0) * Speed + Curve(1)
                If InStr(MotorType, "ACS") > 0 And Torque > MDA(HM).PeakTorque Then Torque = MDA(HM).PeakTorque
            Else
                Torque = Curve(3) * Speed + Curve(4)
            End If
        Else
            If Speed <= Curve(7) Then
                Torque = Curve(5) * Speed + Curve(6)
            ElseIf Curve(8) = 0 And Curve(9) = 0 And Curve(10) <> 0 Then
                ' For example, with Curve(10) = 60000 and Curve(11) = 5000, the continuous torque
                ' at 4000 rpm is 15 in-lb, and at 5000 rpm or above it is 0.
                If Speed < Curve(11) Then Torque = Curve(10) / Speed Else Torque = 0
            Else
                Torque = Curve(8) * Speed + Curve(9)
            End If
            ' The continuous cap applies to every branch above, including the constant-power one.
            If (InStr(MotorType, "ACS") > 0 Or MotorType = "IMA" Or MotorType = "ICR" Or MotorType = "ICM") And Torque > MDA(HM).ContTorque Then Torque = MDA(HM).ContTorque
        End If
        If Torque < 0 Then Torque = 0
        Return Torque
    End Function
    ''' <summary>
    ''' An in-lb torque as text in the user's moment unit.
    ''' </summary>
    Private Function TorqueText(ByVal InLb As Single) As String
        ' Values arrive in in-lb, so English units need no conversion; otherwise they are
        ' converted to N·m, and both cases are labelled with User.Moment.
        If UserSettings.Units = "English" Then Return VB6.Format(InLb, "0.00") & " " & User.Moment
        Return VB6.Format(InLbtoNewtonM(InLb), "0.00") & " " & User.Moment
    End Function
    ''' <summary>
    ''' Computes the torque each profile segment needs from the motor for belt SD(HS) through
    ''' reduction RD(HR) with motor MDA(HM). It fills CD and updates SelectedEl's maxima, RMS
    ''' values, backdrive and inertia-ratio results. Pitch / 2 is used as the radius that turns
    ''' linear motion into rotation, and 386 (in/s²) turns the weight-based inertias into torque.
    ''' </summary>
    Private Sub BeltTorque(ByVal HS As Short, ByVal HR As Short, ByVal HM As Short)
        Dim Accel, ThrustLoad, ThrustLoadFr, Speed, Peakspeed, AccelExtra, BDFr, BD, ThrustMotor, extraD, level As Single
        Dim m, InertialTotal, Speedtemp, T3, Frictiontemp, uuu, TRMS, Aveloc, Athrust, Power As Single
        Dim Torque(5), InertialTotaltemp, extraDtemp As Single
        Dim AccelTorque As Single
        Dim i As Short
        Dim ip As Short
        Dim PreloadTorqueTotal As Single
        Dim TotalUnWeight, TotalUnWeighttemp As Single
        Dim DeadLengthEntered As Single
        Dim hh As Single
        Dim p As Short
        Dim Time, test As Single
        Dim TotalLength As Single
        Dim InclineTorqueTotal, WeightTorque, frictionTorqueTotal As Single
        Dim Pitch, RotaryEff, GearEff, RotaryRatio, GantryTq As Single
        Dim InertiaMount, InertiaGear, InertiaMotor, InertialScrew As Single
        Dim Friction, frictionTorque, InclineTorque, PeakTorque, PeakThrust As Single

        Try


            ' Only the highest ratio is reset here; InertiaMatch(0), MaxThrust, MaxSpeed,
            ' MaxTorque and BackDrive keep whatever value they held before this call.
            SelectedEl.InertiaMatch(2) = 0 'Reset to find new max val for segment.


            If UserSettings.Units = "English" Then
                ' ER.Stroke is held in inches from here on, whatever the user's units.
                DeadLengthEntered = ER.Stroke
            Else
                DeadLengthEntered = MMtoInch(ER.Stroke)
            End If

            'Second Determine preload in ib
            If SelectedEl.Carrier = 0 Then
                ' Carrier 0 takes the first preload entry and any other carrier the second.
                SelectedEl.Preload = SD(HS).Preload(0)
            Else
                SelectedEl.Preload = SD(HS).Preload(1)
            End If
            'Find effeciencies
            Pitch = SD(HS).Pitch
            ' The belt efficiency and gearbox efficiency divide or multiply every torque below,
            ' depending on whether the load resists or helps the motor.
            RotaryEff = SD(HS).Effeciency
            GearEff = RD(HR).Effeciency
            RotaryRatio = RD(HR).Reduction
            'Add gantry torque if on a counterweight
            If ER.Gantry(0) <> 0 Then
                GantryTq = ER.Gantry(5)
                ' The gantry inertia is reflected through the reduction, dividing by its square,
                ' just as InertiaMount is.
                GantryTq = GantryTq / System.Math.Pow(RotaryRatio, 2)

            Else
                GantryTq = 0.0#

            End If


            'Calculate J  for the Belt and Rail
            TotalLength = 2 * DeadLengthEntered + 2 * SelectedEl.DistanceBetween + 2 * SelectedEl.DeadLength
            'Total Inertia for carriage or mounting block
            InertiaMount = SD(HS).InertiaperInch * (1 / System.Math.Pow(RotaryRatio, 2))

            'Gearbox J
            InertiaGear = RD(HR).Inertia
            'Motor J
            If ER.IncludeMotor = True Then
                ' Without a motor, the motor inertia is zero, and CD.InertiaSegs then holds the
                ' reflected load inertia instead of a ratio.
                InertiaMotor = MDA(HM).Inertia
            Else
                InertiaMotor = 0.0#
            End If

            ' The CD arrays have one slot per segment: slot ip − 1 holds the segment ending at
            ' profile point ip, while PD arrays start at point 0.
            ReDim CD.InertiaSegs(PD.Numpoints - 1)
            ReDim CD.TorqueSegs(PD.Numpoints - 1)
            ReDim CD.ThrustSegs(PD.Numpoints - 1)
            ReDim CD.SpeedSegs(PD.Numpoints - 1)


            'Calculate segment velocity, thrust, displace, etc
            'PROFLE POINT LOOP!!!!
            TRMS = 0.0#
            Aveloc = 0.0#
            Athrust = 0.0#

            ' Speedtemp and T3 carry the previous point's velocity and time, so the first segment
            ' starts from rest at time zero.
            Speedtemp = 0

            T3 = 0

            For ip = 1 To PD.Numpoints

                ' This is angular acceleration at the pulley. For example, going from 0 to 10 in/s
                ' in 0.5 s with Pitch 2 (radius 1) gives 10 / (1 × 0.5) = 20.
                Accel = (PD.Velocitydata(ip) - Speedtemp) / (Pitch / 2 * (PD.Timedata(ip) - T3))

                If UserSettings.Units = "English" Then
                    ' The moving weight is the series mass scaled to pounds, plus the carrier,
                    ' plus the belt's weight per inch over TotalLength. TotalLength is twice the
                    ' sum of stroke, DistanceBetween and DeadLength.
                    TotalUnWeight = GetMass(PD.WhatSeries(ip)) * 386 + SelectedEl.CarrierWeight + SD(HS).WtPerInch * TotalLength
                Else
                    TotalUnWeight = KilogramtoPound(GetMass(PD.WhatSeries(ip))) + SelectedEl.TotalWeight + SD(HS).WtPerInch * TotalLength
                End If

                If ER.Gantry(0) <> 0 Then
                    ' With a gantry, each of the two actuators carries half the weight.
                    TotalUnWeight = TotalUnWeight / 2
                End If

                InertialScrew = TotalUnWeight * (System.Math.Pow(Pitch / 2, 2)) * (1.0# / System.Math.Pow(RotaryRatio, 2))
                ' Load, mount and gantry inertias are scaled by the ratio and divided by the
                ' efficiencies, while gearbox and motor inertias are added as they are.
                InertialTotal = InertialScrew / RotaryEff * RotaryRatio / GearEff + InertiaMount * (RotaryRatio / GearEff) + InertiaGear + InertiaMotor + GantryTq * (RotaryRatio / GearEff)

                AccelTorque = Accel / 386 * InertialTotal

                ' Above weight FrCoef(2), friction is constant at FrCoef(0); below it, friction
                ' falls along slope FrCoef(1). For example, with {5, 0.1, 20}, a weight of 10
                ' gives |5 − 10 × 0.1| = 4, and a weight of 30 gives 5.
                If TotalUnWeight > SelectedEl.FrCoef(2) Then
                    Friction = SelectedEl.FrCoef(0)
                Else
                    Friction = System.Math.Abs(SelectedEl.FrCoef(0) + (TotalUnWeight - SelectedEl.FrCoef(2)) * SelectedEl.FrCoef(1))
                End If

                frictionTorque = Friction / RotaryEff * Pitch / 2 * (1 / (RotaryRatio * GearEff))
                PreloadTorqueTotal = SelectedEl.Preload * (1 / (RotaryRatio * GearEff))
                ' A segment with no change in distance, a dwell, carries no preload torque.
                If ip <> 0 And PD.DistanceData(ip) - PD.DistanceData(ip - 1) = 0.0# Then PreloadTorqueTotal = 0 'no preload at dwell

                'Gravity Introduced (1,-1) (-1,1)
                If (ER.Incline > 0.0# And ((ER.GoingUp = 0 And PD.DistanceData(ip) > PD.DistanceData(ip - 1)) Or (ER.GoingUp = 1 And PD.DistanceData(ip) < PD.DistanceData(ip - 1)))) Or ER.Incline = 0.0# Then
                    ' This branch covers a flat axis, or an incline when travel runs in the
                    ' direction GoingUp marks as against gravity. There the weight and thrust
                    ' torques are divided by the efficiencies; in the other branch the weight
                    ' torque is multiplied by them and the thrust friction term changes sign.
                    InclineTorque = TotalUnWeight * System.Math.Sin(ER.Incline * (2 * PI / 360.0#)) * (Pitch / 2) * (1 / RotaryRatio) / (1 * RotaryEff * GearEff)
                    'Determine ThrustLoads
                    If UserSettings.Units = "English" Then
                        ThrustLoad = GetFx(PD.WhatSeries(ip)) * (Pitch / 2) * (1 / (RotaryRatio * RotaryEff * GearEff))
                    Else
                        ThrustLoad = NewtontoLbf(GetFx(PD.WhatSeries(ip))) * (Pitch / 2) * (1 / (RotaryRatio * RotaryEff * GearEff))
                    End If
                    'Determine ThrustLoadsFriction
                    If UserSettings.Units = "English" Then
                        ThrustLoadFr = GetFx(PD.WhatSeries(ip)) * (Pitch / 2) * (1 / (RotaryRatio)) * (RotaryEff * GearEff)
                    Else
                        ThrustLoadFr = NewtontoLbf(GetFx(PD.WhatSeries(ip))) * (Pitch / 2) * (1 / (RotaryRatio)) * (RotaryEff * GearEff)
                    End If
                    'Backdrive
                    If ip <> 0 And PD.DistanceData(ip) - PD.DistanceData(ip - 1) < 0.0# Then
                        'Going down
                    End If

                Else
                    InclineTorque = TotalUnWeight * System.Math.Sin(ER.Incline * (2 * PI / 360.0#)) * (Pitch / 2) * (1 / RotaryRatio) * RotaryEff * GearEff
                    'Determine ThrustLoads
                    If UserSettings.Units = "English" Then
                        ThrustLoad = GetFx(PD.WhatSeries(ip)) * (Pitch / 2) * (1 / (RotaryRatio * RotaryEff * GearEff))
                    Else
                        ThrustLoad = NewtontoLbf(GetFx(PD.WhatSeries(ip))) * (Pitch / 2) * (1 / (RotaryRatio * RotaryEff * GearEff))
                    End If
                    'Determine ThrustLoads Friction
                    If UserSettings.Units = "English" Then
                        ThrustLoadFr = GetFx(PD.WhatSeries(ip)) * (Pitch / 2) * (-1 / RotaryRatio) * (RotaryEff * GearEff)
                    Else
                        ThrustLoadFr = NewtontoLbf(GetFx(PD.WhatSeries(ip))) * (Pitch / 2) * (-1 / RotaryRatio) * (RotaryEff * GearEff)
                    End If
                    'Backdrive (Weight increasing)
                    If ip <> 0 And PD.DistanceData(ip) - PD.DistanceData(ip - 1) < 0.0# Then
                        'Going down
                    End If

                End If


                ' WeightTorque, ThrustLoadFr and the preload feed only the backdrive figure, not
                ' PeakTorque.
                WeightTorque = TotalUnWeight * System.Math.Sin(ER.Incline * (2 * PI / 360.0#)) * Pitch / 2 * (-1 / (RotaryRatio)) * (RotaryEff * GearEff)
                extraD = System.Math.Round(System.Math.Abs(System.Math.Abs(WeightTorque) + ThrustLoadFr) - PreloadTorqueTotal / (2 * RotaryRatio * GearEff), 2)
                ' The test is on the value rounded to hundredths, so backdrive smaller than 0.005
                ' counts as none; SelectedEl.BackDrive keeps the largest value over the profile.
                If extraD <= 0 Then
                    BD = 0.0#
                Else
                    BD = System.Math.Abs(WeightTorque) + ThrustLoadFr - PreloadTorqueTotal / (2 * RotaryRatio * GearEff)
                End If

                If BD > SelectedEl.BackDrive Then SelectedEl.BackDrive = BD

                PeakTorque = System.Math.Round(AccelTorque + frictionTorque + PreloadTorqueTotal + InclineTorque + ThrustLoad, 5)
                ' Thrust is taken back from PeakTorque after removing the acceleration torque of
                ' the mount, gearbox, motor and gantry, so it reflects only what the belt carries.
                PeakThrust = System.Math.Abs(System.Math.Round(RotaryEff / (Pitch / 2) * GearEff * RotaryRatio * (PeakTorque - (InertiaMount * (RotaryRatio / GearEff) + InertiaGear + InertiaMotor + GantryTq * (RotaryRatio / GearEff)) * Accel / 386), 4))

                ' After Abs the value can only be zero here, and zero is stored as 0.0001.
                If PeakThrust <= 0 Then
                    PeakThrust = 0.0001
                End If
                ' Each maximum is stored together with the profile point where it occurred.
                If SelectedEl.MaxThrust(0) < PeakThrust Then
                    SelectedEl.MaxThrust(0) = PeakThrust
                    SelectedEl.MaxThrust(1) = ip
                End If
                SelectedEl.ScrewNut = SelectedEl.ScrewNut

                'Send info to structure even if failed.
                CD.ThrustSegs(ip - 1) = PeakThrust
                CD.TorqueSegs(ip - 1) = PeakTorque
                If ER.IncludeMotor = True Then
                    CD.InertiaSegs(ip - 1) = (InertialScrew + InertiaMount + InertiaGear + GantryTq) / InertiaMotor
                Else
                    CD.InertiaSegs(ip - 1) = InertialScrew + InertiaMount + InertiaGear + GantryTq
                End If
                ' Linear speed is converted to motor rpm. For example, 10 in/s with Pitch 2 is 10
                ' / (2π × 1) × 60 ≈ 95.5 rpm before the reduction multiplies it.
                CD.SpeedSegs(ip - 1) = PD.Velocitydata(ip) / (2 * PI * Pitch / 2) * 60 * RD(HR).Reduction 'for abs max on the profile screen
                If SelectedEl.MaxSpeed(0) < System.Math.Abs(PD.Velocitydata(ip) / (2 * PI * Pitch / 2) * 60 * RD(HR).Reduction) Then
                    SelectedEl.MaxSpeed(0) = System.Math.Abs(PD.Velocitydata(ip) / (2 * PI * Pitch / 2) * 60 * RD(HR).Reduction)
                    SelectedEl.MaxSpeed(1) = ip
                End If


                'RMS calculations
                TRMS = TRMS + CD.TorqueSegs(ip - 1) ^ 2 * (PD.Timedata(ip) - T3)
                ' Each square is weighted by the segment time and summed. For example, 2 in-lb for
                ' 1 s followed by 0 for 1 s gives a sum of 4 and an RMS of √(4 / 2) ≈ 1.41.
                Aveloc = Aveloc + System.Math.Abs(CD.SpeedSegs(ip - 1)) ^ 2 * (PD.Timedata(ip) - T3) '(num of rpm) ^2* (sec)
                Athrust = Athrust + System.Math.Abs(CD.ThrustSegs(ip - 1)) ^ 2 * (PD.Timedata(ip) - T3) '(num of rpm) ^2* (sec)

                ' These must update after the RMS sums, which still need the previous time.
                Speedtemp = PD.Velocitydata(ip) 'set last speed to current
                T3 = PD.Timedata(ip) 'set last segment time to this segment time.

                ' Because InertiaMatch(0) is not reset here, the lowest ratio is compared against
                ' whatever value it held before the call.
                If CD.InertiaSegs(ip - 1) < SelectedEl.InertiaMatch(0) Then
                    SelectedEl.InertiaMatch(0) = CD.InertiaSegs(ip - 1)
                    SelectedEl.InertiaMatch(1) = ip
                End If
                If CD.InertiaSegs(ip - 1) > SelectedEl.InertiaMatch(2) Then
                    SelectedEl.InertiaMatch(2) = CD.InertiaSegs(ip - 1)
                    SelectedEl.InertiaMatch(3) = ip
                End If
                If System.Math.Abs(SelectedEl.MaxTorque(0)) < System.Math.Abs(PeakTorque) Then
                    SelectedEl.MaxTorque(0) = System.Math.Abs(PeakTorque)
                    SelectedEl.MaxTorque(1) = CD.SpeedSegs(ip - 1)
                    SelectedEl.MaxTorque(2) = ip
                End If


            Next ip

            'RMS Calculations
            SelectedEl.TorqueRMS = CSng(System.Math.Pow(TRMS / PD.Timedata((ip - 1)), 0.5))
            ' After the loop ip is Numpoints + 1, so PD.Timedata(ip − 1) is the last point's time;
            ' every RMS value therefore spans the profile from time zero.
            SelectedEl.VelRMS = CSng(System.Math.Pow(Aveloc / PD.Timedata((ip - 1)), 0.5))
            SelectedEl.ThrustRMS = CSng(System.Math.Pow(Athrust / PD.Timedata((ip - 1)), 0.5))
            SelectedEl.RedUsed = RD(HR).Reduction
            'Check the J match
            If ER.IncludeMotor = True Then
                'UPGRADE_WARNING: Couldn't resolve default property of object MDA(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                If MDA(HM).MotorType = "Stepper" Or MDA(HM).MotorType = "ACS" Or MDA(HM).MotorType = "ACS-CAN" Or MDA(HM).MotorType = "ACS-SN" Or MDA(HM).MotorType = "ACS-SN-CAN" Or MDA(HM).MotorType = "ACS-BNM" Or MDA(HM).MotorType = "ACSBNM-CAN" Then

                    ' Steppers and the listed ACS types use row 1 of ER.InertiaMatch, and all
                    ' other motors use row 0. Column 0 is the lowest allowed ratio and column 1
                    ' the highest.
                    If SelectedEl.InertiaMatch(2) > ER.InertiaMatch(1, 1) Then
                        SelectedEl.Passed = False
                        'UPGRADE_WARNING: Couldn't resolve default property of object SelectedEl.MarginFailure. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                        SelectedEl.MarginFailure = FailedMessages(1) & " " & VB6.Format(SelectedEl.InertiaMatch(2), "0.00") & " > " & VB6.Format(ER.InertiaMatch(1, 1), "0.00")
                    End If
                    ' If both limits fail, this message replaces the one above, because
                    ' MarginFailure is overwritten.
                    If SelectedEl.InertiaMatch(0) < ER.InertiaMatch(1, 0) Then
                        SelectedEl.Passed = False
                        'UPGRADE_WARNING: Couldn't resolve default property of object SelectedEl.MarginFailure. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                        SelectedEl.MarginFailure = FailedMessages(1) & " " & VB6.Format(SelectedEl.InertiaMatch(0), "0.00") & " < " & VB6.Format(ER.InertiaMatch(1, 0), "0.00")
                    End If
                Else
                    If SelectedEl.InertiaMatch(2) > ER.InertiaMatch(0, 1) Then
                        SelectedEl.Passed = False
                        'UPGRADE_WARNING: Couldn't resolve default property of object SelectedEl.MarginFailure. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                        SelectedEl.MarginFailure = FailedMessages(1) & " " & VB6.Format(SelectedEl.InertiaMatch(2), "0.00") & " > " & VB6.Format(ER.InertiaMatch(0, 1), "0.00")
                    End If
                    If SelectedEl.InertiaMatch(0) < ER.InertiaMatch(0, 0) Then
                        SelectedEl.Passed = False
                        'UPGRADE_WARNING: Couldn't resolve default property of object SelectedEl.MarginFailure. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                        SelectedEl.MarginFailure = FailedMessages(1) & " " & VB6.Format(SelectedEl.InertiaMatch(0), "0.00") & " < " & VB6.Format(ER.InertiaMatch(0, 0), "0.00")
                    End If
                End If
            End If

            'No longer deals with the inertia changes at worst torque, could be potential error, not checking on inertia changes during the worst torque

        Catch ex As Exception
            Call report_error("Electric.BeltTorque", "Exception", "Exception: " & ex.ToString)
        End Try


    End Sub
    ''' <summary>
    ''' Checks each profile point against the belt's speed limit, its speed-dependent thrust
    ''' capacity and its maximum acceleration, using the thrusts BeltTorque stored in CD.ThrustSegs.
    ''' </summary>
    Private Sub CheckBeltThrust(ByVal HS As Short)
        Dim i As Short
        Dim Speed, actuatorthrustvel, Peakspeed As Single
        Dim Csp As Short

        Try


            For i = 1 To PD.Numpoints
                ' CriticalSpeed is set from the belt's rated speed on every pass.
                SelectedEl.CriticalSpeed = SD(HS).Speed
                ' Despite its name, Speed holds the segment's acceleration, the change in velocity
                ' over the change in time.
                Speed = (PD.Velocitydata(i) - PD.Velocitydata(i - 1)) / (PD.Timedata(i) - PD.Timedata(i - 1))
                actuatorthrustvel = GetBeltThrust(System.Math.Abs(PD.Velocitydata(i)), HS)
                ' Because And binds tighter than Or, capacity is halved when the incline exceeds
                ' 45° with orientation 4, or for orientation 5 at any incline.
                If (ER.Incline > 45.0#) And (ER.Orientation = 4) Or (ER.Orientation = 5) Then
                    actuatorthrustvel = actuatorthrustvel / 2
                End If

                ' Only the first failing check per point is recorded, and a later failing point
                ' overwrites ThrustFailure, so the message describes the last failing point.
                If System.Math.Abs(PD.Velocitydata(i)) > SelectedEl.CriticalSpeed Then
                    SelectedEl.Passed = False
                    SelectedEl.ThrustFailure = FailedMessages(6) & " " & VB6.Format(PD.Velocitydata(i), "0.00") & " >" & SelectedEl.CriticalSpeed
                ElseIf CD.ThrustSegs(i - 1) > actuatorthrustvel Then
                    SelectedEl.Passed = False
                    SelectedEl.ThrustFailure = FailedMessages(7) & " " & VB6.Format(CD.ThrustSegs(i - 1), "0.00") & " >" & VB6.Format(actuatorthrustvel, "0.00")
                ElseIf System.Math.Abs(Speed) > SelectedEl.MaxAccel Then
                    SelectedEl.Passed = False
                    SelectedEl.ThrustFailure = FailedMessages(66) & " " & VB6.Format(Speed, "0.00") & " >" & SelectedEl.MaxAccel
                End If

            Next i

        Catch ex As Exception
            Call report_error("Electric.CheckBeltThrust", "Exception", "Exception: " & ex.ToString)
        End Try


    End Sub
    ''' <summary>
    ''' Thrust capacity at Speed from the cubic in SD(HS).BeltThrust, kept between 0 and
    ''' SD(HS).Thrust.
    ''' </summary>
    Private Function GetBeltThrust(ByRef Speed As Single, ByVal HS As Short) As Single


        Dim coeff4, coeff3, coeff2, coeff1 As Single


        Try

            coeff4 = SD(HS).BeltThrust(0)
            coeff3 = SD(HS).BeltThrust(1)
            coeff2 = SD(HS).BeltThrust(2)
            coeff1 = SD(HS).BeltThrust(3)


            ' This is a cubic in speed with the highest-order coefficient first. Any result above
            ' SD(HS).Thrust becomes Thrust, and a negative result becomes zero.
            GetBeltThrust = coeff4 * System.Math.Pow(Speed, 3) + coeff3 * System.Math.Pow(Speed, 2) + coeff2 * Speed + coeff1
            ' For example, coefficients {0, 0, −2, 200} at speed 30 give 140, which becomes 120 if
            ' Thrust is 120; at speed 110 the raw value is −20, which becomes 0.
            If GetBeltThrust > SD(HS).Thrust Then GetBeltThrust = SD(HS).Thrust
            If GetBeltThrust < 0 Then GetBeltThrust = 0


        Catch ex As Exception
            Call report_error("Electric.GetBeltThrust", "Exception", "Exception: " & ex.ToString)
        End Try


    End Function
End Module
