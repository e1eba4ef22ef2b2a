' Restores a saved sizing job from a sequential text file into the shared ER record, the motion
' array MD and a few module-level globals, then reopens the job where the user left it. Fields are
' read with Input in one fixed order, so the read order here must match the order the file was
' written in. The version string read first decides which trailing fields exist. For "4." files,
' each later group is read only if the file has not ended, and gets a default otherwise. After
' loading, CurrentScreen picks the screen to open, or for higher values the sizing is re-run and a
' report is shown. The loaded state is then copied into the B-prefixed backups.
Option Strict Off
Option Explicit On
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Partial Module Electric

    Public Sub LoadElApp(ByRef fname As String)
        Dim filNum As Short
        Try
            Dim NewVersion As String = String.Empty
            Dim OldVersion As Single
            Dim i As Short
            Dim space As Short
            Dim ActiveSheet As Object
            Dim RapidResponse As AllReport

            ' FreeFile returns a file number not in use; it is kept in filNum so the Catch block
            ' can close the file if a read fails partway.
            filNum = FreeFile()
            ' InitializeER runs before any field is read, so every value read below overwrites
            ' what it set, and fields a file never reaches keep the value it left.
            InitializeER()
            ' A path that starts with a double quote has its first and last characters removed, so
            ' "job.txt" wrapped in quotes becomes job.txt.
            If Left(fname, 1) = Chr(34) Then fname = Mid(fname, 2, Len(fname) - 2)
            FileOpen(filNum, fname, OpenMode.Input, OpenAccess.Default, OpenShare.Shared)
            ' The version string must be the first field; its contents are tested after the fixed
            ' part of the record to choose which tail layout follows.
            Input(filNum, NewVersion)
            Input(filNum, UserSettings.Units)
            Input(filNum, UserSettings.SortOption)  'This is for the priority they want to put on cost, length, speed
            Input(filNum, FromWhat)
            Input(filNum, ER.Drive)  'drive method
            Input(filNum, ER.GoingUp)
            Input(filNum, ER.Incline)
            Input(filNum, ER.Tilt)
            Input(filNum, ER.ModelType(0))
            Input(filNum, ER.ModelType(1))
            Input(filNum, ER.LatestAct)
            Input(filNum, ER.SelSeries(0))
            Input(filNum, ER.SelSeries(1))
            Input(filNum, ER.SelSeries(2))
            Input(filNum, ER.SelSeries(3))
            Input(filNum, ER.SelSeries(4))
            Input(filNum, ER.SelSeries(5))
            Input(filNum, ER.SpecialDescription)
            Input(filNum, ER.SpecialPrice)
            Input(filNum, ER.Special)
            Input(filNum, ER.Expires)
            Input(filNum, ER.FurthestScreen)
            Input(filNum, ER.CurrentScreen)
            Input(filNum, ER.Bellows)
            Input(filNum, ER.CustomPrice)
            Input(filNum, ER.CustomMotor_Renamed)
            Input(filNum, ER.Stroke)
            Input(filNum, ER.Orientation)
            Input(filNum, ER.TNuts)
            Input(filNum, ER.Cycles)
            Input(filNum, ER.Deflection)
            Input(filNum, ER.ApplicationDescr)
            Input(filNum, ER.Customer)
            Input(filNum, ER.Distributor)
            Input(filNum, ER.Reference)
            Input(filNum, ER.Engineer)
            Input(filNum, ER.Configurator)
            Input(filNum, ER.TotalPrice)
            Input(filNum, ER.NumberOptions)
            Input(filNum, ER.MaxVel)
            Input(filNum, ER.DateCreated)
            Input(filNum, ER.Style(0))
            Input(filNum, ER.Style(1))
            Input(filNum, ER.Keypad)
            Input(filNum, ER.MotorAlign(0))
            Input(filNum, ER.MotorAlign(1))
            Input(filNum, ER.IncludeMotor)
            Input(filNum, ER.MotorType(0))
            Input(filNum, ER.MotorType(1))
            Input(filNum, ER.MotorType(2))
            Input(filNum, ER.MotorVoltage)
            Input(filNum, ER.TorqueMargins(0))
            Input(filNum, ER.TorqueMargins(1))
            Input(filNum, ER.TorqueMargins(2))
            Input(filNum, ER.InertiaMatch(0, 0))
            Input(filNum, ER.InertiaMatch(0, 1))
            Input(filNum, ER.InertiaMatch(1, 0))
            Input(filNum, ER.InertiaMatch(1, 1))
            Input(filNum, ER.AddTNuts)
            Input(filNum, ER.DriveChosen)
            Input(filNum, ER.Controller)
            ' OP.MSC depends on LatestAct, which was read earlier in the file, so this test only
            ' works if it stays after both LatestAct and Controller have been read.
            If ER.Controller = 2 And InStr(ER.LatestAct, "MRS") = 0 Then OP.MSC = True
            Input(filNum, ER.TubeSupport)
            Input(filNum, ER.FloatMount)
            Input(filNum, ER.FootMount)
            Input(filNum, ER.MP)
            Input(filNum, ER.ShaftExt)
            Input(filNum, ER.ShaftExtOpt)
            Input(filNum, ER.ActuatorSelected)
            Input(filNum, ER.CarrierSizing(0))
            Input(filNum, ER.CarrierSizing(1))
            Input(filNum, ER.DefaultDistanceAux)
            Input(filNum, ER.AuxCarrierDist)
            Input(filNum, ER.MotorMount)
            Input(filNum, ER.SensorPack)
            Input(filNum, ER.NumberSwitches)
            ' The loop bound is inclusive, so NumberSwitches = 2 reads three Lead/Switches pairs;
            ' ReDim Preserve grows SD one element at a time and keeps the pairs already read.
            For i = 0 To ER.NumberSwitches
                ReDim Preserve ER.SD(i)
                Input(filNum, ER.SD(i).Lead)
                Input(filNum, ER.SD(i).Switches)
            Next i
            Input(filNum, ER.DualStub)
            Input(filNum, ER.Series(0))
            Input(filNum, ER.Series(1))
            Input(filNum, ER.Series(2))
            Input(filNum, ER.Series(3))
            Input(filNum, ER.Series(4))
            Input(filNum, ER.SSC.Axis(0))
            Input(filNum, ER.SSC.Axis(1))
            Input(filNum, ER.SSC.Axis(2))
            Input(filNum, ER.SSC.BreakOut)
            Input(filNum, ER.SSC.CableLength)
            Input(filNum, ER.SSC.HowMany)
            Input(filNum, ER.SSC.Joystick)
            Input(filNum, ER.SSC.RS232)
            Input(filNum, ER.SSC.SIT)
            Input(filNum, ER.MSCPIT)
            Input(filNum, ER.BackLash)
            Input(filNum, ER.SizeBacklash)
            Input(filNum, ER.NutChoices(0))
            Input(filNum, ER.NutChoices(1))
            Input(filNum, ER.NutChoices(2))
            Input(filNum, ER.NutChoices(3))
            Input(filNum, ER.BearingType)
            Input(filNum, ER.Flange(0))
            Input(filNum, ER.Flange(1))
            Input(filNum, ER.Rear)
            Input(filNum, ER.Front)
            Input(filNum, ER.Bottom)
            Input(filNum, ER.RodEnd)
            Input(filNum, ER.StopCollar)
            Input(filNum, ER.Stainless)
            Input(filNum, ER.NoMotorMount)
            Input(filNum, ER.PlateMount)
            Input(filNum, ER.Extended)
            ' As with the switches, a count of 0 still reads one motion record, and every motion
            ' carries NumberLoads + 1 load records nested inside it.
            Input(filNum, NumberMotions)
            For i = 0 To NumberMotions
                ReDim Preserve MD(i)
                Input(filNum, MD(i).ByTime)
                Input(filNum, MD(i).Cap)
                Input(filNum, MD(i).Distance)
                Input(filNum, MD(i).DistTraveled)
                Input(filNum, MD(i).DwellTime)
                Input(filNum, MD(i).FinalVel)
                Input(filNum, MD(i).IsProfile)
                Input(filNum, MD(i).Limiter)
                Input(filNum, MD(i).MaxAccel)
                Input(filNum, MD(i).Method)
                Input(filNum, MD(i).NumberLoads)
                Input(filNum, MD(i).SelSegs)
                Input(filNum, MD(i).TotalTime)
                For space = 0 To MD(i).NumberLoads
                    ReDim Preserve MD(i).LFD(space)
                    ' Each new load element is initialised before its indexed members COG, Force
                    ' and Supported are read into it.
                    MD(i).LFD(space).Initialize()
                    Input(filNum, MD(i).LFD(space).ActLoad)
                    Input(filNum, MD(i).LFD(space).COG(0))
                    Input(filNum, MD(i).LFD(space).COG(1))
                    Input(filNum, MD(i).LFD(space).COG(2))
                    Input(filNum, MD(i).LFD(space).Force(0))
                    Input(filNum, MD(i).LFD(space).Force(1))
                    Input(filNum, MD(i).LFD(space).Force(2))
                    Input(filNum, MD(i).LFD(space).IsLoad)
                    Input(filNum, MD(i).LFD(space).Description)
                    Input(filNum, MD(i).LFD(space).Supported(0))
                    Input(filNum, MD(i).LFD(space).Supported(1))
                    Input(filNum, MD(i).LFD(space).Supported(2))
                    Input(filNum, MD(i).LFD(space).PercentLoad)
                Next space
            Next i
            ' Brake and Grease close the part of the layout that every accepted version shares;
            ' everything after depends on the version string.
            Input(filNum, ER.Brake)
            Input(filNum, ER.Grease)
            ' "4.3." is excluded because it also contains "3.", so a version such as 4.3.1 is
            ' handled by the 4.x branch instead of this one.
            If NewVersion.Contains("3.") And Not NewVersion.Contains("4.3.") Then
                ' Five characters from the first "3." are parsed, so a version text ending in
                ' 3.025 gives OldVersion 3.025, which reads Gantry and TKNut below but takes the
                ' older branch at the 3.027 test.
                OldVersion = Val(Mid(NewVersion, InStr(NewVersion, "3."), 5))
                ' Only version 3 files have ActuatorSelected lowered by one after it is read; 4.x
                ' files keep the stored value.
                ER.ActuatorSelected -= 1
                If OldVersion < 3.019 Then
                    ' Files before 3.019 hold a single field at this spot; it is read into
                    ' NewVersion only to move past it, since OldVersion already holds the parsed
                    ' version.
                    Input(filNum, NewVersion)
                    If ER.Series(4) Then
                        ' For those older files the TKNut pair is built from NutChoices entries 0
                        ' and 2 when Series(4) is set.
                        ER.TKNut(0) = ER.NutChoices(0)
                        ER.TKNut(1) = ER.NutChoices(2)
                    End If
                Else
                    Input(filNum, ER.Gantry(0))
                    Input(filNum, ER.Gantry(1))
                    Input(filNum, ER.Gantry(2))
                    Input(filNum, ER.Gantry(3))
                    Input(filNum, ER.Gantry(4))
                    Input(filNum, ER.Gantry(5))
                    Input(filNum, ER.TKNut(0))
                    Input(filNum, ER.TKNut(1))
                End If
                If OldVersion < 3.027 Then
                    'Rem This is old fields
                    Input(filNum, NewVersion)
                    ' Forcing screen 50 makes the Select Case below open the sizing screen for
                    ' files that lack the custom motor fields.
                    ER.CurrentScreen = 50
                Else
                    'Rem New custom field
                    Input(filNum, ER.Custom.BoltCircle)
                    Input(filNum, ER.Custom.BoltHole)
                    Input(filNum, ER.Custom.Mfg)
                    Input(filNum, ER.Custom.Model)
                    Input(filNum, ER.Custom.Outcome)
                    Input(filNum, ER.Custom.PilotDia)
                    Input(filNum, ER.Custom.PilotHeight)
                    Input(filNum, ER.Custom.ShaftDia)
                    Input(filNum, ER.Custom.ShaftLength)
                    Input(filNum, ER.Custom.Coupler)
                    Input(filNum, ER.Custom.EnglishUnits)
                End If
                ' The three APF fields exist only from 3.028 on; older files end before them.
                If OldVersion >= 3.028 Then
                    Input(filNum, ER.APF)
                    Input(filNum, ER.APFCable)
                    Input(filNum, ER.APFVoltage)
                End If
            ElseIf NewVersion.Contains("4.") Then
                Dim X As String
                ' X takes four characters from the first "4.", so a version of 4.12 gives X =
                ' "4.12", and the test below then keeps the first three, "4.1", giving OldVersion
                ' 4.1.
                X = Mid(NewVersion, InStr(NewVersion, "4."), 4)
                If InStr(2, X, ".") Then
                    OldVersion = Val(Mid(X, 1, 3))
                Else
                    OldVersion = Val(X)
                End If
                ' The 3.9 tests in this branch choose between the same older and newer field
                ' layouts that the 3.x branch chooses with its own thresholds.
                If OldVersion < 3.9 Then
                    Input(filNum, NewVersion)
                    If ER.Series(4) Then
                        ER.TKNut(0) = ER.NutChoices(0)
                        ER.TKNut(1) = ER.NutChoices(2)
                    End If
                Else
                    Input(filNum, ER.Gantry(0))
                    Input(filNum, ER.Gantry(1))
                    Input(filNum, ER.Gantry(2))
                    Input(filNum, ER.Gantry(3))
                    Input(filNum, ER.Gantry(4))
                    Input(filNum, ER.Gantry(5))
                    Input(filNum, ER.TKNut(0))
                    Input(filNum, ER.TKNut(1))
                End If
                If OldVersion < 3.9 Then
                    'Rem This is old fields
                    Input(filNum, NewVersion)
                    ER.CurrentScreen = 50
                Else
                    'Rem New custom field
                    Input(filNum, ER.Custom.BoltCircle)
                    Input(filNum, ER.Custom.BoltHole)
                    Input(filNum, ER.Custom.Mfg)
                    Input(filNum, ER.Custom.Model)
                    Input(filNum, ER.Custom.Outcome)
                    Input(filNum, ER.Custom.PilotDia)
                    Input(filNum, ER.Custom.PilotHeight)
                    Input(filNum, ER.Custom.ShaftDia)
                    Input(filNum, ER.Custom.ShaftLength)
                    Input(filNum, ER.Custom.Coupler)
                    Input(filNum, ER.Custom.EnglishUnits)
                End If
                If OldVersion >= 3.9 Then
                    Input(filNum, ER.APF)
                    Input(filNum, ER.APFCable)
                    Input(filNum, ER.APFVoltage)
                End If
                ' From here on, every group is read only while the file has data left, and
                ' defaulted when it does not, so files that end after any group still load. A new
                ' field has to be appended at the end with its own EOF check to keep that working.
                If Not EOF(filNum) Then
                    Input(filNum, ER.StepDS)
                    Input(filNum, ER.StepSI)
                    Input(filNum, ER.StepXX)
                    Input(filNum, ER.StepXY)
                    Input(filNum, ER.StepXJ)
                    Input(filNum, ER.StepENC)
                    Input(filNum, ER.StepHUB)
                    Input(filNum, ER.StepMMI)
                    Input(filNum, ER.StepBOB1)
                    Input(filNum, ER.StepBOB2)
                Else
                    ER.StepDS = False
                    ER.StepSI = False
                    ER.StepXX = False
                    ER.StepXY = False
                    ER.StepXJ = False
                    ER.StepENC = False
                    ER.StepHUB = False
                    ER.StepMMI = False
                    ER.StepBOB1 = False
                    ER.StepBOB2 = False
                End If
                If Not EOF(filNum) Then
                    Input(filNum, ER.SelSeries(6))
                    Input(filNum, ER.SelSeries(7))
                    Input(filNum, ER.SelSeries(8))
                    Input(filNum, ER.SelSeries(9))
                    Input(filNum, ER.Series(5))
                Else
                    ER.SelSeries(6) = False
                    ER.SelSeries(7) = False
                    ER.SelSeries(8) = False
                    ER.SelSeries(9) = False
                    ER.Series(5) = False
                End If
                If Not EOF(filNum) Then Input(filNum, ER.Series(6)) Else ER.Series(6) = False
                If Not EOF(filNum) Then Input(filNum, ER.Series(7)) Else ER.Series(7) = False
                ' AverageSpeedFactor defaults to zero when the file ends before it.
                If Not EOF(filNum) Then Input(filNum, ER.AverageSpeedFactor) Else ER.AverageSpeedFactor = 0.0#
                If Not EOF(filNum) Then
                    Input(filNum, ER.MotorType(3))  '=0
                    Input(filNum, ER.MotorType(4))   '=0
                Else
                    ' Assigning Nothing to these fields gives them their type's default value.
                    ER.MotorType(3) = Nothing
                    ER.MotorType(4) = Nothing
                End If
                If Not EOF(filNum) Then Input(filNum, ER.MotorVoltageDC) Else ER.MotorVoltageDC = Nothing '=0
                If Not EOF(filNum) Then
                    Input(filNum, ER.ICRCDC1)
                    Input(filNum, ER.ICRCDC5)
                    Input(filNum, ER.ICRCIP)
                    Input(filNum, ER.ICRCPS)
                    Input(filNum, ER.ICRSAB)
                    Input(filNum, ER.ICRIP)
                    Input(filNum, ER.ICRProg)
                Else
                    ER.ICRCDC1 = Nothing
                    ER.ICRCDC5 = Nothing
                    ER.ICRCIP = Nothing
                    ER.ICRCPS = Nothing
                    ER.ICRSAB = Nothing
                    ER.ICRIP = Nothing
                    ER.ICRProg = Nothing
                End If
                If Not EOF(filNum) Then
                    Input(filNum, ER.ARO)
                    Input(filNum, ER.IMAMotor)
                    Input(filNum, ER.IMAEncoder)
                    Input(filNum, ER.IMABrake)
                    Input(filNum, ER.CR6)
                Else
                    ' In this group the flags default to False and the two IMA selections default
                    ' to 0.
                    ER.ARO = False
                    ER.IMAMotor = 0
                    ER.IMAEncoder = 0
                    ER.IMABrake = False
                    ER.CR6 = False
                End If
                If Not EOF(filNum) Then
                    Input(filNum, ER.ICRCNC0)
                Else
                    ER.ICRCNC0 = False
                End If
                If Not EOF(filNum) Then
                    Input(filNum, ER.NutChoices(4))
                Else
                    ER.NutChoices(4) = 0
                End If
                If Not EOF(filNum) Then
                    Input(filNum, ER.SelSeries(10))
                    Input(filNum, ER.SelSeries(11))
                Else
                    ER.SelSeries(10) = 0
                    ER.SelSeries(11) = 0
                End If
                ' Each of these single fields is guarded on its own, so a file may stop after any
                ' one of them.
                If Not EOF(filNum) Then Input(filNum, ER.TotalMovement) Else ER.TotalMovement = Nothing
                If Not EOF(filNum) Then Input(filNum, ER.ERDCan) Else ER.ERDCan = False
                If Not EOF(filNum) Then Input(filNum, ER.ERDGD2) Else ER.ERDGD2 = False
                If Not EOF(filNum) Then
                    Input(filNum, ER.IEC(0))
                    Input(filNum, ER.IEC(1))
                    Input(filNum, ER.IEC(2))
                Else
                    ER.IEC(0) = False
                    ER.IEC(1) = False
                    ER.IEC(2) = False
                End If
                If Not EOF(filNum) Then
                    Input(filNum, ER.SelSeries(12))
                    Input(filNum, ER.SelSeries(13))
                Else
                    ER.SelSeries(12) = Nothing
                    ER.SelSeries(13) = Nothing
                End If
                If Not EOF(filNum) Then
                    Input(filNum, ER.ACSDriveContr)
                    Input(filNum, ER.ACSMotorCable3m)
                    Input(filNum, ER.ACSMotorCable5m)
                    Input(filNum, ER.ACSEncoderCable3m)
                    Input(filNum, ER.ACSEncoderCable5m)
                    Input(filNum, ER.ACSIOCable3m)
                    Input(filNum, ER.ACSIOCable5m)
                    Input(filNum, ER.ACSStarterKit)
                Else
                    ER.ACSDriveContr = False
                    ER.ACSMotorCable3m = False
                    ER.ACSMotorCable5m = False
                    ER.ACSEncoderCable3m = False
                    ER.ACSEncoderCable5m = False
                    ER.ACSIOCable3m = False
                    ER.ACSIOCable5m = False
                    ER.ACSStarterKit = False
                End If
                If Not EOF(filNum) Then
                    Input(filNum, ER.SelSeries(14))
                Else
                    ER.SelSeries(14) = Nothing
                End If
            Else
                ' A version string with neither marker closes the file and returns at once,
                ' without defining units, opening a screen or updating the backups, leaving ER and
                ' MD holding what was read so far.
                FileClose(filNum)
                Exit Sub
            End If
            FileClose(filNum)
            ' Clearing filNum after the close stops the Catch block from closing the same number a
            ' second time.
            filNum = 0
            ' DefineUnits runs after the whole record is loaded, since UserSettings.Units was read
            ' from the file near the start.
            DefineUnits()
            ' The window title shows the path of the loaded file, with any surrounding quotes
            ' already removed.
            ElMDIForm.Text = "Fenlenex Electric Sizing and Selection - " & fname
            ' When the configurator string contains that code, a job saved past the sizing screen
            ' is sent back to screen 50, and the notice below tells the user about the conversion.
            If ER.CurrentScreen > 50 And InStr(ER.Configurator, "B3B") Then ER.CurrentScreen = 50
            If InStr(ER.Configurator, "B3B") Then
                MsgBox("B3B belt actuator has been replaced with B3W belt actuator(greater performance)," & Chr(13) & Chr(10) & "Converting sizing to B3W")
            End If
            ' Screens 10 to 50 reopen the matching menu screen, and from 30 upward MotionData runs
            ' first. Any other value, such as the 200 set further down, re-runs the sizing and
            ' shows the report straight away.
            Select Case ER.CurrentScreen
                Case 10
                    ElMDIForm.mnuOrientation_Click(Nothing, New System.EventArgs())
                Case 20
                    ElMDIForm.mnuProfile_Click(Nothing, New System.EventArgs())
                Case 30
                    MotionData()
                    ElMDIForm.mnuOptions_Click(Nothing, New System.EventArgs())
                Case 40
                    MotionData()
                    ElMDIForm.mnuMotors_Click(Nothing, New System.EventArgs())
                Case 50
                    MotionData()
                    ElMDIForm.mnuSizing_Click(Nothing, New System.EventArgs())
                Case Else
                    MotionData()
                    ' FromWhat read from the file picks the sizing routine: 0 for rodless and 1
                    ' for rod. Any other value runs neither routine.
                    If FromWhat = 0 Then
                        RodlessSizing()
                    ElseIf FromWhat = 1 Then
                        RodSizing()
                    End If
                    ' LatestAct takes the configurator string the sizing left in ER.Configurator;
                    ' "Not Found" sends the user to the sizing screen in place of the report.
                    ER.LatestAct = ER.Configurator
                    If ER.LatestAct = "Not Found" Then ' could not find actuator
                        ElMDIForm.mnuSizing_Click(Nothing, New System.EventArgs())
                    Else
                        ' DoEvents before and after showing the Waiting form lets it paint before
                        ' the longer work begins.
                        Application.DoEvents()
                        Waiting.Show()
                        Application.DoEvents()
                        ' ActiveSheet is declared as Object and Option Strict is off, so
                        ' RemoteUnload is called late-bound on whichever MDI child is active at
                        ' that moment.
                        ActiveSheet = ElMDIForm.ActiveMdiChild
                        ActiveSheet.RemoteUnload()
                        ER.CurrentScreen = 200
                        ' The lowest price is kept in ComparePrice before the matched prices are
                        ' rewritten below.
                        ER.ComparePrice = ER.LowestPrice
                        If Not forInternalUseOnly Then
                            For i = 0 To MatchedActuators
                                ' Each matched price becomes a percentage above the lowest, so
                                ' Price 120 with LowestPrice 100 gives 20 and the cheapest gives
                                ' 0. The bound is inclusive, and the step is skipped when
                                ' forInternalUseOnly is set.
                                DD(i).Price = (DD(i).Price / ER.LowestPrice) * 100 - 100
                            Next i
                        End If
                        RapidResponse = New AllReport()
                        RapidResponse.Show()
                    End If
            End Select
            ' The job as opened and shown (the report fills in its defaults) is also kept in the
            ' B-prefixed variables, together with the motion count.
            BER = ER
            ' BMD is sized to the motion count and then replaced by the copy of MD, so it ends up
            ' with the same bounds as MD.
            ReDim BMD(NumberMotions)
            BMD = VB6.CopyArray(MD)
            BNumberMotions = NumberMotions
            ' UpdateMenus runs after the backups are taken, so it sees the loaded job and its
            ' copies.
            ElMDIForm.UpdateMenus()
            Waiting.Dispose()
            Waiting.Close()
        Catch ex As Exception
            ' Any failure, including a read past the end of the fixed part of a short file, is
            ' reported under this routine's name and ends the load with whatever fields were
            ' already read.
            report_error("Electric.LoadElApp", "Exception", "Exception: " & ex.ToString)
            ' filNum is above zero only while the file is still open, because FreeFile numbers
            ' start at 1 and the normal path clears it after closing.
            If filNum > 0 Then FileClose(filNum)
            Waiting.Dispose()
            Waiting.Close()
        End Try
    End Sub

End Module
