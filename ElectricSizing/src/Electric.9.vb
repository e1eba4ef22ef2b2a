' Sizes rod-style electric actuators against the requirements in ElectricStructures.ER by building
' candidate records in two passes over the filtered database tables. The first pass pairs each
' selected actuator (RAD) with matching bearing records (BD) and qualifying screw/nut records
' (SD), and creates one ElRod_Renamed entry per combination. The second pass crosses each entry
' with motors (MDA), drive combinations (DMD) and reductions or mounts (RD). When no motor is
' wanted, it uses a single placeholder motor and reduction instead. It writes a summary into
' ElectricStructures.DD and stores rows through ElectricData. Helpers share state through the
' module-wide SelectedRod, MatchedActuators and ElectricStructures arrays, so the order of calls
' matters. Finally, the previously chosen configuration in ER.LatestAct is looked up again and
' every table is shrunk to one element.
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Partial Module Electric
    ''' <summary>
    ''' Results are returned through globals, not a return value. DD holds one summary per candidate
    ''' built in the second pass. ER.LowestPrice holds the cheapest price accepted. ER.LatestAct
    ''' ends as either the reselected configuration string or "Not Found". The tables are read by
    ''' index up to their No* upper bounds after Electric_Filter runs, and each one is reset to a
    ''' single element before returning.
    ''' </summary>
    Public Sub RodSizing()

        ' This process is used to drive all other processes.  It: 1) initializes all Electric variables, 2) calls a process to filter parts
        '   from the database based on ER (ElectricRequirements) As entered by the user and 3) runs through a series of loops to run all of the data
        '   on all of the drives the requested information regarding the rod portion of the system, basically as if it was using a single drive.
        '   
        '   This process calls the following:
        '           ElectricData.Electric_Filter - reduces parts in the database to selected parms
        '           CheckRodStroke - Checks whether the rod stroke reqest is too long for the drive.  Too long is if the stroke is 
        '               'stroke' AND
        '                   a) is a 'Roller screw' drive.  
        '                   b) is a 'Acme' drive and ( 1) is a 'backdrivable' system  AND 2) the weight is less than 6 lbs OR 
        '                           3) its a 'GSA' rod due to an expected case of buckling.  (IMA due to velocity case OK).
        '                   c) Ball screw does not check out though for buckling and should be considered for all cases.
        '           (is an) ElectricData.Functions of which the most important are:
        '           RodMatching - fill the rod information into the 'TempRod' structure 
        '           CheckMotor - attach motor information to the drive
        '           ActuatorContinuousCalc - motor size based on averages over duty cycle
        '           ConfigRod - populate selected rod with motor direction and drive board selections
        '           GetRodConfigurator - transfer selected rod data to the ConfigString for display
        '           ElectricData.UpdateRodTempStorage - place the selected rod into its storage array

        Dim useReduction As Boolean
        ' These counters are reused with different meanings in the two passes; j is a BD index in
        ' the first pass and then holds the last ElRod_Renamed index in the second.
        Dim i, j, k As Short
        Dim motorLetter As String
        ' mounts(0) is the inline mount name and mounts(1) the reverse-parallel one; RD records
        ' are compared against these, and a mount the user did not ask for holds "Nope".
        Dim mounts() As String
        Dim n, r As Short
        ' Position in the rod's Frames array that corresponds to the motor's NEMA frame size.
        Dim frameIndex As Short
        ' Outcome of ActuatorContinuousCalc for the current screw option; reset before each option
        ' so a previous result cannot leak.
        Dim contPassed As Boolean

        Try
            ReDim mounts(1)
            motorLetter = String.Empty
            useReduction = True
            Common.Loading = False
            ED = New ElectricData()
            ' Starts high so the first accepted candidate below it becomes the lowest price; a
            ' candidate priced at 100000 or more never replaces it.
            ElectricStructures.ER.LowestPrice = 100000
            ElectricStructures.ER.TotalMovement = TotalMovement()
            Application.DoEvents()
            ' With French selected the progress label keeps its current text and only the message
            ' queue is pumped; any other language shows "Starting".
            If Common.UserSettings.Language = "French" Then
                Application.DoEvents()
            Else
                My.Forms.Waiting.PercentDone.Text = "Starting"
                Application.DoEvents()
            End If
            ' MatchedActuators is the index of the slot being built, so during the first pass the
            ' array has one slot more than the finished entries; it starts at slot 0.
            MatchedActuators = -1
            MatchedActuators = MatchedActuators + 1
            ReDim Preserve ElRod_Renamed(MatchedActuators)

            ' Turns the five series flags into the name list, with "None" for unselected ones; for
            ' example Series = {1,0,1,0,0} gives RSA, None, IMA, None, None.
            For i = 0 To 4
                If ElectricStructures.ER.Series(i) = 1 Then
                    If i = 0 Then
                        ElectricStructures.actuatorschosen(0) = "RSA"
                    ElseIf i = 1 Then
                        ElectricStructures.actuatorschosen(1) = "GSA"
                    ElseIf i = 2 Then
                        ElectricStructures.actuatorschosen(2) = "IMA"
                    ElseIf i = 3 Then
                        ElectricStructures.actuatorschosen(3) = "ICR"
                    ElseIf i = 4 Then
                        ElectricStructures.actuatorschosen(4) = "ERD"
                    End If
                Else
                    ElectricStructures.actuatorschosen(i) = "None"
                End If
            Next

            ' Electric_Filter narrows the database tables to the user's selections before any
            ' matching below reads them.
            ED = New ElectricData()
            ED.Electric_Filter()
            ' Clamping NoBD to 0 makes the bearing loop below visit index 0 instead of being
            ' skipped when the count comes back negative.
            If ElectricStructures.NoBD < 0 Then
                ElectricStructures.NoBD = 0
            End If

            ' A negative NoRAD means no actuators survived filtering, so MatchedActuators stays 0
            ' and is trimmed to -1 afterwards.
            If ElectricStructures.NoRAD >= 0 Then
                For k = 0 To ElectricStructures.NoRAD
                    ' And binds tighter than Or, so each continued line is one alternative: a size
                    ' flag in SelSeries paired with a RAD series number. Some alternatives also
                    ' require IMA (Series(2)) or ERD (Series(4)) to be chosen. For example,
                    ' SelSeries(9) passes a Series 6 actuator only when ERD is selected.
                    If ElectricStructures.ER.SelSeries(0) And ElectricStructures.RAD(k).Series = 12 _
                        Or ElectricStructures.ER.SelSeries(1) And ElectricStructures.RAD(k).Series = 16 _
                        Or ElectricStructures.ER.SelSeries(2) And ElectricStructures.RAD(k).Series = 24 _
                        Or ElectricStructures.ER.SelSeries(3) And ElectricStructures.RAD(k).Series = 32 _
                        Or ElectricStructures.ER.SelSeries(4) And ElectricStructures.RAD(k).Series = 50 _
                        Or ElectricStructures.ER.SelSeries(5) And ElectricStructures.RAD(k).Series = 64 _
                        Or ElectricStructures.ER.SelSeries(12) And ElectricStructures.RAD(k).Series = 22 And ElectricStructures.ER.Series(2) _
                        Or ElectricStructures.ER.SelSeries(6) And ElectricStructures.RAD(k).Series = 33 And ElectricStructures.ER.Series(2) _
                        Or ElectricStructures.ER.SelSeries(7) And ElectricStructures.RAD(k).Series = 44 And ElectricStructures.ER.Series(2) _
                        Or ElectricStructures.ER.SelSeries(13) And ElectricStructures.RAD(k).Series = 55 And ElectricStructures.ER.Series(2) _
                        Or ElectricStructures.ER.SelSeries(8) And ElectricStructures.RAD(k).Series = 20 _
                        Or ElectricStructures.ER.SelSeries(9) And ElectricStructures.RAD(k).Series = 6 And ElectricStructures.ER.Series(4) _
                        Or ElectricStructures.ER.SelSeries(10) And ElectricStructures.RAD(k).Series = 10 And ElectricStructures.ER.Series(4) _
                        Or ElectricStructures.ER.SelSeries(11) And ElectricStructures.RAD(k).Series = 15 And ElectricStructures.ER.Series(4) _
                        Or ElectricStructures.ER.SelSeries(14) And ElectricStructures.RAD(k).Series = 20 And ElectricStructures.ER.Series(4) Then

                        ' Every bearing record belonging to the same actuator starts a new
                        ' candidate, so one actuator can produce several entries.
                        For j = 0 To ElectricStructures.NoBD
                            If ElectricStructures.BD(j).Actuator = ElectricStructures.RAD(k).Actuator Then
                                ' InitializeElRod prepares the current slot, and the assignments
                                ' that follow overwrite specific fields from RAD and BD.
                                InitializeElRod(k)
                                ElRod_Renamed(MatchedActuators).Passed = True
                                ' Thrust rod weight is linear in stroke measured in inches; metric
                                ' strokes are converted first. For example, ThrustRod(0)=1.2,
                                ' ThrustRod(1)=0.1 and a 10 in stroke give 2.2.
                                If Common.UserSettings.Units = "English" Then
                                    ElRod_Renamed(MatchedActuators).ThrustRodWeight = ElectricStructures.RAD(k).ThrustRod(0) + ElectricStructures.RAD(k).ThrustRod(1) * ElectricStructures.ER.Stroke
                                Else
                                    ElRod_Renamed(MatchedActuators).ThrustRodWeight = ElectricStructures.RAD(k).ThrustRod(0) + ElectricStructures.RAD(k).ThrustRod(1) * Common.MMtoInch(ElectricStructures.ER.Stroke)
                                End If
                                ElRod_Renamed(MatchedActuators).Bearing = ElectricStructures.BD(j).Bearing
                                ElRod_Renamed(MatchedActuators).Breakaway = ElectricStructures.BD(j).Breakaway
                                ElRod_Renamed(MatchedActuators).Wtperin = ElectricStructures.RAD(k).WgtperIn
                                ElRod_Renamed(MatchedActuators).TotalWeight = ElectricStructures.RAD(k).BaseWgt
                                ElRod_Renamed(MatchedActuators).PlateWeight = ElectricStructures.BD(j).PlateWeight
                                ElRod_Renamed(MatchedActuators).BearingArea = ElectricStructures.BD(j).Area
                                ' CheckRodStroke and RodMatching run before the snapshot below, so
                                ' any stroke failures or rod data they set become part of every
                                ' screw option's starting state.
                                CheckRodStroke(k)
                                RodMatching(k, j)
                                ' SelectedRod is a template copied into each new slot at the end
                                ' of the screw loop, so each screw option starts from the same
                                ' bearing-level data rather than from the previous option.
                                SelectedRod = ElRod_Renamed(MatchedActuators)

                                For n = 0 To ElectricStructures.NoSD
                                    ' The actuator must match. After that, one of three tests must
                                    ' pass. First, when not sizing by backlash, the screw must fit
                                    ' one of the four Acme/Ball nut choices. Second, when sizing
                                    ' by backlash, the screw's backlash must be within
                                    ' ER.BackLash. Third, a single Roller nut is accepted when
                                    ' NutChoices(4) is set, whatever the backlash mode.
                                    If ElectricStructures.SD(n).Actuator = ElectricStructures.RAD(k).Actuator AndAlso (Not ElectricStructures.ER.SizeBacklash And (ElectricStructures.ER.NutChoices(0) And InStr(ElectricStructures.SD(n).Type, "Acme") > 0 And InStr(ElectricStructures.SD(n).Description, "Single") > 0 _
                                        Or ElectricStructures.ER.NutChoices(1) And InStr(ElectricStructures.SD(n).Type, "Acme") > 0 And InStr(ElectricStructures.SD(n).Description, "Bronze") > 0 _
                                        Or ElectricStructures.ER.NutChoices(2) And InStr(ElectricStructures.SD(n).Type, "Ball") > 0 And InStr(ElectricStructures.SD(n).Description, "Single") > 0 _
                                        Or ElectricStructures.ER.NutChoices(3) And InStr(ElectricStructures.SD(n).Type, "Ball") > 0 And InStr(ElectricStructures.SD(n).Description, "Low-Backlash") > 0) _
                                        Or (ElectricStructures.ER.SizeBacklash And ElectricStructures.SD(n).BackLash <= ElectricStructures.ER.BackLash) _
                                        Or ElectricStructures.ER.NutChoices(4) And InStr(ElectricStructures.SD(n).Type, "Roller") > 0 And InStr(ElectricStructures.SD(n).Description, "Single") > 0) Then

                                        ElRod_Renamed(MatchedActuators).ScrewNut = ElectricStructures.SD(n).Option_Renamed
                                        ElRod_Renamed(MatchedActuators).Pitch = ElectricStructures.SD(n).Pitch
                                        ElRod_Renamed(MatchedActuators).ScrewType = ElectricStructures.SD(n).Type
                                        ElRod_Renamed(MatchedActuators).MaxAccel = ElectricStructures.SD(n).MaxAccel
                                        ' Extends the bearing-level config text with screw
                                        ' details, for example ", Ball 5TPI " followed by the nut
                                        ' description.
                                        ElRod_Renamed(MatchedActuators).ConfigString = ElRod_Renamed(MatchedActuators).ConfigString & ", " & ElRod_Renamed(MatchedActuators).ScrewType & " " & CStr(ElRod_Renamed(MatchedActuators).Pitch) & "TPI " & ElectricStructures.SD(n).Description
                                        ElRod_Renamed(MatchedActuators).actuatorused = ElRod_Renamed(MatchedActuators).Actuator
                                        ElRod_Renamed(MatchedActuators).ScrewNutUsed = ElRod_Renamed(MatchedActuators).ScrewNut & " " & ElRod_Renamed(MatchedActuators).ScrewType & " Screw with a " & ElectricStructures.SD(n).Description & " Nut " & CStr(ElRod_Renamed(MatchedActuators).Pitch) & " TPI"
                                        ElRod_Renamed(MatchedActuators).Config = ElRod_Renamed(MatchedActuators).Actuator & " " & ElRod_Renamed(MatchedActuators).ScrewNut
                                        ElRod_Renamed(MatchedActuators).Preload = ElectricStructures.SD(n).Preload(0)
                                        ' The SD index is kept so the second pass can pass it to
                                        ' CalculateRodTorque and ConfigRod after this loop has
                                        ' ended.
                                        ElRod_Renamed(MatchedActuators).ScrewNutMarker = n
                                        ElRod_Renamed(MatchedActuators).FrictionCoef = ElectricStructures.RAD(k).Friction
                                        ElRod_Renamed(MatchedActuators).SideLoad = ElectricStructures.RAD(k).SideLoad
                                        contPassed = False
                                        ' Only screws flagged ContCalc run the continuous
                                        ' calculation. A failure clears Passed but keeps the
                                        ' entry, so it can still be stored when failed results are
                                        ' shown.
                                        If ElectricStructures.SD(n).ContCalc Then
                                            contPassed = ActuatorContinuousCalc(k, j, n)
                                            If contPassed Then
                                                ElRod_Renamed(MatchedActuators).ContFailure = "Passed - Continuous Calc"
                                            Else
                                                ElRod_Renamed(MatchedActuators).Passed = False
                                                ElRod_Renamed(MatchedActuators).ContFailure = "Failed - Continuous Calc"
                                            End If
                                        Else
                                            ElRod_Renamed(MatchedActuators).ContFailure = "Continuous Calc - Not Used"
                                        End If
                                        ' Roller screws in the RSA family fail beyond 18 in of
                                        ' stroke, or its metric equivalent; for example a 20 in
                                        ' stroke fails with a message ending "20 > 18in".
                                        If ElectricStructures.SD(n).Type = "Roller" And ElectricStructures.RAD(k).Family = "RSA" Then
                                            If Common.UserSettings.Units = "English" Then
                                                If ElectricStructures.ER.Stroke > 18 Then
                                                    ElRod_Renamed(MatchedActuators).Passed = False
                                                    ElRod_Renamed(MatchedActuators).StrokeLength = Common.FailedMessages(24) & " " & CStr(ElectricStructures.ER.Stroke) & " > 18in"
                                                End If
                                            ElseIf Common.UserSettings.Units = "Metric" AndAlso ElectricStructures.ER.Stroke > Common.InchtoMM(18) Then
                                                ElRod_Renamed(MatchedActuators).Passed = False
                                                ElRod_Renamed(MatchedActuators).StrokeLength = Common.FailedMessages(24) & " " & CStr(ElectricStructures.ER.Stroke) & " > " & CStr(Common.InchtoMM(18))
                                            End If
                                        End If
                                        ' Completes this slot and opens the next one, pre-filled
                                        ' from the template so the next screw option begins from
                                        ' bearing-level data.
                                        MatchedActuators = MatchedActuators + 1
                                        ReDim Preserve ElRod_Renamed(MatchedActuators)
                                        ElRod_Renamed(MatchedActuators) = SelectedRod
                                    End If
                                Next
                            End If
                        Next
                    End If
                Next
            End If

            ' Removes the trailing template slot. For example, two matched screw options move the
            ' index from 0 to 2, and subtracting 1 leaves entries 0 and 1; with no matches the
            ' index becomes -1.
            MatchedActuators = MatchedActuators - 1
            If MatchedActuators > -1 Then
                ReDim Preserve ElRod_Renamed(MatchedActuators)
            End If

            ' Inline mounting is offered only when MotorAlign(0) is set.
            If ElectricStructures.ER.MotorAlign(0) <> 0 Then
                mounts(0) = "Inline"
            Else
                mounts(0) = "Nope"
            End If
            ' Not applies to the whole NoMotorMount = 2 comparison. Reverse parallel is offered
            ' when MotorAlign(1) is set and either a motor is included or NoMotorMount is not 2.
            If ElectricStructures.ER.IncludeMotor And ElectricStructures.ER.MotorAlign(1) Or ElectricStructures.ER.MotorAlign(1) And Not ElectricStructures.ER.IncludeMotor And Not ElectricStructures.ER.NoMotorMount = 2 Then
                mounts(1) = "Reverse Parallel"
            Else
                mounts(1) = "Nope"
            End If

            ' j now holds the last first-pass index; MatchedActuators is reset below to count DD
            ' entries instead.
            j = MatchedActuators
            If MatchedActuators >= 0 Then
                ' Rod temporary storage is opened and emptied before any RodStore call, so this
                ' run's rows replace earlier ones.
                ED = New ElectricData()
                ED.OpenRodTempStorage()
                ED.EmptyRodTemp()
                MatchedActuators = -1
                ReDim ElectricStructures.DD(0)
                ' The motor/drive/reduction pass runs when a motor is included or a motor mount is
                ' still wanted; otherwise the placeholder branch below is used.
                If ElectricStructures.ER.IncludeMotor Or Not ElectricStructures.ER.NoMotorMount = 2 Then
                    For i = 0 To j
                        For k = 0 To ElectricStructures.NoMDA
                            ' Selected motor-type groups let matching motor records through.
                            ' Brushless motors are excluded for the BCB family, and CAN-variant
                            ' ACS motors are used only when ERDCan is set. For example,
                            ' MotorType(1) with ERDCan allows Stepper, ACS, ACS-SN-CAN and
                            ' ACSBNM-CAN but not ACS-SN or ACS-BNM.
                            If ElectricStructures.ER.MotorType(0) And ElectricStructures.MDA(k).MotorType = "Brushless" And Not ElRod_Renamed(i).Family = "BCB" _
                                Or ElectricStructures.ER.MotorType(1) And (ElectricStructures.MDA(k).MotorType = "Stepper" Or ElectricStructures.MDA(k).MotorType = "ACS") _
                                Or ElectricStructures.ER.MotorType(2) And ElectricStructures.MDA(k).MotorType = "Brushed" _
                                Or ElectricStructures.ER.MotorType(3) And ElectricStructures.MDA(k).MotorType = "IMA" _
                                Or ElectricStructures.ER.MotorType(4) And ElectricStructures.MDA(k).MotorType = "ICR" _
                                Or ElectricStructures.ER.MotorType(4) And ElectricStructures.MDA(k).MotorType = "ICM" _
                                Or ElectricStructures.ER.MotorType(1) And (ElectricStructures.MDA(k).MotorType = "ACS-SN" Or ElectricStructures.MDA(k).MotorType = "ACS-BNM") And Not ElectricStructures.ER.ERDCan _
                                Or ElectricStructures.ER.MotorType(1) And (ElectricStructures.MDA(k).MotorType = "ACS-SN-CAN" Or ElectricStructures.MDA(k).MotorType = "ACSBNM-CAN") And ElectricStructures.ER.ERDCan Then

                                ' Maps the NEMA frame size to a position in the rod's Frames
                                ' array; for example NEMA 23 selects Frames(1).
                                Select Case ElectricStructures.MDA(k).Nema
                                    Case 17
                                        frameIndex = 0
                                    Case 23
                                        frameIndex = 1
                                    Case 34
                                        frameIndex = 2
                                    Case 56
                                        frameIndex = 3
                                    Case 33
                                        frameIndex = 4
                                    Case 22
                                        frameIndex = 5
                                    Case 44
                                        frameIndex = 6
                                    Case 55
                                        frameIndex = 7
                                    Case 20
                                        frameIndex = 8
                                    Case 41
                                        frameIndex = 9
                                    Case 11
                                        frameIndex = 10
                                End Select

                                ' Single-letter code for the motor type, looked up in the rod's
                                ' frame string below.
                                Select Case ElectricStructures.MDA(k).MotorType
                                    Case "Brushless"
                                        motorLetter = "B"
                                    Case "Stepper"
                                        motorLetter = "S"
                                    Case "Brushed"
                                        motorLetter = "R"
                                    Case "IMA"
                                        motorLetter = "I"
                                    Case "ICR"
                                        motorLetter = "C"
                                    Case "ICM"
                                        motorLetter = "M"
                                    Case "ACS"
                                        motorLetter = "A"
                                    Case "ACS-CAN"
                                        motorLetter = "P"
                                    Case "ACS-SN"
                                        motorLetter = "Q"
                                    Case "ACS-SN-CAN"
                                        motorLetter = "X"
                                    Case "ACS-BNM"
                                        motorLetter = "W"
                                    Case "ACSBNM-CAN"
                                        motorLetter = "Y"
                                End Select

                                ' The rod accepts this motor only if its frame entry contains the
                                ' motor's letter; for example a NEMA 23 brushless motor needs "B"
                                ' in Frames(1).
                                If InStr(ElRod_Renamed(i).Frames(frameIndex), motorLetter) <> 0 Then
                                    ' Without an included motor, no drive is paired, so the drive
                                    ' loop is limited to a single pass at index 0.
                                    If Not ElectricStructures.ER.IncludeMotor Then
                                        ElectricStructures.NoDMD = 0
                                    End If
                                    ' Inside the test below, IMA motors must also agree with the
                                    ' "-1" marker. When both the drive combination and the screw
                                    ' nut contain "-1", the motor name needs MV21 or MV41. When
                                    ' neither contains it, the name needs MV23 or MV43. Non-IMA
                                    ' motors skip this test.
                                    For n = 0 To ElectricStructures.NoDMD
                                        ' When a motor is included, the motor must match the drive
                                        ' record's motor. IMA motors also need the drive
                                        ' combination to name this screw nut and actuator.
                                        ' BNM-type ACS motors pair only with Ball screws and
                                        ' SN-type ones only with Acme screws. Without an included
                                        ' motor, the motor type and name alone decide, using the
                                        ' same Ball/Acme split for the ACS variants.
                                        If (ElectricStructures.MDA(k).Motor = ElectricStructures.DMD(n).Motor And Not ElectricStructures.MDA(k).MotorType = "IMA" And Not ElectricStructures.MDA(k).MotorType = "ACS-SN" And Not ElectricStructures.MDA(k).MotorType = "ACS-BNM" And Not ElectricStructures.MDA(k).MotorType = "ACS-SN-CAN" And Not ElectricStructures.MDA(k).MotorType = "ACSBNM-CAN" _
                                            Or ElectricStructures.MDA(k).Motor = ElectricStructures.DMD(n).Motor And InStr(ElectricStructures.DMD(n).DriveCombo, ElRod_Renamed(i).ScrewNut) > 0 And InStr(ElectricStructures.DMD(n).DriveCombo, ElRod_Renamed(i).Actuator) > 0 And ElectricStructures.MDA(k).MotorType = "IMA" _
                                            Or ElRod_Renamed(i).ScrewType = "Ball" And InStr(ElectricStructures.DMD(n).Motor, "BNM") > 0 And ElectricStructures.MDA(k).Motor = ElectricStructures.DMD(n).Motor And (ElectricStructures.MDA(k).MotorType = "ACS-BNM" Or ElectricStructures.MDA(k).MotorType = "ACSBNM-CAN") _
                                            Or ElRod_Renamed(i).ScrewType = "Acme" And InStr(ElectricStructures.DMD(n).Motor, "SN") > 0 And ElectricStructures.MDA(k).Motor = ElectricStructures.DMD(n).Motor And (ElectricStructures.MDA(k).MotorType = "ACS-SN" Or ElectricStructures.MDA(k).MotorType = "ACS-SN-CAN") _
                                            Or Not ElectricStructures.ER.IncludeMotor And Not ElectricStructures.MDA(k).MotorType = "IMA" And (ElectricStructures.MDA(k).MotorType = "ACS-BNM" Or ElectricStructures.MDA(k).MotorType = "ACSBNM-CAN") And (ElRod_Renamed(i).ScrewType = "Ball" And InStr(ElectricStructures.MDA(k).Motor, "BNM") > 0) _
                                            Or Not ElectricStructures.ER.IncludeMotor And Not ElectricStructures.MDA(k).MotorType = "IMA" And (ElectricStructures.MDA(k).MotorType = "ACS-SN" Or ElectricStructures.MDA(k).MotorType = "ACS-SN-CAN") And (ElRod_Renamed(i).ScrewType = "Acme" And InStr(ElectricStructures.MDA(k).Motor, "SN") > 0) _
                                            Or Not ElectricStructures.ER.IncludeMotor And Not ElectricStructures.MDA(k).MotorType = "IMA" And Not ElectricStructures.MDA(k).MotorType = "ACS-SN" And Not ElectricStructures.MDA(k).MotorType = "ACS-BNM" And Not ElectricStructures.MDA(k).MotorType = "ACS-SN-CAN" And Not ElectricStructures.MDA(k).MotorType = "ACSBNM-CAN") _
                                            AndAlso ((InStr(ElectricStructures.DMD(n).DriveCombo, "-1") > 0 And InStr(ElRod_Renamed(i).ScrewNut, "-1") > 0) And (InStr(ElectricStructures.MDA(k).Motor, "MV21") Or InStr(ElectricStructures.MDA(k).Motor, "MV41")) _
                                            Or (InStr(ElectricStructures.DMD(n).DriveCombo, "-1") = 0 And InStr(ElRod_Renamed(i).ScrewNut, "-1") = 0) And (InStr(ElectricStructures.MDA(k).Motor, "MV23") Or InStr(ElectricStructures.MDA(k).Motor, "MV43")) And ElectricStructures.MDA(k).MotorType = "IMA" _
                                            Or Not ElectricStructures.MDA(k).MotorType = "IMA") Then

                                            ' A reduction record must list the rod family and use
                                            ' an offered mount. Reverse-parallel records must also
                                            ' match the rod series. Inline records must match the
                                            ' motor's shaft diameter and NEMA size, or have Series
                                            ' 0, which accepts any motor.
                                            For r = 0 To ElectricStructures.NoRD
                                                If InStr(ElectricStructures.RD(r).Families, ElRod_Renamed(i).Family) > 0 And (ElectricStructures.RD(r).Mount = mounts(0) Or ElectricStructures.RD(r).Mount = mounts(1)) _
                                                    AndAlso (ElectricStructures.RD(r).Series = ElRod_Renamed(i).Series And ElectricStructures.RD(r).Mount = mounts(1) _
                                                    Or ElectricStructures.RD(r).Mount = mounts(0) And ElectricStructures.RD(r).InputShaft = ElectricStructures.MDA(k).ShaftDiameter And ElectricStructures.RD(r).Series = ElectricStructures.MDA(k).Nema _
                                                    Or ElectricStructures.RD(r).Mount = mounts(0) And ElectricStructures.RD(r).Series = 0) Then

                                                    ' Rods with AllowGearheads = 0 reject any reduction
                                                    ' with a ratio above 1.
                                                    If ElRod_Renamed(i).AllowGearheads = 0 And ElectricStructures.RD(r).Reduction > 1 Then
                                                        useReduction = False
                                                    Else
                                                        useReduction = True
                                                    End If
                                                    ' For series 64 this block replaces the earlier
                                                    ' result entirely: only GHJ31 with brushless and
                                                    ' GHJ32 with brushed motors are rejected. For every
                                                    ' other series, GHJ32 is rejected.
                                                    If ElRod_Renamed(i).Series = 64 Then
                                                        If ElectricStructures.RD(r).Option_Renamed = "GHJ31" And ElectricStructures.MDA(k).MotorType = "Brushless" Then
                                                            useReduction = False
                                                        ElseIf ElectricStructures.RD(r).Option_Renamed = "GHJ32" And ElectricStructures.MDA(k).MotorType = "Brushed" Then
                                                            useReduction = False
                                                        Else
                                                            useReduction = True
                                                        End If
                                                    ElseIf ElectricStructures.RD(r).Option_Renamed = "GHJ32" Then
                                                        useReduction = False
                                                    End If
                                                    If useReduction Then
                                                        ' Each accepted motor, drive and reduction
                                                        ' combination becomes one DD entry, built in
                                                        ' SelectedRod from a fresh copy of the first-pass
                                                        ' rod.
                                                        MatchedActuators = MatchedActuators + 1
                                                        SelectedRod = ElRod_Renamed(i)
                                                        ' These fields are reset to fixed starting values
                                                        ' before CalculateRodTorque, whatever the stored rod
                                                        ' holds.
                                                        SelectedRod.MaxSpeed(0) = 0
                                                        SelectedRod.MaxTorque(0) = 0
                                                        SelectedRod.InertiaMatch(0) = 1000
                                                        ' Indexes are passed rather than records: the saved
                                                        ' screw index, the reduction and the motor. The
                                                        ' calls that follow use the same indexes, so their
                                                        ' order must stay as written.
                                                        CalculateRodTorque(SelectedRod.ScrewNutMarker, r, k)
                                                        SelectedRod.Nema = ElectricStructures.MDA(k).Nema
                                                        SelectedRod.MotorType = ElectricStructures.MDA(k).MotorType
                                                        SelectedRod.MotorDrive = ElectricStructures.DMD(n).DriveCombo
                                                        If ElectricStructures.ER.IncludeMotor Then
                                                            CheckMotor(k, n)
                                                        End If
                                                        ConfigRod(j, r, SelectedRod.ScrewNutMarker, k, n)
                                                        GetWeight(k, r)
                                                        SelectedRod.Mounting = ElectricStructures.RD(r).Mount
                                                        SelectedRod.MotorMount = ElectricStructures.RD(r).Option_Renamed
                                                        SelectedRod.Reduction = ElectricStructures.RD(r).Option_Renamed
                                                        ' DD grows by one slot per candidate; its index
                                                        ' equals MatchedActuators and is also stored as
                                                        ' Match.
                                                        ReDim Preserve ElectricStructures.DD(MatchedActuators)
                                                        ElectricStructures.DD(MatchedActuators).ConfigString = GetRodConfigurator()
                                                        SelectedRod.ConfigString = ElectricStructures.DD(MatchedActuators).ConfigString
                                                        ElectricStructures.DD(MatchedActuators).ScrewBelt = SelectedRod.ScrewNut
                                                        ElectricStructures.DD(MatchedActuators).Actuator = SelectedRod.Actuator & " " & SelectedRod.Bearing
                                                        ElectricStructures.DD(MatchedActuators).Passed = SelectedRod.Passed
                                                        If ElectricStructures.ER.IncludeMotor Then
                                                            ElectricStructures.DD(MatchedActuators).Motor = SelectedRod.MotorDrive
                                                        Else
                                                            ElectricStructures.DD(MatchedActuators).Motor = SelectedRod.MotorChosen
                                                        End If
                                                        ElectricStructures.DD(MatchedActuators).Inertia = SelectedRod.InertiaMatch(2)
                                                        ElectricStructures.DD(MatchedActuators).Torque = SelectedRod.TorqueMargin(0)
                                                        ElectricStructures.DD(MatchedActuators).Reduction = SelectedRod.Reduction
                                                        ' Ratio is filled only in this branch; the
                                                        ' placeholder branch leaves it unset.
                                                        ElectricStructures.DD(MatchedActuators).Ratio = CStr(SelectedRod.RedUsed)
                                                        ElectricStructures.DD(MatchedActuators).Price = Convert.ToSingle(SelectedRod.IndividualPrice)
                                                        ElectricStructures.DD(MatchedActuators).Match = MatchedActuators
                                                        ' Internal builds compare the coupler's rating with
                                                        ' torque multiplied by the reduction ratio. For
                                                        ' example, a TorqueRMS of 2 at a ratio of 5 gives
                                                        ' 10, so a coupler rated 8 produces "Caution: 8 <
                                                        ' 10". Other builds flag any reduction containing
                                                        ' "GH".
                                                        If Common.forInternalUseOnly Then
                                                            If ED.GetCouplerTorque(SelectedRod.Actuator, SelectedRod.ScrewNut, SelectedRod.Reduction, SelectedRod.MotorChosen) < SelectedRod.TorqueRMS * SelectedRod.RedUsed Then
                                                                SelectedRod.Motor = "Caution: " & CStr(Common.singleCouplersTorque) & " < " & CStr(Math.Round(SelectedRod.TorqueRMS * SelectedRod.RedUsed, 2))
                                                            End If
                                                        ElseIf InStr(SelectedRod.Reduction, "GH") <> 0 Then
                                                            SelectedRod.Motor = "Caution: "
                                                        End If
                                                        ' Only passing candidates can lower the recorded
                                                        ' lowest price here.
                                                        If SelectedRod.Passed And ElectricStructures.ER.LowestPrice > Convert.ToSingle(SelectedRod.IndividualPrice) Then
                                                            ElectricStructures.ER.LowestPrice = Convert.ToSingle(SelectedRod.IndividualPrice)
                                                        End If
                                                        ' Failing candidates are stored only when the user
                                                        ' chose to see failed results.
                                                        If Common.UserSettings.FailedOnes Or SelectedRod.Passed Then
                                                            ED.RodStore()
                                                        End If
                                                        ' Skipping i = 0 or j = 0 avoids dividing by zero;
                                                        ' for example i = 3 and j = 12 show 25.00%.
                                                        If Not i = 0 And Not j = 0 Then
                                                            My.Forms.Waiting.PercentDone.Text = VB6.Format(i / j, "Percent")
                                                        End If
                                                        Application.DoEvents()
                                                        My.Forms.Waiting.PercentDone.Refresh()
                                                    End If
                                                End If
                                                ' Reset for the next reduction record; the value is
                                                ' computed again whenever a record qualifies.
                                                useReduction = True
                                            Next
                                        End If
                                    Next
                                End If
                            End If
                        Next
                    Next
                    ' Runs once after every combination has been stored.
                    ED.UpdateRodTempStorage()
                Else
                    ' Placeholder path: when no motor or mount is wanted, each rod is sized once
                    ' against a dummy reduction and motor, unless only MotorAlign(1) = 1 with
                    ' MotorAlign(0) = 0 is set, in which case nothing is stored.
                    If Not (ElectricStructures.ER.MotorAlign(0) = 0 And ElectricStructures.ER.MotorAlign(1) = 1) Then
                        ' Replaces the RD table with one neutral record: ratio 1, efficiency 1, no
                        ' weight or inertia. This lets the same helpers run with index 0.
                        ReDim ElectricStructures.RD(0)
                        ElectricStructures.RD(0).Effeciency = 1
                        ElectricStructures.RD(0).Families = "All"
                        ElectricStructures.RD(0).Inertia = 0
                        ElectricStructures.RD(0).InputShaft = 0
                        ElectricStructures.RD(0).MaxSpeed = 10000
                        ElectricStructures.RD(0).Mount = "N/A"
                        ElectricStructures.RD(0).Option_Renamed = "Not Requested"
                        ElectricStructures.RD(0).Reduction = 1
                        ElectricStructures.RD(0).Weight = 0
                        ElectricStructures.RD(0).Series = 0
                        ' Likewise replaces the MDA table with one "Not Requested" motor so the
                        ' helpers can be called with motor index 0.
                        ReDim ElectricStructures.MDA(0)
                        ElectricStructures.MDA(0).Motor = "Not Requested"
                        ElectricStructures.MDA(0).Encoder = CStr(0)
                        ElectricStructures.MDA(0).Inertia = 0
                        ElectricStructures.MDA(0).MotorType = "N/A"
                        ElectricStructures.MDA(0).MaxSpeed = 10000
                        ElectricStructures.MDA(0).Weight = 0
                        ElectricStructures.MDA(0).MotorType = "N/A"
                        ' One DD entry per first-pass rod, using index 0 for reduction, motor and
                        ' drive.
                        For i = 0 To j
                            MatchedActuators = MatchedActuators + 1
                            SelectedRod = ElRod_Renamed(i)
                            SelectedRod.MaxSpeed(0) = 0
                            SelectedRod.MaxTorque(0) = 0
                            SelectedRod.InertiaMatch(0) = 1000
                            CalculateRodTorque(SelectedRod.ScrewNutMarker, 0, 0)
                            SelectedRod.MotorType = ElectricStructures.MDA(0).MotorType
                            ConfigRod(j, 0, SelectedRod.ScrewNutMarker, 0, 0)
                            GetWeight(0, 0)
                            SelectedRod.Mounting = ElectricStructures.RD(0).Mount
                            SelectedRod.MotorMount = ElectricStructures.RD(0).Option_Renamed
                            SelectedRod.Reduction = ElectricStructures.RD(0).Option_Renamed
                            ReDim Preserve ElectricStructures.DD(MatchedActuators)
                            ElectricStructures.DD(MatchedActuators).ConfigString = GetRodConfigurator()
                            SelectedRod.ConfigString = ElectricStructures.DD(MatchedActuators).ConfigString
                            ElectricStructures.DD(MatchedActuators).ScrewBelt = SelectedRod.ScrewNut
                            ElectricStructures.DD(MatchedActuators).Actuator = SelectedRod.Actuator & " " & SelectedRod.Bearing
                            ElectricStructures.DD(MatchedActuators).Passed = SelectedRod.Passed
                            If ElectricStructures.ER.IncludeMotor Then
                                ElectricStructures.DD(MatchedActuators).Motor = SelectedRod.MotorDrive
                            Else
                                ElectricStructures.DD(MatchedActuators).Motor = SelectedRod.MotorChosen
                            End If
                            ElectricStructures.DD(MatchedActuators).Inertia = SelectedRod.InertiaMatch(2)
                            ElectricStructures.DD(MatchedActuators).Torque = SelectedRod.TorqueMargin(0)
                            ElectricStructures.DD(MatchedActuators).Reduction = SelectedRod.Reduction
                            ElectricStructures.DD(MatchedActuators).Price = Convert.ToSingle(SelectedRod.IndividualPrice)
                            ElectricStructures.DD(MatchedActuators).Match = MatchedActuators
                            ' Unlike the motor branch, this check does not require Passed, so
                            ' failing rods can set the lowest price.
                            If ElectricStructures.ER.LowestPrice > Convert.ToSingle(SelectedRod.IndividualPrice) Then
                                ElectricStructures.ER.LowestPrice = Convert.ToSingle(SelectedRod.IndividualPrice)
                            End If
                            If Common.UserSettings.FailedOnes Or SelectedRod.Passed Then
                                ED.RodStore()
                            End If
                            If Not i = 0 And Not j = 0 Then
                                My.Forms.Waiting.PercentDone.Text = VB6.Format(i / j, "Percent")
                            End If
                            Application.DoEvents()
                            My.Forms.Waiting.PercentDone.Refresh()
                        Next
                    End If
                    ' Called even when the placeholder loop was skipped.
                    ED.UpdateRodTempStorage()
                End If
            End If

            ' The first-pass list is no longer needed once every candidate is in DD and storage.
            ReDim ElRod_Renamed(0)
            ' Mid overwrites up to six characters starting at the first "CSM" or "CMM"; the Trim
            ' that follows only removes spaces at the ends.
            If InStr(ElectricStructures.ER.LatestAct, "CSM") <> 0 Then
                Mid(ElectricStructures.ER.LatestAct, InStr(ElectricStructures.ER.LatestAct, "CSM"), 6) = "       "
            End If
            If InStr(ElectricStructures.ER.LatestAct, "CMM") <> 0 Then
                Mid(ElectricStructures.ER.LatestAct, InStr(ElectricStructures.ER.LatestAct, "CMM"), 6) = "       "
            End If
            ElectricStructures.ER.LatestAct = Trim(ElectricStructures.ER.LatestAct)

            ' Looks for a passing candidate whose trimmed config text equals the previous
            ' selection. Exit For leaves i at the match; otherwise i ends one past
            ' MatchedActuators.
            For i = 0 To MatchedActuators
                ElectricStructures.DD(i).ConfigString = Trim(ElectricStructures.DD(i).ConfigString)
                If ElectricStructures.DD(i).ConfigString = ElectricStructures.ER.LatestAct And ElectricStructures.DD(i).Passed Then
                    Exit For
                End If
            Next

            ' With no candidates, MatchedActuators is -1 and i is 0, so this test fails and the
            ' result is "Not Found".
            If i <= MatchedActuators Then
                If i <= MatchedActuators And ElectricStructures.DD(i).Passed Then
                    Console.WriteLine("FetchRod Spot 6")
                    ' The extra parentheses pass a copy of i, so a ByRef parameter in FetchRod
                    ' cannot change the loop variable.
                    ED.FetchRod((i))
                    ' Records the config text from SelectedRod after the fetch as the current
                    ' selection.
                    ElectricStructures.ER.LatestAct = SelectedRod.ConfigString
                Else
                    ElectricStructures.ER.LatestAct = "Not Found"
                End If
            Else
                ElectricStructures.ER.LatestAct = "Not Found"
            End If

            Application.DoEvents()
            If Common.UserSettings.Language = "French" Then
                Application.DoEvents()
            Else
                My.Forms.Waiting.PercentDone.Text = "Loading"
                Application.DoEvents()
            End If
            ' Every database table, including the placeholder ones, is cut back to one element; a
            ' later run depends on Electric_Filter filling them again.
            ReDim ElectricStructures.RAD(0)
            ReDim ElectricStructures.SD(0)
            ReDim ElectricStructures.MDA(0)
            ReDim ElectricStructures.DMD(0)
            ReDim ElectricStructures.RD(0)
            ReDim ElectricStructures.BD(0)
        Catch ex As Exception
            ' Any exception ends the run at that point and is reported, not rethrown, so callers
            ' see whatever global state was built up to the failure.
            modError.report_error("Electric.RodSizing", "Exception", "Exception: " & ex.ToString())
        End Try
    End Sub

End Module
