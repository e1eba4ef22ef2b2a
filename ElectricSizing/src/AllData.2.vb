' Fills a read-only summary form for one actuator sizing result when the form loads, reading
' everything from shared state (ER, MD, SelectedEl, SelectedRod, UserSettings, User, FromWhat,
' PrintingIt) rather than from arguments. FromWhat chooses the source: 0 shows the SelectedEl
' results, and any other value shows the SelectedRod results. Codes are turned into display text,
' the worst loading case's forces are summed, and values are converted to metric units unless the
' unit setting is "English". After that it adds warning notes, power and lube interval estimates
' for some rod families, and a print header when printing. Loading is held True for the whole fill
' and set back to False only on the normal path.
#Region "Imports"
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Imports System
Imports System.Math

#End Region

Partial Friend Class AllData
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Any exception in the fill is caught at the bottom and passed to report_error, so a partly
    ''' filled form can still appear.
    ''' </summary>
    Private Sub AllData_Load(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles MyBase.Load

        Try

            Dim j As Short

            ' Three running totals, one per force component, summed over the worst loading case.
            Dim tempforce() As Single
            Dim Load As Single

            BringToFront()

            ReDim tempforce(2)

            ' Loading stays True until the end of the handler, so other handlers that check it can
            ' tell that controls are being set by code and not by the user.
            Loading = True

            CenterForm(Me)

            ER.CurrentScreen = 90

            txtName.Text = ER.Engineer

            txtDescript.Text = ER.ApplicationDescr

            Config.Text = ER.Configurator

            txtRef.Text = ER.Reference

            StrokeLength.Text = ER.Stroke

            ' Orientation codes 1 to 5 each map to a label; any other code leaves the designer
            ' text unchanged. Codes 4 and 5 also reveal the back-drive row, since only those rows
            ' show that value.
            If ER.Orientation = 1 Then

                Orientation.Text = "Horizontal Up"


            ElseIf ER.Orientation = 2 Then

                Orientation.Text = "Horizontal Down"

            ElseIf ER.Orientation = 3 Then

                Orientation.Text = "Side"

            ElseIf ER.Orientation = 4 Then

                BackDrive.Visible = True

                BackDriveLbl.Visible = True

                MomentUnit(3).Visible = True

                ' FromWhat 0 shows incline and tilt as entered; any other value shows the
                ' complement, so an Incline of 30 displays as "Incline  60.0".
                If FromWhat = 0 Then

                    Orientation.Text = "Incline  " & VB6.Format(ER.Incline, "0.0") & "   Tilt  " & VB6.Format(ER.Tilt, "0.0")

                Else

                    Orientation.Text = "Incline  " & VB6.Format(90 - ER.Incline, "0.0")

                End If

            ElseIf ER.Orientation = 5 Then

                BackDrive.Visible = True

                BackDriveLbl.Visible = True

                MomentUnit(3).Visible = True

                Orientation.Text = "Vertical"

            End If

            StrokeUsed.Text = VB6.Format(ER.StrokeUsed, "0.000")

            CycleTime.Text = VB6.Format(ER.Cycles, "0.00")

            PeakSpeed.Text = VB6.Format(ER.MaxVel, "0.000")

            'Drive Voltage

            If ER.IncludeMotor = True Then

            ' Brushless is checked on both selections, because either one can be the active
            ' choice; its match wins over the ICR and IMA tests on SelectedRod below. A voltage
            ' code outside the listed cases leaves DriveVoltage text unchanged.
            If SelectedEl.MotorType = "Brushless" Or SelectedRod.MotorType = "Brushless" Then

                Select Case ER.MotorVoltage
                    Case 0
                        DriveVoltage.Text = "110 Single Phase"

                    Case 1
                        DriveVoltage.Text = "230 Single Phase"

                    Case 2
                        DriveVoltage.Text = "208 Three Phase"

                    Case 3
                        DriveVoltage.Text = "230 Three Phase"

                    Case 4
                        DriveVoltage.Text = "460 Three Phase"

                End Select

            ElseIf SelectedRod.MotorType = "ICR" Then

                ' ICR motors read the separate DC voltage code, not MotorVoltage.
                Select Case ER.MotorVoltageDC
                    Case 0
                        DriveVoltage.Text = "24 VDC"
                    Case 1
                        DriveVoltage.Text = "48 VDC"
                End Select

            ElseIf SelectedRod.MotorType = "IMA" Then

                Select Case ER.MotorVoltage
                    Case 0
                        DriveVoltage.Text = "110 Single Phase"
                    Case 1
                        DriveVoltage.Text = "230 Single Phase"
                    Case 2
                        DriveVoltage.Text = "208 Three Phase"
                    Case 3
                        DriveVoltage.Text = "230 Three Phase"
                    Case 4
                        DriveVoltage.Text = "460 Three Phase"
                End Select

            End If

        Else

            ' With no motor included, the drive voltage and motor power rows are hidden, because
            ' there is no motor to describe.
            DriveVoltage.Visible = False

            DriveVoltagelbl.Visible = False

            MotorHPlbl.Visible = False

                MotorHP.Visible = False

                PowerUnit.Visible = False

            End If


            tempforce(0) = 0
            tempforce(1) = 0
            tempforce(2) = 0

            Load = 0

            ' Both branches sum the same worst-case loads. The loop runs from 0 through
            ' NumberLoads inclusive, adding each nonzero force component and actual load.
            If FromWhat = 0 Then

                For j = 0 To MD(ER.WorstLoading).NumberLoads

                    If MD(ER.WorstLoading).LFD(j).Force(0) <> 0 Then

                        tempforce(0) = tempforce(0) + MD(ER.WorstLoading).LFD(j).Force(0)

                    End If

                    If MD(ER.WorstLoading).LFD(j).Force(1) <> 0 Then

                        tempforce(1) = tempforce(1) + MD(ER.WorstLoading).LFD(j).Force(1)

                    End If

                    If MD(ER.WorstLoading).LFD(j).Force(2) <> 0 Then

                        tempforce(2) = tempforce(2) + MD(ER.WorstLoading).LFD(j).Force(2)

                    End If

                    If MD(ER.WorstLoading).LFD(j).ActLoad <> 0 Then

                        Load = Load + MD(ER.WorstLoading).LFD(j).ActLoad

                    End If

                Next j

                ' The + is evaluated before &, so a WorstLoading index of 2 appends " 3" to the
                ' label text. The text is shown 1-based while the MD array stays 0-based.
                PeakLoading.Text = PeakLoading.Text & " " & ER.WorstLoading + 1


                Forces.Text = VB6.Format(tempforce(0), "0.00") & ", " & VB6.Format(tempforce(1), "0.00") & ", " & VB6.Format(tempforce(2), "0.00")


                Load_Renamed.Text = VB6.Format(Load, "0.00")


                ' Moments are shown only for the SelectedEl path; the rod path hides the row
                ' below.
                Moments.Text = VB6.Format(SelectedEl.MomentValues(0), "0.0") & ", " & VB6.Format(SelectedEl.MomentValues(1), "0.0") & ", " & VB6.Format(SelectedEl.MomentValues(2), "0.0")

            Else

                For j = 0 To MD(ER.WorstLoading).NumberLoads

                    If MD(ER.WorstLoading).LFD(j).Force(0) <> 0 Then

                        tempforce(0) = tempforce(0) + MD(ER.WorstLoading).LFD(j).Force(0)

                    End If

                    If MD(ER.WorstLoading).LFD(j).Force(1) <> 0 Then

                        tempforce(1) = tempforce(1) + MD(ER.WorstLoading).LFD(j).Force(1)

                    End If

                    If MD(ER.WorstLoading).LFD(j).Force(2) <> 0 Then

                        tempforce(2) = tempforce(2) + MD(ER.WorstLoading).LFD(j).Force(2)

                    End If

                    If MD(ER.WorstLoading).LFD(j).ActLoad <> 0 Then

                        Load = Load + MD(ER.WorstLoading).LFD(j).ActLoad

                    End If

                Next j

                PeakLoading.Text = PeakLoading.Text & " " & ER.WorstLoading + 1


                Forces.Text = VB6.Format(tempforce(0), "0.00") & ", " & VB6.Format(tempforce(1), "0.00") & ", " & VB6.Format(tempforce(2), "0.00")


                Load_Renamed.Text = VB6.Format(Load, "0.00")


                Moments.Visible = False

                MomentsLbl.Visible = False

                MomentUnit(0).Visible = False

            End If


            If FromWhat = 0 Then

                ' SelectedEl path. Index 0 of the MaxSpeed, MaxThrust, MaxTorque, InertiaMatch and
                ' TorqueMargin arrays is used throughout.
                Weight.Text = VB6.Format(SelectedEl.TotalWeight, "0.00")

                Reduction.Text = SelectedEl.RedUsed

                BackDrive.Text = VB6.Format(SelectedEl.BackDrive, "0.00")

                MotorSpeed.Text = VB6.Format(SelectedEl.MaxSpeed(0), "0")

                If ER.IncludeMotor = True Then

                    InertiaUnit.Visible = False

                    Ratio.Text = VB6.Format(SelectedEl.InertiaMatch(0), "0.00")

                    TM.Text = VB6.Format(SelectedEl.TorqueMargin(0), "0.00")

                    ' A reduction code containing "GH" shows the coupler warning. The IMA family
                    ' check further down can hide it again.
                    If InStr(SelectedEl.Reduction, "GH") > 0 Then

                        CouplerWarning.Visible = True

                    End If

                Else
                    ' Without a motor, there is no inertia ratio or torque margin to report. The
                    ' label is renamed, the margin rows are hidden and the inertia unit is shown.
                    Ratiolbl.Text = "Peak Reflected Inertia"

                    PeakTM.Visible = False

                    InertiaUnit.Visible = True

                    TM.Visible = False

                End If

                ' Any unit setting other than "English" takes the metric conversions. Peak torque
                ' and motor power use the absolute value of MaxTorque, so a negative peak still
                ' shows as a positive number.
                If UserSettings.Units = "English" Then

                    NutLoad.Text = VB6.Format(SelectedEl.MaxThrust(0), "0.00")

                    PeakTorque.Text = VB6.Format(Abs(SelectedEl.MaxTorque(0)), "0.00")

                    Ratio.Text = VB6.Format(SelectedEl.InertiaMatch(0), "0.00")

                    RMSTorque.Text = VB6.Format(SelectedEl.TorqueRMS, "0.00")

                    ' Power comes from peak torque and speed; the metric branch then converts this
                    ' result with HPtoW instead of recomputing it.
                    MotorHP.Text = VB6.Format(inlbtoHP(Abs(SelectedEl.MaxTorque(0)), SelectedEl.MaxSpeed(0)), "0.0000")

                Else

                    NutLoad.Text = VB6.Format(LbftoNewton(SelectedEl.MaxThrust(0)), "0.00")

                    PeakTorque.Text = VB6.Format(InLbtoNewtonM(Abs(SelectedEl.MaxTorque(0))), "0.00")

                    Ratio.Text = VB6.Format(LbIn2toKgramCm2(SelectedEl.InertiaMatch(0)), "0.00")

                    RMSTorque.Text = VB6.Format(InLbtoNewtonM(SelectedEl.TorqueRMS), "0.00")

                    MotorHP.Text = VB6.Format(HPtoW(inlbtoHP(Abs(SelectedEl.MaxTorque(0)), SelectedEl.MaxSpeed(0))), "0.0000")

                End If

                If ER.IncludeMotor = True And SelectedEl.MotorType <> "Stepper" Then

                    StepPerRev.Visible = True

                Else

                    StepPerRev.Visible = False

                    spr.Visible = False

                    StepPerRevlbl.Visible = False

                End If

                ' The step count is speed divided by 60, then times 4000 and rounded. A
                ' MaxSpeed(0) of 1500 gives 1500 / 60 * 4000 = 100000.
                StepPerRev.Text = VB6.Format(Round((SelectedEl.MaxSpeed(0) / 60) * 4000, 0), "0")

                'Resolution

                If SelectedEl.Movement = "Belt" Then

                    Resolution.Text = "0.005"

                Else

                    Resolution.Text = "0.0005"

                End If

                ' Deflection is never shown on the SelectedEl path.
                Deflectionlbl.Visible = False

                Deflection.Visible = False

                LengthUnit(3).Visible = False

            Else

                ' SelectedRod path. It mirrors the SelectedEl path, but here the inertia ratio is
                ' also set when no motor is included, and deflection can be shown.
                Weight.Text = VB6.Format(SelectedRod.TotalWeight, "0.00")

                Reduction.Text = SelectedRod.RedUsed

                BackDrive.Text = VB6.Format(SelectedRod.BackDrive, "0.00")

                MotorSpeed.Text = VB6.Format(SelectedRod.MaxSpeed(0), "0")

                If ER.IncludeMotor = True Then

                    InertiaUnit.Visible = False

                    Ratio.Text = VB6.Format(SelectedRod.InertiaMatch(0), "0.00")

                    TM.Text = VB6.Format(SelectedRod.TorqueMargin(0), "0.00")


                    If InStr(SelectedRod.Reduction, "GH") = False Then


                        CouplerWarning.Visible = True

                    End If

                Else
                    Ratiolbl.Text = "Peak Reflected Inertia"

                    Ratio.Text = VB6.Format(SelectedRod.InertiaMatch(0), "0.00")

                    PeakTM.Visible = False

                    TM.Visible = False

                    InertiaUnit.Visible = True

                End If

                If UserSettings.Units = "English" Then

                    NutLoad.Text = VB6.Format(SelectedRod.MaxThrust(0), "0.00")

                    PeakTorque.Text = VB6.Format(Abs(SelectedRod.MaxTorque(0)), "0.00")

                    RMSTorque.Text = VB6.Format(SelectedRod.TorqueRMS, "0.00")

                    MotorHP.Text = VB6.Format(inlbtoHP(Abs(SelectedRod.MaxTorque(0)), SelectedRod.MaxSpeed(0)), "0.0000")
                Else

                    NutLoad.Text = VB6.Format(LbftoNewton(SelectedRod.MaxThrust(0)), "0.00")

                    PeakTorque.Text = VB6.Format(InLbtoNewtonM(Abs(SelectedRod.MaxTorque(0))), "0.00")

                    RMSTorque.Text = VB6.Format(InLbtoNewtonM(SelectedRod.TorqueRMS), "0.00")

                    MotorHP.Text = VB6.Format(HPtoW(inlbtoHP(Abs(SelectedRod.MaxTorque(0)), SelectedRod.MaxSpeed(0))), "0.0000")

                End If

                If ER.IncludeMotor = True And SelectedRod.MotorType <> "Stepper" Then

                    StepPerRev.Visible = True

                Else

                    spr.Visible = False

                    StepPerRevlbl.Visible = False

                    StepPerRev.Visible = False

                End If

                ' Same step formula as the SelectedEl path, using the rod's MaxSpeed(0).
                StepPerRev.Text = VB6.Format(Round((SelectedRod.MaxSpeed(0) / 60) * 4000, 0), "0")

                Resolution.Text = "0.0005"

                ' Only the GSA family shows deflection; for every other family the row is hidden.
                If SelectedRod.Family = "GSA" Then

                    Deflection.Text = VB6.Format(SelectedRod.Deflection(0), "0.000")

                Else

                    Deflectionlbl.Visible = False

                    Deflection.Visible = False

                    LengthUnit(3).Visible = False

                End If

            End If


            ' Unit labels come from the User settings. There are four length and moment labels and
            ' two load labels, so the loop bounds must match these control arrays.
            For j = 0 To 3

                LengthUnit(j).Text = User.Length

                MomentUnit(j).Text = User.Moment

            Next

            For j = 0 To 1

                LoadUnit(j).Text = User.Load

            Next j

            VelocityUnit.Text = User.Velocity

            ForceUnit(0).Text = User.Force

            ForceUnit(1).Text = User.Force

            InertiaUnit.Text = User.Inertia

            PowerUnit.Text = User.Power

            ' OtherNotes is cleared first. The support note then replaces the text and ends with a
            ' line break, so the belt note can be appended on its own line.
            OtherNotes.Text = ""

            ' The note appears when the selection needs more supports than the entered tube
            ' supports plus MP.
            If FromWhat = 0 And SelectedEl.Supports > (ER.TubeSupport + ER.MP) Then

                OtherNotes.Visible = True

                OtherNotes.Text = "The number of tube supports required were not entered, deflection may occur" & vbCrLf


            End If

            ' This check needs all three conditions: incline over 45, belt movement, and the
            ' SelectedEl path.
            If ER.Incline > 45 And SelectedEl.Movement = "Belt" And FromWhat = 0 Then

                OtherNotes.Visible = True

                OtherNotes.Text = OtherNotes.Text & "If the belt breaks or power is lost to the motor the carriage will freefall" _
                              & "; damage could occur to the actuator"

            End If


            ' For printing, focus goes to a line control, the header gets the page count and the
            ' current date and time, and the version label is moved to a fixed position near the
            ' foot of the page.
            If PrintingIt = True Then

                _Line1_1.Select()

                _Line1_1.TabIndex = 0

                _Line1_1.Focus()

                Header.Text = "p. " & HowManyPages & "  " & VB6.Format(Now, "General Date")

                Versionlbl.Location = New System.Drawing.Point(24, 715)

            End If


            ' ED exists only for this load. It is created here, used by the roller-screw lube
            ' branch, and released near the end.
            ED = New ElectricData


            ' Visibility comes only from the "APF" test on LatestAct, or from the two flange cases
            ' below. The final Else changes only the text, so that note stays hidden unless the
            ' APF test showed it.
            If InStr(ER.LatestAct, "APF") > 0 Then

                APFWarning.Visible = True

            End If

            If ER.Front = 1 And ER.ARO = True And SelectedRod.Actuator = "IMA33" Then

                APFWarning.Text = "IMA33 with Front Flange and Anti Rotate reduces stroke by .45 inches"
                APFWarning.Visible = True

            ElseIf ER.Front = 1 And ER.ARO = True And SelectedRod.Actuator = "IMA44" Then

                APFWarning.Text = "IMA44 with Front Flange and Anti Rotate reduces stroke by .51 inches"
                APFWarning.Visible = True

            Else

                APFWarning.Text = "The APF Option is not recommended as a replacement for closed-loop servo systems.  " _
                                & "Please contact a Fenlenex application Engineer with questions regarding your application."


            End If


            ' This runs after the coupler logic above, so an IMA rod always ends with the coupler
            ' warning and the cantilever motor note hidden, whatever the reduction code set
            ' earlier.
            If SelectedRod.Family = "IMA" Then

                CantiMotor.Visible = False

                CouplerWarning.Visible = False

                PeakTM.Text = "Max Torque Margin"

            Else

                PeakTM.Text = "Peak Torque Margin"

            End If


            ' ICR rods get peak and RMS power estimates from an empirical fit in thrust and thrust
            ' velocity.
            If SelectedRod.Family = "ICR" Then

                ICRTemp.Visible = True

                WattsPeaklbl.Visible = True

                WattsPeak.Visible = True

                WattsPeakUnit.Visible = True

                WattsRMSlbl.Visible = True

                WattsRMS.Visible = True

                WattsRMSUnit.Visible = True


                Dim RMSDutyFactor As Single = 1
                Dim PitchPeak As Single 'Lead Pitch or Pulley (In)
                Dim ThrustVelPeak As Single 'Peak Thrust Vel (In/s)
                Dim PeakThrust As Single 'Peak Thrust (N)
                Dim ThrustVelRMS As Single 'RMS Thrust Vel (In/s)
                Dim RMSThrust As Single
                Dim PeakWatts As Single
                Dim RMSWatts As Single


                PitchPeak = SelectedRod.Pitch
                PeakThrust = SelectedRod.MaxThrust(0)
                RMSThrust = SelectedRod.ThrustRMS
                ' Thrust velocity is speed divided by 60 times the pitch. A MaxSpeed of 1200 with
                ' pitch 2 gives 1200 / 120 = 10.
                ThrustVelPeak = SelectedRod.MaxSpeed(0) / (60 * PitchPeak)
                ThrustVelRMS = SelectedRod.VelRMS / (60 * PitchPeak)

                ' RP2 halves both velocities and raises the duty factor from 1 to 1.05. For the
                ' example above, the peak velocity drops from 10 to 5.
                If SelectedRod.Reduction = "RP2" Then

                    ThrustVelPeak = ThrustVelPeak / 2
                    ThrustVelRMS = ThrustVelRMS / 2
                    RMSDutyFactor = 1.05

                End If

                ' Each pitch has its own floors on velocity and thrust before the fit is applied,
                ' so small inputs are evaluated at the floor values. For pitch 2, a peak thrust of
                ' 12 is treated as 20. Pitches other than 2 and 5 leave both wattages at 0, which
                ' then displays as "0.00".
                If PitchPeak = 2 Then

                    If ThrustVelPeak < 2 Then ThrustVelPeak = 2
                    If ThrustVelRMS < 2 Then ThrustVelRMS = 2
                    If PeakThrust < 20 Then PeakThrust = 20
                    If RMSThrust < 20 Then RMSThrust = 20

                    PeakWatts = RMSDutyFactor * 1.04 * ((0.2295699 * (ThrustVelPeak ^ 2)) + (0.002957 * (PeakThrust ^ 2)) - (1.084 * ThrustVelPeak) + (0.3717 * PeakThrust) + (0.22179 * ThrustVelPeak * PeakThrust) - (0.00000875 * (ThrustVelPeak ^ 2) * (PeakThrust ^ 2)) + 8.98303)
                    RMSWatts = RMSDutyFactor * 1.04 * ((0.2295699 * (ThrustVelRMS ^ 2)) + (0.002957 * (RMSThrust ^ 2)) - (1.084 * ThrustVelRMS) + (0.3717 * RMSThrust) + (0.22179 * ThrustVelRMS * RMSThrust) - (0.00000875 * (ThrustVelRMS ^ 2) * (RMSThrust ^ 2)) + 8.98303)

                ElseIf PitchPeak = 5 Then

                    If ThrustVelPeak < 1 Then ThrustVelPeak = 1
                    If ThrustVelRMS < 1 Then ThrustVelRMS = 1
                    If PeakThrust < 50 Then PeakThrust = 50
                    If RMSThrust < 50 Then RMSThrust = 50

                    PeakWatts = RMSDutyFactor * 1.04 * ((0.72127 * (ThrustVelPeak ^ 2)) + (0.001399 * (PeakThrust ^ 2)) - (0.7762 * ThrustVelPeak) - (0.1374 * PeakThrust) + (0.227 * ThrustVelPeak * PeakThrust) - (0.000022163 * (ThrustVelPeak ^ 2) * (PeakThrust ^ 2)) + 41)
                    RMSWatts = RMSDutyFactor * 1.04 * ((0.72127 * (ThrustVelRMS ^ 2)) + (0.001399 * (RMSThrust ^ 2)) - (0.7762 * ThrustVelRMS) - (0.1374 * RMSThrust) + (0.227 * ThrustVelRMS * RMSThrust) - (0.000022163 * (ThrustVelRMS ^ 2) * (RMSThrust ^ 2)) + 41)

                End If

                WattsPeak.Text = VB6.Format(PeakWatts, "0.00")
                WattsRMS.Text = VB6.Format(RMSWatts, "0.00")


            Else

                ICRTemp.Visible = False

            End If

            ''''''''''Lube Interval'''''''''''''''

            If (SelectedRod.Family = "IMA" Or SelectedRod.Family = "RSA") And SelectedRod.ScrewType = "Roller" Then

                Dim AvgDesignLife As Single
                Dim ThrustVelRMS As Single
                Dim EquivThrust As Single
                Dim Llife As Single
                Dim LubInterv As Single
                Dim Stroke As Single
                Dim Percentage As Single
                Dim PitchPeak As Single
                Dim PeakThrust As Single

                ' ED.GetGraphData runs with the selected rod's actuator and nut before EquivThrust
                ' is read below, so this order must be kept.
                ED.GetGraphData(SelectedRod.Actuator, SelectedRod.ScrewNut)

                PitchPeak = SelectedRod.Pitch
                ThrustVelRMS = SelectedRod.VelRMS / (60 * PitchPeak)
                ' Design life is 4500 times velocity to the power -1.57. A velocity of 1 gives
                ' 4500, and higher velocities give shorter lives.
                AvgDesignLife = (4500 * (ThrustVelRMS ^ -1.57))
                EquivThrust = GD.MaxThrust
                PeakThrust = SelectedRod.MaxThrust(0)

                ' Llife is picked by nut and actuator pair. Any pair not listed falls back to
                ' 0.44.
                If (SelectedRod.ScrewNut = "RN05" Or SelectedRod.ScrewNut = "RN05-1") And SelectedRod.actuatorused = "IMA33" Then

                    Llife = 0.24


                ElseIf (SelectedRod.ScrewNut = "RN10" Or SelectedRod.ScrewNut = "RN10-1") And SelectedRod.actuatorused = "IMA33" Then

                    Llife = 0.44


                ElseIf (SelectedRod.ScrewNut = "RN05" Or SelectedRod.ScrewNut = "RN05-1") And SelectedRod.actuatorused = "IMA44" Then

                    Llife = 0.26


                ElseIf (SelectedRod.ScrewNut = "RN10" Or SelectedRod.ScrewNut = "RN10-1") And SelectedRod.actuatorused = "IMA44" Then

                    Llife = 0.4


                Else

                    Llife = 0.44


                End If

                ' The percentage is capped at 1 but has no lower bound. With Llife 0.44,
                ' EquivThrust 500 and EquivLoad 200, it is 0.44 * 2.5 - 0.15 = 0.95, so a design
                ' life of 4500 gives an interval of 4275.
                Percentage = (Llife * (EquivThrust / SelectedRod.EquivLoad)) - 0.15

                If Percentage > 1 Then Percentage = 1

                LubInterv = AvgDesignLife * Percentage

                LubIntlbl.Visible = True
                LubInt.Visible = True
                LubIntUnit.Visible = True

                LubInt.Text = VB6.Format(LubInterv, "0.00")

                ' Stroke is compared in inches. It is converted from millimetres only when the
                ' setting is exactly "Metric".
                If UserSettings.Units = "Metric" Then Stroke = MMtoInch(ER.Stroke) Else Stroke = ER.Stroke

                ' The buckling note reuses the ICRTemp label. Its limits are 12 for IMA33 and 15
                ' for IMA44.
                If SelectedRod.Actuator = "IMA33" And Stroke > 12 Then

                    ICRTemp.Visible = True

                    ICRTemp.Text = "Stroke length could lead to buckling. Contact factory or reference catalog for chart."

                ElseIf SelectedRod.Actuator = "IMA44" And Stroke > 15 Then

                    ICRTemp.Visible = True

                    ICRTemp.Text = "Stroke length could lead to buckling. Contact factory or reference catalog for chart."


                End If

            ElseIf SelectedRod.Family = "IMA" And SelectedRod.ScrewType = "Ball" Then

                Dim AvgDesignLife As Single
                Dim ThrustVelRMS As Single
                Dim LubInterv As Single
                Dim TempConst As Single
                Dim TempNum1 As Single
                Dim PitchPeak As Single
                Dim RMSThrust As Single

                PitchPeak = SelectedRod.Pitch
                ThrustVelRMS = SelectedRod.VelRMS / (60 * PitchPeak)
                RMSThrust = SelectedRod.ThrustRMS
                ' With a velocity of 10 and an RMS thrust of 100, the product is 10 * 100 * 0.113
                ' = 113.
                AvgDesignLife = ThrustVelRMS * RMSThrust * .113

                If SelectedRod.actuatorused = "IMA33" Then

                    TempConst = 105

                ElseIf SelectedRod.actuatorused = "IMA44" Then

                    TempConst = 185

                Else

                    TempConst = 185

                End If

                ' TempConst is 105 for IMA33 and 185 otherwise. Continuing the example, IMA33
                ' gives 105 / 113 ≈ 0.93, which is at most 1 and yields 1000. IMA44 gives 185 /
                ' 113 ≈ 1.64, which yields 9000.
                TempNum1 = TempConst / AvgDesignLife


                If TempNum1 <= 1 Then

                    LubInterv = 1000

                Else

                    LubInterv = 9000

                End If

                LubIntlbl.Visible = True
                LubInt.Visible = True
                LubIntUnit.Visible = True

                LubInt.Text = VB6.Format(LubInterv, "0.00")


            End If

            ' This releases ED after its only use in the lube branch above.
            ED = Nothing

            Versionlbl.Text = Common.TOLOSIZE_VERSION

            ' Menus are refreshed before Loading is cleared, while the form is still marked as
            ' loading.
            ElMDIForm.UpdateMenus()
            Loading = False
            ' BringToFront is called again after the fill, so the form stays in front.
            BringToFront()

            Exit Sub

        Catch ex As Exception
            ' The error report names this handler as the source and includes the full exception
            ' text.
            report_error("AllData.AllData_Load", "Exception", "Exception: " & ex.ToString)
        End Try


    End Sub

End Class
