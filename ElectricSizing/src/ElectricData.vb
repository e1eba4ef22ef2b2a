Imports System.Data.OleDb
Imports System.Globalization
Imports System.Reflection
''' <summary>
''' The data layer of the sizing. Electric_Filter fills the catalog tables of ElectricStructures from the
''' Electric database; the temporary storage keeps each sized candidate (SelectedEl or SelectedRod) in the
''' per-user Storage database under its match number, so a new ElectricData can bring it back after the
''' sizing arrays were cut. Each member opens its own dbComp, as the loaders in DataLookup do.
''' </summary>
Public Class ElectricData

    ''' <summary>
    ''' The Storage connection kept open from Open*TempStorage until Update*TempStorage, so the many
    ''' StoreIt / RodStore calls of one run share it.
    ''' </summary>
    Private StorageDBComp As dbComp

    ''' <summary>
    ''' Nothing is opened here: the catalog methods open a connection per call, and the storage
    ''' connection is made on first use by OpenStorage, so creating an instance touches no database.
    ''' </summary>
    Public Sub New()

    End Sub

#Region "Catalog"

    ''' <summary>
    ''' Fills the catalog arrays and their counters (last index, -1 when empty). Rodless (FromWhat 0) takes
    ''' the AD rows whose Family is in actuatorschosen, rod (FromWhat 1) the RAD rows, with their bearings (BD)
    ''' and continuous-duty lines (CONTD); SD holds the screws, nuts and belts of those actuators, under the
    ''' English and the metric name. Motors, drive curves, reductions, brakes and prices are taken whole:
    ''' the sizing tests each against the job. Every array keeps at least element 0.
    ''' </summary>
    Public Sub Electric_Filter()
        ' Local to this call: it is opened below and closed in Finally whatever happens, so all
        ' the shared arrays are filled over one connection that never outlives the method.
        Dim TheDBComp As dbComp
        ' Holds the distinct chosen family names in the order they are first met, so a family
        ' listed twice in actuatorschosen is queried once and its rows are not appended twice.
        Dim Names As New List(Of String)
        ' ReadActuators or ReadRods fill this with every part name they meet (and, for rodless,
        ' the metric name too), without duplicates. It then drives the SD, BD and CONTD queries
        ' that follow.
        Dim Actuators As New List(Of String)
        Dim I As Short

        TheDBComp = New dbComp
        Try
            ' An exception thrown anywhere in this Try is reported below and stops the load.
            ' Arrays already reset keep only the rows read before the failure.
            TheDBComp.openDBConnectionElectric()

            ' "None" (rod) and "Nope" (rodless) mark families that were not chosen.
            For I = 0 To UBound(actuatorschosen)
                ' Empty slots are skipped as well. For example {"A","None","A",""} leaves Names
                ' holding just "A".
                If actuatorschosen(I) <> "" And actuatorschosen(I) <> "None" And actuatorschosen(I) <> "Nope" Then
                    If Not Names.Contains(actuatorschosen(I)) Then Names.Add(actuatorschosen(I))
                End If
            Next I

            ' Each counter is the last used index, so -1 together with a one-element array means
            ' empty but still indexable. Both the rodless and the rod arrays are reset whichever
            ' style runs, so the style not being sized is left empty.
            NoAD = -1
            ReDim AD(0)
            NoRAD = -1
            ReDim RAD(0)
            NoBD = -1
            ReDim BD(0)
            NoCD = -1
            ReDim CONTD(0)
            ' Each family is its own parameterized query, and its rows are appended after those of
            ' the families before it, because the readers never reset AD or RAD.
            For Each Family As String In Names
                If FromWhat = 1 Then
                    ReadRods(TheDBComp, Family, Actuators)
                Else
                    ReadActuators(TheDBComp, Family, Actuators)
                End If
            Next

            ' SD is reset only after the family pass because its queries need the part names
            ' gathered there.
            NoSD = -1
            ReDim SD(0)
            ' An actuator with no SD rows adds nothing, and NoSD keeps its previous value.
            For Each Actuator As String In Actuators
                ReadScrews(TheDBComp, Actuator)
            Next
            ' In a rodless run BD and CONTD are never queried, so they stay at one empty element
            ' with counters at -1.
            If FromWhat = 1 Then
                For Each Actuator As String In Actuators
                    ReadBearings(TheDBComp, Actuator)
                    ReadContinuous(TheDBComp, Actuator)
                Next
            End If

            ' These readers reset their own arrays, unlike the family readers above, since each of
            ' their arrays is filled by a single query.
            ReadMotors(TheDBComp, "SELECT * FROM MDA")
            ReadDriveMotors(TheDBComp, "SELECT * FROM DMD")
            ReadReductions(TheDBComp)
            ReadBrakes(TheDBComp)
            ReadPrices(TheDBComp)
        Catch ex As Exception
            ' The error is reported and not rethrown, so a caller gets back partly filled arrays
            ' and the return alone does not tell it apart from a short catalog.
            report_error("ElectricData.Electric_Filter", "Exception", "Exception: " & ex.ToString)
        Finally
            ' This runs on success and on failure alike, so no connection is left open by a failed
            ' load.
            TheDBComp.closeDBConnection()
        End Try
    End Sub

    Private Sub ReadActuators(ByVal TheDBComp As dbComp, ByVal Family As String, ByVal Actuators As List(Of String))
        Dim datareader As OleDbDataReader
        Dim I As Short
        ' The ? is a positional OleDb placeholder that the parameter added next fills. Its name
        ' "Family" is only a label; the position is what matters.
        TheDBComp.setQuery("SELECT * FROM AD WHERE Family = ?", False)
        TheDBComp.addParameter("Family", OleDbType.VarChar, ParameterDirection.Input, Family)
        datareader = TheDBComp.executeQuery()
        ' A reader of Nothing ends this family with no rows appended, and NoAD is unchanged.
        If datareader Is Nothing Then Exit Sub
        Try
            Do While datareader.Read
                ' The counter is raised first and the array grown to it, so after any row NoAD
                ' equals UBound(AD) and the new element is the last one.
                NoAD = NoAD + 1
                ReDim Preserve AD(NoAD)
                ' Initialize is called before the With block because the loops below index
                ' .Friction and .Frames up to their upper bounds.
                AD(NoAD).Initialize()
                With AD(NoAD)
                    .Actuator = Text(datareader, "Actuator")
                    .Family = Text(datareader, "Family")
                    .Series = Number(datareader, "Series")
                    .Metric = Text(datareader, "Metric")
                    .FootMounts = Number(datareader, "FootMounts")
                    .TubeSupports = Number(datareader, "TubeSupports")
                    .FloatMounts = Number(datareader, "FloatMounts")
                    .MountingPlates = Number(datareader, "MountingPlates")
                    .AuxCarrier = Number(datareader, "AuxCarrier")
                    .ProxSensor = Number(datareader, "ProxSensor")
                    .Reed = Number(datareader, "Reed")
                    .Triac = Number(datareader, "Triac")
                    .Hall = Number(datareader, "Hall")
                    .LoadFactor = Number(datareader, "LoadFactor")
                    .Mx = Number(datareader, "Mx")
                    .My_Renamed = Number(datareader, "My_Renamed")
                    .Mz = Number(datareader, "Mz")
                    .Fz = Number(datareader, "Fz")
                    .Fy = Number(datareader, "Fy")
                    .LengthCarrier = Number(datareader, "LengthCarrier")
                    .WtPerInch = Number(datareader, "WtPerInch")
                    .BaseWeight = Number(datareader, "BaseWeight")
                    .CarrierWeight = Number(datareader, "CarrierWeight")
                    .Ix = Number(datareader, "Ix")
                    .CrossArea = Number(datareader, "CrossArea")
                    .AuxCarrierDistance = Number(datareader, "AuxCarrierDistance")
                    .DeadLength = Number(datareader, "DeadLength")
                    ' Column names are built from the index, for example "Friction" & 2 gives
                    ' "Friction2". The table therefore needs one column per element, from 0 to
                    ' UBound(.Friction).
                    For I = 0 To UBound(.Friction)
                        .Friction(I) = Number(datareader, "Friction" & I)
                    Next I
                    .Preload = Number(datareader, "Preload")
                    .MaxStroke = Number(datareader, "MaxStroke")
                    .TNuts = Number(datareader, "TNuts")
                    .AuxCarrierMultiplier = Number(datareader, "AuxCarrierMultiplier")
                    ' The same scheme applies here: Frames0, Frames1 and so on up to
                    ' UBound(.Frames).
                    For I = 0 To UBound(.Frames)
                        .Frames(I) = Text(datareader, "Frames" & I)
                    Next I
                    .Movement = Text(datareader, "Movement")
                    .SecMaxStroke = Number(datareader, "SecMaxStroke")
                    .AuxCarrierFz = Number(datareader, "AuxCarrierFz")
                    .AuxCarrierFy = Number(datareader, "AuxCarrierFy")
                    .AuxCarrierYInt = Number(datareader, "AuxCarrierYInt")
                    ' A part name is collected once however many of its rows there are, so
                    ' ReadScrews later runs one query per distinct name.
                    If Not Actuators.Contains(.Actuator) Then Actuators.Add(.Actuator)
                    ' The metric pass of RodlessSizing matches SD rows by the metric part name.
                    If .Metric <> "None" And .Metric <> "" And Not Actuators.Contains(.Metric) Then Actuators.Add(.Metric)
                End With
            Loop
        Finally
            datareader.Close()
        End Try
    End Sub

    Private Sub ReadRods(ByVal TheDBComp As dbComp, ByVal Family As String, ByVal Actuators As List(Of String))
        Dim datareader As OleDbDataReader
        Dim I As Short
        TheDBComp.setQuery("SELECT * FROM RAD WHERE Family = ?", False)
        TheDBComp.addParameter("Family", OleDbType.VarChar, ParameterDirection.Input, Family)
        datareader = TheDBComp.executeQuery()
        If datareader Is Nothing Then Exit Sub
        Try
            Do While datareader.Read
                NoRAD = NoRAD + 1
                ' This grows the array the same way as ReadActuators: NoRAD stays equal to
                ' UBound(RAD) once a row is read.
                ReDim Preserve RAD(NoRAD)
                ' Initialize must precede the loops over .Frame and .ThrustRod below, which index
                ' those arrays up to their upper bounds.
                RAD(NoRAD).Initialize()
                With RAD(NoRAD)
                    .Actuator = Text(datareader, "Actuator")
                    .Family = Text(datareader, "Family")
                    .Series = Number(datareader, "Series")
                    .Metric = Text(datareader, "Metric")
                    .FootMount = Number(datareader, "FootMount")
                    .MountingPlates = Number(datareader, "MountingPlates")
                    .FrontFlange = Number(datareader, "FrontFlange")
                    .BackFlange = Number(datareader, "BackFlange")
                    .Trunnion = Number(datareader, "Trunnion")
                    .FrontTrunnion = Number(datareader, "FrontTrunnion")
                    .SideMount = Number(datareader, "SideMount")
                    .EyeMount = Number(datareader, "EyeMount")
                    .ClevisMount = Number(datareader, "ClevisMount")
                    .ExtThread = Number(datareader, "ExtThread")
                    .Spherical = Number(datareader, "Spherical")
                    .ClevisEnd = Number(datareader, "ClevisEnd")
                    .AlignCouple = Number(datareader, "AlignCouple")
                    .GearHeads = Number(datareader, "GearHeads")
                    .LoadFactor = Number(datareader, "LoadFactor")
                    .WgtperIn = Number(datareader, "WgtperIn")
                    .BaseWgt = Number(datareader, "BaseWgt")
                    .Ix = Number(datareader, "Ix")
                    .MaxStroke = Number(datareader, "MaxStroke")
                    .DLLMIAcme = Number(datareader, "DLLMIAcme")
                    .DLLMIBall = Number(datareader, "DLLMIBall")
                    .DLRPAcme = Number(datareader, "DLRPAcme")
                    .DLRPBall = Number(datareader, "DLRPBall")
                    ' Columns are named Frame0, Frame1 and so on, one per element of .Frame.
                    For I = 0 To UBound(.Frame)
                        .Frame(I) = Text(datareader, "Frame" & I)
                    Next I
                    .RodExt = Number(datareader, "RodExt")
                    .PlateThick = Number(datareader, "PlateThick")
                    .PlateHeight = Number(datareader, "PlateHeight")
                    .PlateWidth = Number(datareader, "PlateWidth")
                    .DLBearing = Number(datareader, "DLBearing")
                    .StopCollars = Number(datareader, "StopCollars")
                    .RodSpacing = Number(datareader, "RodSpacing")
                    .BearingSpacing = Number(datareader, "BearingSpacing")
                    .DLRod = Number(datareader, "DLRod")
                    .Friction = Number(datareader, "Friction")
                    .SideLoad = Number(datareader, "SideLoad")
                    ' Columns are named ThrustRod0, ThrustRod1 and so on, one per element of
                    ' .ThrustRod.
                    For I = 0 To UBound(.ThrustRod)
                        .ThrustRod(I) = Number(datareader, "ThrustRod" & I)
                    Next I
                    .MinStroke = Number(datareader, "MinStroke")
                    .WeightAdderBrake = Number(datareader, "WeightAdderBrake")
                    .WeightAdderFeedback = Number(datareader, "WeightAdderFeedback")
                    ' Unlike ReadActuators, no metric name is added, so for rods the SD, BD and
                    ' CONTD rows are looked up under the Actuator name only.
                    If Not Actuators.Contains(.Actuator) Then Actuators.Add(.Actuator)
                End With
            Loop
        Finally
            datareader.Close()
        End Try
    End Sub

    Private Sub ReadBearings(ByVal TheDBComp As dbComp, ByVal Actuator As String)
        Dim datareader As OleDbDataReader
        TheDBComp.setQuery("SELECT * FROM BD WHERE Actuator = ?", False)
        TheDBComp.addParameter("Actuator", OleDbType.VarChar, ParameterDirection.Input, Actuator)
        datareader = TheDBComp.executeQuery()
        If datareader Is Nothing Then Exit Sub
        Try
            Do While datareader.Read
                ' Rows of all actuators of the run are appended one after another. BD is reset
                ' only in Electric_Filter, so calling this alone would add to the previous
                ' contents.
                NoBD = NoBD + 1
                ReDim Preserve BD(NoBD)
                With BD(NoBD)
                    .Actuator = Text(datareader, "Actuator")
                    .Bearing = Text(datareader, "Bearing")
                    .ShaftDia = Number(datareader, "ShaftDia")
                    .PlateWeight = Number(datareader, "PlateWeight")
                    .Area = Number(datareader, "Area")
                    .Rating = Number(datareader, "Rating")
                    .Description = Text(datareader, "Description")
                    .Breakaway = Number(datareader, "Breakaway")
                End With
            Loop
        Finally
            datareader.Close()
        End Try
    End Sub

    Private Sub ReadContinuous(ByVal TheDBComp As dbComp, ByVal Actuator As String)
        Dim datareader As OleDbDataReader
        TheDBComp.setQuery("SELECT * FROM CONTD WHERE Actuator = ?", False)
        TheDBComp.addParameter("Actuator", OleDbType.VarChar, ParameterDirection.Input, Actuator)
        datareader = TheDBComp.executeQuery()
        If datareader Is Nothing Then Exit Sub
        Try
            Do While datareader.Read
                NoCD = NoCD + 1
                ' This appends like ReadBearings. CONTD is reset only in Electric_Filter.
                ReDim Preserve CONTD(NoCD)
                With CONTD(NoCD)
                    .ActuatorCombo = Text(datareader, "ActuatorCombo")
                    .Actuator = Text(datareader, "Actuator")
                    .Screw = Text(datareader, "Screw")
                    .FirstContSlope = Number(datareader, "FirstContSlope")
                    .FirstContInt = Number(datareader, "FirstContInt")
                    .FirstContBreak = Number(datareader, "FirstContBreak")
                    .SecondContSlope = Number(datareader, "SecondContSlope")
                    .SecondContInt = Number(datareader, "SecondContInt")
                    .Numerator = Number(datareader, "Numerator")
                    .SecondContBreak = Number(datareader, "SecondContBreak")
                End With
            Loop
        Finally
            datareader.Close()
        End Try
    End Sub

    Private Sub ReadScrews(ByVal TheDBComp As dbComp, ByVal Actuator As String)
        Dim datareader As OleDbDataReader
        TheDBComp.setQuery("SELECT * FROM SD WHERE Actuator = ?", False)
        TheDBComp.addParameter("Actuator", OleDbType.VarChar, ParameterDirection.Input, Actuator)
        datareader = TheDBComp.executeQuery()
        If datareader Is Nothing Then Exit Sub
        Try
            Do While datareader.Read
                NoSD = NoSD + 1
                ReDim Preserve SD(NoSD)
                ' ScrewRow builds the row. GetGraphData uses the same builder, so both read the SD
                ' columns the same way.
                SD(NoSD) = ScrewRow(datareader)
            Loop
        Finally
            datareader.Close()
        End Try
    End Sub

    Private Function ScrewRow(ByVal datareader As OleDbDataReader) As ScrewNutData
        Dim Row As New ScrewNutData
        Dim I As Short
        ' Initialize comes first so BeltThrust and Preload can be indexed by the loops below.
        Row.Initialize()
        Row.Actuator = Text(datareader, "Actuator")
        Row.Option_Renamed = Text(datareader, "Option_Renamed")
        Row.Thrust = Number(datareader, "Thrust")
        Row.Speed = Number(datareader, "Speed")
        Row.BackLash = Number(datareader, "BackLash")
        Row.Type = Text(datareader, "Type")
        Row.EndShaft = Number(datareader, "EndShaft")
        Row.Pitch = Number(datareader, "Pitch")
        Row.Description = Text(datareader, "Description")
        Row.InertiaperInch = Number(datareader, "InertiaperInch")
        Row.Effeciency = Number(datareader, "Effeciency")
        Row.Diameter = Number(datareader, "Diameter")
        Row.WtPerInch = Number(datareader, "WtPerInch")
        ' Columns are named BeltThrust0, BeltThrust1 and so on up to UBound(Row.BeltThrust), and
        ' Preload0 and onward after that.
        For I = 0 To UBound(Row.BeltThrust)
            Row.BeltThrust(I) = Number(datareader, "BeltThrust" & I)
        Next I
        For I = 0 To UBound(Row.Preload)
            Row.Preload(I) = Number(datareader, "Preload" & I)
        Next I
        Row.MaxStroke = Number(datareader, "MaxStroke")
        Row.BeltPretension = Number(datareader, "BeltPretension")
        Row.MaxAccel = Number(datareader, "MaxAccel")
        ' The column is read as a number, and any non-zero value becomes True. For example 1 or -1
        ' gives True, and 0 gives False.
        Row.ContCalc = (Number(datareader, "ContCalc") <> 0)
        Return Row
    End Function

    Private Sub ReadMotors(ByVal TheDBComp As dbComp, ByVal Sql As String, Optional ByVal Motor As String = Nothing)
        Dim datareader As OleDbDataReader
        ' The array is reset on every call, so the full load and SpecificDriveMotor each replace
        ' MDA rather than add to it.
        NoMDA = -1
        ReDim MDA(0)
        TheDBComp.setQuery(Sql, False)
        ' When Motor is given, Sql must hold exactly one ?. When it is Nothing, no parameter is
        ' added and Sql must hold none.
        If Motor IsNot Nothing Then TheDBComp.addParameter("Motor", OleDbType.VarChar, ParameterDirection.Input, Motor)
        datareader = TheDBComp.executeQuery()
        If datareader Is Nothing Then Exit Sub
        Try
            Do While datareader.Read
                NoMDA = NoMDA + 1
                ReDim Preserve MDA(NoMDA)
                With MDA(NoMDA)
                    .Motor = Text(datareader, "Motor")
                    .Inertia = Number(datareader, "Inertia")
                    .ContTorque = Number(datareader, "ContTorque")
                    .PeakTorque = Number(datareader, "PeakTorque")
                    .MaxSpeed = Number(datareader, "MaxSpeed")
                    .Weight = Number(datareader, "Weight")
                    .ShaftDiameter = Number(datareader, "ShaftDiameter")
                    .Encoder = Text(datareader, "Encoder")
                    .Nema = Number(datareader, "Nema")
                    .MotorType = Text(datareader, "MotorType")
                End With
            Loop
        Finally
            datareader.Close()
        End Try
    End Sub

    Private Sub ReadDriveMotors(ByVal TheDBComp As dbComp, ByVal Sql As String, Optional ByVal DriveCombo As String = Nothing)
        Dim datareader As OleDbDataReader
        Dim I As Short
        NoDMD = -1
        ReDim DMD(0)
        ' Element 0 is initialized before the query, so DMD(0) has usable arrays even when no row
        ' is found and NoDMD stays -1.
        DMD(0).Initialize()
        TheDBComp.setQuery(Sql, False)
        If DriveCombo IsNot Nothing Then TheDBComp.addParameter("DriveCombo", OleDbType.VarChar, ParameterDirection.Input, DriveCombo)
        datareader = TheDBComp.executeQuery()
        If datareader Is Nothing Then Exit Sub
        Try
            Do While datareader.Read
                NoDMD = NoDMD + 1
                ReDim Preserve DMD(NoDMD)
                DMD(NoDMD).Initialize()
                With DMD(NoDMD)
                    .DriveCombo = Text(datareader, "DriveCombo")
                    .Motor = Text(datareader, "Motor")
                    .Drive = Text(datareader, "Drive")
                    ' Each supply voltage has twelve points, indexes 0 to 11, read from columns
                    ' named by the voltage prefix and the index. For example "Volt115" & 3 gives
                    ' "Volt1153", and index 11 gives "Volt11511".
                    For I = 0 To 11
                        .Volt115(I) = Number(datareader, "Volt115" & I)
                        .Volt230Single(I) = Number(datareader, "Volt230Single" & I)
                        .Volt230Three(I) = Number(datareader, "Volt230Three" & I)
                        .Volt460(I) = Number(datareader, "Volt460" & I)
                    Next I
                End With
            Loop
        Finally
            datareader.Close()
        End Try
    End Sub

    Private Sub ReadReductions(ByVal TheDBComp As dbComp)
        Dim datareader As OleDbDataReader
        ' This resets and fills the array like ReadMotors; an empty table leaves NoRD at -1 with
        ' one empty element.
        NoRD = -1
        ReDim RD(0)
        TheDBComp.setQuery("SELECT * FROM RD", False)
        datareader = TheDBComp.executeQuery()
        If datareader Is Nothing Then Exit Sub
        Try
            Do While datareader.Read
                NoRD = NoRD + 1
                ReDim Preserve RD(NoRD)
                With RD(NoRD)
                    .Option_Renamed = Text(datareader, "Option_Renamed")
                    .Families = Text(datareader, "Families")
                    .Series = Number(datareader, "Series")
                    .InputShaft = Number(datareader, "InputShaft")
                    .Mount = Text(datareader, "Mount")
                    .Reduction = Number(datareader, "Reduction")
                    .Effeciency = Number(datareader, "Effeciency")
                    .Weight = Number(datareader, "Weight")
                    .Inertia = Number(datareader, "Inertia")
                    .MaxSpeed = Number(datareader, "MaxSpeed")
                End With
            Loop
        Finally
            datareader.Close()
        End Try
    End Sub

    Private Sub ReadBrakes(ByVal TheDBComp As dbComp)
        Dim datareader As OleDbDataReader
        ' The same reset-then-append pattern applies, with NoBKD at -1 when BKD has no rows.
        NoBKD = -1
        ReDim BKD(0)
        TheDBComp.setQuery("SELECT * FROM BKD", False)
        datareader = TheDBComp.executeQuery()
        If datareader Is Nothing Then Exit Sub
        Try
            Do While datareader.Read
                NoBKD = NoBKD + 1
                ReDim Preserve BKD(NoBKD)
                With BKD(NoBKD)
                    .Nema = Number(datareader, "Nema")
                    .ShaftDia = Number(datareader, "ShaftDia")
                    .HoldingTorque = Number(datareader, "HoldingTorque")
                    .Weight = Number(datareader, "Weight")
                    .Inertia = Number(datareader, "Inertia")
                End With
            Loop
        Finally
            datareader.Close()
        End Try
    End Sub

    Private Sub ReadPrices(ByVal TheDBComp As dbComp)
        Dim datareader As OleDbDataReader
        ' The same reset-then-append pattern applies, with NoPRD at -1 when PRD has no rows.
        NoPRD = -1
        ReDim PRD(0)
        TheDBComp.setQuery("SELECT * FROM PRD", False)
        datareader = TheDBComp.executeQuery()
        If datareader Is Nothing Then Exit Sub
        Try
            Do While datareader.Read
                NoPRD = NoPRD + 1
                ReDim Preserve PRD(NoPRD)
                With PRD(NoPRD)
                    .Actuator = Text(datareader, "Actuator")
                    .Option_Renamed = Text(datareader, "Option_Renamed")
                    .Price = Number(datareader, "Price")
                    .Description = Text(datareader, "Description")
                End With
            Loop
        Finally
            datareader.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Fills GD from the SD row of this actuator (English or metric name) and screw, nut or belt: the
    ''' thrust and speed ratings, the series maximum stroke, the screw or pulley diameter and the belt's
    ''' thrust-speed cubic. SD itself has been cut to one element after the sizing, so the row is read
    ''' again. GD stays zero when there is no such row.
    ''' </summary>
    Public Sub GetGraphData(ByVal Actuator As String, ByVal ScrewNut As String)
        Dim TheDBComp As dbComp
        Dim datareader As OleDbDataReader
        Dim Row As ScrewNutData
        Dim I As Short

        ' A fresh GD is made on each call, so values from an earlier lookup never survive one that
        ' finds no row.
        GD = New GraphData
        GD.Initialize()
        TheDBComp = New dbComp
        Try
            TheDBComp.openDBConnectionElectric()
            ' There are two positional placeholders, so the parameters below must be added in this
            ' order: the actuator name, then the screw, nut or belt option.
            TheDBComp.setQuery("SELECT * FROM SD WHERE Actuator = ? AND Option_Renamed = ?", False)
            TheDBComp.addParameter("Actuator", OleDbType.VarChar, ParameterDirection.Input, Actuator)
            TheDBComp.addParameter("Option_Renamed", OleDbType.VarChar, ParameterDirection.Input, ScrewNut)
            datareader = TheDBComp.executeQuery()
            If datareader IsNot Nothing Then
                ' Only the first matching row is used, and any further rows are ignored.
                If datareader.Read Then
                    Row = ScrewRow(datareader)
                    GD.MaxThrust = Row.Thrust
                    GD.MaxSpeed = Row.Speed
                    GD.MaxStroke = Row.MaxStroke
                    GD.Diameter = Row.Diameter
                    ' This copies as many coefficients as GD.BeltEquation holds. Row.BeltThrust
                    ' must therefore be at least that long, since both are indexed by I.
                    For I = 0 To UBound(GD.BeltEquation)
                        GD.BeltEquation(I) = Row.BeltThrust(I)
                    Next I
                End If
                ' The reader is closed here, inside the null check. The connection itself is
                ' closed in Finally.
                datareader.Close()
            End If
        Catch ex As Exception
            report_error("ElectricData.GetGraphData", "Exception", "Exception: " & ex.ToString)
        Finally
            TheDBComp.closeDBConnection()
        End Try
    End Sub

    ''' <summary>
    ''' Puts the motor in MDA(0) and its drive curves in DMD(0), the counters at 0 (or -1 when the row is
    ''' missing; element 0 then stays empty).
    ''' </summary>
    Public Sub SpecificDriveMotor(ByVal Motor As String, ByVal DriveCombo As String)
        Dim TheDBComp As dbComp

        TheDBComp = New dbComp
        Try
            TheDBComp.openDBConnectionElectric()
            ' Both readers reset their arrays before querying, so afterwards MDA and DMD hold only
            ' the rows for this motor and drive combination. The full lists loaded by
            ' Electric_Filter are replaced.
            ReadMotors(TheDBComp, "SELECT * FROM MDA WHERE Motor = ?", Motor)
            ReadDriveMotors(TheDBComp, "SELECT * FROM DMD WHERE DriveCombo = ?", DriveCombo)
        Catch ex As Exception
            report_error("ElectricData.SpecificDriveMotor", "Exception", "Exception: " & ex.ToString)
        Finally
            TheDBComp.closeDBConnection()
        End Try
    End Sub

    ''' <summary>
    ''' The torque rating (lb-in) of the inline coupler between this motor and the actuator's screw: the
    ''' smallest coupler whose motor-shaft range holds the motor's shaft and whose stub-shaft range holds the
    ''' screw's end shaft. It is also left in singleCouplersTorque for the caution text; 0 when none fits.
    ''' The coupler sits on the motor shaft whatever the reduction, so the reduction does not change it.
    ''' </summary>
    Public Function GetCouplerTorque(ByVal Actuator As String, ByVal ScrewNut As String, ByVal Reduction As String, ByVal Motor As String) As Single
        Dim TheDBComp As dbComp
        Dim datareader As OleDbDataReader
        ' MotorShaft and StubShaft stay 0 when their row is missing. The coupler query then
        ' matches only ranges that include 0.
        Dim MotorShaft As Single
        Dim StubShaft As Single

        ' The result is reset first, so a failure anywhere below returns 0 rather than the torque
        ' left by an earlier call.
        singleCouplersTorque = 0
        TheDBComp = New dbComp
        Try
            TheDBComp.openDBConnectionElectric()
            TheDBComp.setQuery("SELECT ShaftDiameter FROM MDA WHERE Motor = ?", False)
            TheDBComp.addParameter("Motor", OleDbType.VarChar, ParameterDirection.Input, Motor)
            datareader = TheDBComp.executeQuery()
            If datareader IsNot Nothing Then
                ' Only the first matching motor row is read.
                If datareader.Read Then MotorShaft = Number(datareader, "ShaftDiameter")
                datareader.Close()
            End If

            TheDBComp.setQuery("SELECT EndShaft FROM SD WHERE Actuator = ? AND Option_Renamed = ?", False)
            TheDBComp.addParameter("Actuator", OleDbType.VarChar, ParameterDirection.Input, Actuator)
            TheDBComp.addParameter("Option_Renamed", OleDbType.VarChar, ParameterDirection.Input, ScrewNut)
            datareader = TheDBComp.executeQuery()
            If datareader IsNot Nothing Then
                If datareader.Read Then StubShaft = Number(datareader, "EndShaft")
                datareader.Close()
            End If

            ' Rows are sorted by Torque ascending, so the first row read is the smallest coupler
            ' whose two ranges both contain the shafts. For example, a 0.5 motor shaft fits a row
            ' with MotorShaftMin 0.375 and MotorShaftMax 0.5.
            TheDBComp.setQuery("SELECT Torque FROM Couplers WHERE MotorShaftMin <= ? AND MotorShaftMax >= ? AND StubShaftMin <= ? AND StubShaftMax >= ? ORDER BY Torque", False)
            ' OleDb fills placeholders by position, so each shaft value is added twice, once for
            ' each comparison, in the order of the ? marks. The invariant culture writes the
            ' decimal point as ".", so 0.625 is sent as "0.625" on any locale.
            TheDBComp.addParameter("MotorShaftMin", OleDbType.VarChar, ParameterDirection.Input, MotorShaft.ToString(CultureInfo.InvariantCulture))
            TheDBComp.addParameter("MotorShaftMax", OleDbType.VarChar, ParameterDirection.Input, MotorShaft.ToString(CultureInfo.InvariantCulture))
            TheDBComp.addParameter("StubShaftMin", OleDbType.VarChar, ParameterDirection.Input, StubShaft.ToString(CultureInfo.InvariantCulture))
            TheDBComp.addParameter("StubShaftMax", OleDbType.VarChar, ParameterDirection.Input, StubShaft.ToString(CultureInfo.InvariantCulture))
            datareader = TheDBComp.executeQuery()
            If datareader IsNot Nothing Then
                If datareader.Read Then singleCouplersTorque = Number(datareader, "Torque")
                datareader.Close()
            End If
        Catch ex As Exception
            report_error("ElectricData.GetCouplerTorque", "Exception", "Exception: " & ex.ToString)
        Finally
            TheDBComp.closeDBConnection()
        End Try
        ' This returns the field rather than a local, so callers and the caution text see the same
        ' number, 0 when nothing fitted or the lookup failed.
        Return singleCouplersTorque
    End Function

    ''' <summary>
    ''' The date (MM/YY) of the price sheet the PRD prices come from; empty when it cannot be read.
    ''' </summary>
    Public Function GetPriceSheetData() As String
        Dim TheDBComp As dbComp
        Dim datareader As OleDbDataReader
        Dim PriceSheetDate As String = String.Empty

        TheDBComp = New dbComp
        Try
            TheDBComp.openDBConnectionElectric()
            TheDBComp.setQuery("SELECT PriceSheetDate FROM PriceSheet", False)
            datareader = TheDBComp.executeQuery()
            If datareader IsNot Nothing Then
                ' Only the first row of PriceSheet is read.
                If datareader.Read Then PriceSheetDate = Text(datareader, "PriceSheetDate")
                datareader.Close()
            End If
        Catch ex As Exception
            report_error("ElectricData.GetPriceSheetData", "Exception", "Exception: " & ex.ToString)
        Finally
            TheDBComp.closeDBConnection()
        End Try
        ' The result stays String.Empty when the connection or query fails or the table has no
        ' row.
        Return PriceSheetDate
    End Function

    Private Shared Function Text(ByVal datareader As OleDbDataReader, ByVal Column As String) As String
        ' Every Text column read in this class goes through this helper and CheckNull, so changing
        ' the conversion here changes every loader at once.
        Return CStr(CheckNull(datareader.Item(Column), "System.String"))
    End Function

    Private Shared Function Number(ByVal datareader As OleDbDataReader, ByVal Column As String) As Single
        ' Every numeric column goes through this helper and comes back as Single before it is
        ' stored in its field.
        Return CSng(CheckNull(datareader.Item(Column), "System.Int32"))
    End Function

#End Region

#Region "Temporary storage"

    ''' <summary>
    ''' Both styles share the single StorageDBComp field. Calling either while the storage is
    ''' already open keeps the existing connection, because OpenStorage creates one only when the
    ''' field is Nothing.
    ''' </summary>
    Public Sub OpenTempStorage()
        OpenStorage()
    End Sub

    ''' <summary>
    ''' This is the same as OpenTempStorage. The rod and rodless runs differ only in the tables
    ''' their statements name.
    ''' </summary>
    Public Sub OpenRodTempStorage()
        OpenStorage()
    End Sub

    ''' <summary>
    ''' Clears the rodless candidates of the previous run.
    ''' </summary>
    Public Sub EmptyTemp()
        ' This goes through StorageCommand, which opens the storage if this instance has not, and
        ' leaves it open until UpdateTempStorage closes it.
        StorageCommand("DELETE FROM ElTemp", Nothing, Nothing)
    End Sub

    Public Sub EmptyRodTemp()
        StorageCommand("DELETE FROM RodTemp", Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Stores SelectedEl, every field and array, under match number MatchedActuators.
    ''' </summary>
    Public Sub StoreIt()
        ' The match number is sent as text, so match 7 is stored as "7", and the Pack text of the
        ' whole record is the second parameter. Storing twice under one number adds two rows, and
        ' FetchRecord then returns the last one read.
        StorageCommand("INSERT INTO ElTemp (MatchNo, Record) VALUES (?, ?)", CStr(MatchedActuators), Pack(SelectedEl))
    End Sub

    Public Sub RodStore()
        ' This works like StoreIt but writes SelectedRod into RodTemp.
        StorageCommand("INSERT INTO RodTemp (MatchNo, Record) VALUES (?, ?)", CStr(MatchedActuators), Pack(SelectedRod))
    End Sub

    ''' <summary>
    ''' Writes the total of the run (the last match number) and closes the storage.
    ''' </summary>
    Public Sub UpdateTempStorage()
        ' Only the row whose Style is 'Rodless' is updated. If no such row exists, the UPDATE
        ' changes nothing and raises no error.
        StorageCommand("UPDATE TempTotals SET Total = ? WHERE Style = 'Rodless'", CStr(MatchedActuators), Nothing)
        ' Closing here ends the run's shared connection. Fetches made after this open and close
        ' their own connection.
        CloseStorage()
    End Sub

    Public Sub UpdateRodTempStorage()
        ' This works like UpdateTempStorage but sets the 'Rod' row, and it also ends the shared
        ' connection.
        StorageCommand("UPDATE TempTotals SET Total = ? WHERE Style = 'Rod'", CStr(MatchedActuators), Nothing)
        CloseStorage()
    End Sub

    ''' <summary>
    ''' Brings the rodless candidate stored under this match number back into SelectedEl. SelectedEl is left
    ''' as it was when there is none.
    ''' </summary>
    Public Sub FetchSpecfic(ByVal MatchNo As Short)
        ' FetchRecord returns Nothing for a missing row or a failure. The If below turns that into
        ' leaving SelectedEl as it was.
        Dim Record As String = FetchRecord("SELECT Record FROM ElTemp WHERE MatchNo = ?", MatchNo)
        Try
            ' Unpack starts from a new ElSizedActuators, so any field absent from the stored text
            ' keeps the value New gives it, not the old value of SelectedEl.
            If Record IsNot Nothing Then SelectedEl = CType(Unpack(Record, New ElSizedActuators), ElSizedActuators)
        Catch ex As Exception
            report_error("ElectricData.FetchSpecfic", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    Public Sub FetchRod(ByVal MatchNo As Short)
        Dim Record As String = FetchRecord("SELECT Record FROM RodTemp WHERE MatchNo = ?", MatchNo)
        Try
            ' The same rules apply as in FetchSpecfic: a fresh ElSizedRod is filled, and
            ' SelectedRod is untouched when no record is found.
            If Record IsNot Nothing Then SelectedRod = CType(Unpack(Record, New ElSizedRod), ElSizedRod)
        Catch ex As Exception
            report_error("ElectricData.FetchRod", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    Private Sub OpenStorage()
        Try
            ' One connection per instance: a second call while it is open keeps the existing one.
            If StorageDBComp Is Nothing Then
                StorageDBComp = New dbComp
                ' A failed open resets the field to Nothing, so the next call tries again and
                ' StorageCommand can tell there is no connection.
                If Not StorageDBComp.openDBConnectionElectricStorage() Then StorageDBComp = Nothing
            End If
        Catch ex As Exception
            report_error("ElectricData.OpenStorage", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    Private Sub CloseStorage()
        ' Calling this when nothing is open does nothing, so the Update methods can run even if
        ' the storage never opened.
        If StorageDBComp IsNot Nothing Then
            StorageDBComp.closeDBConnection()
            StorageDBComp = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Runs one statement on the Storage database with up to two parameters (Nothing for none), opening
    ''' the storage first when this instance has not.
    ''' </summary>
    Private Sub StorageCommand(ByVal Sql As String, ByVal First As String, ByVal Second As String)
        Dim datareader As OleDbDataReader
        Try
            If StorageDBComp Is Nothing Then OpenStorage()
            ' When the storage cannot be opened, the statement is dropped after the report from
            ' OpenStorage. For example, StoreIt then stores nothing.
            If StorageDBComp Is Nothing Then Exit Sub
            StorageDBComp.setQuery(Sql, False)
            If First IsNot Nothing Then StorageDBComp.addParameter("First", OleDbType.VarChar, ParameterDirection.Input, First)
            If Second IsNot Nothing Then StorageDBComp.addParameter("Second", OleDbType.VarChar, ParameterDirection.Input, Second)
            ' executeQuery also runs the DELETE, INSERT and UPDATE statements. Any reader it
            ' returns is closed so the connection is free for the next statement.
            datareader = StorageDBComp.executeQuery()
            If datareader IsNot Nothing Then datareader.Close()
        Catch ex As Exception
            report_error("ElectricData.StorageCommand", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    Private Function FetchRecord(ByVal Sql As String, ByVal MatchNo As Short) As String
        Dim TheDBComp As dbComp
        Dim datareader As OleDbDataReader
        Dim Record As String = Nothing

        ' A fetch during the run uses the open storage; afterwards it opens its own connection.
        TheDBComp = StorageDBComp
        Try
            ' When nothing is open, OpenStorage opens into the field. The connection is then taken
            ' over locally and the field cleared, so Finally sees this is not the shared
            ' connection and closes it, and a later StorageCommand opens afresh.
            If TheDBComp Is Nothing Then
                OpenStorage()
                TheDBComp = StorageDBComp
                StorageDBComp = Nothing
            End If
            If TheDBComp Is Nothing Then Return Nothing
            TheDBComp.setQuery(Sql, False)
            ' The number is sent as text, to match how StoreIt wrote it. For example MatchNo 7
            ' looks up "7".
            TheDBComp.addParameter("MatchNo", OleDbType.VarChar, ParameterDirection.Input, CStr(MatchNo))
            datareader = TheDBComp.executeQuery()
            If datareader IsNot Nothing Then
                ' If several rows share the match number, the last one read is returned.
                Do While datareader.Read
                    Record = Text(datareader, "Record")
                Loop
                datareader.Close()
            End If
        Catch ex As Exception
            report_error("ElectricData.FetchRecord", "Exception", "Exception: " & ex.ToString)
        Finally
            ' Only a connection this call opened itself is closed. The run's shared connection
            ' stays open for further StoreIt or RodStore calls.
            If TheDBComp IsNot Nothing And TheDBComp IsNot StorageDBComp Then TheDBComp.closeDBConnection()
        End Try
        Return Record
    End Function

    ''' <summary>
    ''' Writes every public field of a sized-candidate record as Name=value, joined by "&amp;". A value is "n"
    ''' for Nothing or "v" and its escaped invariant text; an array is "a" and its elements so written,
    ''' joined by ",".
    ''' </summary>
    Private Shared Function Pack(ByVal Record As ValueType) As String
        Dim Fields As New List(Of String)
        Dim Items As List(Of String)
        Dim Value As Object
        ' Only public instance fields are written. Their order does not matter, since Unpack looks
        ' each one up by name.
        For Each Field As FieldInfo In Record.GetType.GetFields(BindingFlags.Public Or BindingFlags.Instance)
            Value = Field.GetValue(Record)
            ' An array field holding Nothing is not an Array, so it takes the other branch and is
            ' written as "n".
            If TypeOf Value Is Array Then
                Items = New List(Of String)
                For Each Item As Object In CType(Value, Array)
                    Items.Add(PackValue(Item))
                Next
                ' For example, an array of 0.1 and 0.2 gives "Friction=av0.1,v0.2", and an empty
                ' array gives "Friction=a".
                Fields.Add(Field.Name & "=a" & String.Join(",", Items.ToArray))
            Else
                Fields.Add(Field.Name & "=" & PackValue(Value))
            End If
        Next
        ' A whole record reads like "Pitch=v0.2&Type=vBall&Friction=av0.1,v0.2".
        Return String.Join("&", Fields.ToArray)
    End Function

    Private Shared Function PackValue(ByVal Value As Object) As String
        If Value Is Nothing Then Return "n"
        ' "R" keeps every digit of a Single or Double, so the value reads back unchanged.
        If TypeOf Value Is Single Then Return "v" & CSng(Value).ToString("R", CultureInfo.InvariantCulture)
        If TypeOf Value Is Double Then Return "v" & CDbl(Value).ToString("R", CultureInfo.InvariantCulture)
        ' EscapeDataString turns "&", "=" and "," into percent codes, so a text value can never
        ' split a field or an array element. For example "A&B" is written "vA%26B". Invariant
        ' culture keeps numbers and dates independent of the user's locale.
        Return "v" & Uri.EscapeDataString(Convert.ToString(Value, CultureInfo.InvariantCulture))
    End Function

    ''' <summary>
    ''' Reads a Pack text back into a record of Record's type. The record is held as a ValueType so each
    ''' SetValue changes that one boxed copy.
    ''' </summary>
    Private Shared Function Unpack(ByVal Packed As String, ByVal Record As ValueType) As ValueType
        Dim Parts() As String
        Dim Items() As String
        Dim Field As FieldInfo
        Dim Values As Array
        Dim I As Integer
        For Each Part As String In Packed.Split("&"c)
            ' Splitting with a count of 2 cuts only at the first "=", so the value part is kept
            ' whole.
            Parts = Part.Split(New Char() {"="c}, 2)
            ' A piece without "=" is skipped, as is a name the type does not have (next check), so
            ' the remaining fields still load.
            If Parts.Length < 2 Then Continue For
            Field = Record.GetType.GetField(Parts(0), BindingFlags.Public Or BindingFlags.Instance)
            If Field Is Nothing Then Continue For
            ' Scalars start with "v" or are "n", so only array text, which starts with "a",
            ' reaches this branch.
            If Parts(1).StartsWith("a") Then
                ' A lone "a" is an empty array. Splitting the empty rest would give one empty item
                ' instead of none.
                If Parts(1).Length = 1 Then
                    Items = New String() {}
                Else
                    Items = Parts(1).Substring(1).Split(","c)
                End If
                ' A new zero-based array of the stored length replaces the field's array. One
                ' stored with upper bound 3 comes back with four elements, whatever size the fresh
                ' record's own array had.
                Values = Array.CreateInstance(Field.FieldType.GetElementType, Items.Length)
                For I = 0 To Items.Length - 1
                    Values.SetValue(UnpackValue(Items(I), Field.FieldType.GetElementType), I)
                Next I
                Field.SetValue(Record, Values)
            Else
                ' A scalar is converted to the field's declared type. For example "v12" becomes 12
                ' for a Short field and "12" for a String field.
                Field.SetValue(Record, UnpackValue(Parts(1), Field.FieldType))
            End If
        Next
        Return Record
    End Function

    Private Shared Function UnpackValue(ByVal Item As String, ByVal TargetType As Type) As Object
        ' "n" marks a stored Nothing, and an empty item is treated the same way.
        If Item = "n" Or Item = "" Then Return Nothing
        ' This drops the "v" tag, undoes the escaping and converts with the invariant culture, so
        ' "0.2" becomes 0.2 on any locale and "vA%26B" becomes "A&B".
        Return Convert.ChangeType(Uri.UnescapeDataString(Item.Substring(1)), TargetType, CultureInfo.InvariantCulture)
    End Function

#End Region

End Class
