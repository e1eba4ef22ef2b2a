' Builds and shows a torque-versus-speed chart for the chosen motor and drive, marks the move's
' RMS and peak operating points on it, and fills the summary text boxes. The shared FromWhat flag
' picks whether job values come from SelectedEl or SelectedRod. Curve coefficients come from
' DMD(0) and limits from MDA(0) after ElectricData.SpecificDriveMotor has run. UserSettings.Units
' picks English or converted torque values. MotorGraph_Load arranges the form for wizard or print
' use and then calls MotorDataforGraph. Every handler sends exceptions to report_error instead of
' letting them propagate.
Option Strict Off
Option Explicit On
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Friend Class MotorGraph
    Inherits System.Windows.Forms.Form


    '***********************************************************************************************************************************
    '*** Name :    Done_Click
    '*** Inputs:   sender, e
    '*** Outputs:  none
    '*** Function: Clic.
    '*** Date written:    3/31/13
    '***********************************************************************************************************************************
    Private Sub Done_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Done.Click
        ' Closing the form raises its normal close events, and any exception there is reported
        ' rather than thrown.
        Try

            Me.Close()
            Exit Sub

        Catch ex As Exception
            report_error("MotorChart.Done_Click", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Computes peak and continuous torque at 200-unit speed steps into an Object array, adds the
    ''' operating points, and hands the array to TvsS. It then writes the summary fields. The return
    ''' value is never assigned, so the function returns 0, and MotorGraph_Load ignores it.
    ''' </summary>
    Function MotorDataforGraph() As Single

        Dim MotorIntersection, Velocity As Single
        ' The array is declared As Object so one grid can hold label strings, speeds and torques.
        ' The Object comparisons and arithmetic further down rely on Option Strict Off and late
        ' binding.
        Dim MotorData(,) As Object
        Dim i As Short
        Dim ContCurve, PeakCurve, ConstTorque As Single
        Dim TempConstTorque, TempA2, TempA1, TempA0, Torque As Single
        ' SpeedT is a Short, so it drives both the sample loop and the later unit-conversion loop.
        ' Speeds near the Short limit overflow into the Catch.
        Dim SpeedT As Short
        Dim ConstSpeedPeak, ConstSpeedCont As Single
        Dim MotorType, m_MotorChosen As String
        Dim Pitch As Single
        Dim InvMotorVolton, InvMotorVoltOff, InvMotorVoltagemax As Single
        Dim MotorDrive As String
        Dim Scale As Single

        Try

            Pitch = 0
            MotorIntersection = 0
            ConstTorque = 0
            ' FromWhat decides the source object. Both branches load motor name, drive, motor
            ' type, pitch and TorqueMargin(2), which is shown later as the continuous torque
            ' figure.
            If FromWhat = INPUT_SCREEN_TYPE.ELECTRIC Then
                m_MotorChosen = SelectedEl.MotorChosen
                MotorDrive = SelectedEl.MotorDrive
                Scale = SelectedEl.RedUsed
                MotorType = SelectedEl.MotorType
                Pitch = SelectedEl.Pitch
                TempConstTorque = SelectedEl.TorqueMargin(2)

            Else
                m_MotorChosen = SelectedRod.MotorChosen
                MotorDrive = SelectedRod.MotorDrive
                Scale = SelectedRod.RedUsed
                MotorType = SelectedRod.MotorType
                TempConstTorque = SelectedRod.TorqueMargin(2)

                If SelectedRod.Family = "ICR" Then
                    If SelectedRod.ScrewNut = "BN02" Then
                        Pitch = 2
                    ElseIf SelectedRod.ScrewNut = "BN05" Then
                        Pitch = 5
                    ElseIf SelectedRod.ScrewNut = "BN10" Then
                        Pitch = 10
                    Else
                        Pitch = 0
                    End If

                ElseIf SelectedRod.Family = "IMA" Then
                    If SelectedRod.ScrewNut = "BN05" Then
                        Pitch = 5.08
                    ElseIf SelectedRod.ScrewNut = "BN10" Then
                        Pitch = 2.54
                    Else
                        Pitch = 0
                    End If
                End If


                Pitch = SelectedRod.Pitch
            End If
            ' A fresh ElectricData is created for each chart build and released at the end of the
            ' Try. DMD(0) and MDA(0) are read only after SpecificDriveMotor has been called with
            ' the chosen motor and drive.
            ED = New ElectricData

            ED.SpecificDriveMotor(m_MotorChosen, MotorDrive)

            ' Each curve set is a twelve-value array. Indexes 0-1 are slope and intercept of the
            ' low-speed peak line, 2 is its breakpoint, and 3-4 are the high-speed peak line.
            ' Indexes 5-6 are the low-speed continuous line, 7 is its breakpoint, and 8-9 are the
            ' high-speed continuous line. Index 10 is a constant for a
            ' torque-equals-constant-over-speed curve, and 11 is that curve's cut-off speed. ICR
            ' and ICM pick the set from MotorVoltageDC (0 or 1).
            If MotorType = "ICR" Or MotorType = "ICM" Then
                If ER.MotorVoltageDC = 0 Then
                    InvMotorVolton = DMD(0).Volt115(0)
                    TempA2 = DMD(0).Volt115(1)
                    InvMotorVoltOff = DMD(0).Volt115(2)
                    ConstSpeedPeak = DMD(0).Volt115(3)
                    TempA1 = DMD(0).Volt115(4)
                    ConstSpeedCont = DMD(0).Volt115(5)
                    TempA0 = DMD(0).Volt115(6)
                    InvMotorVoltagemax = DMD(0).Volt115(7)
                    PeakCurve = DMD(0).Volt115(8)
                    ContCurve = DMD(0).Volt115(9)
                    ConstTorque = DMD(0).Volt115(10)
                    MotorIntersection = DMD(0).Volt115(11)
                ElseIf ER.MotorVoltageDC = 1 Then
                    InvMotorVolton = DMD(0).Volt230Single(0)
                    TempA2 = DMD(0).Volt230Single(1)
                    InvMotorVoltOff = DMD(0).Volt230Single(2)
                    ConstSpeedPeak = DMD(0).Volt230Single(3)
                    TempA1 = DMD(0).Volt230Single(4)
                    ConstSpeedCont = DMD(0).Volt230Single(5)
                    TempA0 = DMD(0).Volt230Single(6)
                    InvMotorVoltagemax = DMD(0).Volt230Single(7)
                    PeakCurve = DMD(0).Volt230Single(8)
                    ContCurve = DMD(0).Volt230Single(9)
                    ConstTorque = DMD(0).Volt230Single(10)
                    MotorIntersection = DMD(0).Volt230Single(11)
                End If
            ElseIf MotorType = "IMA" Then
                ' IMA picks the set from MotorVoltage. Codes 2 and 3 share the three-phase 230
                ' set, and 6 selects the 460 set. An unmatched code leaves every coefficient at 0,
                ' so both curves plot as flat zero.
                If ER.MotorVoltage = 0 Then
                    InvMotorVolton = DMD(0).Volt115(0)
                    TempA2 = DMD(0).Volt115(1)
                    InvMotorVoltOff = DMD(0).Volt115(2)
                    ConstSpeedPeak = DMD(0).Volt115(3)
                    TempA1 = DMD(0).Volt115(4)
                    ConstSpeedCont = DMD(0).Volt115(5)
                    TempA0 = DMD(0).Volt115(6)
                    InvMotorVoltagemax = DMD(0).Volt115(7)
                    PeakCurve = DMD(0).Volt115(8)
                    ContCurve = DMD(0).Volt115(9)
                    ConstTorque = DMD(0).Volt115(10)
                    MotorIntersection = DMD(0).Volt115(11)
                ElseIf ER.MotorVoltage = 1 Then
                    InvMotorVolton = DMD(0).Volt230Single(0)
                    TempA2 = DMD(0).Volt230Single(1)
                    InvMotorVoltOff = DMD(0).Volt230Single(2)
                    ConstSpeedPeak = DMD(0).Volt230Single(3)
                    TempA1 = DMD(0).Volt230Single(4)
                    ConstSpeedCont = DMD(0).Volt230Single(5)
                    TempA0 = DMD(0).Volt230Single(6)
                    InvMotorVoltagemax = DMD(0).Volt230Single(7)
                    PeakCurve = DMD(0).Volt230Single(8)
                    ContCurve = DMD(0).Volt230Single(9)
                    ConstTorque = DMD(0).Volt230Single(10)
                    MotorIntersection = DMD(0).Volt230Single(11)
                ElseIf ER.MotorVoltage = 2 Or ER.MotorVoltage = 3 Then
                    InvMotorVolton = DMD(0).Volt230Three(0)
                    TempA2 = DMD(0).Volt230Three(1)
                    InvMotorVoltOff = DMD(0).Volt230Three(2)
                    ConstSpeedPeak = DMD(0).Volt230Three(3)
                    TempA1 = DMD(0).Volt230Three(4)
                    ConstSpeedCont = DMD(0).Volt230Three(5)
                    TempA0 = DMD(0).Volt230Three(6)
                    InvMotorVoltagemax = DMD(0).Volt230Three(7)
                    PeakCurve = DMD(0).Volt230Three(8)
                    ContCurve = DMD(0).Volt230Three(9)
                    ConstTorque = DMD(0).Volt230Three(10)
                    MotorIntersection = DMD(0).Volt230Three(11)
                ElseIf ER.MotorVoltage = 6 Then
                    InvMotorVolton = DMD(0).Volt460(0)
                    TempA2 = DMD(0).Volt460(1)
                    InvMotorVoltOff = DMD(0).Volt460(2)
                    ConstSpeedPeak = DMD(0).Volt460(3)
                    TempA1 = DMD(0).Volt460(4)
                    ConstSpeedCont = DMD(0).Volt460(5)
                    TempA0 = DMD(0).Volt460(6)
                    InvMotorVoltagemax = DMD(0).Volt460(7)
                    PeakCurve = DMD(0).Volt460(8)
                    ContCurve = DMD(0).Volt460(9)
                    ConstTorque = DMD(0).Volt460(10)
                    MotorIntersection = DMD(0).Volt460(11)
                End If
            Else
                ' Other motor types follow the same voltage codes. Brushed motors always use the
                ' 115 set, whatever the voltage code.
                If ER.MotorVoltage = 0 Or MotorType = "Brushed" Then
                    InvMotorVolton = DMD(0).Volt115(0)
                    TempA2 = DMD(0).Volt115(1)
                    InvMotorVoltOff = DMD(0).Volt115(2)
                    ConstSpeedPeak = DMD(0).Volt115(3)
                    TempA1 = DMD(0).Volt115(4)
                    ConstSpeedCont = DMD(0).Volt115(5)
                    TempA0 = DMD(0).Volt115(6)
                    InvMotorVoltagemax = DMD(0).Volt115(7)
                    PeakCurve = DMD(0).Volt115(8)
                    ContCurve = DMD(0).Volt115(9)
                    ConstTorque = DMD(0).Volt115(10)
                    MotorIntersection = DMD(0).Volt115(11)
                ElseIf ER.MotorVoltage = 1 Then
                    InvMotorVolton = DMD(0).Volt230Single(0)
                    TempA2 = DMD(0).Volt230Single(1)
                    InvMotorVoltOff = DMD(0).Volt230Single(2)
                    ConstSpeedPeak = DMD(0).Volt230Single(3)
                    TempA1 = DMD(0).Volt230Single(4)
                    ConstSpeedCont = DMD(0).Volt230Single(5)
                    TempA0 = DMD(0).Volt230Single(6)
                    InvMotorVoltagemax = DMD(0).Volt230Single(7)
                    PeakCurve = DMD(0).Volt230Single(8)
                    ContCurve = DMD(0).Volt230Single(9)
                    ConstTorque = DMD(0).Volt230Single(10)
                    MotorIntersection = DMD(0).Volt230Single(11)
                ElseIf ER.MotorVoltage = 2 Or ER.MotorVoltage = 3 Then
                    InvMotorVolton = DMD(0).Volt230Three(0)
                    TempA2 = DMD(0).Volt230Three(1)
                    InvMotorVoltOff = DMD(0).Volt230Three(2)
                    ConstSpeedPeak = DMD(0).Volt230Three(3)
                    TempA1 = DMD(0).Volt230Three(4)
                    ConstSpeedCont = DMD(0).Volt230Three(5)
                    TempA0 = DMD(0).Volt230Three(6)
                    InvMotorVoltagemax = DMD(0).Volt230Three(7)
                    PeakCurve = DMD(0).Volt230Three(8)
                    ContCurve = DMD(0).Volt230Three(9)
                    ConstTorque = DMD(0).Volt230Three(10)
                    MotorIntersection = DMD(0).Volt230Three(11)
                ElseIf ER.MotorVoltage = 6 Then
                    InvMotorVolton = DMD(0).Volt460(0)
                    TempA2 = DMD(0).Volt460(1)
                    InvMotorVoltOff = DMD(0).Volt460(2)
                    ConstSpeedPeak = DMD(0).Volt460(3)
                    TempA1 = DMD(0).Volt460(4)
                    ConstSpeedCont = DMD(0).Volt460(5)
                    TempA0 = DMD(0).Volt460(6)
                    InvMotorVoltagemax = DMD(0).Volt460(7)
                    PeakCurve = DMD(0).Volt460(8)
                    ContCurve = DMD(0).Volt460(9)
                    ConstTorque = DMD(0).Volt460(10)
                    MotorIntersection = DMD(0).Volt460(11)
                End If
            End If

            ' Rows run from 0 to Int(MaxSpeed/200), one per 200-step sample. For example, MaxSpeed
            ' 5100 gives rows 0..25 and speeds 0..5000. Columns 1 to 7 are used: 1 holds the speed
            ' label, 4 and 6 hold speed, 5 holds peak torque, 7 holds continuous torque, and 2 and
            ' 3 hold the operating points.
            ReDim MotorData(Int(MDA(0).MaxSpeed / 200), 7)

            TvsS.RowCount = CShort(Int(MDA(0).MaxSpeed / 200))
            i = 0
            ' The loop stops at the last multiple of 200 not above MaxSpeed, so i ends one past
            ' the last filled row.
            For SpeedT = 0 To MDA(0).MaxSpeed Step 200
                MotorData(i, 1) = VB6.Format(SpeedT, "0") & " "
                MotorData(i, 6) = SpeedT
                MotorData(i, 4) = SpeedT
                ' Non-stepper motors use piecewise lines split at the breakpoints. Steppers use a
                ' polynomial and fill only the continuous column.
                If MDA(0).MotorType <> "Stepper" Then
                    ' Continuous torque uses the low-speed line up to InvMotorVoltagemax,
                    ' inclusive. For example, slope -0.001, intercept 10 and speed 2000 give 8.
                    If SpeedT <= InvMotorVoltagemax Then
                        MotorData(i, 7) = ConstSpeedCont * SpeedT + TempA0
                        ' Only the listed ACS variants and IMA, ICR and ICM have continuous torque
                        ' clipped to MDA(0).ContTorque. Other types keep the raw line value.
                        If ((MDA(0).MotorType = "ACS" Or MDA(0).MotorType = "ACS-CAN" Or MDA(0).MotorType = "ACS-SN" Or MDA(0).MotorType = "ACS-SN-CAN" Or MDA(0).MotorType = "ACS-BNM" Or MDA(0).MotorType = "ACSBNM-CAN" Or MDA(0).MotorType = "IMA" Or MDA(0).MotorType = "ICR" Or MDA(0).MotorType = "ICM") And MotorData(i, 7) > MDA(0).ContTorque) Then
                            MotorData(i, 7) = MDA(0).ContTorque
                        End If
                    Else
                        ' When both high-speed continuous coefficients are zero and index 10 is
                        ' set, the curve falls off as ConstTorque/speed up to MotorIntersection
                        ' and is 0 beyond it. For example, 12000 at speed 4000 gives 3.
                        If PeakCurve = 0 And ContCurve = 0 And ConstTorque <> 0 Then
                            If SpeedT < MotorIntersection Then
                                MotorData(i, 7) = ConstTorque / SpeedT
                                If ((MDA(0).MotorType = "ACS" Or MDA(0).MotorType = "ACS-CAN" Or MDA(0).MotorType = "ACS-SN" Or MDA(0).MotorType = "ACS-SN-CAN" Or MDA(0).MotorType = "ACS-BNM" Or MDA(0).MotorType = "ACSBNM-CAN" Or MDA(0).MotorType = "IMA" Or MDA(0).MotorType = "ICR" Or MDA(0).MotorType = "ICM") And MotorData(i, 7) > MDA(0).ContTorque) Then
                                    MotorData(i, 7) = MDA(0).ContTorque
                                End If
                            Else
                                MotorData(i, 7) = 0
                            End If
                        Else
                            ' Otherwise the high-speed continuous line is used, and the same
                            ' type-based clip applies.
                            MotorData(i, 7) = PeakCurve * SpeedT + ContCurve
                            If ((MDA(0).MotorType = "ACS" Or MDA(0).MotorType = "ACS-CAN" Or MDA(0).MotorType = "ACS-SN" Or MDA(0).MotorType = "ACS-SN-CAN" Or MDA(0).MotorType = "ACS-BNM" Or MDA(0).MotorType = "ACSBNM-CAN" Or MDA(0).MotorType = "IMA" Or MDA(0).MotorType = "ICR" Or MDA(0).MotorType = "ICM") And MotorData(i, 7) > MDA(0).ContTorque) Then
                                MotorData(i, 7) = MDA(0).ContTorque
                            End If
                        End If
                    End If
                    ' Negative values from a falling line are floored at 0, so the plotted curve
                    ' never dips below the axis.
                    If (MotorData(i, 7) < 0) Then
                        MotorData(i, 7) = 0
                    End If

                    ' Peak torque uses the first line up to InvMotorVoltOff and the second line
                    ' above it.
                    If SpeedT <= InvMotorVoltOff Then
                        MotorData(i, 5) = InvMotorVolton * SpeedT + TempA2
                        ' The peak clip to MDA(0).PeakTorque applies only to the ACS variants, and
                        ' only on the low-speed segment. IMA, ICR and ICM peak values are not
                        ' clipped.
                        If ((MDA(0).MotorType = "ACS" Or MDA(0).MotorType = "ACS-CAN" Or MDA(0).MotorType = "ACS-SN" Or MDA(0).MotorType = "ACS-SN-CAN" Or MDA(0).MotorType = "ACS-BNM" Or MDA(0).MotorType = "ACSBNM-CAN") And MotorData(i, 5) > MDA(0).PeakTorque) Then
                            MotorData(i, 5) = MDA(0).PeakTorque
                        End If
                    Else
                        MotorData(i, 5) = ConstSpeedPeak * SpeedT + TempA1
                    End If
                    If (MotorData(i, 5) < 0) Then
                        MotorData(i, 5) = 0
                    End If
                Else
                    DMD(0).Motor = DMD(0).Motor

                    ' The stepper curve is a fourth-order polynomial in speed divided by 60, using
                    ' Volt115(0..4), with the result divided by 16. For example, speed 600 is
                    ' evaluated at 10.
                    Velocity = SpeedT / 60
                    MotorData(i, 7) = (DMD(0).Volt115(0) * System.Math.Pow((Velocity), 4) + DMD(0).Volt115(1) * System.Math.Pow((Velocity), 3) + DMD(0).Volt115(2) * System.Math.Pow((Velocity), 2) + DMD(0).Volt115(3) * (Velocity) + DMD(0).Volt115(4)) / 16
                    If MotorData(i, 7) < 0 Then
                        MotorData(i, 7) = 0
                    End If
                End If
                i = i + 1
            Next
            ' The chart shows series 1 as circle markers with no line, series 3 in red and series
            ' 5 in green.
            TvsS.ColumnCount = 5

            TvsS.Plot.UniformAxis = False
            TvsS.Plot.SeriesCollection.Item(1).ShowLine = False
            TvsS.Plot.SeriesCollection.Item(3).SeriesMarker.Show = False
            TvsS.Plot.SeriesCollection.Item(5).SeriesMarker.Show = False

            With TvsS.Plot.SeriesCollection.Item(3).Pen.VtColor
                .Red = 255
                .Blue = 0
                .Green = 0
            End With

            With TvsS.Plot.SeriesCollection.Item(5).Pen.VtColor
                .Red = 0
                .Blue = 0
                .Green = 255
            End With

            With TvsS.Plot.SeriesCollection.Item(1)
                .SeriesMarker.Auto = False
                .DataPoints.Item(-1).Marker.Visible = True
                .DataPoints.Item(-1).Marker.Size = 70
                .DataPoints.Item(-1).Marker.Style = MSChart20Lib.VtMarkerStyle.VtMarkerStyleCircle
                .DataPoints.Item(-1).Marker.Pen.VtColor.Red = 0
                .DataPoints.Item(-1).Marker.Pen.VtColor.Blue = 0
                .DataPoints.Item(-1).Marker.Pen.VtColor.Green = 0
            End With

            ' Rows 1 and 3 carry the two operating points in columns 2 and 3, so MaxSpeed must be
            ' at least 600 for those rows to exist. A smaller value throws and is caught, leaving
            ' the text boxes unfilled.
            If FromWhat = INPUT_SCREEN_TYPE.ELECTRIC Then


                ' Metric values are converted here because the later conversion loop only touches
                ' columns 5 and 7.
                If UserSettings.Units = "English" Then

                    ' On the electric path both points use VelRMS as their speed. One pairs it
                    ' with RMS torque and the other with peak torque.
                    MotorData(1, 2) = System.Math.Round(SelectedEl.VelRMS, 0)
                    MotorData(1, 3) = System.Math.Round(SelectedEl.TorqueRMS, 2)
                    MotorData(3, 2) = System.Math.Round(SelectedEl.VelRMS, 0)
                    MotorData(3, 3) = System.Math.Round(SelectedEl.MaxTorque(0), 2)


                Else

                    MotorData(1, 2) = System.Math.Round(SelectedEl.VelRMS, 0)
                    MotorData(1, 3) = System.Math.Round(InLbtoNewtonM(SelectedEl.TorqueRMS), 2)
                    MotorData(3, 2) = System.Math.Round(SelectedEl.VelRMS, 0)
                    MotorData(3, 3) = System.Math.Round(InLbtoNewtonM(SelectedEl.MaxTorque(0)), 2)

                End If


            Else

                ' ICR and IMA rods turn thrust into torque by dividing by 2π times Pitch, with no
                ' unit conversion. For example, 100 with Pitch 5 gives about 3.18. Other rods use
                ' TorqueMargin(1) as the speed of the peak point.
                If SelectedRod.Family = "ICR" Or SelectedRod.Family = "IMA" Then

                    MotorData(1, 2) = System.Math.Round(SelectedRod.VelRMS, 0)
                    MotorData(1, 3) = System.Math.Round(SelectedRod.ThrustRMS / (6.28318 * Pitch), 2)
                    MotorData(3, 2) = System.Math.Round(SelectedRod.TorqueMargin(1), 0)
                    MotorData(3, 3) = System.Math.Round(SelectedRod.MaxThrust(0) / (6.28318 * Pitch), 2)

                ElseIf UserSettings.Units = "English" Then

                    MotorData(1, 2) = System.Math.Round(SelectedRod.VelRMS, 0)
                    MotorData(1, 3) = System.Math.Round(SelectedRod.TorqueRMS, 2)
                    MotorData(3, 2) = System.Math.Round(SelectedRod.TorqueMargin(1), 0)
                    MotorData(3, 3) = System.Math.Round(SelectedRod.MaxTorque(0), 2)

                Else

                    MotorData(1, 2) = System.Math.Round(SelectedRod.VelRMS, 0)
                    MotorData(1, 3) = System.Math.Round(InLbtoNewtonM(SelectedRod.TorqueRMS), 2)
                    MotorData(3, 2) = System.Math.Round(SelectedRod.TorqueMargin(1), 0)
                    MotorData(3, 3) = System.Math.Round(InLbtoNewtonM(SelectedRod.MaxTorque(0)), 2)

                End If

            End If

            ' Steppers have no peak column, so series 3 is excluded, and the Y axis is fixed from
            ' 0 to the rounded ContTorque.
            If MDA(0).MotorType = "Stepper" Then
                TvsS.Plot.SeriesCollection.Item(3).Position.Excluded = True
                TvsS.Plot.Axis(MSChart20Lib.VtChAxisId.VtChAxisIdY, ).ValueScale.Minimum = 0
                TvsS.Plot.Axis(MSChart20Lib.VtChAxisId.VtChAxisIdY, ).ValueScale.Maximum = System.Math.Round(MDA(0).ContTorque, 0)
                MDA(0).Motor = MDA(0).Motor
                TvsS.Plot.Axis(MSChart20Lib.VtChAxisId.VtChAxisIdY, ).ValueScale.Minimum = 0
            Else
                TvsS.Plot.SeriesCollection.Item(3).Position.Excluded = False
            End If

            ' Only the curve columns are converted here, for rows 0 to i-1, which is every filled
            ' row.
            If UserSettings.Units <> "English" Then
                For SpeedT = 0 To CShort(i - 1)
                    MotorData(SpeedT, 5) = InLbtoNewtonM(MotorData(SpeedT, 5))
                    MotorData(SpeedT, 7) = InLbtoNewtonM(MotorData(SpeedT, 7))
                Next
            End If


            ' A 0,0 entry is put into the point columns at row 5, or at the last row when fewer
            ' rows exist. For example, MaxSpeed 800 gives rows 0..4, so row 4 is used.
            If (i - 1) >= 5 Then
                MotorData(5, 2) = 0
                MotorData(5, 3) = 0
            Else
                MotorData(i - 1, 2) = 0
                MotorData(i - 1, 3) = 0
            End If
            ' The chart receives a copy of the array, so later edits to MotorData would not reach
            ' the plot.
            TvsS.ChartData = VB6.CopyArray(MotorData)


            ' The summary fields mirror the chart points. Velocity is reused to hold MaxTorque(1)
            ' for the continuous-torque lookup below.
            If FromWhat = INPUT_SCREEN_TYPE.ELECTRIC Then


                If UserSettings.Units = "English" Then
                    PeakTorque.Text = VB6.Format(SelectedEl.MaxTorque(0), "0.00")
                    RMSTorque.Text = VB6.Format(SelectedEl.TorqueRMS, "0.00")
                    RMSVel.Text = VB6.Format(SelectedEl.VelRMS, "0.00")
                Else
                    PeakTorque.Text = VB6.Format(InLbtoNewtonM(SelectedEl.MaxTorque(0)), "0.00")
                    RMSTorque.Text = VB6.Format(InLbtoNewtonM(SelectedEl.TorqueRMS), "0.00")
                    RMSVel.Text = VB6.Format(SelectedEl.VelRMS, "0.00")
                End If
                MaxSpeed.Text = VB6.Format(SelectedEl.MaxSpeed(0), "0")
                Velocity = SelectedEl.MaxTorque(1)
            Else

                ' ERD joins ICR and IMA here, so the labels switch to thrust in lbs and speeds in
                ' in/sec. ERD points in the chart above still use torque.
                If SelectedRod.Family = "ICR" Or SelectedRod.Family = "IMA" Or SelectedRod.Family = "ERD" Then

                    If SelectedRod.Family = "ICR" And SelectedRod.Reduction = "RP2" Then
                        PeakTorque.Text = VB6.Format(SelectedRod.MaxThrust(0), "0.00")
                    Else
                        PeakTorque.Text = VB6.Format(SelectedRod.MaxThrust(0), "0.00")
                    End If

                    Peaklbl.Text = "Peak Thrust"
                    _Moment_1.Text = "lbs"

                    If SelectedRod.Family = "ICR" And SelectedRod.Reduction = "RP2" Then
                        RMSTorque.Text = VB6.Format(SelectedRod.ThrustRMS, "0.00")
                    Else
                        RMSTorque.Text = VB6.Format(SelectedRod.ThrustRMS, "0.00")
                    End If

                    RMSlbl.Text = "RMS Thrust"
                    _Moment_2.Text = "lbs"
                    ' Speeds are divided by 60 times Pitch. For example, VelRMS 600 with Pitch 5
                    ' gives 2.00.
                    RMSVel.Text = VB6.Format(SelectedRod.VelRMS / (60 * Pitch), "0.00")
                    RMSVellbl.Text = "RMS Speed"
                    SpeedRMS.Text = "in/sec"
                    MaxSpeed.Text = VB6.Format(SelectedRod.MaxSpeed(0) / (60 * Pitch), "0.00")
                    MaxSpeedlbl.Text = "Maximum Speed"
                    Speed.Text = "in/sec"
                    Velocity = SelectedRod.MaxTorque(1)
                Else

                    If UserSettings.Units = "English" Then
                        PeakTorque.Text = VB6.Format(SelectedRod.MaxTorque(0), "0.00")
                        RMSTorque.Text = VB6.Format(SelectedRod.TorqueRMS, "0.00")
                        RMSVel.Text = VB6.Format(SelectedRod.VelRMS, "0")
                    Else
                        PeakTorque.Text = VB6.Format(InLbtoNewtonM(SelectedRod.MaxTorque(0)), "0.00")
                        RMSTorque.Text = VB6.Format(InLbtoNewtonM(SelectedRod.TorqueRMS), "0.00")
                        RMSVel.Text = VB6.Format(SelectedRod.VelRMS, "0")
                    End If

                    MaxSpeed.Text = VB6.Format(SelectedRod.MaxSpeed(0), "0")
                    Velocity = SelectedRod.MaxTorque(1)
                End If
            End If


            ' This lookup evaluates the continuous curve at MaxTorque(1) using the same rules as
            ' column 7, but with strict less-than comparisons and no type-based clip.
            If MDA(0).MotorType <> "Stepper" Then
                If Velocity < InvMotorVoltagemax Then
                    Torque = ConstSpeedCont * Velocity + TempA0
                Else
                    If PeakCurve = 0 And ContCurve = 0 And ConstTorque <> 0 Then
                        If Velocity < MotorIntersection Then

                            Torque = ConstTorque / Velocity
                        Else
                            Torque = 0
                        End If
                    Else
                        Torque = PeakCurve * SpeedT + ContCurve
                    End If
                End If
                If Torque < 0 Then
                    Torque = 0
                End If
            Else
                DMD(0).Motor = DMD(0).Motor

                ' For steppers the speed is divided by 60 before the same polynomial as the chart,
                ' and the result is written to the console.
                Velocity = Velocity / 60
                Torque = (DMD(0).Volt115(0) * System.Math.Pow((Velocity), 4) + DMD(0).Volt115(1) * System.Math.Pow((Velocity), 3) + DMD(0).Volt115(2) * System.Math.Pow((Velocity), 2) + DMD(0).Volt115(3) * (Velocity) + DMD(0).Volt115(4)) / 16

                System.Console.WriteLine("cont: " & Torque.ToString)
                If Torque < 0 Then
                    Torque = 0
                End If
            End If

            ' The continuous figure shown is TorqueMargin(2), not the curve lookup. Thrust rods
            ' multiply it by 2π times Pitch, which reverses the torque conversion, so 3.18 with
            ' Pitch 5 gives about 100 lbs.
            If FromWhat = INPUT_SCREEN_TYPE.ELECTRIC Then


                If UserSettings.Units = "English" Then
                    ContTorque.Text = VB6.Format(TempConstTorque, "0.00")
                Else
                    ContTorque.Text = VB6.Format(InLbtoNewtonM(TempConstTorque), "0.00")
                End If

            ElseIf SelectedRod.Family = "ICR" Or SelectedRod.Family = "IMA" Or SelectedRod.Family = "ERD" Then

                ContTorque.Text = VB6.Format(TempConstTorque * 2 * PI * Pitch, "0.00")
                ContAvaillbl.Text = "Continuous Available Thrust"
                _Moment_0.Text = "lbs"

            Else

                If UserSettings.Units = "English" Then
                    ContTorque.Text = VB6.Format(TempConstTorque, "0.00")
                Else
                    ContTorque.Text = VB6.Format(InLbtoNewtonM(TempConstTorque), "0.00")
                End If

            End If
            ' The reference is cleared only on success. If an exception occurs, ED keeps the
            ' instance until the next build.
            ED = Nothing
            Exit Function

        Catch ex As Exception
            report_error("MotorChart.MotorDataforGraph", "Exception", "Exception: " & ex.ToString)
        End Try
    End Function

    ''' <summary>
    ''' Sets up layout and units before building the chart, then shows configuration text and print
    ''' header details.
    ''' </summary>
    Private Sub MotorGraph_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim i As Short

        Try

            Me.BringToFront()
            CenterForm(Me)


            ' In wizard mode the screen is recorded as CHARTS, Done is hidden, the form gets a
            ' fixed size and position, and the parent's menus are refreshed with Next hidden.
            If boolNextScreen Then
                ER.CurrentScreen = SCREENS.CHARTS
                Done.Visible = False
                Me.Size = New System.Drawing.Point(713, 642)
                Me.Location = New System.Drawing.Point(162, 0)
                ElMDIForm.UpdateMenus()
                ElMDIForm.btnNext.Visible = False
            End If


            ' The three unit labels and the axis title take User.Moment before the chart build.
            ' The build may later overwrite some labels with lbs for thrust rods.
            For i = 0 To 2
                Moment(i).Text = User.Moment
            Next i
            TvsS.Plot.Axis(MSChart20Lib.VtChAxisId.VtChAxisIdY, ).AxisTitle.Text = "Torque (" & User.Moment & ")"


            ' The chart and the summary fields are filled in one call. Any exception is handled
            ' inside the call, so Load continues to set Config.
            MotorDataforGraph()

            If FromWhat = INPUT_SCREEN_TYPE.ELECTRIC Then
                Config.Text = SelectedEl.ConfigString
            Else
                Config.Text = SelectedRod.ConfigString
            End If

            ' When printing, Done is hidden and the header shows the page count and the current
            ' date and time.
            If PrintingIt Then
                Done.Visible = False
            End If

            If PrintingIt Then
                Header.Text = "p. " & HowManyPages & "  " & VB6.Format(Now, "General Date")
            End If

            Me.BringToFront()

        Catch ex As Exception
            report_error("MotorChart.MotorGraph_Load", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Opens ElectricHelp.chm from AppPath at the keyword index entry matching the form caption.
    ''' </summary>
    Private Sub MotorGraph_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested

        Try

            HelpProviderFenlenex = New HelpProvider
            HelpProviderFenlenex.HelpNamespace = AppPath & "\ElectricHelp.chm"
            Help.ShowHelp(Me, HelpProviderFenlenex.HelpNamespace, HelpNavigator.KeywordIndex, Me.Text)
            ' Marking the event handled stops the default help handling from running as well.
            hlpevent.Handled = True

            Exit Sub
        Catch ex As Exception
            report_error("MotorChart.MotorGraph_HelpRequested", "Exception", "Exception: " & ex.ToString)
        End Try

    End Sub


    ''' <summary>
    ''' Steps back in the wizard by closing this form and opening ScreworBeltSpecs in the same MDI
    ''' parent, setting boolNextScreen to True first.
    ''' </summary>
    Public Sub btnPrevious_Click()

        Try

            Dim prntfrm As System.Windows.Forms.Form
            Dim frm As System.Windows.Forms.Form
            boolNextScreen = True
            ' The parent is read before Close so the new form can still be attached to the same
            ' container.
            prntfrm = Me.MdiParent

            Me.Close()

            frm = New ScreworBeltSpecs
            frm.MdiParent = prntfrm
            frm.Show()
            frm.BringToFront()


        Catch ex As Exception
            report_error("MotorChart.btnPrevious_Click", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Lets other code close this form through a public method, with errors reported instead of
    ''' thrown.
    ''' </summary>
    Public Sub RemoteUnload()

        Try

            Me.Close()
            Exit Sub

        Catch ex As Exception
            report_error("MotorChart.RemoteUnload", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Opens the print options form and then shows this form again.
    ''' </summary>
    Public Sub btnPrint_Click()

        Try

            ElPrintOptions.Show()
            Me.Show()
            Exit Sub

        Catch ex As Exception
            report_error("MotorChart.btnPrint_Click", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

End Class
