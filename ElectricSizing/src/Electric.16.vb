Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.Compatibility
Imports VB = Microsoft.VisualBasic
Partial Module Electric




    ''' <summary>
    ''' Once the motion profile is developed, this routine calculates a set of points
    ''' to be used to develop a chart of the motion which is used in the deadband analysis.
    ''' The motion is treated in a loop that goes through each segment of the motion and
    ''' calculates the points on the motion profile. A profile segment adds an accel point,
    ''' a speed comp point (when there is speed comp time) and a decel point. A time based
    ''' segment adds its end point. The arrays filled in this procedure are the DistanceData,
    ''' Timedata, VelocityData, WhatSeries and SpeedFactor arrays. The WhatSeries array couples
    ''' the motion profile points to the motion defined in the MD structure array.
    ''' </summary>
    Private Sub MotionData()

        Dim I As Short
        Dim J As Short

        Dim VelHI As Single
        Dim BeginVelocity As Single
        Dim SegTime As Single
        Dim Cap As Single
        Dim TotCalcTime As Single
        Dim TotCalcRevs As Single
        Dim KK As Short
        Dim NumSegRevs As Single
        Dim AccelTime As Single
        Dim DecelTime As Single
        Dim SpeedCompTime As Single
        Dim TotRevs As Single
        Dim TotSegRevs As Single
        Dim AccelRevs, DecelRevs, SpeedCompRevs As Single
        Dim MaxAccel As Single

        Try
            KK = 0
            TotRevs = 0
            VelHI = 0
            BeginVelocity = 0
            TotCalcTime = 0
            TotCalcRevs = 0 'running total for graphing revs
            'Initialize the data to be plotted on the movement graphs
            If NumberMotions >= 0 Then
                ' Every rebuild starts from a single origin point at index 0. NumPoints is the
                ' last valid index, not a count, so the arrays hold NumPoints + 1 entries.
                ReDim PD.Timedata(0)
                ReDim PD.Velocitydata(0)
                ReDim PD.DistanceData(0)
                PD.Timedata(0) = 0.0#
                PD.VelocityData(0) = 0.0#
                PD.DistanceData(0) = 0.0#
                PD.NumPoints = 0
                For I = 0 To NumberMotions
                    If I = 0 Then
                        BeginVelocity = 0.0#
                    Else
                        ' Each segment starts at the final velocity of the one before it, and the
                        ' first starts at rest.
                        BeginVelocity = MD(I - 1).FinalVel 'define the initial velocity
                    End If
                    If MD(I).IsProfile Then
                        TotSegRevs = MD(I).Distance
                        'time based profile
                        If MD(I).ByTime Then
                            SegTime = MD(I).Cap
                            NumSegRevs = TotSegRevs / SegTime
                            If MD(I).Method = 1 Then 'Take care of the time based profiles
                                ' max accel segment
                                SpeedCompTime = 0.0#
                                AccelTime = SegTime / 2.0#
                                DecelTime = SegTime / 2.0#
                            ElseIf MD(I).Method = 0 Then 'and the 1/ 3
                                ' max accel segment
                                SpeedCompTime = SegTime / 3.0#
                                AccelTime = SegTime / 3.0#
                                DecelTime = SegTime / 3.0#
                            ElseIf MD(I).Method = 2 Then ' and the limited time models
                                'This is a strange case where the accel and decel time are specified instead
                                'of being calculated. A time based move may not be capable of delivering the
                                'profile. i.e. the accel time, plus the decel time cannot exceed the cap time.
                                AccelTime = MD(I).Limiter
                                DecelTime = MD(I).Limiter
                                ' Limiter holds both the accel and the decel time. When twice the
                                ' Limiter exceeds SegTime, SpeedCompTime goes negative and the
                                ' speed comp point below is not added.
                                SpeedCompTime = SegTime - (2 * MD(I).Limiter)
                            End If
                            ' Peak velocity comes from the trapezoid area: distance = Cap ×
                            ' (SegTime − (AccelTime + DecelTime) / 2). Starting from rest, 10 revs
                            ' in 3 s split in thirds gives Cap = 10 / (3 − 1) = 5 and MaxAccel = 5
                            ' / 1 = 5. The move is then 2.5 + 5 + 2.5 revs.
                            Cap = TotSegRevs / (SegTime - (0.5 * (AccelTime + DecelTime)))
                            MaxAccel = Cap / AccelTime
                            AccelRevs = (BeginVelocity * AccelTime) + (0.5 * MaxAccel * (AccelTime ^ 2))
                            SpeedCompRevs = SpeedCompTime * Cap
                            DecelRevs = AccelRevs

                            'velocity based profile
                        Else
                            'In this process we will first determine if the operator has requested acceleration or Velocity
                            'Profile. If it is velocity based we will figure the total distance in the segment as the 
                            'fixed rate, then take the remaining distance, if any left and determine speedcomp The accel 
                            'and decel wil be defined by the velocity cap and its remaining distance.
                            Cap = MD(I).Cap
                            ' Cap is entered as a magnitude and takes the sign of Distance. A
                            ' reverse move then still gets positive SegTime, AccelTime and
                            ' DecelTime, while its revs and velocities are negative.
                            If MD(I).Distance < 0 Then
                                If Cap > 0 Then
                                    Cap = -Cap
                                End If
                            End If
                            NumSegRevs = Cap / 2.0#
                            ' Method 1 is a triangle, so distance = Cap × SegTime / 2 and SegTime
                            ' = 2 × D / Cap. For 10 revs at 5 that is 4 s, with 5 revs each way.
                            ' Method 0 is a trapezoid in thirds, so distance = Cap × 2/3 × SegTime
                            ' and SegTime = 1.5 × D / Cap. For 10 revs at 5 that is 3 s, with 2.5
                            ' + 5 + 2.5 revs.
                            If MD(I).Method = 1 Then
                                ' max velocity segment
                                SegTime = 2 * TotSegRevs / Cap
                                SpeedCompTime = 0.0#
                                AccelTime = SegTime / 2.0#
                                DecelTime = SegTime / 2.0#
                                AccelRevs = 0.5 * AccelTime * Cap
                                SpeedCompRevs = 0.0#
                                DecelRevs = AccelRevs
                            ElseIf MD(I).Method = 0 Then 'and the 1/ 3
                                ' max velocity segment
                                SegTime = 1.5 * TotSegRevs / Cap
                                SpeedCompTime = SegTime / 3.0#
                                AccelTime = SegTime / 3.0#
                                DecelTime = SegTime / 3.0#
                                AccelRevs = 0.5 * AccelTime * Cap
                                DecelRevs = AccelRevs
                                SpeedCompRevs = SpeedCompTime * Cap
                            ElseIf MD(I).Method = 2 Then ' and the limited revs model
                                ' Here Limiter is the distance run at constant speed, and the rest
                                ' is split evenly between accel and decel. For 10 revs, Limiter 4
                                ' and Cap 4, SpeedCompTime is 1 s, AccelRevs is 3 and AccelTime is
                                ' 1.5 s.
                                SpeedCompRevs = MD(I).Limiter
                                SpeedCompTime = SpeedCompRevs / Cap
                                AccelRevs = (TotSegRevs - SpeedCompRevs) / 2.0#
                                DecelRevs = AccelRevs
                                AccelTime = (AccelRevs / Cap) * 2.0#
                                DecelTime = AccelTime
                            End If
                            ' This comes from v² = 2·a·d, so Cap 5 over 2.5 accel revs gives 5.
                            ' The value is written back to MD(I).MaxAccel below. When AccelRevs is
                            ' zero, the Single division yields infinity rather than raising an
                            ' exception.
                            MaxAccel = (0.5 * Cap ^ 2) / AccelRevs
                        End If

                        'Populate the data arrays with the data calculated above
                        PD.NumPoints = PD.Numpoints + 1
                        ' All five arrays are grown to the same upper bound together, so that
                        ' index k describes one point in each of them.
                        ReDim Preserve PD.Timedata(PD.Numpoints)
                        ReDim Preserve PD.VelocityData(PD.Numpoints)
                        ReDim Preserve PD.WhatSeries(PD.Numpoints)
                        ReDim Preserve PD.DistanceData(PD.Numpoints)
                        ReDim Preserve PD.SpeedFactor(PD.Numpoints)
                        'the accel segment
                        TotCalcRevs = TotCalcRevs + AccelRevs 'running total of revs
                        PD.DistanceData(PD.NumPoints) = TotCalcRevs
                        TotCalcTime = TotCalcTime + AccelTime
                        PD.Timedata(PD.NumPoints) = TotCalcTime

                        'max accel for ES
                        MD(I).MaxAccel = MaxAccel

                        PD.VelocityData(PD.NumPoints) = Cap
                        ' WhatSeries records the MD index that each point belongs to.
                        PD.WhatSeries(PD.NumPoints) = I
                        PD.SpeedFactor(PD.NumPoints) = 1.0#

                        ' Method 1 segments have no constant-speed part, so they add only an accel
                        ' point and a decel point.
                        If SpeedCompTime > 0.0# Then
                            ' for the speed comp for movement by time
                            PD.NumPoints = PD.Numpoints + 1
                            ReDim Preserve PD.Timedata(PD.Numpoints)
                            ReDim Preserve PD.VelocityData(PD.Numpoints)
                            ReDim Preserve PD.WhatSeries(PD.Numpoints)
                            ReDim Preserve PD.DistanceData(PD.Numpoints)
                            ReDim Preserve PD.SpeedFactor(PD.Numpoints)
                            'Do the speed compensation time sequence
                            TotCalcRevs = TotCalcRevs + SpeedCompRevs 'running total of revs
                            PD.DistanceData(PD.NumPoints) = TotCalcRevs
                            TotCalcTime = TotCalcTime + SpeedCompTime
                            PD.Timedata(PD.NumPoints) = TotCalcTime
                            PD.VelocityData(PD.NumPoints) = Cap

                            PD.WhatSeries(PD.NumPoints) = I

                            PD.SpeedFactor(PD.NumPoints) = 1.0#
                        End If

                        'find the highest velocity
                        If VelHI < System.Math.Abs(PD.VelocityData(PD.NumPoints)) Then VelHI = System.Math.Abs(PD.VelocityData(PD.NumPoints))

                        PD.NumPoints = PD.Numpoints + 1
                        ReDim Preserve PD.Timedata(PD.Numpoints)
                        ReDim Preserve PD.VelocityData(PD.Numpoints)
                        ReDim Preserve PD.WhatSeries(PD.Numpoints)
                        ReDim Preserve PD.DistanceData(PD.Numpoints)
                        ReDim Preserve PD.SpeedFactor(PD.Numpoints)
                        'the deccel segment
                        TotCalcRevs = TotCalcRevs + DecelRevs 'running total of revs
                        PD.DistanceData(PD.NumPoints) = TotCalcRevs
                        TotCalcTime = TotCalcTime + DecelTime

                        PD.Timedata(PD.NumPoints) = TotCalcTime

                        ' The decel point returns to the velocity the segment began with. That is
                        ' zero only when the previous segment's FinalVel is zero, or for the first
                        ' segment.
                        PD.VelocityData(PD.NumPoints) = 0.0# + BeginVelocity

                        PD.WhatSeries(PD.NumPoints) = I
                        PD.SpeedFactor(PD.NumPoints) = 1.0#
                    Else
                        'if time based move (not profile), align the data to the move in the MD array
                        SegCalc(BeginVelocity, I)
                        PD.NumPoints = PD.Numpoints + 1
                        ReDim Preserve PD.Timedata(PD.Numpoints)
                        ReDim Preserve PD.VelocityData(PD.Numpoints)
                        ReDim Preserve PD.WhatSeries(PD.Numpoints)
                        ReDim Preserve PD.DistanceData(PD.Numpoints)
                        ReDim Preserve PD.SpeedFactor(PD.Numpoints)

                        ' TotalTime, FinalVel and DistTraveled are the values SegCalc has just
                        ' derived, so that call must stay ahead of these reads. A non-profile
                        ' segment adds only its end point, which is drawn as a straight line from
                        ' the previous point.
                        TotCalcTime = MD(I).TotalTime + TotCalcTime
                        PD.Timedata(PD.NumPoints) = TotCalcTime
                        PD.VelocityData(PD.NumPoints) = MD(I).FinalVel
                        PD.WhatSeries(PD.NumPoints) = I

                        TotCalcRevs = TotCalcRevs + MD(I).DistTraveled
                        PD.DistanceData(PD.NumPoints) = TotCalcRevs

                        PD.SpeedFactor(PD.NumPoints) = 1.0#
                    End If
                    ' StrokeUsed holds the largest absolute cumulative distance seen at any
                    ' segment end. It is only ever raised here and never reset.
                    If ER.StrokeUsed < Math.Abs(TotCalcRevs) Then
                        ER.StrokeUsed = Math.Abs(TotCalcRevs)
                    End If
                Next I
            End If

            ' Only velocity and distance are converted, and only after all points are built; times
            ' are left as they are. When motions are defined, any Units value other than exactly
            ' "English" triggers the conversion.
            If NumberMotions >= 0 AndAlso UserSettings.Units <> "English" Then
                For J = 0 To PD.Numpoints
                    PD.VelocityData(J) = MMtoInch(PD.VelocityData(J))
                    PD.DistanceData(J) = MMtoInch(PD.DistanceData(J))
                Next J
            End If

            'Calculate the Average Speedfactor -this is only used for looking at the motor output
            AvgSpeedFactor()

        Catch ex As Exception
            ' Errors are reported, not rethrown, so PD may be left partly filled.
            report_error("Electric.MotionData", "Exception", "Exception: " & ex.ToString())
        End Try

    End Sub
    ''' <summary>
    ''' j indexes MD, and the results are written back into MD(j) in place. initvel is the velocity
    ''' at the start of the segment.
    ''' </summary>
    Sub SegCalc(ByVal initvel As Single, ByVal j As Short)

        '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        'Purpose: Sub SegCalc(InitVel as single, j as short)determines the remaining members of the motion
        '    definition structure based upon the inputs of the other members.
        '----------------------------------------------------------------------------------------------------------------
        'Called from: start, OscillateData, CalcMinMax_AE,  MotionData,
        'Calls: Report
        '----------------------------------------------------------------------------------------------------------------
        'Inputs: The data for array is accessed directly from the MD structure array.Initial Velocity is Initial
        '    Velocity during movement
        '                       Totaltime is the length of the segment
        '                       Distance traveled is the number of revs or length in inches that the segment moves
        '
        'Outputs:  The answer is directly returned in the MD structure array. FinalVel is the Final Velocity for
        'the segment.
        '              MaxAccel is the max acceleration for the segment. InitialVel = Final velocity of the previous
        '    segment or user defined start velocity for the first segment.
        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++

        Try

            ' Limiter selects which two quantities were given and which are derived. 0 is accel
            ' and time, 1 is time and revs, 2 is time and final velocity, 3 is revs and final
            ' velocity, 4 is accel and final velocity, and 5 is revs and accel. Any other value
            ' leaves MD(j) untouched.
            If (MD(j).Limiter = 0.0#) Then

                'Acceleration/time

                MD(j).FinalVel = initvel + MD(j).MaxAccel * MD(j).TotalTime
                ' Under constant acceleration the distance is the trapezoid area. Initvel 2, accel
                ' 3 and 2 s give FinalVel 8 and 10 revs.
                MD(j).DistTraveled = 0.5 * MD(j).TotalTime * (initvel + MD(j).FinalVel)          'trapezoidal integration rule

            ElseIf (MD(j).Limiter = 1.0#) Then

                'Time/Revs

                MD(j).MaxAccel = (2 * MD(j).DistTraveled - (2 * initvel * MD(j).TotalTime)) / MD(j).TotalTime ^ 2
                ' The acceleration above comes from d = v0·t + a·t²/2. 10 revs, initvel 2 and 2 s
                ' give a = 3 and FinalVel 8.
                MD(j).FinalVel = initvel + MD(j).MaxAccel * MD(j).TotalTime

            ElseIf (MD(j).Limiter = 2.0#) Then

                'Time/FinalVel

                MD(j).MaxAccel = (MD(j).FinalVel - initvel) / MD(j).TotalTime
                MD(j).DistTraveled = 0.5 * MD(j).TotalTime * (initvel + MD(j).FinalVel)

            ElseIf (MD(j).Limiter = 3.0#) Then

                'Revs/FinalVel

                MD(j).TotalTime = System.Math.Abs((2 * MD(j).DistTraveled) / (MD(j).FinalVel + initvel))
                ' Abs keeps TotalTime positive for reverse moves, while the acceleration keeps the
                ' sign of the velocity change. When FinalVel equals −initvel, the time divides by
                ' zero.
                MD(j).MaxAccel = ((MD(j).FinalVel - initvel) / MD(j).TotalTime)

            ElseIf (MD(j).Limiter = 4.0#) Then

                'Accel / FinalVel

                MD(j).TotalTime = System.Math.Abs((MD(j).FinalVel - initvel) / MD(j).MaxAccel)
                ' A zero MaxAccel makes the time a division by zero.
                MD(j).DistTraveled = 0.5 * MD(j).TotalTime * (initvel + MD(j).FinalVel)

            ElseIf (MD(j).Limiter = 5.0#) Then

                'Revs / Accel
                'if you specify distance and acceleration, totaltime , final velocity, and zero velocity
                'cross are NOT uniquely defined.  There are two solutions to this problem
                Dim a As Single
                ' This is v² = v0² + 2·a·d. With v0 2, accel 3 and 10 revs it gives 64, so
                ' FinalVel is 8 and TotalTime is 2. Only one root is ever used: the positive one,
                ' or the negated root of the magnitude when the radicand is negative.
                a = initvel ^ 2 + 2 * MD(j).MaxAccel * MD(j).DistTraveled
                If a < 0 Then
                    a = System.Math.Abs(a) ^ 0.5
                    a = -a
                Else
                    a = a ^ 0.5
                End If
                MD(j).FinalVel = a
                MD(j).TotalTime = System.Math.Abs((MD(j).FinalVel - initvel) / MD(j).MaxAccel)

            End If

            'check for error
            If j <> 0 Then
                If Math.Abs(MD(j).FinalVel) > Math.Abs(MD(j - 1).FinalVel) Then
                End If
            End If

        Catch ex As Exception
            report_error("Electric.SegCalc", "Exception", "Exception: " & ex.ToString())
        End Try

    End Sub

    ''' <summary>
    ''' Returns True only when three things hold: the technology character matches the price sheet
    ''' data, the month and year characters are known, and that month has not yet passed. Each
    ''' failure sets False, and no later check sets it back to True.
    ''' </summary>
    Public Function CheckPassword(ByVal Password As String) As Boolean

        'a password is a running string of characters
        '1        Technology
        '5        Month expires
        '7        Year expires

        Dim PSD As String

        Dim Tech As String
        Dim MonthCode As String
        Dim YearCode As String

        Dim MonthExpires As Short
        Dim ThisMonth As Short
        Dim YearExpires As Short
        Dim ThisYear As Short

        Try
            ' ED is created for this check and released at the end of it.
            ED = New ElectricData

            PSD = ED.GetPriceSheetData
            CheckPassword = True

            ThisMonth = Month(Now)
            ThisYear = Year(Now)

            ' Positions are 1-based: technology is character 1, expiry month is character 5 and
            ' expiry year is character 7.
            Tech = Mid(Password, 1, 1)

            ' Each technology character is valid with exactly one price sheet value, and a
            ' character not listed fails.
            If Tech = "C" Then 'servo 2.5 amps
                If PSD <> "04/00" Then
                    CheckPassword = False
                End If
            ElseIf Tech = "8" Then 'servo 3 AMP
                If PSD <> "04/01" Then
                    CheckPassword = False
                End If
            ElseIf Tech = "D" Then 'servo 5 AMP
                If PSD <> "04/02" Then
                    CheckPassword = False
                End If
            ElseIf Tech = "7" Then 'servo 9 AMP
                If PSD <> "02/03" Then
                    CheckPassword = False
                End If
            ElseIf Tech = "E" Then 'servo 15 AMP
                If PSD <> "08/04" Then
                    CheckPassword = False
                End If
            ElseIf Tech = "6" Then 'Stepper 3.1
                If PSD <> "04/03" Then
                    CheckPassword = False
                End If
            ElseIf Tech = "F" Then 'Stepper 5.5
                If PSD <> "04/05" Then
                    CheckPassword = False
                End If
            ElseIf Tech = "5" Then 'Stepper 7.1
                If PSD <> "04/06" Then
                    CheckPassword = False
                End If
            ElseIf Tech = "J" Then 'Stepper 10
                If PSD <> "04/07" Then
                    CheckPassword = False
                End If
            ElseIf Tech = "1" Then 'Stepper 19
                If PSD <> "04/08" Then
                    CheckPassword = False
                End If
            ElseIf Tech = "Q" Then 'Stepper 25
                If PSD <> "10/08" Then
                    CheckPassword = False
                End If
            ElseIf Tech = "L" Then 'Stepper 3.0
                If PSD <> "04/09" Then
                    CheckPassword = False
                End If
            ElseIf Tech = "H" Then 'Stepper 6.0
                If PSD <> "09/09" Then
                    CheckPassword = False
                End If
            ElseIf Tech = "K" Then 'Stepper 10.0
                If PSD <> "04/10" Then
                    CheckPassword = False
                End If
            ElseIf Tech = "4" Then 'Stepper 19.0
                If PSD <> "04/11" Then
                    CheckPassword = False
                End If
            ElseIf Tech = "W" Then 'Stepper 19.0
                If PSD <> "04/12" Then
                    CheckPassword = False
                End If
            Else
                CheckPassword = False
            End If

            MonthCode = Mid(Password, 5, 1)
            If MonthCode = "5" Then
                MonthExpires = 1
            ElseIf MonthCode = "X" Then
                MonthExpires = 2
            ElseIf MonthCode = "A" Then
                MonthExpires = 3
            ElseIf MonthCode = "Y" Then
                MonthExpires = 4
            ElseIf MonthCode = "7" Then
                MonthExpires = 5
            ElseIf MonthCode = "Z" Then
                MonthExpires = 6
            ElseIf MonthCode = "8" Then
                MonthExpires = 7
            ElseIf MonthCode = "6" Then
                MonthExpires = 8
            ElseIf MonthCode = "0" Then
                MonthExpires = 9
            ElseIf MonthCode = "9" Then
                MonthExpires = 10
            ElseIf MonthCode = "B" Then
                MonthExpires = 11
            ElseIf MonthCode = "C" Then
                MonthExpires = 12
            Else
                CheckPassword = False
            End If

            YearCode = Mid(Password, 7, 1)
            If YearCode = "2" Then
                YearExpires = 2000
            ElseIf YearCode = "E" Then
                YearExpires = 2001
            ElseIf YearCode = "D" Then
                YearExpires = 2002
            ElseIf YearCode = "3" Then
                YearExpires = 2003
            ElseIf YearCode = "F" Then
                YearExpires = 2004
            ElseIf YearCode = "4" Then
                YearExpires = 2005
            ElseIf YearCode = "G" Then
                YearExpires = 2006
            ElseIf YearCode = "5" Then
                YearExpires = 2007
            ElseIf YearCode = "H" Then
                YearExpires = 2008
            ElseIf YearCode = "7" Then
                YearExpires = 2009
            ElseIf YearCode = "X" Then
                YearExpires = 2010
            ElseIf YearCode = "9" Then
                YearExpires = 2011
            ElseIf YearCode = "Q" Then
                YearExpires = 2012
            Else
                CheckPassword = False
            End If

            ' The expiry month is inclusive. With month 6 encoded, the password passes through the
            ' sixth month of the expiry year and fails from the seventh.
            If CheckPassword Then
                If ThisYear > YearExpires Then
                    CheckPassword = False
                ElseIf YearExpires = ThisYear Then
                    If ThisMonth > MonthExpires Then
                        CheckPassword = False
                    End If
                End If
            End If


            ED = Nothing

        Catch ex As Exception
            report_error("Electric.CheckPassword", "Exception", "Exception: " & ex.ToString())
        End Try

    End Function

End Module
