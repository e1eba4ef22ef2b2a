' Sizes one screw, reduction and motor combination, picked by the indices HS, HR and HM, against a
' motion profile held in PD. Each profile point's acceleration, friction, breakaway, incline and
' external-force terms become a torque and a thrust. These go into the CD segment arrays and feed
' running maxima, time-weighted RMS sums, a cubic equivalent load and a life sum. SelectedRod is
' both input and output: its limits are read, its peaks and results are written, and each failed
' check sets Passed to False with a message. CD arrays are resized before the loop, and point J is
' always compared with point J-1 of the PD arrays.
Option Strict Off
Option Explicit On

Imports System.Math
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Partial Module Electric
    'ELECTRIC ROD
    'Calculates torque using incline elevation and acceleration for most severe condition

    Private Sub CalculateRodTorque(ByVal HS As Short, ByVal HR As Short, ByVal HM As Short)
        Dim BrakeInertia, JL, Jrotary, JM, Q, KLength As Single
        Dim Pitch As Single
        Dim HB, PV, LastV, LastT, Friction, Breakaway, GXinched As Single
        Dim Alpha, Accel, Thrust, Torque1, Stroke, Torque As Single
        Dim TorqueSum, ThrustSum, SpeedSum As Single
        Dim EquivLoad, GInched, MassOnly, FinalAcc As Single
        Dim InclineForce As Single
        Dim FxVertical As Single
        Dim Tol As Single
        ' BLife is a local Single, so it starts at 0 on every call; it sums one life term per
        ' point and is averaged at the end.
        Dim BLife As Single

        ' J walks the profile points 1 to Numpoints, and L walks the brake table.
        Dim J, L As Short
        'HM = use the max if there is no motor selected
        Try
            ' Scans BKD from 0 to NoBKD for the first entry whose shaft diameter and Nema match
            ' the motor while ER.Brake is set, and stops there. Each non-matching entry resets
            ' BrakeTorque and BrakeInertia to 0, so no match leaves both at 0. When
            ' forInternalUseOnly is off, BrakeTorque keeps the value it had on entry.
            If forInternalUseOnly Then
                For L = 0 To NoBKD
                    If MDA(HM).ShaftDiameter = BKD(L).ShaftDia And MDA(HM).Nema = BKD(L).Nema And (ER.Brake) Then
                        SelectedRod.BrakeTorque = BKD(L).HoldingTorque
                        BrakeInertia = BKD(L).Inertia
                        Exit For
                    Else
                        SelectedRod.BrakeTorque = 0
                        BrakeInertia = 0
                    End If
                Next L
            End If
            ' Stroke is brought to inches in metric mode because the length math that follows
            ' works in inches, like Pitch.
            If UserSettings.Units = "English" Then
                Stroke = ER.Stroke
            Else
                Stroke = MMtoInch(ER.Stroke)
            End If

            ' The bearing code selects the Preload column: LB is 0, CB is 1 and COB is 2. Any
            ' other code leaves SelectedRod.Preload as it was.
            If SelectedRod.Bearing = "LB" Then
                SelectedRod.Preload = SD(HS).Preload(0)
            ElseIf SelectedRod.Bearing = "CB" Then
                SelectedRod.Preload = SD(HS).Preload(1)
            ElseIf SelectedRod.Bearing = "COB" Then
                SelectedRod.Preload = SD(HS).Preload(2)
            End If


            KLength = SelectedRod.DeadLength
            Pitch = SD(HS).Pitch 'inches
            HB = SD(HS).Effeciency 'ball screw effeciency
            PV = RD(HR).Effeciency
            Q = RD(HR).Reduction
            ' This critical speed is later capped at SD(HS).Speed inside the loop before the point
            ' checks compare against it.
            SelectedRod.CriticalSpeed = ScrewCriticalSpeed(SD(HS).Diameter, KLength, Pitch, 0, Stroke)
            ' The screw length used for inertia is stroke plus dead length. For example, 10 + 4 =
            ' 14 in, and with Q = 2 the next line gives JL = InertiaperInch × 14 / 4.
            Tol = Stroke + KLength

            ' Calculate linear load inertia
            JL = SD(HS).InertiaperInch * (Tol) * (1 / (Q ^ 2))

            'Calculate Rotary Load Inertia
            Jrotary = RD(HR).Inertia
            ' JM stays 0 without a motor. The inertia-ratio step then stores the raw inertia sum
            ' instead of dividing by JM.
            If ER.IncludeMotor = True Then
                JM = MDA(HM).Inertia
            Else
                JM = 0
            End If

            ' The arrays are zero-based with Numpoints entries, so profile point J is stored at
            ' index J-1.
            ReDim CD.InertiaSegs(PD.Numpoints - 1)
            ReDim CD.TorqueSegs(PD.Numpoints - 1)
            ReDim CD.ThrustSegs(PD.Numpoints - 1)
            ReDim CD.SpeedSegs(PD.Numpoints - 1)

            Dim FBL As Single
            TorqueSum = 0
            SpeedSum = 0
            ThrustSum = 0
            EquivLoad = 0
            LastV = 0
            LastT = 0
            ' Only the inertia-ratio maximum and the PV peak are reset here. InertiaMatch(0),
            ' MaxThrust, MaxSpeed, MaxTorque and BackDrive are compared against whatever they hold
            ' on entry.
            SelectedRod.InertiaMatch(2) = 0
            SelectedRod.PV_Renamed(0) = 0
            ' TotalMovement is stored before the loop because every equivalent-load weight divides
            ' by it.
            ER.TotalMovement = TotalMovement()
            For J = 1 To PD.Numpoints
                'calculate acceleration values
                Alpha = 6.28318 * Pitch * (PD.Velocitydata(J) - LastV) / (PD.Timedata(J) - LastT)

                ' Alpha turns linear acceleration into angular acceleration: 2π × Pitch × Δv / Δt.
                ' For example, pitch 0.2 with velocity rising from 0 to 5 over 0.5 s gives 6.28318
                ' × 0.2 × 10 ≈ 12.57. MassOnly adds the rod, plate and thrust-rod weights to the
                ' series mass, which is scaled by 386 in English mode or converted to pounds
                ' otherwise.
                If UserSettings.Units = "English" Then
                    'UPGRADE_WARNING: Couldn't resolve default property of object PD.WhatSeries(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                    MassOnly = GetMass(PD.WhatSeries(J)) * 386 + SelectedRod.RodWeight + SelectedRod.PlateWeight + SelectedRod.ThrustRodWeight
                Else
                    'UPGRADE_WARNING: Couldn't resolve default property of object PD.WhatSeries(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                    MassOnly = KilogramtoPound(GetMass(PD.WhatSeries(J))) + SelectedRod.RodWeight + SelectedRod.PlateWeight + SelectedRod.ThrustRodWeight
                End If
                ' Reflects the moving mass through the screw lead and reduction. For example,
                ' MassOnly 100 with pitch 0.2 gives 100 / 1.579 ≈ 63.3 at Q = 1.
                GInched = MassOnly / (6.28318 * Pitch) ^ 2 * (1 / Q ^ 2) ' lbf-in

                ' The first term takes the reflected mass through screw efficiency HB and the
                ' reduction. The next line adds screw, rotary and motor inertia, all scaled by
                ' Alpha / 386.
                Torque1 = (Alpha / 386) * (GInched / HB * Q / PV)
                Torque1 = Torque1 + ((Alpha / 386) * (JL * (Q / PV) + Jrotary + JM))

                ' GSA uses its own friction force. Other families use GetFy times FrictionCoef.
                ' Both are converted to torque through 2π × Pitch × HB and Q × PV.
                If SelectedRod.Family = "GSA" Then
                    Friction = SelectedRod.Friction / (6.28318 * Pitch * HB) * (1 / (Q * PV))
                Else
                    If UserSettings.Units = "English" Then
                        'UPGRADE_WARNING: Couldn't resolve default property of object PD.WhatSeries(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                        Friction = GetFy(PD.WhatSeries(J)) * SelectedRod.FrictionCoef / (6.28318 * Pitch * HB) / (Q * PV)
                    Else
                        'UPGRADE_WARNING: Couldn't resolve default property of object PD.WhatSeries(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                        Friction = NewtontoLbf(GetFy(PD.WhatSeries(J))) * SelectedRod.FrictionCoef / (6.28318 * Pitch * HB) / (Q * PV)
                    End If
                End If

                ' Non-GSA breakaway is the preload divided only by Q × PV, with no lead
                ' conversion.
                If SelectedRod.Family = "GSA" Then
                    Breakaway = SelectedRod.Breakaway / (6.28318 * Pitch * HB) * (1 / (Q * PV))
                Else
                    Breakaway = SelectedRod.Preload / (Q * PV)
                End If
                ' Breakaway is dropped on points where the distance does not change between J-1
                ' and J.
                If J <> 0 And PD.DistanceData(J) - PD.DistanceData(J - 1) = 0 Then
                    Breakaway = 0
                End If

                ' The first branch divides by the efficiencies: it is taken when Incline is 0, or
                ' when Incline > 0 and the move direction matches GoingUp (0 with distance
                ' increasing, 1 with distance decreasing). All other cases, including a negative
                ' Incline, take the second branch. That branch multiplies by HB × PV and gives
                ' GXinched a negative sign. With Incline 0, Sin gives 0, so the branch only
                ' changes GXinched.
                If (ER.Incline > 0 And ((ER.GoingUp = 0 And PD.DistanceData(J) > PD.DistanceData(J - 1)) Or (ER.GoingUp = 1 And PD.DistanceData(J) < PD.DistanceData(J - 1)))) Or ER.Incline = 0 Then

                    InclineForce = MassOnly * Sin(ER.Incline * (PI / 180)) / (6.28318 * Pitch) * (1 / Q) / (1 * HB * PV)
                    If UserSettings.Units = "English" Then
                        'UPGRADE_WARNING: Couldn't resolve default property of object PD.WhatSeries(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                        FxVertical = GetFx(PD.WhatSeries(J)) / (6.28318 * Pitch) * (1 / (Q * HB * PV))
                    Else
                        'UPGRADE_WARNING: Couldn't resolve default property of object PD.WhatSeries(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                        FxVertical = NewtontoLbf(GetFx(PD.WhatSeries(J))) / (6.28318 * Pitch) * (1 / (Q * HB * PV))
                    End If
                    If UserSettings.Units = "English" Then
                        'UPGRADE_WARNING: Couldn't resolve default property of object PD.WhatSeries(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                        GXinched = GetFx(PD.WhatSeries(J)) / (6.28318 * Pitch) * (1 / Q) * (HB * PV)
                    Else
                        'UPGRADE_WARNING: Couldn't resolve default property of object PD.WhatSeries(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                        GXinched = NewtontoLbf(GetFx(PD.WhatSeries(J))) / (6.28318 * Pitch) * (1 / Q) * (HB * PV)
                    End If
                Else
                    ' In this branch the incline and Fx terms are taken through the efficiencies
                    ' by multiplying rather than dividing.
                    InclineForce = MassOnly * Sin(ER.Incline * (PI / 180)) / (6.28318 * Pitch) * (1 / Q) * HB * PV
                    If UserSettings.Units = "English" Then
                        'UPGRADE_WARNING: Couldn't resolve default property of object PD.WhatSeries(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                        FxVertical = GetFx(PD.WhatSeries(J)) / (6.28318 * Pitch) * (1 / (Q * HB * PV))
                    Else
                        'UPGRADE_WARNING: Couldn't resolve default property of object PD.WhatSeries(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                        FxVertical = NewtontoLbf(GetFx(PD.WhatSeries(J))) / (6.28318 * Pitch) * (1 / (Q * HB * PV))
                    End If
                    If UserSettings.Units = "English" Then
                        'UPGRADE_WARNING: Couldn't resolve default property of object PD.WhatSeries(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                        GXinched = GetFx(PD.WhatSeries(J)) / (6.28318 * Pitch) * (-1 / Q) * (HB * PV)
                    Else
                        'UPGRADE_WARNING: Couldn't resolve default property of object PD.WhatSeries(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                        GXinched = NewtontoLbf(GetFx(PD.WhatSeries(J))) / (6.28318 * Pitch) * (-1 / Q) * (HB * PV)
                    End If
                End If

                ' FinalAcc is the incline term with a negated HB × PV factor, and only its
                ' magnitude is used for backdrive.
                FinalAcc = (MassOnly * Sin(ER.Incline * (PI / 180)) / (6.28318 * Pitch) * (1 / Q) * (-1 * HB * PV))
                ' The rounded value is used only to test the sign, and a positive result is
                ' recomputed unrounded. For example, |FinalAcc| 5, GXinched 1, Breakaway 4 and Q =
                ' PV = 1 give 6 − 2 = 4.
                FBL = Round(Abs(Abs(FinalAcc) + GXinched) - (Breakaway / (2 * Q * PV)), 2)
                If FBL <= 0 Then FBL = 0 Else FBL = Abs(FinalAcc) + GXinched - (Breakaway / (2 * Q * PV))
                ' BackDrive keeps the largest backdrive value across all points and calls.
                If FBL > SelectedRod.BackDrive Then SelectedRod.BackDrive = FBL

                ' Total motor-side torque for the point, rounded to 5 decimals.
                Torque = CSng(Round(Torque1 + Friction + Breakaway + InclineForce + FxVertical, 5))
                ' Thrust removes the rotational-inertia torque and breakaway, then converts back
                ' to force through 2π × Pitch × HB × PV × Q. The reflected-mass acceleration
                ' torque stays in it, and the result is made non-negative.
                Thrust = CSng(Abs(Round(6.28318 * Pitch * HB * PV * Q * (Torque - (JL * (Q / PV) + Jrotary + JM) * Alpha / 386 - Breakaway), 4)))

                ' ICR and IMA replace Torque with thrust over 2π × SelectedRod.Pitch, with no
                ' efficiency factor. ERD and every other family keep the summed torque.
                If SelectedRod.Family = "ICR" Then
                    Torque = CSng(Thrust / (6.28318 * SelectedRod.Pitch))
                ElseIf SelectedRod.Family = "IMA" Then
                    Torque = CSng(Thrust / (6.28318 * SelectedRod.Pitch))
                ElseIf SelectedRod.Family = "ERD" Then
                End If

                ' The floor keeps Thrust positive, and Thrust is what goes into ThrustSegs, which
                ' the life term below divides by.
                If Thrust <= 0 Then Thrust = 0.0001
                ' The RP2 division by 1.9 runs after the floor, so Thrust stays positive.
                If RD(HR).Option_Renamed = "RP2" And SelectedRod.Family = "ICR" Then Torque = CSng(Torque / 1.9) : Thrust = CSng(Thrust / 1.9)
                ' Index 0 holds the peak thrust and index 1 holds the point where it occurred.
                If SelectedRod.MaxThrust(0) < Thrust Then
                    SelectedRod.MaxThrust(0) = Thrust
                    SelectedRod.MaxThrust(1) = J
                End If


                ' Thrust is stored in ThrustSegs and Torque in TorqueSegs. The limit checks, PV
                ' test and life term read ThrustSegs, and TorqueRMS squares TorqueSegs, so
                ' swapping these changes what each limit is tested against.
                CD.ThrustSegs(J - 1) = Thrust
                ' TorqueSegs holds the value after any family override and RP2 scaling.
                CD.TorqueSegs(J - 1) = Torque


                ' With a motor this stores (GInched + JL + Jrotary) / JM. For example, (63.3 + 2 +
                ' 0.7) / 6.6 = 10. Without a motor it stores the raw sum.
                If ER.IncludeMotor = True Then CD.InertiaSegs(J - 1) = (GInched + JL + Jrotary) / JM Else CD.InertiaSegs(J - 1) = GInched + JL + Jrotary
                ' Speed is Pitch × velocity × 60 × Reduction. For example, 0.2 × 5 × 60 × 2 = 120.
                CD.SpeedSegs(J - 1) = Pitch * PD.Velocitydata(J) * 60 * RD(HR).Reduction

                ' MaxSpeed compares magnitudes, so a reversing profile is covered.
                If SelectedRod.MaxSpeed(0) < Abs(CD.SpeedSegs(J - 1)) Then
                    SelectedRod.MaxSpeed(0) = Abs(CD.SpeedSegs(J - 1))
                    SelectedRod.MaxSpeed(1) = J
                End If

                ' Each squared value is weighted by the time step since the previous point. After
                ' the loop, dividing by the final time gives the RMS values.
                TorqueSum = TorqueSum + (CD.TorqueSegs(J - 1) ^ 2) * (PD.Timedata(J) - LastT)

                SpeedSum = SpeedSum + ((Abs(CD.SpeedSegs(J - 1)) ^ 2)) * (PD.Timedata(J) - LastT)

                ThrustSum = ThrustSum + ((Abs(CD.ThrustSegs(J - 1)) ^ 2)) * (PD.Timedata(J) - LastT)

                'UPGRADE_WARNING: Couldn't resolve default property of object PD.DistanceData(J). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                EquivLoad = EquivLoad + (Abs(PD.DistanceData(J) - PD.DistanceData(J - 1)) / ER.TotalMovement * (Abs(Thrust) ^ 3))
                ' LastV and LastT move forward only after every use of the previous point in this
                ' pass. Updating them earlier would make each time step zero.
                LastV = PD.Velocitydata(J)
                LastT = PD.Timedata(J)
                ' Tracks the minimum and maximum inertia ratio, each with its point index, for the
                ' limit checks after the loop.
                If CD.InertiaSegs(J - 1) < SelectedRod.InertiaMatch(0) Then SelectedRod.InertiaMatch(0) = CD.InertiaSegs(J - 1) : SelectedRod.InertiaMatch(1) = J
                If CD.InertiaSegs(J - 1) > SelectedRod.InertiaMatch(2) Then SelectedRod.InertiaMatch(2) = CD.InertiaSegs(J - 1) : SelectedRod.InertiaMatch(3) = J
                ' Capping on every pass is harmless because the cap gives the same result each
                ' time.
                If SelectedRod.CriticalSpeed > SD(HS).Speed Then SelectedRod.CriticalSpeed = SD(HS).Speed

                ' Accel reads the velocity and time at index J-1 directly rather than LastV and
                ' LastT.
                Accel = (PD.Velocitydata(J) - PD.Velocitydata(J - 1)) / (PD.Timedata(J) - PD.Timedata(J - 1))

                ' The ElseIf chain records at most one thrust-side failure per point, and a later
                ' failing point overwrites the message. Nothing here sets Passed back to True.
                If Abs(PD.Velocitydata(J)) > SelectedRod.CriticalSpeed Then
                    SelectedRod.Passed = False
                    SelectedRod.ThrustFailure = FailedMessages(12) & " " & VB6.Format(PD.Velocitydata(J), "0.00") & " >" & VB6.Format(SelectedRod.CriticalSpeed, "0.00")
                ElseIf CD.ThrustSegs(J - 1) > SD(HS).Thrust Then
                    SelectedRod.Passed = False
                    SelectedRod.ThrustFailure = FailedMessages(13) & " " & VB6.Format(CD.ThrustSegs(J - 1), "0.00") & " >" & VB6.Format(SD(HS).Thrust, "0.00")
                ElseIf Abs(Accel) > SelectedRod.MaxAccel Then
                    SelectedRod.Passed = False
                    SelectedRod.ThrustFailure = FailedMessages(66) & " " & VB6.Format(Accel, "0.00") & " >" & SelectedRod.MaxAccel
                End If

                ' ******   NEED TO BE CAREFUL ************
                ' Changed in Version 4.1.3 Beta 9
                ' SelectedRod.ScrewType = "Ball" OR Roller
                If SelectedRod.ScrewType = "Ball" Or SelectedRod.ScrewType = "Roller" Then 'ball screw
                    ' Adds (rated thrust / point thrust)^(10/3) × 1,000,000. For example, 1000 /
                    ' 500 gives 2^(10/3) ≈ 10.08, so about 10,080,000 is added. The Thrust floor
                    ' keeps the divisor nonzero.
                    BLife = BLife + (SD(HS).Thrust / CD.ThrustSegs(J - 1)) ^ (10 / 3) * 1000000
                Else
                    'roller screw has RPD with very short duration of velocity
                    'can exclude these by using velocity <= 0 condition
                    If PD.Velocitydata(J) = 0 And SelectedRod.PV_Renamed(0) < (CD.ThrustSegs(J - 1) / SD(HS).Thrust * 0.1) Then
                        SelectedRod.PV_Renamed(0) = CSng(Abs(CD.ThrustSegs(J - 1) / SD(HS).Thrust) * 0.1)
                        SelectedRod.PV_Renamed(1) = J
                    ElseIf SelectedRod.PV_Renamed(0) < Round((CD.ThrustSegs(J - 1) / SD(HS).Thrust) * (Abs(PD.Velocitydata(J)) / SD(HS).Speed), 3) Then
                        SelectedRod.PV_Renamed(0) = Abs(CD.ThrustSegs(J - 1) / SD(HS).Thrust * (PD.Velocitydata(J) / SD(HS).Speed))
                        SelectedRod.PV_Renamed(1) = J
                    End If
                    If (SelectedRod.PV_Renamed(0) > 0.1) Then
                        SelectedRod.Passed = False
                        SelectedRod.NutFailure = FailedMessages(14) & " " & VB6.Format(SelectedRod.PV_Renamed(0), "0.000") & " > .1"
                    End If
                End If

                ' Stores the peak torque magnitude, the speed at that point and the point index.
                If Abs(SelectedRod.MaxTorque(0)) < Abs(Torque) Then SelectedRod.MaxTorque(0) = Abs(Torque) : SelectedRod.MaxTorque(1) = CD.SpeedSegs(J - 1) : SelectedRod.MaxTorque(2) = J
            Next J
            ' After the For loop J is Numpoints + 1, so J-1 reads the last point's time, which is
            ' the total profile time.
            SelectedRod.TorqueRMS = CSng(TorqueSum / PD.Timedata(J - 1)) ^ 0.5
            SelectedRod.VelRMS = CSng(SpeedSum / PD.Timedata(J - 1)) ^ 0.5
            SelectedRod.ThrustRMS = CSng(ThrustSum / PD.Timedata(J - 1)) ^ 0.5
            ' Point loads are cubed, weighted by each step's distance / TotalMovement, and then
            ' cube-rooted. For example, weights 0.5 and 0.5 on 100 and 200 give (4,500,000)^(1/3)
            ' ≈ 165.1.
            SelectedRod.EquivLoad = EquivLoad ^ (1 / 3)
            ' Records which reduction ratio these results were computed with.
            SelectedRod.RedUsed = RD(HR).Reduction
            If ER.IncludeMotor Then
                ' The listed motor types are checked against row 1 of ER.InertiaMatch and all
                ' others against row 0. Column 1 is the upper limit and column 0 the lower. When
                ' both checks fail, the lower-limit message overwrites the upper one.
                If MDA(HM).MotorType = "Stepper" Or MDA(HM).MotorType = "ACS" Or MDA(HM).MotorType = "ACS-CAN" Or MDA(HM).MotorType = "ACS-SN" Or MDA(HM).MotorType = "ACS-SN-CAN" Or MDA(HM).MotorType = "ACS-BNM" Or MDA(HM).MotorType = "ACSBNM-CAN" Then
                    If SelectedRod.InertiaMatch(2) > ER.InertiaMatch(1, 1) Then
                        SelectedRod.Passed = False
                        SelectedRod.MarginFailure = FailedMessages(1) & " " & VB6.Format(SelectedRod.InertiaMatch(2), "0.00") & " > " & VB6.Format(ER.InertiaMatch(1, 1), "0.00")
                    End If
                    If SelectedRod.InertiaMatch(0) < ER.InertiaMatch(1, 0) Then
                        SelectedRod.Passed = False
                        SelectedRod.MarginFailure = FailedMessages(1) & " " & VB6.Format(SelectedRod.InertiaMatch(0), "0.00") & " < " & VB6.Format(ER.InertiaMatch(1, 0), "0.00")
                    End If
                Else
                    If SelectedRod.InertiaMatch(2) > ER.InertiaMatch(0, 1) Then
                        SelectedRod.Passed = False
                        SelectedRod.MarginFailure = FailedMessages(1) & " " & VB6.Format(SelectedRod.InertiaMatch(2), "0.00") & " > " & VB6.Format(ER.InertiaMatch(0, 1), "0.00")
                    End If
                    If SelectedRod.InertiaMatch(0) < ER.InertiaMatch(0, 0) Then
                        SelectedRod.Passed = False
                        SelectedRod.MarginFailure = FailedMessages(1) & " " & VB6.Format(SelectedRod.InertiaMatch(0), "0.00") & " < " & VB6.Format(ER.InertiaMatch(0, 0), "0.00")
                    End If
                End If
            End If

            ' And binds before Or, so this reads as forInternalUseOnly Or (family contains TK And
            ' mounting is Inline), all gated by ER.Brake.
            If ER.Brake And (forInternalUseOnly Or InStr(SelectedRod.Family, "TK") And SelectedRod.Mounting = "Inline") Then
                If SelectedRod.BackDrive > 0 Then
                    'UPGRADE_WARNING: Couldn't resolve default property of object SelectedRod.BrakeTorque. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                    If Abs(SelectedRod.BackDrive) > SelectedRod.BrakeTorque Then
                        SelectedRod.Passed = False
                        'UPGRADE_WARNING: Couldn't resolve default property of object SelectedRod.BrakeTorque. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                        SelectedRod.BrakeFailure = FailedMessages(64) & " " & VB6.Format(Abs(SelectedRod.BackDrive), "0.00") & " " & User.Moment & " > " & VB6.Format(SelectedRod.BrakeTorque, "0.00") & " " & User.Moment
                    End If
                End If
            End If
            ' BallLife is the sum divided by Numpoints − 1. With a single point it keeps its
            ' previous value.
            If PD.Numpoints > 1 Then
                'UPGRADE_WARNING: Couldn't resolve default property of object PD.Numpoints. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                SelectedRod.BallLife = BLife / (PD.Numpoints - 1)
            End If

        Catch ex As Exception
            ' Any exception is reported under this method's name, and SelectedRod keeps whatever
            ' it was given before the failure.
            report_error("Electric.CalculateRodTorque", "Exception", "Exception: " & ex.ToString)
        End Try

    End Sub
End Module
