' Writes the current electric sizing session to a sequential text file and then copies that state
' into backup variables. The values come from the ER record, the MD motion array and the module
' counters NumberMotions and NumberSwitches, and they are written in one fixed order. Some lines
' hold one value and others hold a comma-separated group, so a file made here can only be read
' back by taking the lines in the same sequence and with the same item counts. Once the file is
' closed, BER, BMD and BNumberMotions are set from ER, MD and NumberMotions.
Imports Microsoft.VisualBasic.Compatibility

Partial Module Electric
#Region "SAVE AND LAUNCH FILES"

    ''' <summary>
    ''' fname serves as the output path and as part of the main window title; it is only read here,
    ''' even though it is passed ByRef.
    ''' </summary>
    Public Sub SaveElApp(ByRef fname As String)
        Dim counter, F, i As Short
        Try


            ' F stays 0 until FreeFile returns a number, so the Catch block only closes a file
            ' number that was actually obtained.
            F = FreeFile()

            ' OpenMode.Output creates the file, or empties it if it already exists, so nothing
            ' from an earlier save is kept.
            FileOpen(F, fname, OpenMode.Output)
            ' The header line is written first, ahead of all settings, so the file begins with the
            ' product name and version string.
            WriteLine(F, "Electric Sizing " & Common.TOLOSIZE_VERSION)
            With ER
                ' When WriteLine gets several arguments it puts them on one line separated by
                ' commas and quotes any strings, so Units and SortOption share a single line.
                WriteLine(F, Common.UserSettings.Units, Common.UserSettings.SortOption) 'settings saved here
                WriteLine(F, Common.FromWhat)
                WriteLine(F, .Drive)
                WriteLine(F, .GoingUp)
                WriteLine(F, .Incline)
                WriteLine(F, .Tilt)
                WriteLine(F, .ModelType(0), .ModelType(1))
                WriteLine(F, .LatestAct)
                WriteLine(F, .SelSeries(0), .SelSeries(1), .SelSeries(2), .SelSeries(3), .SelSeries(4), .SelSeries(5))
                WriteLine(F, .SpecialDescription)
                WriteLine(F, .SpecialPrice)
                WriteLine(F, .Special)
                WriteLine(F, .Expires)
                WriteLine(F, .FurthestScreen)
                WriteLine(F, .CurrentScreen)
                WriteLine(F, .Bellows)
                WriteLine(F, .CustomPrice)
                WriteLine(F, .CustomMotor_Renamed)
                WriteLine(F, .Stroke)
                WriteLine(F, .Orientation)
                WriteLine(F, .TNuts)
                WriteLine(F, .Cycles)
                WriteLine(F, .Deflection)
                WriteLine(F, .ApplicationDescr)
                WriteLine(F, .Customer)
                WriteLine(F, .Distributor)
                WriteLine(F, .Reference)
                WriteLine(F, .Engineer)
                WriteLine(F, .Configurator)
                WriteLine(F, .TotalPrice)
                WriteLine(F, .NumberOptions)
                WriteLine(F, .MaxVel)
                ' DateCreated is set to the current time on every save, both in ER and in the
                ' file, and BER later gets this new value.
                .DateCreated = Now
                WriteLine(F, .DateCreated)
                WriteLine(F, .Style(0), .Style(1))
                WriteLine(F, .Keypad)
                WriteLine(F, .MotorAlign(0), .MotorAlign(1))
                WriteLine(F, .IncludeMotor)
                WriteLine(F, .MotorType(0), .MotorType(1), .MotorType(2))
                WriteLine(F, .MotorVoltage)
                WriteLine(F, .TorqueMargins(0), .TorqueMargins(1), .TorqueMargins(2))
                WriteLine(F, .InertiaMatch(0, 0), .InertiaMatch(0, 1), .InertiaMatch(1, 0), .InertiaMatch(1, 1))
                WriteLine(F, .AddTNuts)
                WriteLine(F, .DriveChosen)
                WriteLine(F, .Controller)
                WriteLine(F, .TubeSupport)
                WriteLine(F, .FloatMount)
                WriteLine(F, .FootMount)
                WriteLine(F, .MP)
                WriteLine(F, .ShaftExt, .ShaftExtOpt)
                WriteLine(F, .ActuatorSelected)
                WriteLine(F, .CarrierSizing(0), .CarrierSizing(1))
                WriteLine(F, .DefaultDistanceAux)
                WriteLine(F, .AuxCarrierDist)
                WriteLine(F, .MotorMount)
                WriteLine(F, .SensorPack)
                WriteLine(F, .NumberSwitches)
                ' The loop is inclusive, so NumberSwitches acts as an upper index: a value of 2
                ' writes three SD lines (0, 1, 2), and -1 writes none.
                For counter = 0 To .NumberSwitches
                    WriteLine(F, .SD(counter).Lead, .SD(counter).Switches)
                Next
                WriteLine(F, .DualStub)
                WriteLine(F, .Series(0), .Series(1), .Series(2), .Series(3), .Series(4))
                WriteLine(F, .SSC.Axis(0), .SSC.Axis(1), .SSC.Axis(2))
                WriteLine(F, .SSC.BreakOut, .SSC.CableLength, .SSC.HowMany, .SSC.Joystick, .SSC.RS232, .SSC.SIT)
                WriteLine(F, .MSCPIT)
                WriteLine(F, .BackLash)
                WriteLine(F, .SizeBacklash)
                WriteLine(F, .NutChoices(0), .NutChoices(1), .NutChoices(2), .NutChoices(3))
                WriteLine(F, .BearingType)
                WriteLine(F, .Flange(0), .Flange(1))
                WriteLine(F, .Rear)
                WriteLine(F, .Front)
                WriteLine(F, .Bottom)
                WriteLine(F, .RodEnd)
                WriteLine(F, .StopCollar)
                WriteLine(F, .Stainless)
                WriteLine(F, .NoMotorMount)
                WriteLine(F, .PlateMount)
                WriteLine(F, .Extended)
                ' NumberMotions is written before the motion blocks so that the count comes before
                ' them in the file. Each motion writes three lines, then four lines for each load
                ' from 0 to NumberLoads. For example, with NumberMotions = 0 and NumberLoads = 1
                ' the blocks take 3 + 2 × 4 = 11 lines.
                WriteLine(F, NumberMotions)
                For counter = 0 To NumberMotions
                    WriteLine(F, MD(counter).ByTime, MD(counter).Cap, MD(counter).Distance, MD(counter).DistTraveled, MD(counter).DwellTime)
                    WriteLine(F, MD(counter).FinalVel, MD(counter).IsProfile, MD(counter).Limiter, MD(counter).MaxAccel)
                    WriteLine(F, MD(counter).Method, MD(counter).NumberLoads, MD(counter).SelSegs, MD(counter).TotalTime)
                    For i = 0 To MD(counter).NumberLoads
                        WriteLine(F, MD(counter).LFD(i).ActLoad, MD(counter).LFD(i).COG(0), MD(counter).LFD(i).COG(1), MD(counter).LFD(i).COG(2))
                        WriteLine(F, MD(counter).LFD(i).Force(0), MD(counter).LFD(i).Force(1), MD(counter).LFD(i).Force(2))
                        ' This changes the description stored in MD itself, not just what is
                        ' written, so a null description stays an empty string after the save.
                        If MD(counter).LFD(i).Description = vbNullString Then MD(counter).LFD(i).Description = String.Empty
                        WriteLine(F, MD(counter).LFD(i).IsLoad, MD(counter).LFD(i).Description)
                        WriteLine(F, MD(counter).LFD(i).Supported(0), MD(counter).LFD(i).Supported(1), MD(counter).LFD(i).Supported(2), MD(counter).LFD(i).PercentLoad)
                    Next i
                Next counter
                ' Everything from here on comes after the variable-length motion blocks, so a
                ' reader must finish those loops before it reaches the brake and grease values.
                WriteLine(F, .Brake, .Grease)
                WriteLine(F, .Gantry(0), .Gantry(1), .Gantry(2), .Gantry(3), .Gantry(4), .Gantry(5), .TKNut(0), .TKNut(1))
                WriteLine(F, .Custom.BoltCircle, .Custom.BoltHole, .Custom.Mfg, .Custom.Model, .Custom.Outcome, .Custom.PilotDia, .Custom.PilotHeight, .Custom.ShaftDia, .Custom.ShaftLength, .Custom.Coupler, .Custom.EnglishUnits)
                WriteLine(F, .APF, .APFCable, .APFVoltage)
                WriteLine(F, .StepDS)
                WriteLine(F, .StepSI)
                WriteLine(F, .StepXX)
                WriteLine(F, .StepXY)
                WriteLine(F, .StepXJ)
                WriteLine(F, .StepENC)
                WriteLine(F, .StepHUB)
                WriteLine(F, .StepMMI)
                WriteLine(F, .StepBOB1)
                WriteLine(F, .StepBOB2)
                ' These SelSeries and Series entries are written well after the earlier groups, so
                ' index order in the arrays does not match order in the file; position alone
                ' decides what each line holds.
                WriteLine(F, .SelSeries(6), .SelSeries(7), .SelSeries(8), .SelSeries(9))
                WriteLine(F, .Series(5))
                WriteLine(F, .Series(6))
                WriteLine(F, .Series(7))
                WriteLine(F, .AverageSpeedFactor)
                WriteLine(F, .MotorType(3))
                WriteLine(F, .MotorType(4))
                WriteLine(F, .MotorVoltageDC)
                WriteLine(F, ER.ICRCDC1)
                WriteLine(F, ER.ICRCDC5)
                WriteLine(F, ER.ICRCIP)
                WriteLine(F, ER.ICRCPS)
                WriteLine(F, ER.ICRSAB)
                WriteLine(F, ER.ICRIP)
                WriteLine(F, ER.ICRProg)
                WriteLine(F, .ARO)
                WriteLine(F, .IMAMotor)
                WriteLine(F, .IMAEncoder)
                WriteLine(F, .IMABrake)
                WriteLine(F, .CR6)
                WriteLine(F, .ICRCNC0)
                WriteLine(F, .NutChoices(4))
                WriteLine(F, .SelSeries(10), .SelSeries(11))
                WriteLine(F, .TotalMovement)
                WriteLine(F, .ERDCan)
                WriteLine(F, .ERDGD2)
                WriteLine(F, .IEC(0))
                WriteLine(F, .IEC(1))
                WriteLine(F, .IEC(2))
                WriteLine(F, .SelSeries(12))
                WriteLine(F, .SelSeries(13))
                WriteLine(F, .ACSDriveContr)
                WriteLine(F, .ACSMotorCable3m)
                WriteLine(F, .ACSMotorCable5m)
                WriteLine(F, .ACSEncoderCable3m)
                WriteLine(F, .ACSEncoderCable5m)
                WriteLine(F, ER.ACSIOCable3m)
                WriteLine(F, ER.ACSIOCable5m)
                WriteLine(F, .ACSStarterKit)
                WriteLine(F, .SelSeries(14))
            End With
            ' The file is closed before the title and backups are updated, so those steps only run
            ' when every write succeeded without an exception.
            FileClose(F)
            ' Setting F back to 0 stops the Catch block from closing the file a second time if a
            ' later step throws.
            F = 0
            ElMDIForm.Text = "Fenlenex Electric Sizing and Selection" & " - " & fname

            ' The backups are taken only after a complete save, so they show the state that was
            ' last written to disk.
            BER = ER
            ReDim BMD(-1)
            ReDim BMD(0)
            If NumberMotions >= 0 Then ReDim BMD(NumberMotions)
            ' BMD ends up holding whatever VB6.CopyArray returns for MD, and this replaces the
            ' array built by the ReDim statements above it.
            BMD = VB6.CopyArray(MD)
            BNumberMotions = NumberMotions

        Catch ex As Exception
            ' The exception is reported here and not rethrown, so the caller cannot tell the save
            ' failed; in that case the title and backups remain as they were before.
            report_error("Electric.SaveElApp", "Exception", "Exception: " & ex.ToString)
            If F > 0 Then FileClose(F)
        End Try
    End Sub
#End Region
#Region "GENERAL FUNCTIONS"


#End Region
End Module
