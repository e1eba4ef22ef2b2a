''' <summary>
''' Holds the shared state and helper routines for the sizing program. Structures describe motion
''' segments, their loads and forces, speed profiles, unit labels and user settings, and public
''' arrays such as MD hold them for the rest of the program. The unit conversions multiply by
''' factors fetched from DataLookup.Lookfor. DefineUnits must run after UserSettings.Units is set,
''' so that User labels and Gravity match the chosen system before MasstoWeight reads them. The load
''' aggregators walk MD(motion).LFD, summing the masses of entries flagged IsLoad and the force
''' components of the others. Each routine wraps its work in Try and passes exceptions to
''' report_error, so a failing function returns 0 or an empty string instead of throwing.
''' GetLineColors screen-captures a control into a module-level bitmap and reports which of four
''' pure colors lies at a given point.
''' </summary>
Module Common
    Public Language As String
    Public exitprogram As Boolean
    ''' <summary>
    ''' PI is kept to five decimals, so DegreetoRadian(180) returns 3.14159, and any angle math
    ''' built on it carries only that precision.
    ''' </summary>
    Public Const PI As Double = 3.14159
    ''' <summary>
    ''' Point data is kept in separate arrays next to the Numpoints count. None of the arrays is
    ''' allocated here, so each stays Nothing until it is ReDim'd.
    ''' </summary>
    Public Structure ProfileData
        Dim Timedata() As Single
        Dim Velocitydata() As Single
        Dim Numpoints As Short
        Dim WhatSeries() As Short 'Maybe use only to specify location on profile?
        Dim DistanceData() As Single
        Dim SpeedFactor() As Single
    End Structure
    ''' <summary>
    ''' Each entry is either a mass or an external force. With IsLoad True, GetMass sums its
    ''' ActLoad; with IsLoad False, GetFx, GetFy and GetFz sum its Force components.
    ''' </summary>
    Public Structure LoadData
        ''' <summary>
        ''' VBFixedArray only records the bound for VB file I/O. It does not allocate inside a
        ''' Structure, so Force, COG and Supported stay Nothing until Initialize runs.
        ''' </summary>
        <VBFixedArray(2)> Dim Force() As Single ' x,y,z
        <VBFixedArray(2)> Dim COG() As Single ' x,y,z
        Dim ActLoad As Single ' that is mass - weight is DataLookup.Lookup(1) * Mass
        Dim Description As String 'Load 1, or Load 2, etc
        Dim IsLoad As Boolean
        <VBFixedArray(2)> Dim Supported() As Short 'x,y,z - When true it is present method then 2 supported otherwise 3 supported
        Dim PercentLoad As Single 'percentage of total load on a actuator that is placed here - when 0 don't use this info
        ''' <summary>
        ''' Call this on every new LoadData before indexing its arrays. ReDim(2) gives indices 0 to
        ''' 2 for x, y and z, and calling it again discards any values already stored.
        ''' </summary>
        Public Sub Initialize()
            ReDim Force(2)
            ReDim COG(2)
            ReDim Supported(2)
        End Sub
    End Structure
    ''' <summary>
    ''' One motion segment. GetMass and the GetF functions read LFD at indices 0 through NumberLoads
    ''' inclusive, so LFD needs at least NumberLoads + 1 initialized elements.
    ''' </summary>
    Public Structure MotionData
        Dim IsProfile As Boolean ' true then this is a profile otherwise triangular
        Dim ByTime As Boolean ' true then accel or decel time are given, false then cap frequency is given
        Dim Method As Short ' acel distance, decel distance or cap velocity method
        Dim FinalVel As Single ' Final velocity of triangular profile or it's cap in the other two methods
        Dim Cap As Single 'obsolete - we have to use finalvel as cap
        Dim Limiter As Single 'time if going by time or frequency of motions if going by cap
        Dim Distance As Single
        Dim DwellTime As Single
        Dim DistTraveled As Single
        Dim MaxAccel As Single
        Dim TotalTime As Single
        Dim NumberLoads As Short
        Dim LFD() As LoadData
        Dim SelSegs As Boolean
    End Structure
    Public NumberMotions As Short, BNumberMotions As Short
    ''' <summary>
    ''' MD is indexed by the WhichMotion argument of the aggregate functions below, and it must be
    ''' allocated before they are called.
    ''' </summary>
    Public MD() As MotionData, BMD() As MotionData, PD As ProfileData
    ''' <summary>
    ''' DefineUnits fills this. Until it runs, the strings are Nothing and Gravity is 0.
    ''' </summary>
    Public User As UnitLabels
    Public UserSettings As Settings
    Public Structure OldParts
        Dim MSC As Boolean
        Dim BCB15 As Boolean
    End Structure
    Public OP As OldParts, dsCouplersData As DataSet, hashTableGetMetaData As Hashtable
    Public hashTableGetMessage As Hashtable
    Public TOLOSIZE_VERSION As String, tolosizeReleasedDate As String
    Public forInternalUseOnly As Boolean, boolNextScreen As Boolean, boolMDIParentVisible As Boolean
    Public Structure UnitLabels
        Dim Length As String
        Dim Load As String
        Dim Moment As String
        Dim Pressure As String
        Dim Force As String
        Dim e As Double
        Dim Gravity As Single
        Dim Velocity As String
        Dim Volume As String
        Dim AirFlow As String
        Dim Accel As String
        Dim Power As String
        Dim Inertia As String
        Dim Density As String
    End Structure
    Public Structure Settings
        Dim Engineer As String
        Dim AppDescription As String
        Dim Distributor As String
        Dim Customer As String
        Dim DisplayPrice As Short
        Dim Language As String
        Dim Units As String
        Dim SortOption As Short
        Dim OptInertia As Single
        Dim OptTorque As Single
        Dim FirstSoMany As Short
        Dim FailedOnes As Short
        Dim Equiv As Single
        Dim Monetary As String
        Dim LogoFile As String
        Dim Password As String
        Dim OpenVersion As Single
        Dim NoSpecials As Short
    End Structure
    Public singleCouplersTorque As Single
#Region "Variables Area"
    Public FromWhat As Short, UseExisting As Boolean
    Public WhichSegment As Short, LastVelocity As Single, EditMode As Boolean, StartingNew As Boolean, SegData() As Single

    Public NoSelSegs As Short
    Public EditWhichLoad As Short, InsertMode As Boolean, Cancelling As Boolean
#End Region
    ''' <summary>
    ''' FailedMessages(66) declares 67 slots, indices 0 through 66.
    ''' </summary>
    Public AppPath As String, FailedMessages(66) As String
    Public Loading As Boolean
    Public PrintingIt As Boolean, Needed As Short, HowManyPages As Short
    Public Sizing As Boolean
    ''' <summary>
    ''' Multiplies by the looked-up factor and then by a further 12. As with the other conversions
    ''' here, if anything in the Try throws, the error is reported and the function returns 0,
    ''' because its return value was never assigned.
    ''' </summary>
    Public Function NewtonMtoInLb(ByVal NewtonM As Single) As Single
        Try
            NewtonMtoInLb = NewtonM * DataLookup.Lookfor(7) * 12
        Catch exc As Exception
            report_error("Common.NewtonMtoInLb", "Exception", "Exception: " & exc.ToString)
        End Try
    End Function
    Public Function BarstoPSI(ByVal Bars As Single) As Single
        Try
            BarstoPSI = Bars * DataLookup.Lookfor(8)
        Catch exc As Exception
            report_error("Common.BarstoPSI", "Exception", "Exception: " & exc.ToString)
        End Try
    End Function
    Public Function PSItoBars(ByVal PSI As Single) As Single
        Try
            PSItoBars = PSI * DataLookup.Lookfor(24)
        Catch exc As Exception
            report_error("Common.PSItoBars", "Exception", "Exception: " & exc.ToString)
        End Try
    End Function
    Public Function InchtoMM(ByVal Inch As Single) As Single
        Try
            InchtoMM = Inch * DataLookup.Lookfor(9)
        Catch exc As Exception
            report_error("Common.InchtoMM", "Exception", "Exception: " & exc.ToString)
        End Try
    End Function
    Public Function MMtoInch(ByVal MM As Single) As Single
        Try
            MMtoInch = MM * DataLookup.Lookfor(10)
        Catch exc As Exception
            report_error("Common.MMtoInch", "Exception", "Exception: " & exc.ToString)
        End Try
    End Function
    Public Function InLbtoNewtonM(ByVal inlb As Single) As Single
        Try
            InLbtoNewtonM = inlb * DataLookup.Lookfor(11)
        Catch exc As Exception
            report_error("Common.InLbtoNewtonM", "Exception", "Exception: " & exc.ToString)
        End Try
    End Function
    ''' <summary>
    ''' Example: 90 degrees gives 90 * 3.14159 / 180 = 1.570795.
    ''' </summary>
    Public Function DegreetoRadian(ByVal Degree As Double) As Double
        Try
            DegreetoRadian = Degree * PI / 180
        Catch exc As Exception
            report_error("Common.DegreetoRadian", "Exception", "Exception: " & exc.ToString)
        End Try
    End Function
    Public Function OuncetoGram(ByRef Ounce As Double) As Double
        Try
            OuncetoGram = Ounce * DataLookup.Lookfor(12)
        Catch exc As Exception
            report_error("Common.OuncetoGram", "Exception", "Exception: " & exc.ToString)
        End Try
    End Function
    Public Function KilogramtoPound(ByVal Kilogram As Single) As Single
        Try
            KilogramtoPound = Kilogram * DataLookup.Lookfor(13)
        Catch exc As Exception
            report_error("Common.KilogramtoPound", "Exception", "Exception: " & exc.ToString)
        End Try
    End Function
    Public Function NewtontoLbf(ByVal Newton As Single) As Single
        Try
            NewtontoLbf = Newton * DataLookup.Lookfor(14)
        Catch exc As Exception
            report_error("Common.NewtontoLbf", "Exception", "Exception: " & exc.ToString)
        End Try
    End Function
    Public Function LbftoNewton(ByVal Lbf As Single) As Single
        Try
            LbftoNewton = Lbf * DataLookup.Lookfor(15)
        Catch exc As Exception
            report_error("Common.LbftoNewton", "Exception", "Exception: " & exc.ToString)
        End Try
    End Function
    Public Function OunceIn2toKgramCm2(ByRef OunceIn2 As Single) As Single
        Try
            OunceIn2toKgramCm2 = OunceIn2 * DataLookup.Lookfor(16)
        Catch exc As Exception
            report_error("Common.OunceIn2toKgramCm2", "Exception", "Exception: " & exc.ToString)
        End Try
    End Function
    Public Function LbIn2toKgramCm2(ByRef LbIn2 As Single) As Single
        Try
            LbIn2toKgramCm2 = LbIn2 * DataLookup.Lookfor(17)
        Catch exc As Exception
            report_error("Common.LbIn2toKgramCm2", "Exception", "Exception: " & exc.ToString)
        End Try
    End Function
    ''' <summary>
    ''' Uses User.Gravity, so the result follows the unit system chosen in DefineUnits. It is 0 if
    ''' DefineUnits has not run yet.
    ''' </summary>
    Public Function MasstoWeight(ByRef mass As Single) As Single
        Try
            MasstoWeight = mass * User.Gravity
        Catch exc As Exception
            report_error("Common.InchtoMM", "Exception", "Exception: " & exc.ToString)
        End Try
    End Function
    ''' <summary>
    ''' Unlike MasstoWeight, this divides by a fixed lookup value instead of User.Gravity, so the
    ''' result does not change with the selected units. A zero divisor gives Infinity or NaN in
    ''' Single arithmetic rather than an exception.
    ''' </summary>
    Public Function WeighttoMass(ByRef Weight As Single) As Single
        Try
            WeighttoMass = Weight / DataLookup.Lookfor(18)
        Catch exc As Exception
            report_error("Common.InchtoMM", "Exception", "Exception: " & exc.ToString)
        End Try
    End Function
    ''' <summary>
    ''' Only the exact string "Metric" selects metric labels. Any other value, including Nothing,
    ''' falls through to the English branch.
    ''' </summary>
    Public Sub DefineUnits()
        Try
            If UserSettings.Units = "Metric" Then
                With User
                    .Length = "mm"
                    .Load = "kg"
                    .Moment = "N-m"
                    .Pressure = "bars"
                    .Force = "N"
                    .e = 73084427308
                    ' Metric gravity comes from the lookup table, while the English branch below
                    ' assigns a fixed 386.4.
                    .Gravity = DataLookup.Lookfor(1)
                    .Velocity = "mm/s"
                    .Volume = "cm^3"
                    .AirFlow = "ccm"
                    .Accel = "mm/s^2"
                    .Inertia = "kgcm^2"
                    .Power = "W"
                    .Density = "kg/m^3"
                End With
            Else
                With User
                    .Length = "in"
                    .Load = "lb"
                    .Moment = "lbin"
                    .Pressure = "psi"
                    .Force = "lbf"
                    .e = 10600000
                    .Gravity = 386.4
                    .Velocity = "in/s"
                    .Volume = "in^3"
                    .AirFlow = "cfm"
                    .Accel = "in/s^2"
                    .Inertia = "lbin^2"
                    .Power = "hp"
                    .Density = "lb/in^3"
                End With
            End If
        Catch exc As Exception
            report_error("Common.DefineUnits", "Exception", "Exception: " & exc.ToString)
        End Try
    End Sub
    Public Function LbtoKg(ByVal lbs As Single) As Single
        Try
            LbtoKg = lbs * DataLookup.Lookfor(19)
        Catch exc As Exception
            report_error("Common.LbtoKg", "Exception", "Exception: " & exc.ToString)
        End Try
    End Function
    Public Function in3tocm3(ByVal in3 As Single) As Single
        Try
            in3tocm3 = in3 * DataLookup.Lookfor(20)
        Catch exc As Exception
            report_error("Common.in3tocm3", "Exception", "Exception: " & exc.ToString)
        End Try
    End Function
    Public Function cfmtoccm(ByVal cfm As Single) As Single
        Try
            cfmtoccm = cfm * DataLookup.Lookfor(21)
        Catch exc As Exception
            report_error("Common.cfmtoccm", "Exception", "Exception: " & exc.ToString)
        End Try
    End Function
    ''' <summary>
    ''' Raises the form above its siblings and lets pending window messages, repaints included, run
    ''' through Application.DoEvents. The form's location is not changed here.
    ''' </summary>
    Public Sub CenterForm(ByRef frm As System.Windows.Forms.Form)
        Try
            frm.BringToFront()
            Application.DoEvents()
        Catch exc As Exception
            report_error("Common.CenterForm", "Exception", "Exception: " & exc.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Picks a coefficient by exact bore match and returns Coeff * (1.2 * |vel|)^1.5, so the sign
    ''' of vel does not matter. The listed bores are exact binary fractions, so equality works for
    ''' them; any other bore, such as 0.75, takes the 0.008 default. Example: vel 10 and Bore 1 give
    ''' 0.019 * 12^1.5 ≈ 0.019 * 41.57 ≈ 0.79.
    ''' </summary>
    Public Function CalcPressureDrop(ByVal vel As Single, ByVal Bore As Single) As Single
        Dim Coeff As Single
        Try
            If Bore = 1 / 2 Then
                Coeff = 0.075
            ElseIf Bore = 5 / 8 Then
                Coeff = 0.016
            ElseIf Bore = 1 Then
                Coeff = 0.019
            ElseIf Bore = 1 + 1 / 4 Then
                Coeff = 0.0065
            ElseIf Bore = 1 + 1 / 2 Then
                Coeff = 0.002
            ElseIf Bore = 2 Then
                Coeff = 0.006
            ElseIf Bore = 2 + 1 / 2 Then
                Coeff = 0.006
            ElseIf Bore = 3 Then
                Coeff = 0.027
            ElseIf Bore = 4 Then
                Coeff = 0.011
            Else
                Coeff = 0.008
            End If
            CalcPressureDrop = Coeff * (1.2 * Math.Abs(vel)) ^ 1.5
        Catch exc As Exception
            report_error("Common.CalcPressureDrop", "Exception", "Exception: " & exc.ToString)
        End Try
    End Function
    ''' <summary>
    ''' Sums ActLoad over the LFD entries flagged IsLoad for motion WhichMotion, looping from 0 to
    ''' NumberLoads inclusive. When Units is exactly "English", the sum is divided by 386, close to
    ''' the 386.4 Gravity set by DefineUnits. Any other Units value returns the raw sum. An index
    ''' out of range is reported and gives 0.
    ''' </summary>
    Public Function GetMass(ByVal WhichMotion As Short) As Single
        Dim LoadCount As Short, TotalMass As Single
        Try
            TotalMass = 0
            For LoadCount = 0 To MD(WhichMotion).NumberLoads
                If MD(WhichMotion).LFD(LoadCount).IsLoad Then TotalMass = MD(WhichMotion).LFD(LoadCount).ActLoad + TotalMass
            Next LoadCount
            If UserSettings.Units = "English" Then TotalMass = TotalMass / 386
            GetMass = TotalMass
        Catch exc As Exception
            report_error("Common.GetMass", "Exception", "Exception: " & exc.ToString)
        End Try
    End Function
    ''' <summary>
    ''' Example: Velocity 10 and Bore 2 give 3.8 * 10 * 60 / 12 / 2 = 95. A Bore of 0 yields
    ''' Infinity in Single arithmetic rather than an exception.
    ''' </summary>
    Public Function CalcRPM(ByVal Velocity As Single, ByVal Bore As Single) As Single
        Try
            CalcRPM = 3.8 * Velocity * 60 / 12 / Bore
        Catch exc As Exception
            report_error("Common.GetMCalcRPMass", "Exception", "Exception: " & exc.ToString)
        End Try
    End Function
    ''' <summary>
    ''' Adds Force(2), the z component, of each LFD entry not flagged IsLoad, so mass entries are
    ''' skipped. GetFx and GetFy do the same for indices 0 and 1. An entry whose Force array was
    ''' never initialized throws, and the error is reported with a result of 0.
    ''' </summary>
    Public Function GetFz(ByVal WhichMotion As Short) As Single
        Dim LoadCount As Short, TotalLoad As Single
        Try
            TotalLoad = 0
            For LoadCount = 0 To MD(WhichMotion).NumberLoads
                If Not MD(WhichMotion).LFD(LoadCount).IsLoad Then TotalLoad = MD(WhichMotion).LFD(LoadCount).Force(2) + TotalLoad
            Next LoadCount
            GetFz = TotalLoad
        Catch exc As Exception
            report_error("Common.GetFz", "Exception", "Exception: " & exc.ToString)
        End Try
    End Function
    Public Function GetFx(ByVal WhichMotion As Short) As Single
        Dim LoadCount As Short, TotalLoad As Single
        Try
            TotalLoad = 0
            For LoadCount = 0 To MD(WhichMotion).NumberLoads
                If Not MD(WhichMotion).LFD(LoadCount).IsLoad Then TotalLoad = MD(WhichMotion).LFD(LoadCount).Force(0) + TotalLoad
            Next LoadCount
            GetFx = TotalLoad
        Catch exc As Exception
            report_error("Common.GetFx", "Exception", "Exception: " & exc.ToString)
        End Try
    End Function
    Public Function GetFy(ByVal WhichMotion As Short) As Single
        Dim LoadCount As Short, TotalLoad As Single
        Try
            TotalLoad = 0
            For LoadCount = 0 To MD(WhichMotion).NumberLoads
                If Not MD(WhichMotion).LFD(LoadCount).IsLoad Then TotalLoad = MD(WhichMotion).LFD(LoadCount).Force(1) + TotalLoad
            Next LoadCount
            GetFy = TotalLoad
        Catch exc As Exception
            report_error("Common.GetFy", "Exception", "Exception: " & exc.ToString)
        End Try
    End Function
    ''' <summary>
    ''' Multiplies torque by speed and divides by the looked-up constant, so a MaxSpeed of 0 gives
    ''' 0.
    ''' </summary>
    Public Function inlbtoHP(ByVal inlb As Single, ByVal MaxSpeed As Single) As Single
        Try
            inlbtoHP = inlb * MaxSpeed / DataLookup.Lookfor(22)
        Catch exc As Exception
            report_error("Common.inlbtoHP", "Exception", "Exception: " & exc.ToString)
        End Try
    End Function
    Public Function HPtoW(ByVal hp As Single) As Single
        Try
            HPtoW = hp * DataLookup.Lookfor(23)
        Catch exc As Exception
            report_error("Common.HPtoW", "Exception", "Exception: " & exc.ToString)
        End Try
    End Function
#Region "bitBlt Declare"
    ''' <summary>
    ''' Win32 BitBlt, which GetLineColors uses to copy pixels from the control's device context into
    ''' an off-screen bitmap.
    ''' </summary>
    Private Declare Function BitBlt Lib "gdi32.dll" (ByVal hdcDest As IntPtr, ByVal nXDest As Integer, ByVal nYDest As Integer, ByVal nWidth As Integer, ByVal nHeight As Integer, ByVal hdcSrc As IntPtr, ByVal nXSrc As Integer, ByVal nYSrc As Integer, ByVal dwRop As Integer) As Long
#End Region
    ''' <summary>
    ''' Holds the latest capture between calls. GetLineColors disposes the previous bitmap before
    ''' creating a new one, so only one is alive at a time.
    ''' </summary>
    Private actuatorImage As Bitmap
    ''' <summary>
    ''' Finds color of lines on screen.
    ''' </summary>
    ''' <param name="objControl">Control object to search for Red, Blue, Green or Magenta lines.</param>
    ''' <param name="xPosition">Horizontal position to search for lines.</param>
    ''' <param name="yPosition">Vertical position to search for lines.</param>
    ''' <returns>The color of the line.</returns>
    Public Function GetLineColors(ByVal objControl As Object, ByVal xPosition As Integer, ByVal yPosition As Integer) As String
        ' objControl is late-bound, so CreateGraphics, Size, Width and ClientRectangle are
        ' resolved at run time. An object lacking them throws into the Catch, which returns an
        ' empty string.
        Try
            Dim originG, memoryG As Graphics
            Dim w As Integer
            Dim h As Integer
            Dim w2 As Integer
            Dim h2 As Integer
            Dim ctrlBounds As New Size
            Dim hDC, mDC As IntPtr
            ' Get the Graphics object and the bounds properties. 
            originG = objControl.CreateGraphics ' The origin DC of the bitmap object of the window
            ctrlBounds = objControl.Size
            ' Create new Graphics object from the image. 
            If actuatorImage IsNot Nothing Then actuatorImage.Dispose()
            ' Sized to the control's full Size, border and title area included, so the non-client
            ' strip captured below fits.
            actuatorImage = New Bitmap(ctrlBounds.Width, ctrlBounds.Height, originG)
            memoryG = Graphics.FromImage(actuatorImage)
            ' Get the device context from the Graphics object. 
            hDC = originG.GetHdc
            mDC = memoryG.GetHdc
            ' Call BitBlt to copy the image.
            w = objControl.Width - objControl.ClientRectangle.Width
            h = objControl.Height - objControl.ClientRectangle.Height

            w2 = w \ 2
            h2 = h - w2

            ' Copies with SRCCOPY (&HCC0020) from a source origin shifted left by w2 and up by h2
            ' relative to the client area. Bitmap coordinates, and so xPosition and yPosition, are
            ' therefore measured from the control's outer corner.
            BitBlt(mDC, 0, 0, objControl.ClientRectangle.Width + w, objControl.ClientRectangle.Height + h, hDC, -w2, -(h2), &HCC0020)

            ' Release the device contexts.
            originG.ReleaseHdc(hDC)
            memoryG.ReleaseHdc(mDC)
            memoryG.Dispose()
            originG.Dispose()


            ' GetPixel returns an unnamed color whose Name is its ARGB hex, so each known color is
            ' rebuilt through FromArgb before comparing names. Only exact opaque matches count, so
            ' an anti-aliased or blended pixel returns an empty string. Coordinates outside the
            ' bitmap throw and land in the Catch.
            If actuatorImage.GetPixel(xPosition, yPosition).Name = Color.FromArgb(Color.Red.ToArgb).Name Then Return "Red"
            If actuatorImage.GetPixel(xPosition, yPosition).Name = Color.FromArgb(Color.Blue.ToArgb).Name Then Return "Blue"
            If actuatorImage.GetPixel(xPosition, yPosition).Name = Color.FromArgb(Color.Green.ToArgb).Name Then Return "Green"
            If actuatorImage.GetPixel(xPosition, yPosition).Name = Color.FromArgb(Color.Magenta.ToArgb).Name Then Return "Magenta"
            Return String.Empty
        Catch exc As Exception
            report_error("Common.GetLineColors", "Exception", "Exception: " & exc.ToString)
            Return String.Empty
        End Try
    End Function
End Module
