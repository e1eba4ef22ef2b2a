' Checks one matched electric actuator against the motion profile and load definitions, and marks
' bearing, nut, deflection and side-load failures on the ElRod_Renamed entry at MatchedActuators.
' RodMatching walks every profile point and sums the contributions of each load in that point's
' series. For the GSA family it builds four bearing reactions, sets friction through
' getGSAFricForce and computes shaft bending plus plate rotation. For other families it derives
' friction from a rod-weight moment and totals side loads. Results go into shared state: fields of
' ElRod_Renamed(MatchedActuators) and ElectricStructures.ER.WorstLoading. Metric input is
' converted to inches and pounds before most of the arithmetic.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility

Partial Module Electric

    '******************************************************************
    ' Purpose  :This routine checks the matched actuator against the
    '           load requirements and records any failures.
    '
    ' Inputs   : Here (actuator index), WB (bearing data index)
    '
    '
    ' Returns  : None
    '
    '*******************************************************************
    Private Sub RodMatching(ByVal Here As Short, ByVal WB As Short)

        ' Any exception goes to report_error and is not rethrown, so the actuator entry can be
        ' left with only some points processed.
        Try
            Dim Force1 As Single
            Dim RR As Single
            Dim TotalLoad As Single
            Dim TotalMass As Single
            Dim RodLength As Single
            Dim RodSpacing As Single
            Dim BearingSpacing As Single
            Dim Stroke As Single
            Dim SectionMod As Single
            Dim Dummy As Single
            Dim Fy As Single
            Dim Fx As Single
            Dim BearReact(3) As Single
            Dim x1 As Single
            Dim y1 As Single
            Dim z1 As Single
            Dim RxRodEnd As Single
            Dim RyRodEnd As Single
            Dim FrXRodEnd As Single
            Dim FrYRodEnd As Single
            Dim RLXRodEnd As Single
            Dim RLYRodEnd As Single
            Dim FrbLxRodEnd As Single
            Dim FrbLyRodEnd As Single
            Dim Deflection1, Deflection2, Deflection3, Deflection4 As Single
            Dim WorstBearReact As Single
            Dim DeltaV As Single
            Dim RLy As Single
            Dim RLx As Single
            Dim RLz As Single
            Dim PDefl(1) As Single
            Dim PerLoad As Single
            Dim LFy As Single
            Dim LRy As Single
            Dim S As Single
            Dim TotalrodMass As Single
            Dim RbLx, RbLy, RbLz, RbRz As Single
            Dim Ix, Iy, Iz As Single
            Dim D, D1 As Single
            Dim Angle_Index As Single
            Dim BLx, BLy As Single
            Dim MaxGSADeflect, BiggerGSADeflect As Single
            Dim ActuatorLoad As Single
            Dim WorstLoadVar As Single

            Dim TiltAngleMoment As Single
            Dim CGX, CGY, CGZ As Single
            Dim Fz As Single

            Dim ModElasticity, ShearModulus As Single
            Dim LoadIndex As Short
            Dim S1, EMotorWidth As Single
            Dim PLoad As Single
            Dim EMotorHeight As Single
            Dim j As Short
            Dim LastPoint As Single
            Dim pp As Single
            Dim SeriesNum As Short

            Dim AddTiltMoment As Single
            Dim Lr As Single  'length of the rod
            Dim LJC As Single
            Dim CCTorque As Single
            Dim i As Short
            Dim AL As Single
            Dim TotalActLoad As Single
            Dim TotalForce As Single

            ' These two moduli appear only in the denominators of the bending deflections D and D1
            ' and of the twist angle Angle_Index.
            ModElasticity = 29000000.0#
            ShearModulus = 11000000.0#
            ' WorstLoadVar holds the largest per-point ActuatorLoad + TotalLoad seen so far, and
            ' it drives the choice of ER.WorstLoading.
            WorstLoadVar = 0
            ActuatorLoad = 0

            For i = 0 To 3
                BearReact(i) = 0
            Next i

            ' Clears the running maximum, because the bearing checks compare it against limits as
            ' it grows across all points and loads. Deflection(0) is not cleared here and is only
            ' ever raised below.
            ElRod_Renamed(MatchedActuators).MaxBearingReact(0) = 0

            RodSpacing = ElectricStructures.RAD(Here).RodSpacing
            BearingSpacing = ElectricStructures.RAD(Here).BearingSpacing

            ' Stroke is in inches from here on. A few later expressions read ER.Stroke directly
            ' instead.
            If Common.UserSettings.Units = "English" Then
                Stroke = ElectricStructures.ER.Stroke
            Else
                Stroke = Common.MMtoInch(ElectricStructures.ER.Stroke)
            End If

            ' GSA geometry and weights are set once per call. For any other family, PLoad, Lr,
            ' TiltAngleMoment, S1, S and the plate sizes keep their default of zero.
            If ElectricStructures.RAD(Here).Family = "GSA" Then
                PLoad = ElectricStructures.RAD(Here).PlateThick
                Lr = (Stroke) + ElectricStructures.RAD(Here).DLRod
                TiltAngleMoment = 0.125 + ElectricStructures.RAD(Here).BearingSpacing + ElectricStructures.RAD(Here).DLBearing
                ' Half the plate weight, taken normal to the incline, is carried by each of the
                ' two rods. With Incline 0, S1 is PlateWeight/2.
                S1 = ElectricStructures.BD(WB).PlateWeight * Math.Cos(Common.DegreetoRadian(ElectricStructures.ER.Incline)) / 2
                ' Weight of both shafts over the dead length plus stroke. For example, DeadLength
                ' + Stroke = 10 and ShaftDia = 1 gives 2*1555.08705*10/6912 ≈ 4.50.
                ElRod_Renamed(MatchedActuators).RodWeight = 2 * (1555.08705 * (ElRod_Renamed(MatchedActuators).DeadLength + Stroke) * (ElectricStructures.BD(WB).ShaftDia ^ 2)) / 6912
                S = ElRod_Renamed(MatchedActuators).RodWeight * Math.Cos(Common.DegreetoRadian(ElectricStructures.ER.Incline)) / 2
                EMotorHeight = ElectricStructures.RAD(Here).PlateHeight
                EMotorWidth = ElectricStructures.RAD(Here).PlateWidth
            End If
            ' SectionMod holds the shaft diameter. It is raised to the second and fourth powers in
            ' the stiffness terms below.
            SectionMod = ElectricStructures.BD(WB).ShaftDia

            ' SeriesNum starts at -1 and moves up by one whenever WhatSeries(j) differs from it.
            ' WhatSeries values 0,0,1,1 give 0,0,1,1, but a jump from 0 to 2 only reaches 1.
            SeriesNum = -1
            For j = 1 To Common.PD.Numpoints
                PDefl(0) = 0
                PDefl(1) = 0
                ' These per-point totals restart for each point. TotalLoad and ActuatorLoad are
                ' instead cleared after the worst-loading comparison.
                TotalActLoad = 0
                TotalForce = 0
                TotalrodMass = 0

                If Common.PD.WhatSeries(j) <> SeriesNum Then SeriesNum += 1

                ' DeltaV is the magnitude of acceleration from the previous point. For example,
                ' velocity going from 2 to 6 over 0.5 time units gives 8. At the first point the
                ' previous time and velocity are both zero, and a zero time step yields 0.
                If (Common.PD.Timedata(j) - LastPoint) <> 0 Then
                    DeltaV = System.Math.Abs(((Common.PD.Velocitydata(j) - pp) / (Common.PD.Timedata(j) - LastPoint)))
                Else
                    DeltaV = 0
                End If

                LastPoint = Common.PD.Timedata(j)
                pp = Common.PD.Velocitydata(j)


                ' The upper bound is inclusive, so NumberLoads + 1 load entries are read.
                For LoadIndex = 0 To Common.MD(SeriesNum).NumberLoads


                    TotalMass = 0

                    ' Orientation decides which axis gets the actuator load: 1 or 4 put it along
                    ' AL, and 5 puts it on LFy. Any other orientation leaves LFy, LRy and AL as
                    ' they were for the previous load.
                    If ElectricStructures.ER.Orientation = 1 Or ElectricStructures.ER.Orientation = 4 Then
                        LFy = 0
                        LRy = 0
                        AL = Common.MD(SeriesNum).LFD(LoadIndex).ActLoad

                    ElseIf ElectricStructures.ER.Orientation = 5 Then
                        LFy = Common.MD(SeriesNum).LFD(LoadIndex).ActLoad
                        LRy = 0
                        AL = 0
                    End If

                    If Common.UserSettings.Units = "Metric" Then

                        Ix = Common.MD(SeriesNum).LFD(LoadIndex).Force(0)
                        Iy = Common.MD(SeriesNum).LFD(LoadIndex).Force(1)
                        Iz = Common.MD(SeriesNum).LFD(LoadIndex).Force(2)

                        LFy = Common.KilogramtoPound(LFy)
                        LRy = Common.KilogramtoPound(LRy)
                        AL = Common.KilogramtoPound(AL)

                        PerLoad = Common.KilogramtoPound(Common.MD(SeriesNum).LFD(LoadIndex).ActLoad)
                        RodLength = Common.MD(SeriesNum).LFD(LoadIndex).ActLoad

                        ' RodLength here carries the load's ActLoad, converted to mass in English
                        ' units, and Force1 is that times DeltaV. Force1 is the inertial term
                        ' added into y1 and z1.
                        Force1 = RodLength * DeltaV / 1000
                    ElseIf Common.UserSettings.Units = "English" Then
                        Ix = Common.MD(SeriesNum).LFD(LoadIndex).Force(0)
                        Iy = Common.MD(SeriesNum).LFD(LoadIndex).Force(1)
                        Iz = Common.MD(SeriesNum).LFD(LoadIndex).Force(2)

                        PerLoad = Common.MD(SeriesNum).LFD(LoadIndex).ActLoad
                        RodLength = Common.WeighttoMass(Common.MD(SeriesNum).LFD(LoadIndex).ActLoad)

                        Force1 = RodLength * DeltaV
                    End If
                    ' A supported load keeps its external forces, but its own weight no longer
                    ' counts toward AL, LFy, LRy or PerLoad.
                    If Common.MD(SeriesNum).LFD(LoadIndex).Supported(0) = 1 Then
                        PerLoad = 0
                        LFy = 0
                        LRy = 0
                        AL = 0
                    End If

                    ' Splits the axial load by the incline using a degree-to-radian factor. At 30
                    ' degrees, AL = 100 becomes LFy ≈ 50 and AL ≈ 86.6.
                    If ElectricStructures.ER.Orientation = 4 Then
                        LFy = AL * Math.Sin(ElectricStructures.ER.Incline * 0.017453277777777776)
                        AL = AL * Math.Cos(ElectricStructures.ER.Incline * 0.017453277777777776)
                    End If

                    ' The load factor comes from the actuator data and is the same for every load.
                    ElRod_Renamed(MatchedActuators).LoadFactor = ElectricStructures.RAD(Here).LoadFactor
                    CGZ = Common.MD(SeriesNum).LFD(LoadIndex).COG(2)
                    CGY = Common.MD(SeriesNum).LFD(LoadIndex).COG(1)
                    CGX = Common.MD(SeriesNum).LFD(LoadIndex).COG(0)
                    Fz = Common.MD(SeriesNum).LFD(LoadIndex).Force(2)
                    Fy = Common.MD(SeriesNum).LFD(LoadIndex).Force(1)
                    Fx = Common.MD(SeriesNum).LFD(LoadIndex).Force(0)

                    ' Centre of gravity and forces are converted to inches and pounds-force so
                    ' they match Stroke and the GSA geometry.
                    If Common.UserSettings.Units = "Metric" Then
                        CGZ = Common.MMtoInch(CGZ)
                        CGY = Common.MMtoInch(CGY)
                        CGX = Common.MMtoInch(CGX)
                        Fz = Common.NewtontoLbf(Fz)
                        Fy = Common.NewtontoLbf(Fy)
                        Fx = Common.NewtontoLbf(Fx)


                    End If

                    ' Remaps the orientation-specific loads onto the axes used by the GSA
                    ' formulas: axial as RLy, lateral as RLx, vertical as RLz.
                    RLy = AL
                    RLx = LRy
                    RLz = LFy
                    ' The load acts at its centre of gravity, so its moment arms are the ones the
                    ' forces use beside it.
                    LJC = CGX
                    CCTorque = CGZ
                    AddTiltMoment = CGY

                    If ElectricStructures.RAD(Here).Family = "GSA" Then

                        ' Moments of the applied forces about the rod pair are split over
                        ' RodSpacing into a reaction at each rod end. Each rod also takes half of
                        ' the lateral force.
                        RxRodEnd = (Fz * (CGY - RodSpacing / 2) - Fy * CGZ) / RodSpacing
                        RyRodEnd = (Fy * CGZ - Fz * (CGY + RodSpacing / 2)) / RodSpacing

                        FrXRodEnd = -Fy / 2
                        FrYRodEnd = -Fy / 2

                        RLXRodEnd = (RLy * (CGY - RodSpacing / 2) - RLx * CGZ) / RodSpacing

                        RLYRodEnd = (RLx * CGZ - RLy * (CGY + RodSpacing / 2)) / RodSpacing

                        FrbLxRodEnd = -RLx / 2

                        FrbLyRodEnd = -RLx / 2

                        ' For each rod, moments of the rod-end loads and of the plate and rod
                        ' weights are summed about one bearing and divided by BearingSpacing to
                        ' give a reaction component. The weights are scaled by the cosine of the
                        ' incline.
                        Deflection1 = (RxRodEnd * (CGX + PLoad + Stroke + TiltAngleMoment) + Fx * CGZ / 2 + RLz * CCTorque / 2 + RLXRodEnd * (LJC + PLoad + Stroke + TiltAngleMoment) - (S1 * (PLoad / 2 + Stroke + TiltAngleMoment) + S * (Stroke + TiltAngleMoment - Lr / 2)) * Math.Cos(Common.DegreetoRadian(ElectricStructures.ER.Incline))) / BearingSpacing

                        Deflection2 = (RyRodEnd * (CGX + PLoad + Stroke + TiltAngleMoment) + Fx * CGZ / 2 + RLz * CCTorque / 2 + RLYRodEnd * (LJC + PLoad + Stroke + TiltAngleMoment) - (S1 * (PLoad / 2 + Stroke + TiltAngleMoment) + S * (Stroke + TiltAngleMoment - Lr / 2)) * Math.Cos(Common.DegreetoRadian(ElectricStructures.ER.Incline))) / BearingSpacing

                        ' The force balance along the rod gives the matching component at the
                        ' other bearing: subtract the rod-end loads and add the weights scaled by
                        ' cos(Tilt).
                        Deflection3 = Deflection1 - RxRodEnd - RLXRodEnd + (S + S1) * Math.Cos(Common.DegreetoRadian(ElectricStructures.ER.Tilt))

                        Deflection4 = Deflection2 - RyRodEnd - RLYRodEnd + (S + S1) * Math.Cos(Common.DegreetoRadian(ElectricStructures.ER.Tilt))

                        ' The same moment balance in the perpendicular plane, with the weights
                        ' scaled by sin(Incline).
                        RbLy = (FrXRodEnd * (CGX + PLoad + Stroke + TiltAngleMoment) + Fx * CGY / 2 + RLz * AddTiltMoment / 2 + FrbLxRodEnd * (CGX + PLoad + Stroke + TiltAngleMoment) + (S1 * (PLoad / 2 + Stroke + TiltAngleMoment) + S * (Stroke + TiltAngleMoment - Lr / 2)) * Math.Sin(Common.DegreetoRadian(ElectricStructures.ER.Incline))) / BearingSpacing

                        RbLx = (FrYRodEnd * (CGX + PLoad + Stroke + TiltAngleMoment) + Fx * CGY / 2 + RLz * AddTiltMoment / 2 + FrbLyRodEnd * (CGX + PLoad + Stroke + TiltAngleMoment) + (S1 * (PLoad / 2 + Stroke + TiltAngleMoment) + S * (Stroke + TiltAngleMoment - Lr / 2)) * Math.Sin(Common.DegreetoRadian(ElectricStructures.ER.Incline))) / BearingSpacing

                        RbLz = RbLy - FrXRodEnd - FrbLxRodEnd - (S + S1) * Math.Sin(Common.DegreetoRadian(ElectricStructures.ER.Tilt))

                        RbRz = RbLx - FrYRodEnd - FrbLyRodEnd - (S + S1) * Math.Sin(Common.DegreetoRadian(ElectricStructures.ER.Tilt))

                        ' Each bearing reaction is the magnitude of its two perpendicular
                        ' components. Components 3 and 4 give 5.
                        BearReact(0) = Math.Sqrt(Deflection3 ^ 2 + RbLz ^ 2)

                        BearReact(1) = Math.Sqrt(Deflection4 ^ 2 + RbRz ^ 2)
                        BearReact(2) = Math.Sqrt(Deflection1 ^ 2 + RbLy ^ 2)
                        BearReact(3) = Math.Sqrt(Deflection2 ^ 2 + RbLx ^ 2)

                        ' Keeps the largest of the four reactions over every load and point
                        ' handled so far.
                        For i = 0 To 3
                            If BearReact(i) > ElRod_Renamed(MatchedActuators).MaxBearingReact(0) Then
                                ElRod_Renamed(MatchedActuators).MaxBearingReact(0) = BearReact(i)
                            End If
                        Next i
                        ' Linear bearings fail on rating alone. CB/COB also fail when max reaction
                        ' times the current |velocity| divided by Area exceeds 2000; for example,
                        ' 500*10/2 = 2500 fails. Because the running maximum is used, a failure
                        ' found at an earlier point is rewritten at later points.
                        If ElectricStructures.BD(WB).Bearing = "LB" Then
                            If ElRod_Renamed(MatchedActuators).MaxBearingReact(0) > ElectricStructures.BD(WB).Rating Then
                                ElRod_Renamed(MatchedActuators).Passed = False
                                ElRod_Renamed(MatchedActuators).BearingFailure = Common.FailedMessages(8) & " " & VB6.Format(ElRod_Renamed(MatchedActuators).MaxBearingReact(0), "0.0") & " > " & VB6.Format(ElectricStructures.BD(WB).Rating, "0.0")
                            End If
                        ElseIf ElectricStructures.BD(WB).Bearing = "CB" Or ElectricStructures.BD(WB).Bearing = "COB" Then
                            If ElRod_Renamed(MatchedActuators).MaxBearingReact(0) * System.Math.Abs(pp) / ElectricStructures.BD(WB).Area > 2000 Then
                                ElRod_Renamed(MatchedActuators).Passed = False
                                ElRod_Renamed(MatchedActuators).NutFailure = Common.FailedMessages(9) & " " & VB6.Format(ElRod_Renamed(MatchedActuators).MaxBearingReact(0) * System.Math.Abs(pp) / ElectricStructures.BD(WB).Area, "0") & " > 2000"
                            End If

                            If ElRod_Renamed(MatchedActuators).MaxBearingReact(0) > ElectricStructures.BD(WB).Rating Then
                                ElRod_Renamed(MatchedActuators).Passed = False
                                ElRod_Renamed(MatchedActuators).BearingFailure = Common.FailedMessages(8) & " " & VB6.Format(ElRod_Renamed(MatchedActuators).MaxBearingReact(0), "0.0") & " > " & VB6.Format(ElectricStructures.BD(WB).Rating, "0.0")
                            End If
                        End If

                        ' Friction is written into ElRod_Renamed(MatchedActuators).Friction by the
                        ' callee, and the return value is not used here. It is passed the bearing
                        ' type string, not the index WB.
                        getGSAFricForce(BearReact, ElectricStructures.BD(WB).Bearing)

                        ' D and D1 are shaft bending deflections in the two planes. D uses a
                        ' solid-shaft stiffness in d^4, and D1 uses d^2*(d^2+(2*RodSpacing)^2). In
                        ' Visual Basic, 1 / 4 and 1 / 8 are floating divisions giving 0.25 and
                        ' 0.125.
                        D = 16 * ((Fz * (2 * Stroke + 1 / 4 + 2 * PLoad + 3 * CGX) - 3 * Fx * CGY + RLy * (2 * Stroke + 1 / 4 + 2 * PLoad + 3 * CGX) - 3 * RLz * CGZ) * (Stroke + 1 / 8 + PLoad) ^ 2 + Math.Cos(Common.DegreetoRadian(ElectricStructures.ER.Incline)) * (S1 * 2 * (Stroke + 1 / 8 + PLoad / 2) ^ 2 * (2 * Stroke + 1 / 4 + 2.5 * PLoad) + S * 2 * (Stroke + 1 / 8) ^ 3 * (3 * Stroke + 3 / 8 + 4 * PLoad) / (4 * Lr))) / (3 * ModElasticity * PI * SectionMod ^ 4)

                        D1 = 16 * ((Fy * (2 * Stroke + 1 / 4 + 2 * PLoad + 3 * CGX) - 3 * Fx * CGY + RLx * (2 * Stroke + 1 / 4 + 2 * PLoad + 3 * CGX) - 3 * RLz * CGY) * (Stroke + 1 / 8 + PLoad) ^ 2 + Math.Sin(Common.DegreetoRadian(ElectricStructures.ER.Incline)) * (S1 * 2 * (Stroke + 1 / 8 + PLoad / 2) ^ 2 * (2 * Stroke + 1 / 4 + 2.5 * PLoad) + S * 2 * (Stroke + 1 / 8) ^ 3 * (3 * Stroke + 3 / 8 + 4 * PLoad) / (4 * Lr))) / (3 * ModElasticity * PI * SectionMod ^ 2 * (SectionMod ^ 2 + (2 * RodSpacing) ^ 2))

                        ' find the angle
                        Angle_Index = 16 * ((Fz * CGY - Fy * CGZ) * (Stroke + 1 / 8 + PLoad + CGX) + (RLy * CGY - RLx * CGZ) * (Stroke + 1 / 8 + PLoad + CGX)) / (ShearModulus * PI * (SectionMod ^ 2 + 2 * RodSpacing ^ 2) * SectionMod ^ 2)

                        ' find the change in the x and y
                        BLx = (EMotorWidth - System.Math.Sqrt(EMotorHeight ^ 2 + EMotorWidth ^ 2) * Math.Cos(Angle_Index + Math.Atan((EMotorHeight / EMotorWidth)))) / 2
                        ' The plate corner sits at radius sqrt(H^2+W^2) and angle atan(H/W).
                        ' Rotating it by Angle_Index and halving the change gives BLx and BLy.
                        ' With Angle_Index = 0 both are exactly 0.
                        BLy = (System.Math.Sqrt(EMotorHeight ^ 2 + EMotorWidth ^ 2) * Math.Sin(Angle_Index + Math.Atan((EMotorHeight / EMotorWidth))) - EMotorHeight) / 2

                        ' Each plane's deflection is the bending plus the rotation shift, both as
                        ' absolute values, so opposite signs never cancel.
                        MaxGSADeflect = System.Math.Abs(D) + System.Math.Abs(BLy)
                        BiggerGSADeflect = System.Math.Abs(D1) + System.Math.Abs(BLx)

                    Else
                        ' For non-GSA families, RR is a reaction from the rod weight at half its
                        ' length plus the series mass moment, divided by BearingSpacing. The
                        ' English branch scales GetMass by 386, and the metric branch converts it
                        ' from kilograms.
                        If Common.UserSettings.Units = "English" Then
                            RR = System.Math.Abs((ElRod_Renamed(MatchedActuators).RodWeight * (0.5 * (ElectricStructures.RAD(Here).DLRod + Stroke)) + Common.GetMass(SeriesNum) * 386 * (ElectricStructures.RAD(Here).RodSpacing + ElectricStructures.ER.Stroke)) / ElectricStructures.RAD(Here).BearingSpacing)
                        Else
                            RR = System.Math.Abs((ElRod_Renamed(MatchedActuators).RodWeight * (0.5 * (ElectricStructures.RAD(Here).DLRod + Stroke)) + Common.KilogramtoPound(Common.GetMass(SeriesNum)) * (ElectricStructures.RAD(Here).RodSpacing + Common.MMtoInch(ElectricStructures.ER.Stroke))) / ElectricStructures.RAD(Here).BearingSpacing)
                        End If

                        ' The second reaction comes from the force balance. For example, RR = 100,
                        ' RodWeight = 10 and mass = 20 give Dummy = 70 and Friction = 10 + 9.8 =
                        ' 19.8.
                        Dummy = System.Math.Abs(RR - ElRod_Renamed(MatchedActuators).RodWeight - Common.GetMass(SeriesNum))

                        ElRod_Renamed(MatchedActuators).Friction = 0.1 * RR + 0.14 * Dummy

                        ' Only unsupported loads add to the side-load totals. AL is weighted by
                        ' PercentLoad, so AL = 200 at 50 percent adds 100. Force(1) and Force(2)
                        ' are added as stored, without unit conversion.
                        If (ElectricStructures.ER.Orientation = 1 Or ElectricStructures.ER.Orientation = 4) And Common.MD(SeriesNum).LFD(LoadIndex).Supported(0) = 0 Then
                            TotalActLoad = TotalActLoad + AL * Common.MD(SeriesNum).LFD(LoadIndex).PercentLoad / 100
                            TotalForce = TotalForce + Common.MD(SeriesNum).LFD(LoadIndex).Force(1) + Common.MD(SeriesNum).LFD(LoadIndex).Force(2)
                        ElseIf ElectricStructures.ER.Orientation = 5 And Common.MD(SeriesNum).LFD(LoadIndex).Supported(0) = 0 Then
                            TotalActLoad = TotalActLoad + AL * Common.MD(SeriesNum).LFD(LoadIndex).PercentLoad / 100
                            TotalForce = TotalForce + Common.MD(SeriesNum).LFD(LoadIndex).Force(1) + Common.MD(SeriesNum).LFD(LoadIndex).Force(2)
                        End If


                        ' x1, y1 and z1 are moments of the load's weight components, applied
                        ' forces and inertial force about the three axes, using the stored centre
                        ' of gravity.
                        If Common.MD(SeriesNum).LFD(LoadIndex).Supported(0) = 0 Then
                            x1 = LRy * Common.MD(SeriesNum).LFD(LoadIndex).COG(2)
                            x1 = x1 - AL * Common.MD(SeriesNum).LFD(LoadIndex).COG(1)
                            x1 = x1 - Common.MD(SeriesNum).LFD(LoadIndex).Force(2) * Common.MD(SeriesNum).LFD(LoadIndex).COG(1)
                            x1 = x1 + Common.MD(SeriesNum).LFD(LoadIndex).Force(1) * Common.MD(SeriesNum).LFD(LoadIndex).COG(2)

                            y1 = LFy * Common.MD(SeriesNum).LFD(LoadIndex).COG(2)
                            y1 = y1 - AL * Common.MD(SeriesNum).LFD(LoadIndex).COG(0)
                            y1 = y1 - Common.MD(SeriesNum).LFD(LoadIndex).Force(2) * Common.MD(SeriesNum).LFD(LoadIndex).COG(0)
                            y1 = y1 + Common.MD(SeriesNum).LFD(LoadIndex).Force(0) * Common.MD(SeriesNum).LFD(LoadIndex).COG(2)
                            y1 = y1 + Force1 * Common.MD(SeriesNum).LFD(LoadIndex).COG(2)

                            z1 = LFy * Common.MD(SeriesNum).LFD(LoadIndex).COG(1)
                            z1 = z1 - LRy * Common.MD(SeriesNum).LFD(LoadIndex).COG(0)
                            z1 = z1 - Common.MD(SeriesNum).LFD(LoadIndex).Force(1) * Common.MD(SeriesNum).LFD(LoadIndex).COG(0)
                            z1 = z1 + Common.MD(SeriesNum).LFD(LoadIndex).Force(0) * Common.MD(SeriesNum).LFD(LoadIndex).COG(1)
                            z1 = z1 + Force1 * Common.MD(SeriesNum).LFD(LoadIndex).COG(1)


                            ' The moments are turned into forces by dividing by half the shaft
                            ' diameter and by the stroke. When the load's centre of gravity has no
                            ' offset in COG(1) or COG(2), the plain force sum is used instead.
                            WorstBearReact = System.Math.Abs((x1 / (ElectricStructures.BD(WB).ShaftDia / 2) + y1 / ElectricStructures.ER.Stroke + z1 / ElectricStructures.ER.Stroke))
                            If Common.MD(SeriesNum).LFD(LoadIndex).COG(1) = 0 And Common.MD(SeriesNum).LFD(LoadIndex).COG(2) = 0 Then
                                WorstBearReact = Common.MD(SeriesNum).LFD(LoadIndex).Force(1) + Common.MD(SeriesNum).LFD(LoadIndex).Force(2)
                            End If

                            TotalLoad = TotalLoad + WorstBearReact
                        Else
                            TotalLoad = TotalLoad + Common.MD(SeriesNum).LFD(LoadIndex).Force(1) + Common.MD(SeriesNum).LFD(LoadIndex).Force(2)
                        End If

                        ' ActuatorLoad adds the raw ActLoad of every load, supported or not, for
                        ' the worst-loading comparison.
                        ActuatorLoad = ActuatorLoad + Common.MD(SeriesNum).LFD(LoadIndex).ActLoad
                    End If


                    ' MaxGSADeflect and BiggerGSADeflect are only assigned in the GSA branch, so
                    ' for other families PDefl stays 0 and the deflection check cannot fail.
                    If Common.MD(SeriesNum).LFD(LoadIndex).Supported(0) = 0 Then
                        PDefl(0) = PDefl(0) + MaxGSADeflect
                        PDefl(1) = PDefl(1) + BiggerGSADeflect

                    End If

                Next LoadIndex


                ' The series of the point with the greatest combined load becomes ER.WorstLoading.
                ' Because the comparison uses strictly greater, ties keep the earlier series.
                If (ActuatorLoad + TotalLoad) > WorstLoadVar Then
                    WorstLoadVar = (ActuatorLoad + TotalLoad)
                    ElectricStructures.ER.WorstLoading = SeriesNum
                End If

                ' Cleared here so the next point's comparison uses only its own loads.
                ActuatorLoad = 0
                TotalLoad = 0

                ' Deflection(0) keeps the larger plane deflection seen over all points, and
                ' Deflection(1) keeps the series where it occurred.
                If PDefl(0) > PDefl(1) Then
                    If ElRod_Renamed(MatchedActuators).Deflection(0) < PDefl(0) Then
                        ElRod_Renamed(MatchedActuators).Deflection(0) = PDefl(0)
                        ElRod_Renamed(MatchedActuators).Deflection(1) = SeriesNum
                    End If
                ElseIf ElRod_Renamed(MatchedActuators).Deflection(0) < PDefl(1) Then
                    ElRod_Renamed(MatchedActuators).Deflection(0) = PDefl(1)
                    ElRod_Renamed(MatchedActuators).Deflection(1) = SeriesNum
                End If

                ' Either plane exceeding the allowed deflection fails the actuator. The message
                ' reports the stored maximum Deflection(0), which may come from an earlier point.
                If ElectricStructures.ER.Deflection < PDefl(0) Or ElectricStructures.ER.Deflection < PDefl(1) Then
                    ElRod_Renamed(MatchedActuators).Passed = False
                    ElRod_Renamed(MatchedActuators).DeflectionFailure = Common.FailedMessages(10) & " " & VB6.Format(ElRod_Renamed(MatchedActuators).Deflection(0), "0.000") & " > " & VB6.Format(ElectricStructures.ER.Deflection, "0.000")
                End If

                ' The side-load limit is checked separately at each point, because TotalForce and
                ' TotalActLoad restart per point. The test compares absolute values, while the
                ' message shows their signed sum.
                If ElectricStructures.RAD(Here).Family = "RSA" Or ElectricStructures.RAD(Here).Family = "ICR" Or ElectricStructures.RAD(Here).Family = "IMA" Or ElectricStructures.RAD(Here).Family = "ERD" Then
                    If ElectricStructures.RAD(Here).SideLoad < System.Math.Abs(TotalForce) + System.Math.Abs(TotalActLoad) Then
                        ElRod_Renamed(MatchedActuators).Passed = False
                        If Common.UserSettings.Units = "English" Then
                            ElRod_Renamed(MatchedActuators).BearingFailure = Common.FailedMessages(11) & " " & VB6.Format((TotalActLoad + TotalForce), "0.00") & " " & Common.User.Load & " > " & VB6.Format(ElectricStructures.RAD(Here).SideLoad, "0.00") & " " & Common.User.Load
                        Else
                            ElRod_Renamed(MatchedActuators).BearingFailure = Common.FailedMessages(11) & " " & VB6.Format(Common.LbtoKg((TotalActLoad + TotalForce)), "0.00") & " " & Common.User.Load & " > " & VB6.Format(Common.LbtoKg(ElectricStructures.RAD(Here).SideLoad), "0.00") & " " & Common.User.Load
                        End If
                    End If
                End If

            Next j

        Catch ex As Exception
            ' Reports the exception with the routine name, and the caller gets no failure signal.
            report_error("Electric.RodMatching", "Exception", "Exception: " & ex.ToString)
        End Try


    End Sub
    ''' <summary>
    ''' Adds the four bearing reactions and sets Friction on the MatchedActuators entry by bearing
    ''' type: LB gives 0.002*sum, and CB or COB gives 5.2 + 0.18*sum. A sum of 1000 gives 2.0 for LB
    ''' or 185.2 for CB. Any other type leaves Friction unchanged. WB here is the bearing type
    ''' string.
    ''' </summary>
    Function getGSAFricForce(ByRef BearReact() As Single, ByRef WB As String) As Single
        Try

            'totals the elements of the BearReact array then caluclates the friction force based on the bearReact force
            Dim TotalBear As Single
            Dim i As Short

            TotalBear = 0

            'add all the elements of the BearReact array together into TotalBear
            For i = 0 To 3
                TotalBear = TotalBear + BearReact(i)
            Next i

            ' Matching is on the exact strings, so a type such as "lb" matches no case.
            Select Case WB

                Case "LB"
                    ElRod_Renamed(MatchedActuators).Friction = 0.002 * TotalBear
                Case "CB", "COB"
                    ElRod_Renamed(MatchedActuators).Friction = 5.2 + 0.18 * TotalBear

            End Select

        Catch ex As Exception
            report_error("Electric.getGSAFricForce", "Exception", "Exception: " & ex.ToString)
        End Try
    End Function

End Module
