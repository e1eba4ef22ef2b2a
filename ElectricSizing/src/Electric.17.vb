' Detects whether anything has been edited and reads data from two shared position arrays.
' Anychange compares the module-level ER, MD and NumberMotions against their counterparts BER, BMD
' and BNumberMotions, down to nested switch and load entries, and returns True if any compared
' value differs. CheckNull turns a database null into a default value chosen from a type-name
' string. AvgSpeedFactor and TotalMovement both walk PD.DistanceData and take the absolute
' difference between neighbouring values, but they start and stop at different indices.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Module Electric

#Region "Public Functions and Subs"
    ''' <summary>
    ''' Returns True if at least one compared value differs between the two record sets. It compares
    ''' fields, fixed array slots and loop-indexed entries. Array slots are checked only at the
    ''' indices written here, such as CarrierSizing 0 to 3 and SelSeries 0 to 14, so any element
    ''' beyond those is never compared. A field added to the records is ignored until a line for it
    ''' is added here.
    ''' </summary>
    Public Function Anychange() As Boolean
        ' Once Changed is set it is never set back to False. Every remaining comparison still
        ' runs, because there is no early exit.
        Dim Changed As Boolean = False
        Dim Ctr As Short
        Try
            If ER.ActuatorSelected <> BER.ActuatorSelected Then Changed = True
            If ER.AddTNuts <> BER.AddTNuts Then Changed = True
            If ER.ApplicationDescr <> BER.ApplicationDescr Then Changed = True
            If ER.AuxCarrierDist <> BER.AuxCarrierDist Then Changed = True
            If ER.BackLash <> BER.BackLash Then Changed = True
            If ER.BearingType <> BER.BearingType Then Changed = True
            If ER.Bellows <> BER.Bellows Then Changed = True
            If ER.Bottom <> BER.Bottom Then Changed = True
            ' A fixed index outside either array's bounds throws, and the Catch below handles it.
            ' Here that applies to CarrierSizing, which must have at least four elements in both
            ' records.
            If ER.CarrierSizing(0) <> BER.CarrierSizing(0) Then Changed = True
            If ER.CarrierSizing(1) <> BER.CarrierSizing(1) Then Changed = True
            If ER.CarrierSizing(2) <> BER.CarrierSizing(2) Then Changed = True
            If ER.CarrierSizing(3) <> BER.CarrierSizing(3) Then Changed = True
            If ER.Configurator <> BER.Configurator Then Changed = True
            If ER.Controller <> BER.Controller Then Changed = True
            If ER.Customer <> BER.Customer Then Changed = True
            If ER.CustomPrice <> BER.CustomPrice Then Changed = True
            If ER.Cycles <> BER.Cycles Then Changed = True
            If ER.DateCreated <> BER.DateCreated Then Changed = True
            If ER.DefaultDistanceAux <> BER.DefaultDistanceAux Then Changed = True
            If ER.DefaultDistanceDual180 <> BER.DefaultDistanceDual180 Then Changed = True
            If ER.Deflection <> BER.Deflection Then Changed = True
            If ER.DisplayItems <> BER.DisplayItems Then Changed = True
            If ER.Distributor <> BER.Distributor Then Changed = True
            If ER.Drive <> BER.Drive Then Changed = True
            If ER.DriveChosen <> BER.DriveChosen Then Changed = True
            If ER.Dual180Distance <> BER.Dual180Distance Then Changed = True
            If ER.DualStub <> BER.DualStub Then Changed = True
            If ER.Engineer <> BER.Engineer Then Changed = True
            If ER.Expires <> BER.Expires Then Changed = True
            If ER.Extended <> BER.Extended Then Changed = True
            If ER.Flange(0) <> BER.Flange(0) Then Changed = True
            If ER.Flange(1) <> BER.Flange(1) Then Changed = True
            If ER.FloatMount <> BER.FloatMount Then Changed = True
            If ER.FootMount <> BER.FootMount Then Changed = True
            If ER.Front <> BER.Front Then Changed = True
            If ER.FurthestScreen <> BER.FurthestScreen Then Changed = True
            If ER.GoingUp <> BER.GoingUp Then Changed = True
            If ER.Incline <> BER.Incline Then Changed = True
            If ER.IncludeMotor <> BER.IncludeMotor Then Changed = True
            ' All four cells of the 2 by 2 InertiaMatch table are compared.
            If ER.InertiaMatch(0, 0) <> BER.InertiaMatch(0, 0) Then Changed = True
            If ER.InertiaMatch(0, 1) <> BER.InertiaMatch(0, 1) Then Changed = True
            If ER.InertiaMatch(1, 0) <> BER.InertiaMatch(1, 0) Then Changed = True
            If ER.InertiaMatch(1, 1) <> BER.InertiaMatch(1, 1) Then Changed = True
            If ER.Keypad <> BER.Keypad Then Changed = True
            If ER.LatestAct <> BER.LatestAct Then Changed = True
            If ER.ModelType(0) <> BER.ModelType(0) Then Changed = True
            If ER.ModelType(1) <> BER.ModelType(1) Then Changed = True
            If ER.MotorAlign(0) <> BER.MotorAlign(0) Then Changed = True
            If ER.MotorAlign(1) <> BER.MotorAlign(1) Then Changed = True
            If ER.MotorMount <> BER.MotorMount Then Changed = True
            If ER.MotorType(0) <> BER.MotorType(0) Then Changed = True
            If ER.MotorType(1) <> BER.MotorType(1) Then Changed = True
            If ER.MotorType(2) <> BER.MotorType(2) Then Changed = True
            If ER.MotorVoltage <> BER.MotorVoltage Then Changed = True
            If ER.MP <> BER.MP Then Changed = True
            If ER.MSCPIT <> BER.MSCPIT Then Changed = True
            If ER.NoMotorMount <> BER.NoMotorMount Then Changed = True
            If ER.NumberSwitches <> BER.NumberSwitches Then Changed = True
            If ER.NutChoices(0) <> BER.NutChoices(0) Then Changed = True
            If ER.NutChoices(1) <> BER.NutChoices(1) Then Changed = True
            If ER.NutChoices(2) <> BER.NutChoices(2) Then Changed = True
            If ER.NutChoices(3) <> BER.NutChoices(3) Then Changed = True
            If ER.NutChoices(4) <> BER.NutChoices(4) Then Changed = True
            If ER.Orientation <> BER.Orientation Then Changed = True
            If ER.PlateMount <> BER.PlateMount Then Changed = True
            If ER.CustomMotor_Renamed <> BER.CustomMotor_Renamed Then Changed = True
            If ER.Rear <> BER.Rear Then Changed = True
            If ER.Reference <> BER.Reference Then Changed = True
            If ER.RodEnd <> BER.RodEnd Then Changed = True
            ' The switch counts must match before the loop runs, so SD is indexed only when both
            ' sides report the same count. If the counts differ, the entries themselves are never
            ' compared.
            If ER.NumberSwitches <> BER.NumberSwitches Then
                Changed = True
            Else
                ' The upper bound is inclusive. For example, NumberSwitches = 2 compares SD(0),
                ' SD(1) and SD(2), so both SD arrays need at least NumberSwitches + 1 elements.
                For Ctr = 0 To ER.NumberSwitches
                    If ER.SD(Ctr).Lead <> BER.SD(Ctr).Lead Then Changed = True
                    If ER.SD(Ctr).Switches <> BER.SD(Ctr).Switches Then Changed = True
                Next Ctr
            End If

            If ER.SelSeries(0) <> BER.SelSeries(0) Then Changed = True
            If ER.SelSeries(1) <> BER.SelSeries(1) Then Changed = True
            If ER.SelSeries(2) <> BER.SelSeries(2) Then Changed = True
            If ER.SelSeries(3) <> BER.SelSeries(3) Then Changed = True
            If ER.SelSeries(4) <> BER.SelSeries(4) Then Changed = True
            If ER.SelSeries(5) <> BER.SelSeries(5) Then Changed = True
            If ER.SelSeries(6) <> BER.SelSeries(6) Then Changed = True
            If ER.SelSeries(7) <> BER.SelSeries(7) Then Changed = True
            If ER.SelSeries(8) <> BER.SelSeries(8) Then Changed = True
            If ER.SelSeries(9) <> BER.SelSeries(9) Then Changed = True
            If ER.SelSeries(10) <> BER.SelSeries(10) Then Changed = True
            If ER.SelSeries(11) <> BER.SelSeries(11) Then Changed = True
            If ER.SelSeries(12) <> BER.SelSeries(12) Then Changed = True
            If ER.SelSeries(13) <> BER.SelSeries(13) Then Changed = True
            If ER.SelSeries(14) <> BER.SelSeries(14) Then Changed = True
            If ER.SensorPack <> BER.SensorPack Then Changed = True

            If ER.Series(0) <> BER.Series(0) Then Changed = True
            If ER.Series(1) <> BER.Series(1) Then Changed = True
            If ER.Series(2) <> BER.Series(2) Then Changed = True
            If ER.Series(3) <> BER.Series(3) Then Changed = True
            If ER.Series(4) <> BER.Series(4) Then Changed = True
            If ER.Series(5) <> BER.Series(5) Then Changed = True
            If ER.Series(6) <> BER.Series(6) Then Changed = True
            If ER.Series(7) <> BER.Series(7) Then Changed = True

            If ER.ShaftExt <> BER.ShaftExt Then Changed = True
            If ER.ShaftExtOpt <> BER.ShaftExtOpt Then Changed = True
            If ER.SizeBacklash <> BER.SizeBacklash Then Changed = True
            If ER.Special <> BER.Special Then Changed = True
            If ER.SpecialDescription <> BER.SpecialDescription Then Changed = True
            If ER.SpecialPrice <> BER.SpecialPrice Then Changed = True
            ' SSC is a nested structure. Only the fields listed here and Axis slots 0 to 2 are
            ' compared.
            If ER.SSC.Axis(0) <> BER.SSC.Axis(0) Then Changed = True
            If ER.SSC.Axis(1) <> BER.SSC.Axis(1) Then Changed = True
            If ER.SSC.Axis(2) <> BER.SSC.Axis(2) Then Changed = True
            If ER.SSC.BreakOut <> BER.SSC.BreakOut Then Changed = True
            If ER.SSC.HowMany <> BER.SSC.HowMany Then Changed = True
            If ER.SSC.Joystick <> BER.SSC.Joystick Then Changed = True
            If ER.SSC.RS232 <> BER.SSC.RS232 Then Changed = True
            If ER.SSC.SIT <> BER.SSC.SIT Then Changed = True
            If ER.Stainless <> BER.Stainless Then Changed = True
            If ER.StopCollar <> BER.StopCollar Then Changed = True
            If ER.Stroke <> BER.Stroke Then Changed = True
            If ER.Style(0) <> BER.Style(0) Then Changed = True
            If ER.Style(1) <> BER.Style(1) Then Changed = True
            If ER.Tilt <> BER.Tilt Then Changed = True
            If ER.TNuts <> BER.TNuts Then Changed = True
            If ER.TorqueMargins(0) <> BER.TorqueMargins(0) Then Changed = True
            If ER.TorqueMargins(1) <> BER.TorqueMargins(1) Then Changed = True
            If ER.TorqueMargins(2) <> BER.TorqueMargins(2) Then Changed = True
            If ER.TorqueMargins(3) <> BER.TorqueMargins(3) Then Changed = True
            If ER.TubeSupport <> BER.TubeSupport Then Changed = True

            ' The motion count gates the motion loop in the same way the switch count gates the
            ' switch loop.
            If NumberMotions <> BNumberMotions Then
                Changed = True
            Else
                Dim Ctr2 As Short
                ' The loop again runs from 0 to NumberMotions inclusive. With NumberMotions = 0,
                ' exactly one motion, MD(0), is compared.
                For Ctr = 0 To NumberMotions
                    If MD(Ctr).ByTime <> BMD(Ctr).ByTime Then Changed = True
                    If MD(Ctr).Cap <> BMD(Ctr).Cap Then Changed = True
                    If MD(Ctr).Distance <> BMD(Ctr).Distance Then Changed = True
                    If MD(Ctr).DistTraveled <> BMD(Ctr).DistTraveled Then Changed = True
                    If MD(Ctr).DwellTime <> BMD(Ctr).DwellTime Then Changed = True
                    If MD(Ctr).FinalVel <> BMD(Ctr).FinalVel Then Changed = True
                    If MD(Ctr).IsProfile <> BMD(Ctr).IsProfile Then Changed = True
                    If MD(Ctr).Limiter <> BMD(Ctr).Limiter Then Changed = True
                    If MD(Ctr).Method <> BMD(Ctr).Method Then Changed = True
                    If MD(Ctr).TotalTime <> BMD(Ctr).TotalTime Then Changed = True

                    ' Loads are compared only when this motion's load count matches on both sides.
                    ' A mismatch marks the records changed and skips that motion's LFD entries.
                    If MD(Ctr).NumberLoads <> BMD(Ctr).NumberLoads Then
                        Changed = True
                    Else
                        ' Ctr2 runs from 0 to NumberLoads inclusive, so each LFD array needs
                        ' NumberLoads + 1 entries. COG, Force and Supported are each compared at
                        ' indices 0 to 2 only.
                        For Ctr2 = 0 To MD(Ctr).NumberLoads
                            If MD(Ctr).LFD(Ctr2).ActLoad <> BMD(Ctr).LFD(Ctr2).ActLoad Then Changed = True
                            If MD(Ctr).LFD(Ctr2).COG(0) <> BMD(Ctr).LFD(Ctr2).COG(0) Then Changed = True
                            If MD(Ctr).LFD(Ctr2).COG(1) <> BMD(Ctr).LFD(Ctr2).COG(1) Then Changed = True
                            If MD(Ctr).LFD(Ctr2).COG(2) <> BMD(Ctr).LFD(Ctr2).COG(2) Then Changed = True
                            If MD(Ctr).LFD(Ctr2).Description <> BMD(Ctr).LFD(Ctr2).Description Then Changed = True
                            If MD(Ctr).LFD(Ctr2).Force(0) <> BMD(Ctr).LFD(Ctr2).Force(0) Then Changed = True
                            If MD(Ctr).LFD(Ctr2).Force(1) <> BMD(Ctr).LFD(Ctr2).Force(1) Then Changed = True
                            If MD(Ctr).LFD(Ctr2).Force(2) <> BMD(Ctr).LFD(Ctr2).Force(2) Then Changed = True
                            If MD(Ctr).LFD(Ctr2).IsLoad <> BMD(Ctr).LFD(Ctr2).IsLoad Then Changed = True
                            If MD(Ctr).LFD(Ctr2).PercentLoad <> BMD(Ctr).LFD(Ctr2).PercentLoad Then Changed = True
                            If MD(Ctr).LFD(Ctr2).Supported(0) <> BMD(Ctr).LFD(Ctr2).Supported(0) Then Changed = True
                            If MD(Ctr).LFD(Ctr2).Supported(1) <> BMD(Ctr).LFD(Ctr2).Supported(1) Then Changed = True
                            If MD(Ctr).LFD(Ctr2).Supported(2) <> BMD(Ctr).LFD(Ctr2).Supported(2) Then Changed = True
                        Next Ctr2
                    End If
                Next Ctr
            End If

            Return Changed
        Catch ex As Exception
            ' Application.Exit only asks the application's forms to close and then returns. The
            ' function then ends without reaching Return, so a caller still receives False (no
            ' change).
            Call modError.report_error("Electric.AnyChange", "Exception, exiting", "Exception: " & ex.ToString())
            Application.Exit()
        End Try
    End Function
    ''' <summary>
    ''' Returns objData unchanged unless it is a database null. For a null, objType selects the
    ''' default to return. objType must be the full type-name text, as produced by a Type's
    ''' FullName.
    ''' </summary>
    Public Function CheckNull(ByVal objData As Object, ByVal objType As String) As Object

        Try
            'check to see if the objData is null.
            If IsDBNull(objData) Then
                'it is null. Check the type sent to see if it is
                'one of the following conditions. If so, return
                'an appropriate default value.
                Select Case objType
                    ' The match is exact on the string. For example, "Int32" without the "System."
                    ' prefix matches no case, and the DBNull itself is returned.
                    Case "System.Boolean"
                        Return False
                    Case "System.DateTime"
                        Return Date.MinValue
                    ' The 0 returned here is an Integer boxed as Object, whichever of the three
                    ' integer names was passed.
                    Case "System.Int16", "System.Int32", "System.Int64"
                        Return 0
                    Case "System.String"
                        Return String.Empty
                End Select
            Else
                'the data is not null. return the value.
                Return objData
            End If

            'if we did not return a value, pass the original value.
            Return objData
        Catch ex As Exception
            ' After the error is reported, the function ends without a Return and yields Nothing.
            Call modError.report_error("Electric.CheckNull", "Exception", "Exception: " & ex.ToString())
        End Try
    End Function
    ''' <summary>
    ''' Each SpeedFactor(i) is weighted by the absolute step from the previous DistanceData value to
    ''' DistanceData(i), divided by the sum of those steps. For example, with DistanceData 1 and 2
    ''' equal to 10 and 4 and SpeedFactor 1 and 2 equal to 1.0 and 0.5, the steps are 10 and 6 and
    ''' the total is 16. The result is 1.0 × 10/16 + 0.5 × 6/16 = 0.8125.
    ''' </summary>
    Public Function AvgSpeedFactor() As Double
        '-----------------------------------------------------------------------------------------------
        'PURPOSE:
        '       RETURNS THE SPEED FACTOR OF A VELOCITY PROFILE, AVERAGED BY THE DISTANCE OF EACH MOVE
        '-----------------------------------------------------------------------------------------------
        'PARAMETERS:    NONE
        'RETURNS:       THE AVERAGE SPEED FACTOR
        '-----------------------------------------------------------------------------------------------
        Dim Temp As Double
        ' Temp is not initialised explicitly, but a local Double starts at 0, so the weighted sum
        ' begins at zero.
        Dim TotalDistance As Double
        Dim Ctr As Short
        ' The first step is measured from 0, not from DistanceData(0). Index 0 of both arrays is
        ' never read.
        Dim LastDistance As Double = 0
        TotalDistance = 0
        Dim Delta As Double = 0

        'FIRST PASS: ADD UP THE DISTANCE OF EVERY MOVE
        For Ctr = 1 To PD.SpeedFactor.Length - 1
            ' The If/Else keeps Delta non-negative, so a move back toward a smaller position adds
            ' to the total instead of cancelling earlier distance.
            If PD.DistanceData(Ctr) >= LastDistance Then
                Delta = PD.DistanceData(Ctr) - LastDistance
            Else
                Delta = LastDistance - PD.DistanceData(Ctr)
            End If
            LastDistance = PD.DistanceData(Ctr)
            TotalDistance = Delta + TotalDistance
        Next Ctr

        'SECOND PASS: WEIGHT EACH SPEED FACTOR BY ITS SHARE OF THE DISTANCE
        LastDistance = 0
        Delta = 0
        ' The loop bound comes from SpeedFactor.Length, so DistanceData must have at least as many
        ' elements. Otherwise an index exception escapes, because this function has no Try.
        For Ctr = 1 To PD.SpeedFactor.Length - 1
            If PD.DistanceData(Ctr) >= LastDistance Then
                Delta = PD.DistanceData(Ctr) - LastDistance
            Else
                Delta = LastDistance - PD.DistanceData(Ctr)
            End If
            ' If every step is zero, TotalDistance is 0 and 0/0 gives NaN in Double arithmetic
            ' without throwing. NaN then carries through to the result.
            Temp = Temp + PD.SpeedFactor(Ctr) * (Delta / TotalDistance)
            LastDistance = PD.DistanceData(Ctr)
        Next Ctr

        ' The total weights sum to 1 whenever TotalDistance is non-zero. The result is therefore a
        ' weighted mean lying between the smallest and largest SpeedFactor used.
        AvgSpeedFactor = Temp
    End Function
    ''' <summary>
    ''' Adds up the distance travelled from each point to the next, DistanceData(1) through
    ''' DistanceData(Numpoints) less the point before, each taken positive. DistanceData holds
    ''' positions, so a move out and back counts both ways. If Numpoints is below 1 the result is 0.
    ''' </summary>
    Public Function TotalMovement() As Single

        'GOES THROUGH THE DISTANCE ARRAY AND ADDS UP THE DISTANCE BETWEEN THE VALUES.
        'THIS IS SO WE CAN COMPARE AGAINST THE MODEL'S MAX STROKE

        Dim SumDistance As Single
        Dim Ctr As Integer

        Try
            SumDistance = 0
            ' Unlike AvgSpeedFactor, this loop starts from DistanceData(0) and is bounded by
            ' PD.Numpoints instead of an array length. DistanceData therefore needs Numpoints + 1
            ' elements. For example, positions 0, 5 and 2 with Numpoints = 2 give 5 + 3 = 8.
            For Ctr = 1 To PD.Numpoints
                ' The sum is kept in Single, so each difference is rounded to single precision as
                ' it is added.
                SumDistance = SumDistance + Math.Abs(PD.DistanceData(Ctr) - PD.DistanceData(Ctr - 1))
            Next Ctr
            TotalMovement = SumDistance
        Catch ex As Exception
            ' Any exception, such as an index past the end of DistanceData, is reported and yields
            ' 0. A caller cannot tell this apart from a profile that does not move.
            Call report_error("Electric.TotalMovement", "Exception", "Exception: " & ex.ToString())
            TotalMovement = 0
        End Try
    End Function
#End Region

End Module
