' Sizes rodless actuators for the requirements held in ER and stores every resulting actuator,
' screw or belt, reduction and motor combination in temporary storage for display and ranking. It
' runs in two passes that share module state. The first pass filters the actuator table AD by the
' chosen series and English or metric model, pairs each entry with the matching screw/nut rows in
' SD, and collects the candidates in ElSA. The second pass opens and empties temporary storage,
' crosses each candidate with the motors in MDA, the drives in DMD and the reductions in RD (or
' with a single placeholder motor and reduction when none is wanted), then sizes each combination
' and writes it to DD and storage. Finally it looks for the previously picked configuration in
' ER.LatestAct among the passed rows, then clears the lookup tables and releases ED.
Option Strict Off
Option Explicit On
Imports System.Data.OleDb
Imports MSHierarchicalFlexGridLib
Imports Microsoft.Office.Interop
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6


Imports System.Math

Partial Module Electric
	''' <summary>
	''' Runs the whole sizing pass with the main form disabled. Any exception is reported through
	''' report_error and the form is enabled again, so a failure never leaves the UI locked.
	''' </summary>
	Public Sub RodlessSizing()
		Try
            Dim MatchedAct As String
            Dim sCarBuild As String
            Dim Metric() As String
            Dim MoveOptions() As String
            Dim X As Short
            Dim MountingOptions() As String
            Dim Y As Short
            Dim multi As Single
            Dim NutPos As Short
            Dim FrameIndex As Short
            Dim t As Short
            Dim I As Short
            Dim M As Short
            Dim E As Short
            Dim N As Short
            Dim TempDMD As Short
            Dim CarNum As Short
            Dim ActPos As Short
            Dim motorconfig As String

            ReDim MountingOptions(1)
            ReDim Metric(1)
            MatchedAct = String.Empty
            motorconfig = String.Empty

            ' These are the same NEMA sizes that the later Select Case maps to frame slots 0 to
            ' 10.
            ReDim MoveOptions(11)
            MoveOptions(0) = CStr(17)
            MoveOptions(1) = CStr(23)
            MoveOptions(2) = CStr(34)
            MoveOptions(3) = CStr(56)
            MoveOptions(4) = CStr(33)
            MoveOptions(5) = CStr(22)
            MoveOptions(6) = CStr(44)
            MoveOptions(7) = CStr(55)
            MoveOptions(8) = CStr(20)
            MoveOptions(9) = CStr(41)
            MoveOptions(10) = CStr(11)

            Multi = 0

            ' A fresh ElectricData is created here for the filtering and candidate pass; the motor
            ' pass replaces it with another instance.
            ED = New ElectricData
            ElMDIForm.Enabled = False
            ' Starts high so that the first priced row that qualifies sets the real lowest price.
            ER.LowestPrice = 10000
            ER.TotalMovement = TotalMovement()

            System.Windows.Forms.Application.DoEvents() 'Make sure the splash screen is visible.
            ' In French the status text is left unchanged and only the pending UI events are
            ' processed.
            If UserSettings.Language = "French" Then
                System.Windows.Forms.Application.DoEvents()
            Else
                Waiting.PercentDone.Text = "Starting"
                System.Windows.Forms.Application.DoEvents() 'Display it .
            End If
            ' Index 0 of ElSA becomes the working slot that each candidate is built in. A slot is
            ' only committed when a screw/nut match advances MatchedActuators.
            MatchedActuators = -1
            MatchedActuators = MatchedActuators + 1
            ReDim Preserve ElSA(MatchedActuators)
            ' Each series X fills two entries of actuatorschosen: index 2X for the slim style and
            ' 2X+1 for the wide style, with "Nope" when that style or series was not chosen. For
            ' example, with both styles chosen X = 2 gives "B3SD" at index 4 and "B3WD" at index
            ' 5, while X = 4 wide gives "TKB" at index 9.
            For X = 0 To 7  'X represents the number of types of actuators. 0 = BC, 1 = spido, 2=spido2, 3=SL, 4=TK
                If ER.Series(X) = 1 Then 'Makes sure that the actuator series was chosen.
                    If X = 0 Then
                        MatchedAct = "BC"
                    ElseIf X = 1 Then
                        MatchedAct = "B3"
                    ElseIf X = 2 Then
                        MatchedAct = "B3"
                    ElseIf X = 3 Then
                        MatchedAct = "SL"
                    ElseIf X = 4 Then
                        MatchedAct = "TK"
                    ElseIf X = 5 Then
                        MatchedAct = "MXEP"
                    ElseIf X = 6 Then
                        MatchedAct = "MXES"
                    ElseIf X = 7 Then
                        MatchedAct = "MXBU"
                    End If
                    ' MX families keep their own names instead of getting a style suffix.
                    If ER.Style(0) <> 0 Then 'if slim was chosen 
                        If X <> 5 And X <> 6 And X <> 7 Then
                            actuatorschosen(2 * X) = MatchedAct & "S"
                            If X = 2 Then
                                actuatorschosen(2 * X) = actuatorschosen(2 * X) & "D"
                            End If
                        ElseIf X = 5 Then
                            actuatorschosen(2 * X) = "MXEP"
                        ElseIf X = 6 Then
                            actuatorschosen(2 * X) = "MXES"
                        ElseIf X = 7 Then
                            actuatorschosen(2 * X) = "MXBU"
                        Else
                            actuatorschosen(2 * X) = MatchedAct
                        End If
                    Else
                        actuatorschosen(2 * X) = "Nope"
                    End If
                    If ER.Style(1) <> 0 Then 'if wide was chosen
                        ' For the MX series, the wide entry is "MXBP" when X = 5, "MXBU" when X =
                        ' 7, and the plain family name when X = 6.
                        If X <> 5 And X <> 6 And X <> 7 Then
                            If X = 4 Then
                                actuatorschosen((2 * X) + 1) = MatchedAct & "B"
                            Else
                                actuatorschosen((2 * X) + 1) = MatchedAct & "W"
                            End If
                            If X = 2 Then
                                actuatorschosen((2 * X) + 1) = actuatorschosen((2 * X) + 1) & "D"
                            End If
                        Else
                            actuatorschosen((2 * X) + 1) = MatchedAct
                            If X = 5 Then
                                actuatorschosen((2 * X) + 1) = "MXBP"
                            ElseIf X = 7 Then
                                actuatorschosen((2 * X) + 1) = "MXBU"
                            Else
                                actuatorschosen((2 * X) + 1) = MatchedAct
                            End If
                        End If
                    Else
                        actuatorschosen((2 * X) + 1) = "Nope"
                    End If
                Else
                    actuatorschosen(2 * X) = "Nope"
                    actuatorschosen((2 * X) + 1) = "Nope"
                End If
            Next X
            For I = 0 To 15
            Next I
            ' Electric_Filter runs before the AD, SD, MDA, DMD and RD tables are read below.
            ED.Electric_Filter()
            If NoAD >= 0 Then
                ' Each actuator can be visited twice: once as an English model (M = 0) and once as
                ' a metric one (M = 1).
                For M = 0 To 1 'changes between english and metric
                    For t = 0 To NoAD
                        ' An AD row qualifies when its Series code matches a selected ER.SelSeries
                        ' flag and the model type is allowed. Series 15/25 and 20/50 count for
                        ' SelSeries(1) and (2) only when the family is not one of the MX families.
                        ' Metric (M = 1) also requires AD(t).Metric to be other than "None".
                        ' Series 25 can therefore qualify through SelSeries(1) for a non-MX
                        ' family, or through SelSeries(5).
                        If ((AD(t).Series = 10 And ER.SelSeries(0)) Or ((AD(t).Series = 15 Or AD(t).Series = 25) And ER.SelSeries(1) And (AD(t).Family <> "MXEP" And AD(t).Family <> "MXES" And AD(t).Family <> "MXBP" And AD(t).Family <> "MXBU")) Or ((AD(t).Series = 20 Or AD(t).Series = 50) And ER.SelSeries(2) And (AD(t).Family <> "MXEP" And AD(t).Family <> "MXES" And AD(t).Family <> "MXBP" And AD(t).Family <> "MXBU")) Or (AD(t).Series = 75 And ER.SelSeries(3)) Or (AD(t).Series = 16 And ER.SelSeries(4)) Or (AD(t).Series = 25 And ER.SelSeries(5)) Or (AD(t).Series = 32 And ER.SelSeries(6)) Or (AD(t).Series = 40 And ER.SelSeries(7)) Or (AD(t).Series = 50 And ER.SelSeries(8)) Or (AD(t).Series = 63 And ER.SelSeries(9))) And ((M = 0 And ER.ModelType(M)) Or ((M = 1 And AD(t).Metric <> "None") And ER.ModelType(M))) Then
                            ' N = 0 sizes the base carriage and N = 1 sizes with the auxiliary
                            ' carriage. Each one is done only if its ER.CarrierSizing flag is 1.
                            For N = 0 To 1 'N for how many actuator carriages we are sizing for currently runnin up  to 2
                                If ER.CarrierSizing(N) = 1 Then
                                    ' The working slot is reset before it is filled, so values
                                    ' from the previous AD row or carriage count are not carried
                                    ' into this one.
                                    InitializeElSA() 'Resets the application structure that holds the values that only pertain to this size
                                    ElSA(MatchedActuators).Passed = True 'initializes the variable
                                    If M = 1 Then
                                        ElSA(MatchedActuators).Metric = True
                                    End If
                                    If M = 0 Then
                                        ElSA(MatchedActuators).Metric = False
                                    End If
                                    'This calls another module that writes the reduction and motor mounting option to the Application structure.
                                    FillConfigString(N, t)
                                    ' All 11 frame strings are copied. The motor pass later picks
                                    ' one of them by the motor's NEMA size and checks whether it
                                    ' allows the motor type.
                                    ElSA(MatchedActuators).Frames(0) = AD(t).Frames(0)
                                    ElSA(MatchedActuators).Frames(1) = AD(t).Frames(1)
                                    ElSA(MatchedActuators).Frames(2) = AD(t).Frames(2)
                                    ElSA(MatchedActuators).Frames(3) = AD(t).Frames(3)
                                    ElSA(MatchedActuators).Frames(4) = AD(t).Frames(4)
                                    ElSA(MatchedActuators).Frames(5) = AD(t).Frames(5)
                                    ElSA(MatchedActuators).Frames(6) = AD(t).Frames(6)
                                    ElSA(MatchedActuators).Frames(7) = AD(t).Frames(7)
                                    ElSA(MatchedActuators).Frames(8) = AD(t).Frames(8)
                                    ElSA(MatchedActuators).Frames(9) = AD(t).Frames(9)
                                    ElSA(MatchedActuators).Frames(10) = AD(t).Frames(10)
                                    ElSA(MatchedActuators).Family = AD(t).Family
                                    ElSA(MatchedActuators).Movement = AD(t).Movement
                                    ' Moments, then forces, then T-nuts are computed for the
                                    ' working slot, in that order. Only after that is the result
                                    ' saved in SelectedEl as the starting state for every
                                    ' screw/nut row tried below.
                                    MomentActuator(N, t)
                                    ForceLoad()
                                    CalculateTnuts()
                                    SelectedEl = ElSA(MatchedActuators)
                                    ' MatchedAct is reused here as the part name to look up in SD:
                                    ' the metric name for the metric pass, otherwise the English
                                    ' name.
                                    If M = 1 Then
                                        MatchedAct = AD(t).Metric
                                    Else
                                        MatchedAct = AD(t).Actuator
                                    End If


                                    For E = 0 To NoSD
                                        ' An SD row is accepted when its Actuator equals
                                        ' MatchedAct and one of three cases holds. If backlash
                                        ' sizing is off, the row must fit the chosen nut options:
                                        ' TK actuators use ER.TKNut for single Acme or Ball nuts,
                                        ' other actuators use NutChoices(0)/(2), NutChoices(1)
                                        ' selects anti-backlash Acme and NutChoices(3) selects
                                        ' low-backlash Ball. If backlash sizing is on, the row's
                                        ' BackLash must be at most ER.BackLash. Belt actuators
                                        ' accept every row for their actuator. Note that And binds
                                        ' tighter than Or in this expression.
                                        If SD(E).Actuator = MatchedAct And ((Not ER.SizeBacklash And ((ER.TKNut(0) And ER.Series(4) And InStr(MatchedAct, "TK") Or (ER.NutChoices(0) And (InStr(MatchedAct, "TK") <= 0))) And InStr(SD(E).Type, "Acme") And InStr(SD(E).Description, "Single") Or ER.NutChoices(1) And InStr(SD(E).Type, "Acme") And InStr(SD(E).Description, "Anti-Backlash") Or (ER.TKNut(1) And ER.Series(4) And InStr(MatchedAct, "TK") Or (ER.NutChoices(2) And (InStr(MatchedAct, "TK") <= 0))) And InStr(SD(E).Type, "Ball") And InStr(SD(E).Description, "Single") Or ER.NutChoices(3) And InStr(SD(E).Type, "Ball") And InStr(SD(E).Description, "Low-Backlash"))) Or (ER.SizeBacklash And SD(E).BackLash <= ER.BackLash) Or (AD(t).Movement = "Belt")) Then 'ER.SizeBacklash = 1 or if it must query the database for back lash size. Skip if the TK size is requested on a BCS actuator
                                            ElSA(MatchedActuators).ScrewNut = SD(E).Option_Renamed
                                            ElSA(MatchedActuators).Pitch = SD(E).Pitch
                                            ElSA(MatchedActuators).ScrewBeltType = SD(E).Type
                                            ElSA(MatchedActuators).MaxAccel = SD(E).MaxAccel
                                            ' Adds the screw details to the configuration text.
                                            ' For example, a Ball screw with pitch 5 and
                                            ' description "Single" appends ", Ball 5TPI Single".
                                            ElSA(MatchedActuators).ConfigString = ElSA(MatchedActuators).ConfigString & ", " & ElSA(MatchedActuators).ScrewBeltType & " " & CStr(ElSA(MatchedActuators).Pitch) & "TPI " & SD(E).Description
                                            ElSA(MatchedActuators).actuatorused = ElSA(MatchedActuators).Actuator & " " & AD(t).Movement & " " & AD(t).Series & " Series"
                                            ElSA(MatchedActuators).ScrewNutUsed = ElSA(MatchedActuators).ScrewNut & " " & ElSA(MatchedActuators).ScrewBeltType & " Screw with a " & SD(E).Description & " Nut " & CStr(ElSA(MatchedActuators).Pitch) & " TPI"
                                            ElSA(MatchedActuators).Config = ElSA(MatchedActuators).Actuator & " " & ElSA(MatchedActuators).ScrewNut
                                            If N = 1 Then ElSA(MatchedActuators).Config = ElSA(MatchedActuators).Config & " " & ElSA(MatchedActuators).AuxCarUsed
                                            If ElSA(MatchedActuators).ScrewBeltType = "Acme" Then
                                                ElSA(MatchedActuators).ScrewNutUsed = ElSA(MatchedActuators).ScrewNutUsed
                                            End If
                                            ' Keeps the SD index so that the later torque and
                                            ' thrust checks can find this screw row again.
                                            ElSA(MatchedActuators).ScrewNutMarker = E
                                            CheckMaxStroke(N, t, E)
                                            ' For a gantry, force and moment slots 3 to 5 are
                                            ' copied into slots 0 to 2, so the later checks read
                                            ' the gantry values there.
                                            If ER.Gantry(0) <> 0 Then
                                                ElSA(MatchedActuators).ForceValues(0) = ElSA(MatchedActuators).ForceValues(3)
                                                ElSA(MatchedActuators).ForceValues(1) = ElSA(MatchedActuators).ForceValues(4)
                                                ElSA(MatchedActuators).ForceValues(2) = ElSA(MatchedActuators).ForceValues(5)

                                                ElSA(MatchedActuators).MomentValues(0) = ElSA(MatchedActuators).MomentValues(3)
                                                ElSA(MatchedActuators).MomentValues(1) = ElSA(MatchedActuators).MomentValues(4)
                                                ElSA(MatchedActuators).MomentValues(2) = ElSA(MatchedActuators).MomentValues(5)
                                            End If
                                            ' Commits the current slot and opens a new one filled
                                            ' with SelectedEl. The next nut row therefore starts
                                            ' from the state the slot had before any screw data
                                            ' was added.
                                            MatchedActuators = MatchedActuators + 1
                                            ReDim Preserve ElSA(MatchedActuators)
                                            ElSA(MatchedActuators) = SelectedEl
                                        End If 'determines if user wanted a specific backlash or not
                                    Next E 'Step through sizing the with each nut 
                                End If  'determines if aux carriers should be added
                            Next N 'step through the different auxillary carriages 
                        End If 'select the series wages wanted
                    Next t 'configures connector plate or trunion options
                Next M '0=english, 1 = metric
            End If
            ' Drops the last slot, which is always the uncommitted working one. With no matches
            ' the count falls to -1 and ElSA keeps a single unused slot.
            MatchedActuators = MatchedActuators - 1
            ElSA(0).Actuator = ElSA(0).Actuator
            If MatchedActuators > -1 Then
                ReDim Preserve ElSA(MatchedActuators)
            End If
            ElSA(0).Actuator = ElSA(0).Actuator
            ' The Metric array is reused here as the two allowed mount labels. Each label is
            ' either the mount name or "Nope", and the reduction filter compares RD(I).Mount
            ' against both labels.
            If ER.MotorAlign(0) <> 0 Then
                Metric(0) = "Inline" 'Coupled / inline motor 
            Else
                Metric(0) = "Nope"
            End If
            ' Reverse parallel is allowed when its alignment is chosen and either a motor is
            ' included or NoMotorMount is not 2.
            If (ER.IncludeMotor And ER.MotorAlign(1)) Or (ER.MotorAlign(1) And Not ER.IncludeMotor And ER.NoMotorMount <> 2) Then
                Metric(1) = "Reverse Parallel" 'Reverse Parallel 
            Else
                Metric(1) = "Nope"
            End If

            'Run through size and determine number or matched actuators.
            ElSA(0).Actuator = ElSA(0).Actuator
            ' TempDMD keeps the last candidate index. MatchedActuators then restarts at -1 and
            ' from here on counts DD rows instead of candidates.
            TempDMD = MatchedActuators
            If MatchedActuators >= 0 Then
                ED = New ElectricData
                ' Temporary storage is opened and emptied before any StoreIt call, so only this
                ' run's rows are stored.
                ED.OpenTempStorage()
                ED.EmptyTemp()
                MatchedActuators = -1
                'At this point ElSA(x).Actuator starts to get fuzzy. 
                'It is also at this point where the screen it turned over to the quote. 
                ReDim DD(0)
                ElSA(0).Actuator = ElSA(0).Actuator
                'Now actually size
                If ER.IncludeMotor Or ER.NoMotorMount <> 2 Then
                    For CarNum = 0 To TempDMD
                        ElSA(CarNum).Actuator = ElSA(CarNum).Actuator
                        ElSA(CarNum).ScrewNut = ElSA(CarNum).ScrewNut
                        For X = 0 To NoMDA 'X represents the number of motors .
                            ' Motor filter by type flag: MotorType(0) selects Brushless, (1)
                            ' selects Stepper or ACS, (2) selects Brushed and (4) selects ICM.
                            If ((ER.MotorType(0) And MDA(X).MotorType = "Brushless") Or (ER.MotorType(1) And (MDA(X).MotorType = "Stepper" Or MDA(X).MotorType = "ACS")) Or (ER.MotorType(2) And MDA(X).MotorType = "Brushed") Or (ER.MotorType(4) And (MDA(X).MotorType = "ICM"))) Then
                                ' Maps the motor's NEMA size to the index of the candidate's frame
                                ' string. For example, NEMA 34 selects Frames(2).
                                Select Case MDA(X).Nema
                                    Case 17
                                        FrameIndex = 0
                                    Case 23
                                        FrameIndex = 1
                                    Case 34
                                        FrameIndex = 2
                                    Case 56
                                        FrameIndex = 3
                                    Case 33
                                        FrameIndex = 4
                                    Case 35
                                        FrameIndex = 5
                                    Case 44
                                        FrameIndex = 6
                                    Case 45
                                        FrameIndex = 7
                                    Case 20
                                        FrameIndex = 8
                                    Case 41
                                        FrameIndex = 9
                                    Case 11
                                        FrameIndex = 10
                                End Select
                                ' Turns the motor type into one letter. The motor is allowed on
                                ' this frame only if the letter appears in the frame string; for
                                ' example, a NEMA 23 stepper ("S") passes when Frames(1) contains
                                ' "S".
                                Select Case MDA(X).MotorType
                                    Case "Brushless"
                                        motorconfig = "B"
                                    Case "Stepper"
                                        motorconfig = "S"
                                    Case "Brushed"
                                        motorconfig = "R"
                                    Case "IMA"
                                        motorconfig = "I"
                                    Case "ICR"
                                        motorconfig = "C"
                                    Case "ICM"
                                        motorconfig = "M"
                                    Case "ACS"
                                        motorconfig = "A"
                                    Case "ACS-CAN"
                                        motorconfig = "P"
                                    Case "ACS-SN"
                                        motorconfig = "Q"
                                    Case "ACS-SN-CAN"
                                        motorconfig = "X"
                                    Case "ACS-BNM"
                                        motorconfig = "W"
                                    Case "ACSBNM-CAN"
                                        motorconfig = "Y"
                                End Select
                                If InStr(ElSA(CarNum).Frames(FrameIndex), motorconfig) Then
                                    NutPos = NutPos
                                    For Y = 0 To NoDMD
                                        ' When no motor is included, every drive row passes. The
                                        ' Exit For after the reduction loop then stops after the
                                        ' first row, so the reductions are sized only once per
                                        ' motor.
                                        If MDA(X).Motor = DMD(Y).Motor Or ER.IncludeMotor = 0 Then
                                            For I = 0 To NoRD
                                                ' A reduction qualifies when its Families text
                                                ' contains the candidate's family and its Mount is
                                                ' one of the two allowed labels. In addition, a
                                                ' reverse-parallel mount must match the candidate's
                                                ' Series, and an inline mount must have either an
                                                ' input shaft equal to the motor shaft and a Series
                                                ' equal to the motor's NEMA, or a Series of 0.
                                                If InStr(RD(I).Families, ElSA(CarNum).Family) > 0 And (RD(I).Mount = Metric(0) Or RD(I).Mount = Metric(1)) AndAlso (RD(I).Series = ElSA(CarNum).Series And RD(I).Mount = Metric(1) Or RD(I).Mount = Metric(0) And RD(I).InputShaft = MDA(X).ShaftDiameter And RD(I).Series = MDA(X).Nema Or RD(I).Mount = Metric(0) And RD(I).Series = 0) Then
                                                    ' Each qualifying actuator, motor, drive and
                                                    ' reduction combination becomes a new DD row.
                                                    MatchedActuators = MatchedActuators + 1
                                                    SelectedEl = ElSA(CarNum)
                                                    ' The working entry is loaded from the candidate,
                                                    ' and these three fields are set before sizing, so
                                                    ' no values from the previous combination are left
                                                    ' in them.
                                                    SelectedEl.MaxSpeed(0) = 0
                                                    SelectedEl.MaxTorque(0) = 0
                                                    SelectedEl.InertiaMatch(0) = 1000
                                                    SelectedEl.Mounting = RD(I).Mount
                                                    SelectedEl.MotorMount = RD(I).Option_Renamed
                                                    SelectedEl.Reduction = RD(I).Option_Renamed
                                                    ' Screw actuators are sized with the screw torque
                                                    ' and thrust checks, belt actuators with the belt
                                                    ' ones. Both read the SD row recorded in
                                                    ' ScrewNutMarker.
                                                    If SelectedEl.Movement = "Screw" Then
                                                        CalculateTorque((SelectedEl.ScrewNutMarker), I, X) 'This sub determines the number of revolutions, Torque required, Accumulated torque required, RPM's, min acceleration time.   It then passes this info to the "AssignValues" subroutine.
                                                        CheckThrust((SelectedEl.ScrewNutMarker))
                                                    Else
                                                        BeltTorque((SelectedEl.ScrewNutMarker), I, X)
                                                        CheckBeltThrust((SelectedEl.ScrewNutMarker))
                                                    End If
                                                    SelectedEl.Nema = MDA(X).Nema
                                                    SelectedEl.MotorType = MDA(X).MotorType
                                                    SelectedEl.MotorDrive = DMD(Y).DriveCombo
                                                    ' The motor check is done only when a motor is part
                                                    ' of the selection.
                                                    If ER.IncludeMotor Then CheckMotor(X, Y)
                                                    ConfigRodless(TempDMD, I, (SelectedEl.ScrewNutMarker), X, Y)
                                                    GetWeight(X, I)
                                                    ReDim Preserve DD(MatchedActuators)
                                                    ' The configurator string is written both to the DD
                                                    ' row and to SelectedEl, so the stored entry and the
                                                    ' displayed row agree.
                                                    DD(MatchedActuators).ConfigString = GetConfigurator()
                                                    SelectedEl.ConfigString = DD(MatchedActuators).ConfigString
                                                    DD(MatchedActuators).ScrewBelt = SelectedEl.ScrewNut
                                                    If SelectedEl.Carrier = 1 Then
                                                        sCarBuild = " +Aux Carrier"
                                                    Else
                                                        sCarBuild = ""
                                                    End If
                                                    DD(MatchedActuators).Actuator = SelectedEl.Actuator & sCarBuild

                                                    DD(MatchedActuators).Passed = SelectedEl.Passed
                                                    ' The motor column shows the drive combination when
                                                    ' a motor is included, otherwise the motor that was
                                                    ' chosen.
                                                    If ER.IncludeMotor Then
                                                        DD(MatchedActuators).Motor = SelectedEl.MotorDrive
                                                    Else
                                                        DD(MatchedActuators).Motor = SelectedEl.MotorChosen
                                                    End If
                                                    DD(MatchedActuators).Inertia = SelectedEl.InertiaMatch(2)
                                                    DD(MatchedActuators).Torque = SelectedEl.TorqueMargin(0)
                                                    DD(MatchedActuators).Reduction = SelectedEl.Reduction
                                                    DD(MatchedActuators).Ratio = CStr(SelectedEl.RedUsed)
                                                    DD(MatchedActuators).Price = CSng(SelectedEl.IndividualPrice)
                                                    DD(MatchedActuators).Match = MatchedActuators
                                                    ' For internal use, the coupler's torque rating is
                                                    ' compared with the RMS torque times the reduction
                                                    ' ratio. For example, TorqueRMS 2.5 with RedUsed 3
                                                    ' gives 7.5, and a lower coupler rating produces
                                                    ' "Caution: … < 7.5".
                                                    If forInternalUseOnly Then
                                                        If ED.GetCouplerTorque(SelectedEl.Actuator, SelectedEl.ScrewNut, SelectedEl.Reduction, SelectedEl.MotorChosen) < SelectedEl.TorqueRMS * SelectedEl.RedUsed Then
                                                            SelectedEl.Motor = "Caution: " & singleCouplersTorque & " < " & CStr(Round(SelectedEl.TorqueRMS * SelectedEl.RedUsed, 2))
                                                        Else
                                                            SelectedEl.Motor = "OK: " & singleCouplersTorque & " > " & CStr(Round(SelectedEl.TorqueRMS * SelectedEl.RedUsed, 2))
                                                        End If
                                                    ElseIf InStr(SelectedEl.Reduction, "GH") Then
                                                        SelectedEl.Motor = "Caution"
                                                    End If
                                                    ' Only passed rows can lower the lowest price.
                                                    If SelectedEl.Passed And ER.LowestPrice > CSng(SelectedEl.IndividualPrice) Then ER.LowestPrice = CSng(SelectedEl.IndividualPrice)
                                                    ' Failed rows are stored only when the FailedOnes
                                                    ' setting is on.
                                                    If UserSettings.FailedOnes Or SelectedEl.Passed Then ED.StoreIt()
                                                    ' Progress is the candidate index over the last
                                                    ' index, shown as a percent. For example, 3 of 12
                                                    ' gives "25.00%". The update is skipped when there
                                                    ' is only one candidate (TempDMD = 0).
                                                    If TempDMD <> 0 Then Waiting.PercentDone.Text = VB6.Format(CarNum / TempDMD, "Percent")
                                                    System.Windows.Forms.Application.DoEvents() 'Display it .
                                                    Waiting.PercentDone.Refresh()
                                                End If
                                            Next I
                                            If ER.IncludeMotor = 0 Then Exit For
                                        End If
                                    Next Y
                                End If
                            End If
                        Next X
                    Next CarNum
                Else 'If ER.IncludeMotor Or ER.NoMotorMount <> 2 Then
                    ' Without a motor or motor mount, RD and MDA are replaced by one neutral entry
                    ' each, and the sizing calls below are passed index 0. These entries have
                    ' efficiency 1, reduction 1, no inertia or weight and a high maximum speed.
                    If ER.MotorAlign(0) <> 0 Or ER.MotorAlign(1) <> 1 Then
                        ReDim RD(0)
                        RD(0).Effeciency = 1
                        RD(0).Families = "All"
                        RD(0).Inertia = 0
                        RD(0).InputShaft = 0
                        RD(0).MaxSpeed = 10000
                        RD(0).Mount = "N/A"
                        RD(0).Option_Renamed = "Not Requested"
                        RD(0).Reduction = 1
                        RD(0).Weight = 0
                        RD(0).Series = 0
                        ReDim MDA(0)
                        MDA(0).Motor = "Not Requested"
                        MDA(0).Encoder = 0
                        MDA(0).Inertia = 0
                        MDA(0).MotorType = "N/A"
                        MDA(0).MaxSpeed = 10000
                        MDA(0).Weight = 0
                        MDA(0).MotorType = "N/A"
                        For CarNum = 0 To TempDMD
                            For I = 0 To 1 'This marks Metric .  1 = metric motor mount, 0 =metric coupled motors issues.
                                ' One row is made for each alignment flag that equals 1. Inline
                                ' rows get the reduction option "Not Requested", reverse-parallel
                                ' rows get "LMX".
                                If ER.MotorAlign(I) = 1 Then
                                    MatchedActuators = MatchedActuators + 1
                                    If I = 0 Then
                                        RD(0).Option_Renamed = "Not Requested"
                                    Else
                                        RD(0).Option_Renamed = "LMX"
                                    End If
                                    SelectedEl = ElSA(CarNum)
                                    SelectedEl.MaxSpeed(0) = 0
                                    SelectedEl.MaxTorque(0) = 0
                                    SelectedEl.InertiaMatch(0) = 1000
                                    If SelectedEl.Movement = "Screw" Then
                                        CalculateTorque((SelectedEl.ScrewNutMarker), 0, 0) 'This sub determines the number of revolutions, Torque required, Accumulated torque required, RPM's, min acceleration time.   It then passes this info to the "AssignValues" subroutine.
                                        CheckThrust((SelectedEl.ScrewNutMarker))
                                    Else
                                        BeltTorque((SelectedEl.ScrewNutMarker), 0, 0)
                                        CheckBeltThrust((SelectedEl.ScrewNutMarker))
                                    End If
                                    SelectedEl.MotorType = MDA(0).MotorType
                                    ConfigRodless(TempDMD, 0, (SelectedEl.ScrewNutMarker), 0, 0)
                                    GetWeight(0, 0)
                                    SelectedEl.Mounting = RD(0).Mount
                                    SelectedEl.MotorMount = RD(0).Option_Renamed
                                    SelectedEl.Reduction = RD(0).Option_Renamed
                                    ReDim Preserve DD(MatchedActuators)
                                    DD(MatchedActuators).ConfigString = GetConfigurator()
                                    SelectedEl.ConfigString = DD(MatchedActuators).ConfigString
                                    DD(MatchedActuators).ScrewBelt = SelectedEl.ScrewNut
                                    If SelectedEl.Carrier = 1 Then
                                        sCarBuild = " +Aux Carrier"
                                    Else
                                        sCarBuild = ""
                                    End If
                                    DD(MatchedActuators).Actuator = SelectedEl.Actuator & sCarBuild
                                    DD(MatchedActuators).Passed = SelectedEl.Passed
                                    If ER.IncludeMotor Then
                                        DD(MatchedActuators).Motor = SelectedEl.MotorDrive
                                    Else
                                        DD(MatchedActuators).Motor = SelectedEl.MotorChosen
                                    End If
                                    DD(MatchedActuators).Inertia = SelectedEl.InertiaMatch(2)
                                    DD(MatchedActuators).Torque = SelectedEl.TorqueMargin(0)
                                    DD(MatchedActuators).Reduction = SelectedEl.Reduction
                                    DD(MatchedActuators).Price = CSng(SelectedEl.IndividualPrice)
                                    DD(MatchedActuators).Match = MatchedActuators
                                    ' ER.LowestPrice started at 10000 and is lowered by each row's
                                    ' price.
                                    If ER.LowestPrice > CSng(SelectedEl.IndividualPrice) Then ER.LowestPrice = CSng(SelectedEl.IndividualPrice)
                                    If UserSettings.FailedOnes Or SelectedEl.Passed Then ED.StoreIt()
                                    ' Progress is updated only after the first candidate and only
                                    ' when there is more than one candidate.
                                    If CarNum <> 0 And TempDMD <> 0 Then Waiting.PercentDone.Text = VB6.Format(CarNum / TempDMD, "Percent")
                                    System.Windows.Forms.Application.DoEvents() 'Display it .
                                    Waiting.PercentDone.Refresh()
                                End If
                            Next I  '0 for metric coupler, 1 for reverse parallel 
                        Next CarNum
                    End If
                End If
                'Write the total number of matched actuators
                ED.UpdateTempStorage()
            End If

            ' The candidate list is no longer needed once the rows are in DD and storage. TempDMD
            ' is set to the last DD index.
            ReDim ElSA(0)
            'Now run through reconfiguration and rank.
            TempDMD = MatchedActuators
            ' The Mid statement writes spaces over six characters starting where each marker text
            ' is found, and Trim then removes the outer spaces. This lets the saved pick be
            ' compared with the trimmed DD configuration strings.
            If InStr(ER.LatestAct, "VELMERIX") <> 0 Then Mid(ER.LatestAct, InStr(ER.LatestAct, "VELMERIX"), 6) = "       "
            If InStr(ER.LatestAct, "CMM") <> 0 Then Mid(ER.LatestAct, InStr(ER.LatestAct, "CMM"), 6) = "       "
            ER.LatestAct = Trim(ER.LatestAct)
            ' The search looks for the previously picked configuration among the entries that have
            ' the Passed flag set.
            For CarNum = 0 To MatchedActuators
                DD(CarNum).ConfigString = Trim(DD(CarNum).ConfigString)
                If DD(CarNum).ConfigString = ER.LatestAct And DD(CarNum).Passed Then
                    Exit For
                ElseIf DD(CarNum).Passed Then
                    ActPos = ActPos + 1
                End If
            Next CarNum
            ' If the loop ends without Exit For, CarNum is MatchedActuators + 1 and this block is
            ' skipped, leaving ER.LatestAct unchanged. For example, with a match at row 2 of 0 to
            ' 4, row 2 is fetched.
            If MatchedActuators >= CarNum Then
                If CarNum <= MatchedActuators And DD(CarNum).Passed Then
                    ED.FetchSpecfic(CarNum)
                    ' ER.LatestAct takes SelectedEl.ConfigString after the fetch.
                    ER.LatestAct = SelectedEl.ConfigString
                Else
                    ER.LatestAct = "Not Found"
                End If
            End If

            System.Windows.Forms.Application.DoEvents()
            If UserSettings.Language = "French" Then
                System.Windows.Forms.Application.DoEvents()
            Else
                Waiting.PercentDone.Text = "Loading"
                System.Windows.Forms.Application.DoEvents()
            End If

            ' Enables the form again, which was disabled for the whole sizing run.
            ElMDIForm.Enabled = True

            ' The lookup tables are cut back to one entry each and ED is released. Any later
            ' sizing run must load them again through Electric_Filter.
            ReDim AD(0)
            ReDim SD(0)
            ReDim MDA(0)
            ReDim DMD(0)
            ReDim RD(0)
            ED = Nothing
		Catch ex As Exception
			' The form is enabled here as well, so a failure partway through does not leave the
			' main window locked.
			report_error("Electric.RodlessSizing", "Exception", "Exception: " & ex.ToString)
			ElMDIForm.Enabled = True
		End Try
	End Sub
End Module
