''' <summary>
''' Declares the shared state for electric actuator sizing: module-level table arrays of catalogue
''' rows with their Short counts, the current record ER and its second copy BER, and the structures
''' that hold sized results. Every type here is a Structure, so it is a value type, but its array
''' fields are reference types. VBFixedArray only fixes the length used by VB file I/O and does not
''' allocate anything. Each array field therefore stays Nothing until the structure's Initialize
''' ReDims it, and Initialize must run on a value before any of those arrays is indexed. The counts
''' are separate variables, not taken from the arrays' lengths.
''' </summary>
Module ElectricStructures
    ''' <summary>
    ''' VB.NET applies the trailing As clause to every name in the list, so all ten counts are Short
    ''' and top out at 32767.
    ''' </summary>
    Public NoBKD, NoRAD, NoBD, NoAD, NoSD, NoMDA, NoDMD, NoRD, NoPRD, NoCD As Short
    'Dimension Tables
    Public BKD() As BrakeData
    Public RAD() As RodData
    Public BD() As BearingData
    Public AD() As ActuatorData
    Public SD() As ScrewNutData
    Public MDA() As MotorData
    'new motor reduction structure & skeleton
    Public DMD() As DriveMotorData
    Public RD() As ReductionData
    Public PRD() As PriceData
    Public CONTD() As ContData
    Public DD() As DisplayData
    ''' <summary>
    ''' CD is a single SegmentData value, not an array; its six arrays have no Initialize and must
    ''' each be ReDimmed before use.
    ''' </summary>
    Public CD As SegmentData
    ''' <summary>
    ''' Both are ElectricRecord values. Assigning BER = ER copies every scalar field, but the two
    ''' records then share the same array objects, so changing ER.SelSeries(0) also changes
    ''' BER.SelSeries(0) until one record's arrays are re-allocated.
    ''' </summary>
    Public ER, BER As ElectricRecord
    ''' <summary>
    ''' GD.BeltEquation stays Nothing until GD.Initialize() runs.
    ''' </summary>
    Public GD As GraphData

    ''' <summary>
    ''' Fields declared with Dim in a Structure are Public. A structure with no array fields, like
    ''' this one, is usable as soon as it is declared, with numbers at 0 and Strings at Nothing.
    ''' </summary>
    Public Structure BrakeData
        Dim Nema As Short
        Dim ShaftDia As Single
        Dim HoldingTorque As Single
        Dim Weight As Single
        Dim Inertia As Single
    End Structure
    Public Structure RodData
        Dim Actuator As String
        Dim Family As String
        Dim Series As Short
        Dim Metric As String
        Dim FootMount As Short
        Dim MountingPlates As Short
        Dim FrontFlange As Short
        Dim BackFlange As Short
        Dim Trunnion As Short
        Dim FrontTrunnion As Short
        Dim SideMount As Short
        Dim EyeMount As Short
        Dim ClevisMount As Short
        Dim ExtThread As Short
        Dim Spherical As Short
        Dim ClevisEnd As Short
        Dim AlignCouple As Short
        Dim GearHeads As Short
        Dim LoadFactor As Single
        Dim WgtperIn As Single
        Dim BaseWgt As Single
        Dim Ix As Single
        Dim MaxStroke As Single
        Dim DLLMIAcme As Single
        Dim DLLMIBall As Single
        Dim DLRPAcme As Single
        Dim DLRPBall As Single
        ''' <summary>
        ''' Bounds 0 to 11 give 12 entries, the same as ActuatorData.Frames, ElSizedActuators.Frames
        ''' and ElSizedRod.Frames, so an element-by-element copy between them fits exactly.
        ''' </summary>
        <VBFixedArray(11)> Dim Frame() As String
        Dim RodExt As Short
        Dim PlateThick As Single
        Dim PlateHeight As Single
        Dim PlateWidth As Single
        Dim DLBearing As Single
        Dim StopCollars As Short
        Dim RodSpacing As Single
        Dim BearingSpacing As Single
        Dim DLRod As Single
        Dim Friction As Single
        Dim SideLoad As Single
        <VBFixedArray(1)> Dim ThrustRod() As Single
        Dim MinStroke As Single
        Dim WeightAdderBrake As Single
        Dim WeightAdderFeedback As Single

        ''' <summary>
        ''' ReDim without Preserve allocates fresh arrays, so calling this on a filled row resets
        ''' all 12 Frame entries to Nothing and both ThrustRod entries to 0; the scalar fields are
        ''' untouched.
        ''' </summary>
        Sub Initialize()
            ReDim Frame(11)
            ReDim ThrustRod(1)
        End Sub
    End Structure
    ''' <summary>
    ''' Within this module SSCController appears only as ElectricRecord.SSC, and its Axis array is
    ''' allocated by the SSC.Initialize call inside ElectricRecord.Initialize.
    ''' </summary>
    Public Structure SSCController
        Dim HowMany As Short
        ''' <summary>
        ''' Three entries, indices 0 to 2.
        ''' </summary>
        <VBFixedArray(2)> Dim Axis() As Short
        Dim BreakOut As Short
        Dim SIT As Short
        Dim Joystick As Short
        Dim CableLength As Short
        Dim RS232 As Short

        Sub Initialize()
            ReDim Axis(2)
        End Sub
    End Structure
    Public Structure BearingData
        Dim Actuator As String
        Dim Bearing As String
        Dim ShaftDia As Single
        Dim PlateWeight As Single
        Dim Area As Single
        Dim Rating As Single
        Dim Description As String
        Dim Breakaway As Single
    End Structure
    ''' <summary>
    ''' These arrays carry no VBFixedArray bound and the structure has no Initialize, so each must
    ''' be ReDimmed to the size needed before it is indexed. Growing one later with ReDim Preserve
    ''' keeps existing values; a plain ReDim clears them.
    ''' </summary>
    Public Structure SegmentData
        Dim InertiaSegs() As Single
        Dim TorqueSegs() As Single
        Dim Margins() As Single
        Dim Thrust() As Single
        Dim ThrustSegs() As Single
        Dim SpeedSegs() As Single
    End Structure
    ''' <summary>
    ''' The String fields start as Nothing, so calling an instance method such as .Trim() on a field
    ''' of an unfilled row throws NullReferenceException.
    ''' </summary>
    Public Structure ContData
        Dim ActuatorCombo As String
        Dim Actuator As String
        Dim Screw As String
        Dim FirstContSlope As Single
        Dim FirstContInt As Single
        Dim FirstContBreak As Single
        Dim SecondContSlope As Single
        Dim SecondContInt As Single
        Dim Numerator As Single
        Dim SecondContBreak As Single
    End Structure
    Public Structure ActuatorData
        Dim Actuator As String
        Dim Family As String 'guide rail family
        Dim Series As Short
        Dim Metric As String
        'sets of mounts, supports, and position sensors offered on this one actuator
        Dim FootMounts As Short
        Dim TubeSupports As Short
        Dim FloatMounts As Short
        Dim MountingPlates As Short
        Dim AuxCarrier As Short
        Dim ProxSensor As Short
        Dim Reed As Short
        Dim Triac As Short
        Dim Hall As Short
        'initial tolerance set coefficients to determind dynamic load
        Dim LoadFactor As Single
        'limiting moments
        Dim Mx As Single
        Dim My_Renamed As Single
        Dim Mz As Single
        'limiting forces
        Dim Fz As Single
        Dim Fy As Single
        'speed and positioning
        Dim LengthCarrier As Single
        'structural components of the actuator
        Dim WtPerInch As Single
        Dim BaseWeight As Single
        Dim CarrierWeight As Single
        Dim Ix As Single
        Dim CrossArea As Single
        Dim AuxCarrierDistance As Single
        Dim DeadLength As Single
        'initial values: set before robustness sizing occurs
        'differrent values based on screw/belt type
        <VBFixedArray(2)> Dim Friction() As Single  'done in first sizing section of code
        'RS-7 RODS SPECIFIC INFORMATION
        Dim Preload As Single
        'RS-3 ACTUATOR INFORMATION
        Dim MaxStroke As Single
        Dim TNuts As Single
        Dim AuxCarrierMultiplier As Single
        ''' <summary>
        ''' Twelve entries, indices 0 to 11.
        ''' </summary>
        <VBFixedArray(11)> Dim Frames() As String
        Dim Movement As String

        Dim SecMaxStroke As Single
        Dim AuxCarrierFz As Single
        Dim AuxCarrierFy As Single
        Dim AuxCarrierYInt As Single

        ''' <summary>
        ''' Only Friction and Frames are reallocated, so other fields keep their values. Calling
        ''' this again on a loaded row zeroes Friction and sets every Frames entry back to Nothing.
        ''' </summary>
        Sub Initialize()
            ReDim Friction(2)
            ReDim Frames(11)
        End Sub
    End Structure
    ''' <summary>
    ''' Each of the four voltage arrays holds 12 Singles, indices 0 to 11. All four are allocated
    ''' together by Initialize, so none can be indexed before that call.
    ''' </summary>
    Public Structure DriveMotorData
        Dim DriveCombo As String
        Dim Motor As String
        Dim Drive As String
        <VBFixedArray(11)> Dim Volt115() As Single
        <VBFixedArray(11)> Dim Volt230Single() As Single
        <VBFixedArray(11)> Dim Volt230Three() As Single
        <VBFixedArray(11)> Dim Volt460() As Single

        Sub Initialize()
            ReDim Volt115(11)
            ReDim Volt230Single(11)
            ReDim Volt230Three(11)
            ReDim Volt460(11)
        End Sub
    End Structure
    Public Structure ScrewNutData
        Dim Actuator As String
        Dim Option_Renamed As String
        Dim Thrust As Single
        Dim Speed As Single
        Dim BackLash As Single
        Dim Type As String
        Dim EndShaft As Single
        Dim Pitch As Single
        Dim Description As String
        Dim InertiaperInch As Single
        Dim Effeciency As Single
        Dim Diameter As Single
        Dim WtPerInch As Single
        ''' <summary>
        ''' Four entries, indices 0 to 3, the same bounds as GraphData.BeltEquation.
        ''' </summary>
        <VBFixedArray(3)> Dim BeltThrust() As Single
        ''' <summary>
        ''' Three entries, indices 0 to 2.
        ''' </summary>
        <VBFixedArray(2)> Dim Preload() As Single
        Dim MaxStroke As Single
        Dim BeltPretension As Single
        Dim MaxAccel As Single
        ''' <summary>
        ''' A Boolean field starts as False in a default row.
        ''' </summary>
        Dim ContCalc As Boolean

        ''' <summary>
        ''' Must run on each row before BeltThrust or Preload is indexed. Re-running it zeroes both
        ''' arrays.
        ''' </summary>
        Public Sub Initialize()
            ReDim BeltThrust(3)
            ReDim Preload(2)
        End Sub
    End Structure
    Public Structure ReductionData
        Dim Option_Renamed As String
        Dim Families As String
        Dim Series As Short
        Dim InputShaft As Single
        Dim Mount As String
        Dim Reduction As Single
        Dim Effeciency As Single
        Dim Weight As Single
        Dim Inertia As Single
        Dim MaxSpeed As Single
    End Structure
    Structure MotorData
        Dim Motor As String
        Dim Inertia As Single
        Dim ContTorque As Single
        Dim PeakTorque As Single
        Dim MaxSpeed As Single
        Dim Weight As Single
        Dim ShaftDiameter As Single
        Dim Encoder As String
        Dim Nema As Short
        Dim MotorType As String
    End Structure
    ''' <summary>
    ''' Price is Single, while ElSizedActuators.IndividualPrice and ElSizedRod.IndividualPrice are
    ''' Decimal, so moving a price between them goes through a type conversion.
    ''' </summary>
    Public Structure PriceData
        Dim Actuator As String
        Dim Option_Renamed As String
        Dim Price As Single
        Dim Description As String
    End Structure
    ''' <summary>
    ''' Holds the selections, flags and results kept in ER and BER. Its 15 VBFixedArray fields and
    ''' the nested SSC.Axis are allocated only by Initialize. CBD and SD have no declared length and
    ''' Initialize leaves them Nothing.
    ''' </summary>
    Public Structure ElectricRecord
        Dim DisplayItems As Short
        Dim ShaftExt As Single
        Dim ShaftExtOpt As Short
        Dim Drive As Short
        Dim WorstLoading As Short
        Dim Incline As Single
        Dim Tilt As Single
        <VBFixedArray(1)> Dim ModelType() As Short
        Dim LatestAct As String
        ''' <summary>
        ''' Sixteen entries, indices 0 to 15.
        ''' </summary>
        <VBFixedArray(15)> Dim SelSeries() As Short
        Dim SpecialDescription As String
        Dim SpecialPrice As Single
        Dim Special As Short
        Dim Expires As Date
        Dim FurthestScreen As Short
        Dim CurrentScreen As Short
        Dim Grease As Short
        Dim CustomPrice As String
        Dim Stroke As Single
        Dim AdvanceSizing As Boolean
        Dim Orientation As Short
        Dim TNuts As Short
        Dim Cycles As Single
        Dim Deflection As Single
        Dim ApplicationDescr As String
        Dim Customer As String
        Dim Distributor As String
        Dim Reference As String
        Dim Engineer As String
        Dim Configurator As String
        Dim TotalPrice As Single
        Dim NumberOptions As Short
        ''' <summary>
        ''' CBD is left Nothing by Initialize and must be ReDimmed before entries are stored.
        ''' Nothing in this structure binds its length to NumberOptions.
        ''' </summary>
        Dim CBD() As ConfigBreakDown
        Dim DateCreated As Date
        <VBFixedArray(1)> Dim Style() As Short
        Dim Keypad As Short
        <VBFixedArray(1)> Dim MotorAlign() As Short
        Dim IncludeMotor As Boolean
        <VBFixedArray(5)> Dim MotorType() As Short
        Dim MotorVoltage As Short
        Dim MotorVoltageDC As Short
        ''' <summary>
        ''' Five entries, indices 0 to 4, while TorqueMargin in the sized-result structures has
        ''' three.
        ''' </summary>
        <VBFixedArray(4)> Dim TorqueMargins() As Single
        ''' <summary>
        ''' This array is two-dimensional, 2 by 2, with both indices running 0 to 1. The
        ''' sized-result structures use a one-dimensional four-entry InertiaMatch, so values move
        ''' between them one element at a time.
        ''' </summary>
        <VBFixedArray(1, 1)> Dim InertiaMatch(,) As Single
        Dim AddTNuts As Short
        Dim DriveChosen As Short
        Dim Controller As Short
        Dim TubeSupport As Short
        Dim FloatMount As Short
        Dim FootMount As Short
        Dim MP As Short
        Dim ActuatorSelected As Short
        <VBFixedArray(3)> Dim CarrierSizing() As Short
        Dim DefaultDistanceAux As Boolean
        Dim AuxCarrierDist As Single
        Dim DefaultDistanceDual180 As Boolean
        Dim Dual180Distance As Single
        <VBFixedArray(1)> Dim Proximities() As Short
        Dim MotorMount As Short
        ''' <summary>
        ''' Inside ElectricRecord, SD names this SwitchData array, which hides the module-level
        ''' ScrewNutData table SD. From outside, ER.SD and SD are unrelated arrays. Like CBD, it is
        ''' left Nothing by Initialize.
        ''' </summary>
        Dim SD() As SwitchData
        Dim NumberSwitches As Short
        Dim DualStub As Short
        <VBFixedArray(7)> Dim Series() As Short
        ''' <summary>
        ''' SSC is held by value inside the record, so SSC.Initialize() called from Initialize
        ''' allocates ER.SSC.Axis in place.
        ''' </summary>
        Dim SSC As SSCController
        Dim MSCPIT As Short
        Dim BackLash As Single
        Dim SizeBacklash As Boolean
        <VBFixedArray(4)> Dim NutChoices() As Short
        Dim LowestPrice As Single
        Dim BearingType As Short
        Dim GoingUp As Short
        <VBFixedArray(1)> Dim Flange() As Short
        Dim Rear As Short
        Dim Front As Short
        Dim Bottom As Short
        Dim RodEnd As Short
        Dim StopCollar As Short
        Dim Stainless As Short
        Dim NoMotorMount As Short
        Dim PlateMount As Short
        Dim Extended As Short
        Dim StrokeUsed As Single
        'All derating characteristics used
        Dim MaxVel As Single
        Dim Bellows As Single
        Dim CustomMotor_Renamed As String
        Dim SensorPack As Short
        Dim Brake As Short
        <VBFixedArray(6)> Dim Gantry() As Single
        <VBFixedArray(1)> Dim TKNut() As Short
        Dim ComparePrice As Single
        ''' <summary>
        ''' CustomMotor has no array fields, so this nested value needs no initialization step.
        ''' </summary>
        Dim Custom As CustomMotor
        Dim APF As Short
        Dim APFCable As Short
        Dim APFVoltage As Short
        Dim RodRodless As String

        'sizing for elecromech project
        Dim StepDS As Boolean
        Dim StepSI As Boolean
        Dim StepXX As Boolean
        Dim StepXY As Boolean
        Dim StepXJ As Boolean
        Dim StepENC As Boolean
        Dim StepHUB As Boolean
        Dim StepMMI As Boolean
        Dim StepBOB1 As Boolean
        Dim StepBOB2 As Boolean
        Dim AverageSpeedFactor As Double

        'Add flags necessary to inform the user to contact to get a quote on a REV-1S
        Dim ICRCPS As Boolean   '   Smart System Controller (CR3C ,CR6C or CR6IC)/iC Cable PS
        Dim ICRCIP As Boolean   '   Smart System Controller       /iC Cable   Increased Power (CR3C ,CR6C or CR6IC)
        Dim ICRCDC1 As Boolean  '   Smart System Controller       /iC Cable DC Power Inpur 24VDC (CR3C ,CR6C or CR6IC)
        Dim ICRCDC5 As Boolean  '   Smart System Controller       /iC Cable DC Power Input 48VDC (CR3C ,CR6C or CR6IC)
        Dim ICRCNC0 As Boolean  '   Smart System Controller /iC Cable CanOpen Interface (CR3C ,CR6C or CR6IC)
        Dim ICRSAB As Boolean   '   Smart System Controller Accessory Bundle (CR3C, CR6C or CR6IC)
        Dim ICRIP As Boolean    '   Smart System Controller Increased Power (CR3C, CR6C or CR6IC)
        Dim ICRProg As Boolean  '   Smart System Controller Programing (CR3C, CR6C or CR6IC)
        Dim ARO As Boolean      '   Auxiliary Relay Option (AR1S)
        Dim IMAMotor As Integer      ' Motor info IMA
        Dim IMAEncoder As Integer    '  Encoder info IMA
        Dim IMABrake As Boolean    'Brake info IMA
        Dim CR6 As Boolean  'CR6 Controller
        Dim TotalMovement As Single  'needed because now we can select whether to configure for full or for secondary movement
        Dim ERDCan As Boolean   'ERD Can
        Dim ERDGD2 As Boolean   'ERD GD2

        'ACS Drive SMI20 selections...size of 4 for (600v),(480v),(230v)
        <VBFixedArray(3)> Dim IEC() As Boolean   'what voltage motors the user can choose from
        Dim ACSDriveContr As Boolean
        Dim ACSMotorCable3m As Boolean
        Dim ACSMotorCable5m As Boolean
        Dim ACSEncoderCable3m As Boolean
        Dim ACSEncoderCable5m As Boolean
        Dim ACSIOCable3m As Boolean
        Dim ACSIOCable5m As Boolean
        Dim ACSStarterKit As Boolean

        ''' <summary>
        ''' Uses ReDim, not ReDim Preserve, so a second call discards everything stored in these 15
        ''' arrays and in SSC.Axis. Scalar fields, CBD and SD keep their contents. BER needs its own
        ''' call if it should hold arrays separate from ER's.
        ''' </summary>
        Sub Initialize()
            ReDim ModelType(1)
            ReDim SelSeries(15)
            ReDim Style(1)
            ReDim MotorAlign(1)
            ReDim MotorType(5)
            ReDim TorqueMargins(4)
            ReDim InertiaMatch(1, 1)
            ReDim CarrierSizing(3)
            ReDim Proximities(1)
            ReDim Series(7)
            ' SSC is a field of this same value, so the call updates the record's own copy rather
            ' than a temporary one.
            SSC.Initialize()
            ReDim NutChoices(4)
            ReDim Flange(1)
            ReDim Gantry(6)
            ReDim TKNut(1)
            ReDim IEC(3)
        End Sub
    End Structure
    ''' <summary>
    ''' This result structure holds names, computed values and failure message strings, and all of
    ''' its 13 VBFixedArray fields are allocated by Initialize.
    ''' </summary>
    Public Structure ElSizedActuators
        Dim RedUsed As Single
        Dim Movement As String
        Dim Family As String  'actuator guide rail family to be used for price files
        Dim AddedStroke As Single
        Dim TotalWeight As Single
        Dim CarrierWeight As Single
        Dim DistanceBetween As Single
        Dim DriveChosen As String
        Dim MotorChosen As String
        ''' <summary>
        ''' IndividualPrice is Decimal, unlike the Single prices in PriceData and ElectricRecord.
        ''' </summary>
        Dim IndividualPrice As Decimal
        Dim ConfigString As String
        Dim Actuator As String
        Dim Carrier As Short
        Dim Reduction As String
        Dim Passed As Boolean
        Dim StrokeLength As String
        Dim Wtperin As Single
        Dim Ix As Single
        <VBFixedArray(2)> Dim FrCoef() As Single
        Dim Preload As Single
        Dim ScrewBeltType As String
        Dim AuxCarrierError As String
        Dim AuxCarrierDefaultDist As Single
        Dim Series As Short
        Dim DeadLength As Single
        Dim MaxLoad As Single
        Dim AllowTNuts As Short
        Dim AllowFloat As Short
        Dim ScrewNutMarker As Short
        Dim TS As Short
        Dim AllowMP As Short
        Dim PulleyDiameter As Single
        Dim AllowTS As Short

        Dim Metric As Boolean
        'direction of load on actuator must be kept track of when reporting failures
        <VBFixedArray(2)> Dim Moment() As String
        <VBFixedArray(2)> Dim Force() As String
        Dim TorqueRMS As Single
        Dim VelRMS As Single
        Dim ThrustRMS As Single
        Dim FootMount As Short
        Dim MotorType As String
        <VBFixedArray(6)> Dim MomentValues() As Single
        <VBFixedArray(6)> Dim ForceValues() As Single
        <VBFixedArray(4)> Dim ActuatorValues() As Single
        Dim Supports As Short
        <VBFixedArray(1)> Dim MaxSpeed() As Single
        <VBFixedArray(2)> Dim TorqueMargin() As Single
        ''' <summary>
        ''' Four entries, indices 0 to 3, and one-dimensional, unlike ElectricRecord's 2 by 2
        ''' InertiaMatch.
        ''' </summary>
        <VBFixedArray(3)> Dim InertiaMatch() As Single
        Dim Pitch As Single
        <VBFixedArray(1)> Dim MaxThrust() As Single
        Dim TNuts As Short

        Dim LoadFactor As Single
        Dim ScrewNut As String
        Dim MotorDrive As String
        Dim ThrustFailure As String
        Dim MotorFailure As String
        <VBFixedArray(1)> Dim PV_Renamed() As Single
        Dim NutFailure As String
        Dim LoadFactorMessage As String
        Dim BallLife As Double
        Dim actuatorused As String
        Dim ScrewNutUsed As String
        Dim StrokeUsed As String
        Dim MotorMountUsed As String
        Dim MotorUsed As String
        Dim Motor As String
        Dim Drive As String
        Dim AuxCarUsed As String
        Dim AddInfo As String
        Dim Config As String
        Dim TorqueFailure As String
        Dim Nema As Short
        Dim MarginFailure As String
        Dim CriticalSpeed As Single
        <VBFixedArray(11)> Dim Frames() As String
        Dim Mounting As String
        Dim MotorMount As String
        <VBFixedArray(2)> Dim MaxTorque() As Single
        Dim BackDrive As Single
        Dim BrakeTorque As Single
        Dim BrakeFailure As String

        Dim MaxAccel As Single

        ''' <summary>
        ''' Allocates every fixed array of the structure; re-running it clears their contents but
        ''' leaves the scalar fields as they were.
        ''' </summary>
        Sub Initialize()
            ReDim FrCoef(2)
            ReDim Moment(2)
            ReDim Force(2)
            ReDim MomentValues(6)
            ReDim ForceValues(6)
            ReDim ActuatorValues(4)
            ReDim MaxSpeed(1)
            ReDim TorqueMargin(2)
            ReDim InertiaMatch(3)
            ReDim MaxThrust(1)
            ReDim PV_Renamed(1)
            ReDim Frames(11)
            ReDim MaxTorque(2)
        End Sub
    End Structure
    ''' <summary>
    ''' This structure mirrors ElSizedActuators with rod-specific fields such as the Allow flags,
    ''' Deflection and MaxBearingReact, but has no Moment arrays. All 12 of its VBFixedArray fields
    ''' are allocated by Initialize.
    ''' </summary>
    Public Structure ElSizedRod
        Dim RedUsed As Single
        Dim Family As String  'rod guide rail family to be used to find price
        Dim AddedStroke As Single
        Dim TotalWeight As Single
        Dim PlateWeight As Single
        Dim BearingArea As Single
        Dim DriveChosen As String
        Dim MotorChosen As String
        Dim IndividualPrice As Decimal
        Dim ConfigString As String
        Dim Actuator As String
        Dim Carrier As Short
        Dim Reduction As String
        Dim Passed As Boolean
        Dim StrokeLength As String
        Dim Wtperin As Single
        Dim Ix As Single
        Dim Rear As Short
        ''' <summary>
        ''' Front is Boolean here but Short in ElectricRecord. Converting between them under VB
        ''' rules turns any nonzero Short, e.g. 1, into True, and True back into -1.
        ''' </summary>
        Dim Front As Boolean
        Dim Bottom As Short
        Dim RodEnd As Short
        Dim StopCollar As Short
        Dim Stainless As Short
        Dim Preload As Single
        Dim ScrewType As String
        Dim Series As Short
        Dim DeadLength As Single
        Dim MaxLoad As Single
        Dim Bearing As String
        Dim BearingFailure As String
        Dim ScrewNutMarker As Short
        Dim AllowFM As Short
        Dim AllowMP As Short
        Dim AllowFrontFlange As Short
        Dim AllowBackFlange As Short
        Dim AllowTrunnion As Short
        Dim AllowEye As Short
        Dim AllowClevisMount As Short
        Dim AllowExtThread As Short
        Dim AllowSpherical As Short
        Dim AllowClevisRod As Short
        Dim AllowAlign As Short
        Dim AllowGearheads As Short
        Dim AllowRodExt As Short
        Dim AllowStop As Short
        Dim AllowFrontTrunnion As Short
        Dim AllowSideMount As Short
        Dim RodWeight As Single
        Dim PulleyDiameter As Single
        ''' <summary>
        ''' Two entries, indices 0 and 1.
        ''' </summary>
        <VBFixedArray(1)> Dim Deflection() As Single
        Dim DeflectionFailure As String
        Dim SideLoad As Single
        Dim Friction As Single
        Dim FrictionCoef As Single
        <VBFixedArray(2)> Dim Force() As String
        Dim TorqueRMS As Single
        Dim VelRMS As Single
        Dim ThrustRMS As Single
        Dim FootMount As Short
        Dim MotorType As String
        <VBFixedArray(6)> Dim ForceValues() As Single
        <VBFixedArray(4)> Dim ActuatorValues() As Single
        <VBFixedArray(1)> Dim MaxSpeed() As Single
        <VBFixedArray(2)> Dim TorqueMargin() As Single
        <VBFixedArray(3)> Dim InertiaMatch() As Single
        Dim Pitch As Single
        <VBFixedArray(2)> Dim MaxTorque() As Single
        <VBFixedArray(1)> Dim MaxThrust() As Single
        <VBFixedArray(1)> Dim MaxBearingReact() As Single
        Dim LoadFactor As Single
        Dim ScrewNut As String
        Dim MotorDrive As String
        Dim ThrustFailure As String
        Dim MotorFailure As String
        <VBFixedArray(1)> Dim PV_Renamed() As Single
        Dim NutFailure As String
        Dim LoadFactorMessage As String
        Dim BallLife As Double
        Dim actuatorused As String
        Dim ScrewNutUsed As String
        Dim StrokeUsed As String
        Dim MotorMountUsed As String
        Dim MotorUsed As String
        Dim Motor As String
        Dim Drive As String
        Dim Metric As Boolean
        Dim AddInfo As String
        Dim Config As String
        Dim TorqueFailure As String
        Dim Breakaway As Single
        Dim MarginFailure As String
        Dim CriticalSpeed As Single
        <VBFixedArray(11)> Dim Frames() As String
        Dim Mounting As String
        Dim MotorMount As String
        Dim BackDrive As Single
        Dim ThrustRodWeight As Single
        Dim BrakeTorque As Single
        Dim BrakeFailure As String
        Dim Nema As Short
        Dim MaxAccel As Single
        Dim ContFailure As String
        Dim EquivLoad As Single

        ''' <summary>
        ''' Must run before any of the 12 arrays is indexed; it does not touch scalar fields.
        ''' </summary>
        Sub Initialize()
            ReDim Deflection(1)
            ReDim Force(2)
            ReDim ForceValues(6)
            ReDim ActuatorValues(4)
            ReDim MaxSpeed(1)
            ReDim TorqueMargin(2)
            ReDim InertiaMatch(3)
            ReDim MaxTorque(2)
            ReDim MaxThrust(1)
            ReDim MaxBearingReact(1)
            ReDim Frames(11)
            ReDim PV_Renamed(1)
        End Sub
    End Structure

    ''' <summary>
    ''' SwitchData is the element type of ElectricRecord.SD and holds no arrays.
    ''' </summary>
    Public Structure SwitchData
        Dim Switches As Short
        Dim Lead As Short
    End Structure
    ''' <summary>
    ''' ConfigBreakDown is the element type of ElectricRecord.CBD, with Price as Single.
    ''' </summary>
    Public Structure ConfigBreakDown
        Dim Abbrev As String
        Dim Price As Single
        Dim Description As String
    End Structure
    Public Structure GraphData
        Dim MaxThrust As Single
        Dim MaxStroke As Single
        Dim Diameter As Single
        Dim MaxSpeed As Single
        <VBFixedArray(3)> Dim BeltEquation() As Single

        ''' <summary>
        ''' Re-running this zeroes all four BeltEquation coefficients.
        ''' </summary>
        Public Sub Initialize()
            ReDim BeltEquation(3)
        End Sub
    End Structure
    ''' <summary>
    ''' This structure is held by value as ElectricRecord.Custom. EnglishUnits starts False and
    ''' Outcome starts 0 in a default record.
    ''' </summary>
    Public Structure CustomMotor
        Dim Mfg As String
        Dim Model As String
        Dim PilotDia As Single
        Dim BoltHole As String
        Dim BoltCircle As Single
        Dim ShaftDia As Single
        Dim ShaftLength As Single
        Dim PilotHeight As Single
        Dim Coupler As String
        Dim Outcome As Short
        Dim EnglishUnits As Boolean
    End Structure
    ''' <summary>
    ''' DisplayData is the row type of the DD table and has no arrays, so rows are usable right
    ''' after DD is ReDimmed.
    ''' </summary>
    Public Structure DisplayData
        Dim Actuator As String
        Dim ScrewBelt As String
        Dim Reduction As String
        Dim Ratio As String
        Dim Motor As String
        Dim Inertia As Single
        Dim Torque As Single
        Dim Price As Single
        Dim Passed As Boolean
        Dim ConfigString As String
        Dim Match As Short
        Dim Difference As Single
    End Structure

    ''' <summary>
    ''' Allocated at declaration with 28 entries, indices 0 to 27, each starting as Nothing.
    ''' </summary>
    Public actuatorschosen(27) As String

    ' FromWhat: 0 is the rodless (rectangular) path, 1 the rod (rotary) path, as ElSelect sets it.
    Public Enum TypeOfRecord As Short
        ''' <summary>
        ''' Zero is the default of any TypeOfRecord variable, so an unset one reads as
        ''' RectangularActuator.
        ''' </summary>
        RectangularActuator = 0
        RotaryActuator = 1
    End Enum
    ''' <summary>
    ''' ELECTRIC is the only member, and its value 0 is also the default of any variable of this
    ''' type.
    ''' </summary>
    Public Enum INPUT_SCREEN_TYPE As Short
        ELECTRIC = 0
    End Enum
    Public Enum ActuatorForceEntries As Short
        ''' <summary>
        ''' An unset ActuatorForceEntries variable is 0, which reads as Rodless.
        ''' </summary>
        Rodless = 0
        Rod = 1
    End Enum
    ' ER.GoingUp, as AllWhichisup stores it: 0 the motor end down, 1 the motor end up.
    Public Enum User_Specified_Load_Direction As Short
        ''' <summary>
        ''' Up_Against is the only named member and equals 1. The default value 0 has no name here,
        ''' so comparisons against 0 must use the number.
        ''' </summary>
        Up_Against = 1
    End Enum
    ' ER.CurrentScreen numbers: 0 select, 10 orientation, 20 profile, 30 options, 40 motors,
    ' 50 sizing, 60 mount, 70 switches and options, 80 to 120 the report pages, 200 re-sized on load.
    Public Enum TypeOfDataGatheringRecord As Short
        VelocitySettingScreenRecord = 20
    End Enum
    ''' <summary>
    ''' PageIDs and CHARTS are reached through the class name, as Screens.PageIDs.ecCustom and
    ''' Screens.CHARTS. A Const in a class is implicitly Shared, so no instance is needed.
    ''' </summary>
    Public Class Screens
        Public Enum PageIDs As Short
            ecCustom = 120
        End Enum
        ' The motor chart, the last report page, after the 110 pages.
        Public Const CHARTS As Short = 130
    End Class

End Module
