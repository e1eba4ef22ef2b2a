' Sizes a screw-driven axis for one screw, reducer and motor entry by walking the motion profile
' in PD point by point. For each point it builds reflected torque, axial thrust, motor-side speed
' and inertia ratio, and stores them in the CD segment arrays. It also keeps time-weighted squared
' sums and running peaks on SelectedEl. After the loop it turns those sums into RMS torque, speed
' and thrust. It then marks SelectedEl as failed when the inertia-ratio limits in ER or the brake
' holding torque are exceeded. PD, ER, SD, RD, MDA and BKD must already be filled, and PD arrays
' are read from index 0 through Numpoints.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System.Math
Imports Microsoft.VisualBasic.Compatibility
Partial Module Electric

    ''' <summary>
    ''' Several SelectedEl peaks (BackDrive, MaxSpeed, MaxTorque, InertiaMatch(0)) are not reset
    ''' here, so each is compared against whatever value it held when the call began.
    ''' </summary>
    Private Sub CalculateTorque(ByVal HS As Short, ByVal HR As Short, ByVal HM As Short)
        '
        '-Purpose: Calculates [linear] Torque & Thrust => RMS Torque, Thrust & Speed.
        '                      (based on Class SelectedEl.. cycle time [instead of velocity] used, thrust added)
        '          Also, calculates Inertia Match for each Point and Uses Gravity Compensation.
        '
        '-Variables to be Passed in:
        '   HS - the index value to the Screw Data array from this Sizing unit
        '   HR - the index value to the Reducer Data array from this Sizing unit
        '   HM - the index value to the Motor Data array from this Sizing unit
        '
        Dim I As Short
        Dim D As Short
        Dim TRF As Single
        Dim Velocity As Single
        Dim Inertia As Single
        Dim FrictionCriteria As Single
        Dim BackDrivingThrust As Single

        Dim BD As Single
        Dim Wo As Single
        Dim Total_Thrust As Single

        Dim CarrierInertia As Single
        Dim old_v As Single
        Dim old_t As Single
        Dim TorqueSquared As Single
        Dim SpeedSquared As Single
        Dim ThrustSquared As Single

        Dim CarrierWeight As Single
        Dim wtKg As Single

        Dim Stroke As Single
        Dim Pitch As Single
        Dim SB As Single
        Dim SE As Single
        Dim Reduction As Single
        Dim Lscrew As Single
        Dim Inertia_screw As Single
        Dim RI As Single
        Dim MI As Single
        Dim TRFric As Single
        Dim Preload As Single
        Dim RMS_Thrust As Single
        Dim RMS_Torque As Single
        Dim RMS_Torque_BD As Single

        Try

            ' The first BKD entry matching the motor's shaft diameter and Nema size supplies the
            ' brake torque and inertia, but only when ER.Brake is set; with no match, the loop
            ' ends with both left at zero.
            If (forInternalUseOnly) Or (InStr(SelectedEl.Family, "TK") And SelectedEl.Mounting = "Inline" And SelectedEl.Movement = "Screw") Then
                For I = 0 To NoBKD
                    If ((MDA(HM).ShaftDiameter = BKD(I).ShaftDia And MDA(HM).Nema = BKD(I).Nema) And ER.Brake) Then
                        SelectedEl.BrakeTorque = BKD(I).HoldingTorque
                        CarrierInertia = BKD(I).Inertia
                        Exit For
                    Else
                        SelectedEl.BrakeTorque = 0
                        CarrierInertia = 0
                    End If
                Next I
            End If

            ' Peaks are cleared so this call's search starts fresh. InertiaMatch(2) is the running
            ' maximum, while the minimum in InertiaMatch(0) is left as is.
            SelectedEl.MaxThrust(0) = 0
            SelectedEl.MaxThrust(1) = 0

            SelectedEl.InertiaMatch(2) = 0
            ' CarrierWeight stays 0 unless a gantry is used. It is added into every inertia sum
            ' below.
            If ER.Gantry(0) Then CarrierWeight = ER.Gantry(5) 'weight of the belt driven tray


            'Need to convert to inches for equation below...
            If UserSettings.Units = "English" Then
                Stroke = ER.Stroke
            Else
                ' Metric stroke is converted so the screw length and critical speed below use
                ' inches.
                Stroke = MMtoInch(ER.Stroke)
            End If


            'Variables for Torque Calculation
            Pitch = SD(HS).Pitch


            ' Carrier selects which of the screw's two preload values applies. Gantry setups carry
            ' two carriers, so the preload is doubled.
            If SelectedEl.Carrier = 0 Then
                'Account for use of two carriers (gantry robots) or one
                If ER.Gantry(0) Then
                    SelectedEl.Preload = SD(HS).Preload(0) * 2
                Else
                    SelectedEl.Preload = SD(HS).Preload(0)
                End If
            Else
                'Account for use of two carriers (gantry robots) or one
                If ER.Gantry(0) Then
                    SelectedEl.Preload = SD(HS).Preload(1) * 2
                Else
                    SelectedEl.Preload = SD(HS).Preload(1)
                End If
            End If

            SB = SD(HS).Effeciency

            SE = RD(HR).Effeciency
            Reduction = RD(HR).Reduction

            'modifications to account for Critical Speed
            If ER.Bellows = 1 Then
                'if bellows, 1.254 factor on stroke
                SelectedEl.CriticalSpeed = ScrewCriticalSpeed(SD(HS).Diameter, SelectedEl.DeadLength, Pitch, SelectedEl.DistanceBetween, Stroke * 1.254)
            Else
                SelectedEl.CriticalSpeed = ScrewCriticalSpeed(SD(HS).Diameter, SelectedEl.DeadLength, Pitch, SelectedEl.DistanceBetween, Stroke)
            End If

            'Get total screw length used to convert screw inertia
            'Do not give benefit for distance between for vertical applications... (weight physically still loading on screw)
            Lscrew = Stroke + SelectedEl.DistanceBetween + SelectedEl.DeadLength
            'Screw inertia calculation...
            Inertia_screw = (SD(HS).InertiaperInch * Lscrew) * (1 / (Reduction ^ 2))

            RI = RD(HR).Inertia
            If ER.IncludeMotor Then
                MI = MDA(HM).Inertia
            Else
                MI = 0
            End If

            ' Arrays hold one entry per profile point and are indexed D-1, because the loop runs D
            ' from 1 to Numpoints.
            ReDim CD.InertiaSegs(PD.Numpoints - 1)
            ReDim CD.TorqueSegs(PD.Numpoints - 1)
            ReDim CD.ThrustSegs(PD.Numpoints - 1)
            ReDim CD.SpeedSegs(PD.Numpoints - 1)


            TorqueSquared = 0
            SpeedSquared = 0
            ThrustSquared = 0


            old_v = 0
            old_t = 0

            'Torque & Thrust Calcs...
            For D = 1 To PD.Numpoints
                ' Despite its name, this is the velocity change over the time step, scaled by
                ' 6.28318*Pitch. For example, Pitch 0.5 and velocity 0 to 10 over 0.1 s gives
                ' 6.28318*0.5*10/0.1 = 314.16. Consecutive Timedata values must differ.
                Velocity = Abs(6.28318 * Pitch * (PD.Velocitydata(D) - old_v) / (PD.Timedata(D) - old_t))

                If UserSettings.Units = "English" Then
                    wtKg = GetMass(PD.WhatSeries(D)) * 386 + SelectedEl.CarrierWeight
                Else
                    wtKg = KilogramtoPound(GetMass(PD.WhatSeries(D))) + SelectedEl.CarrierWeight
                End If
                ' Load weight is reflected through the screw lead and the reducer. For example,
                ' weight 10, Pitch 1 and Reduction 2 give 10/39.478/4 ≈ 0.0633.
                Inertia = (((wtKg / ((6.28318 * Pitch) ^ 2)) * (1 / (Reduction ^ 2)))) 'Sheet 15 Row 35

                ' Acceleration torque: load and screw inertia pass through the efficiencies, while
                ' reducer, motor and brake inertia add directly.
                TRF = (Velocity / 386) * (Inertia / SB * (Reduction / SE) + Inertia_screw * (Reduction / SE) + RI + MI + CarrierInertia + CarrierWeight * (Reduction / SE))

                ' Friction force is FrCoef(0) up to the weight threshold FrCoef(2), then grows
                ' linearly with slope FrCoef(1). For example, with FrCoef (5, 0.1, 20) and weight
                ' 30: 5 + 10*0.1 = 6.
                If wtKg < SelectedEl.FrCoef(2) Then
                    FrictionCriteria = SelectedEl.FrCoef(0)
                Else
                    FrictionCriteria = Abs(SelectedEl.FrCoef(0) + (wtKg - SelectedEl.FrCoef(2)) * SelectedEl.FrCoef(1))
                End If
                TRFric = (FrictionCriteria / (6.28318 * Pitch * SB)) * (1 / (Reduction * SE)) 'par. thrust

                ' Preload is converted into an added motor torque through the reduction and
                ' reducer efficiency.
                Preload = SelectedEl.Preload * (1 / (Reduction * SE)) 'Translate into torque by Reduction and Efficiencies...

                'Remove preload if 2 moves in a row at same point (D & D-1 same)
                If D <> 0 And PD.DistanceData(D) - PD.DistanceData(D - 1) = 0 Then
                    ' D is always at least 1 here, so D-1 is valid. A dwell, where the distance is
                    ' unchanged from the previous point, carries no preload torque.
                    Preload = 0
                End If

                'Make sure calculating gravity component on non decel points...
                If (ER.Incline > 0 And ((ER.GoingUp = 0 And PD.DistanceData(D) > PD.DistanceData(D - 1)) Or (ER.GoingUp = 1 And PD.DistanceData(D) < PD.DistanceData(D - 1)))) Or ER.Incline = 0 Then

                    ' In this branch gravity opposes the drive, so its torque is divided by the
                    ' efficiencies. This branch runs when there is no incline, or when the
                    ' direction of travel matches the GoingUp comparison above.
                    RMS_Thrust = wtKg * Sin(ER.Incline * (PI / 180)) / (6.28318 * Pitch) * (1 / Reduction) / (1 * SB * SE) 'Gravity component

                    If UserSettings.Units = "English" Then
                        RMS_Torque = (GetFx(PD.WhatSeries(D)) / (6.28318 * Pitch) * (1 / (Reduction * SB * SE)))
                    Else
                        RMS_Torque = (NewtontoLbf(GetFx(PD.WhatSeries(D))) / (6.28318 * Pitch) * (1 / (Reduction * SB * SE)))
                    End If

                    If UserSettings.Units = "English" Then
                        ' Back-driving torque multiplies by the efficiencies, since the load
                        ' drives the screw.
                        RMS_Torque_BD = (GetFx(PD.WhatSeries(D)) / (6.28318 * Pitch) * (1 / Reduction) * (SB * SE))
                    Else
                        RMS_Torque_BD = (NewtontoLbf(GetFx(PD.WhatSeries(D))) / (6.28318 * Pitch) * (1 / Reduction) * (SB * SE))
                    End If
                    If D <> 0 And PD.DistanceData(D) - PD.DistanceData(D - 1) < 0 Then
                    End If

                Else 'GoingUp vs GoingDown...
                    ' Gravity aids the motion here, so the efficiencies multiply instead of
                    ' divide, and the back-drive term below changes sign.
                    RMS_Thrust = wtKg * Sin(ER.Incline * (PI / 180)) / (6.28318 * Pitch) * (1 / Reduction) * SB * SE 'Gravity component

                    If UserSettings.Units = "English" Then
                        RMS_Torque = (GetFx(PD.WhatSeries(D)) / (6.28318 * Pitch) * (1 / (Reduction * SB * SE)))
                    Else
                        RMS_Torque = (NewtontoLbf(GetFx(PD.WhatSeries(D))) / (6.28318 * Pitch) * (1 / (Reduction * SB * SE)))
                    End If
                    'Change sign of back driving torque
                    If UserSettings.Units = "English" Then
                        RMS_Torque_BD = (GetFx(PD.WhatSeries(D)) / (6.28318 * Pitch) * (-1 / Reduction) * (SB * SE))
                    Else
                        RMS_Torque_BD = (NewtontoLbf(GetFx(PD.WhatSeries(D))) / (6.28318 * Pitch) * (-1 / Reduction) * (SB * SE))
                    End If


                    If D <> 0 And PD.DistanceData(D) - PD.DistanceData(D - 1) < 0 Then
                    End If
                End If

                ' The gravity back-drive torque is computed on every point, whatever the branch
                ' above. Only its magnitude is used next.
                BackDrivingThrust = wtKg * Sin(ER.Incline * (PI / 180)) / (6.28318 * Pitch) * (1 / Reduction) * (-1 * SB * SE) 'Gravity component
                ' The sign test uses a value rounded to two decimals, so tiny positive results
                ' count as zero. A positive result keeps the unrounded value, and BackDrive holds
                ' the largest over all points.
                BD = Round((Abs(Abs(BackDrivingThrust) + RMS_Torque_BD) - Preload / (2 * Reduction * SE)), 2)

                If BD <= 0 Then
                    BD = 0
                Else
                    BD = Abs(BackDrivingThrust) + RMS_Torque_BD - Preload / (2 * Reduction * SE)
                End If

                If BD > SelectedEl.BackDrive Then
                    SelectedEl.BackDrive = BD
                End If

                ' Despite its name, this sum is a motor-side torque: it is stored in TorqueSegs
                ' and feeds TorqueRMS.
                Total_Thrust = (TRF + TRFric + Preload + RMS_Thrust + RMS_Torque)
                Total_Thrust = Round(Total_Thrust, 5)

                'Find max thrust & corresponding speed - for use in critical speed calc...
                Wo = Abs(Round(6.28318 * Pitch * SB * SE * Reduction * (Total_Thrust - (Inertia_screw * (Reduction / SE) + RI + MI + CarrierInertia + CarrierWeight * (Reduction / SE)) * Velocity / 386 - Preload), 4))

                If MDA(HM).MotorType = "ICM" Then
                End If

                ' Wo converts the total torque back to axial thrust. It removes the screw,
                ' reducer, motor, brake and carrier inertia terms and the preload, then scales by
                ' 6.28318*Pitch*SB*SE*Reduction. Zero or negative results are floored at 0.0001.
                If Wo <= 0 Then Wo = CSng(0.0001)

                'For Dual Actuators, sizing is by carrier speed but axial thrust is still half...
                If ER.Gantry(0) Then
                    ' Each of the two gantry actuators sees half the axial thrust.
                    Wo = Wo / 2
                End If

                ' The peak is compared at two decimals, and MaxThrust(1) records the 1-based point
                ' index where it occurs.
                If SelectedEl.MaxThrust(0) < Round(Wo, 2) Then
                    SelectedEl.MaxThrust(0) = (Round(Wo, 2))
                    SelectedEl.MaxThrust(1) = D
                End If
                CD.ThrustSegs(D - 1) = Wo

                CD.TorqueSegs(D - 1) = Total_Thrust

                'Inertia Match Calcs...
                If ER.IncludeMotor Then
                    ' With a motor included, the ratio is load-side inertia over motor inertia.
                    ' Without one, the raw reflected sum is stored and checked later only if
                    ' IncludeMotor is set.
                    CD.InertiaSegs(D - 1) = (Inertia + Inertia_screw + RI + CarrierInertia + CarrierWeight) / MI
                Else
                    CD.InertiaSegs(D - 1) = Inertia + Inertia_screw + RI + CarrierInertia + CarrierWeight
                End If
                ' Motor speed per minute is Pitch times the point velocity, times 60 and the
                ' reduction, with its sign kept. Its absolute value is used for peaks and RMS.
                CD.SpeedSegs(D - 1) = Pitch * PD.Velocitydata(D) * 60 * RD(HR).Reduction

                'Speed is valid for both linear & rotary screw moves...
                If SelectedEl.MaxSpeed(0) < Abs(Pitch * PD.Velocitydata(D) * 60 * RD(HR).Reduction) Then
                    SelectedEl.MaxSpeed(0) = Abs(Pitch * PD.Velocitydata(D) * 60 * RD(HR).Reduction)
                    SelectedEl.MaxSpeed(1) = D
                End If

                ' Each square is weighted by that point's step duration, Timedata(D) minus the
                ' previous time, giving time-integrated sums for the RMS values.
                TorqueSquared = TorqueSquared + ((CD.TorqueSegs(D - 1) ^ 2) * (PD.Timedata(D) - old_t))
                SpeedSquared = SpeedSquared + ((Abs(CD.SpeedSegs(D - 1)) ^ 2) * (PD.Timedata(D) - old_t))
                ThrustSquared = ThrustSquared + ((Abs(CD.ThrustSegs(D - 1)) ^ 2) * (PD.Timedata(D) - old_t))

                old_v = PD.Velocitydata(D)
                old_t = PD.Timedata(D)

                'Inertia match for each point
                If (CD.InertiaSegs(D - 1) < SelectedEl.InertiaMatch(0)) Then
                    ' The minimum starts from the value held before the call, so a fresh minimum
                    ' needs InertiaMatch(0) primed high by the caller.
                    SelectedEl.InertiaMatch(0) = CD.InertiaSegs(D - 1)
                    SelectedEl.InertiaMatch(1) = D
                End If
                If (CD.InertiaSegs(D - 1) > SelectedEl.InertiaMatch(2)) Then
                    SelectedEl.InertiaMatch(2) = CD.InertiaSegs(D - 1)
                    SelectedEl.InertiaMatch(3) = D
                End If

                'Peak torque with the speed and point where it occurs
                If Abs(SelectedEl.MaxTorque(0)) < Abs(Total_Thrust) Then
                    SelectedEl.MaxTorque(0) = Abs(Total_Thrust)
                    ' MaxTorque(1) stores the signed speed at the peak torque point, and
                    ' MaxTorque(2) stores that point's index.
                    SelectedEl.MaxTorque(1) = CD.SpeedSegs(D - 1)
                    SelectedEl.MaxTorque(2) = D
                End If

            Next D
            'Calculate RMS Torque & RMS Speed...
            SelectedEl.TorqueRMS = (TorqueSquared / (PD.Timedata(D - 1))) ^ 0.5
            ' After the loop D equals Numpoints+1, so Timedata(D-1) is the final time and serves
            ' as the total duration. For example, torque 2 for 1 s and 4 for 1 s gives
            ' sqrt((4+16)/2) ≈ 3.16.
            SelectedEl.VelRMS = (SpeedSquared / (PD.Timedata(D - 1))) ^ 0.5

            SelectedEl.ThrustRMS = (ThrustSquared / (PD.Timedata(D - 1))) ^ 0.5

            SelectedEl.RedUsed = RD(HR).Reduction

            'Check to see if Inertia Match criteria is met...
            If ER.IncludeMotor Then
                ' These motor types are checked against row 1 of ER.InertiaMatch and all others
                ' against row 0. Column 0 is the lower limit and column 1 the upper. When both
                ' fail, the lower-limit message overwrites the upper one.
                If MDA(HM).MotorType = "Stepper" Or MDA(HM).MotorType = "ACS" Or MDA(HM).MotorType = "ACS-CAN" Or MDA(HM).MotorType = "ACS-SN" _
                Or MDA(HM).MotorType = "ACS-SN-CAN" Or MDA(HM).MotorType = "ACS-BNM" Or MDA(HM).MotorType = "ACSBNM-CAN" Then
                    If SelectedEl.InertiaMatch(2) > ER.InertiaMatch(1, 1) Then
                        SelectedEl.Passed = False
                        SelectedEl.MarginFailure = FailedMessages(1) + " " + VB6.Format(SelectedEl.InertiaMatch(2), "0.00") + " > " + VB6.Format(ER.InertiaMatch(1, 1), "0.00")
                    End If
                    If SelectedEl.InertiaMatch(0) < ER.InertiaMatch(1, 0) Then
                        SelectedEl.Passed = False
                        SelectedEl.MarginFailure = FailedMessages(1) + " " + VB6.Format(SelectedEl.InertiaMatch(0), "0.00") + " < " + VB6.Format(ER.InertiaMatch(1, 0), "0.00")
                    End If
                Else
                    If SelectedEl.InertiaMatch(2) > ER.InertiaMatch(0, 1) Then
                        SelectedEl.Passed = False
                        SelectedEl.MarginFailure = FailedMessages(1) + " " + VB6.Format(SelectedEl.InertiaMatch(2), "0.00") + " > " + VB6.Format(ER.InertiaMatch(0, 1), "0.00")
                    End If
                    If SelectedEl.InertiaMatch(0) < ER.InertiaMatch(0, 0) Then
                        SelectedEl.Passed = False
                        SelectedEl.MarginFailure = FailedMessages(1) + " " + VB6.Format(SelectedEl.InertiaMatch(0), "0.00") + " < " + VB6.Format(ER.InertiaMatch(0, 0), "0.00")
                    End If
                End If
            End If

            'Brake checks...
            If (ER.Brake) And (forInternalUseOnly Or (InStr(SelectedEl.Family, "TK") And SelectedEl.Mounting = "Inline" And SelectedEl.Movement = "Screw")) And Not (CarrierInertia = 0) Then
                ' This check runs only when a matching brake entry with nonzero inertia was found
                ' above. It fails when the largest positive back-drive torque exceeds that brake's
                ' holding torque.
                If SelectedEl.BackDrive > 0 AndAlso (Abs(SelectedEl.BackDrive) > SelectedEl.BrakeTorque) Then
                    SelectedEl.Passed = False
                    SelectedEl.BrakeFailure = FailedMessages(64) + " " + VB6.Format(Abs(SelectedEl.BackDrive), "0.00") + " " + User.Moment + " > " + VB6.Format(SelectedEl.BrakeTorque, "0.00") + " " + User.Moment
                End If
            End If

        Catch ex As Exception
            ' Any exception is reported and the sub returns. SelectedEl and CD keep whatever was
            ' computed before the failure.
            report_error("Electric.CalculateTorque", "Exception", "Exception: " + ex.ToString)
        End Try

    End Sub

End Module
