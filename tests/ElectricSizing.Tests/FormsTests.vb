Option Strict Off
Option Explicit On

''' <summary>
''' The forms opened from AllLoading, AllAdvPrf and ElSwandOpt: the load dialogs (AllHUpL, AllHDnL,
''' AllSideL, AllVertL), the motion profile's Next and Insert, InsertWhat, InLineSizing and the report page
''' AllReport. A modal dialog is filled by a timer once it shows, as a user would.
''' </summary>
Public Class FormsTests

    Private Shared Started As Boolean

    ''' <summary>A sized rod job (12 in stroke, one 24 in/s move), as RoutinesTests builds it.</summary>
    Private Sub NewJob(ByVal Orientation As Short, ByVal Rodless As Boolean)
        If Not Started Then
            InitializeGlobals()
            Started = True
        End If
        UserSettings.Units = "English"
        DefineUnits()
        If Rodless Then FromWhat = 0 Else FromWhat = 1
        InitializeER()
        ER.Orientation = Orientation
        ER.Stroke = 12
        For i As Short = 0 To 4
            ER.Series(i) = 1
        Next
        NumberMotions = 0
        ReDim MD(0)
        MD(0).NumberLoads = -1
        WhichSegment = 0
        EditMode = False
        PD.Numpoints = 3
        PD.Timedata = New Single() {0, 0.25, 0.75, 1.0}
        PD.Velocitydata = New Single() {0, 24, 24, 0}
        PD.DistanceData = New Single() {0, 3, 12, 3}
        PD.WhatSeries = New Short() {0, 0, 0, 0}
        PD.SpeedFactor = New Single() {1, 1, 1, 1}
    End Sub

    ''' <summary>
    ''' Runs Act on the first shown form of type T, from the modal loop that shows it, once its Load is done: the
    ''' form is seen on one tick and taken on a later one with Loading clear (a Load lets events run while the
    ''' form comes to the front, with Loading set until it ends).
    ''' </summary>
    Private Sub WhenShown(Of T As Form)(ByVal Act As Action(Of T))
        Dim Tick As New Timer With {.Interval = 50}
        Dim Seen As T = Nothing
        AddHandler Tick.Tick, Sub()
                                  Dim Found As T = Nothing
                                  For Each F As Form In Application.OpenForms
                                      If TypeOf F Is T AndAlso F.Visible Then Found = F
                                  Next
                                  If Found IsNot Seen Then
                                      Seen = Found
                                  ElseIf Found IsNot Nothing AndAlso Not Loading Then
                                      Tick.Stop()
                                      Act(Found)
                                  End If
                              End Sub
        Tick.Start()
    End Sub

    Private Function OpenLoading() As AllLoading
        Dim Loading As New AllLoading
        Loading.Show()
        Application.DoEvents()
        Return Loading
    End Function

    <Fact>
    Public Sub LoadEnteredInAllHUpLReachesTheListAndTheSizing()
        NewJob(1, False)
        Dim Loading As AllLoading = OpenLoading()
        WhenShown(Of AllHUpL)(Sub(D)
                                  D.BrDescription.Text = "Fixture"
                                  D.ActLoad.Text = "25"
                                  D.CGZ.Text = "2"
                                  D.LoadIt.PerformClick()
                              End Sub)
        Loading.AddLoad.PerformClick()

        Assert.Equal(0, MD(0).NumberLoads)
        Assert.True(MD(0).LFD(0).IsLoad)
        Assert.Equal(25.0!, MD(0).LFD(0).ActLoad)
        Assert.Equal(2.0!, MD(0).LFD(0).COG(2))
        Assert.Equal("25.00", Loading.Loads.Items(0).SubItems(1).Text)
        Assert.Equal("Fixture", Loading.Loads.Items(0).SubItems(8).Text)
        Loading.Close()
        ' The sizing takes the load as mass: 25 lb over g (386 in/s^2).
        Assert.Equal(25.0! / 386, GetMass(0), 4)
    End Sub

    <Fact>
    Public Sub CancelledNewLoadInAllHDnLIsDropped()
        NewJob(2, True)
        Dim Loading As AllLoading = OpenLoading()
        WhenShown(Of AllHDnL)(Sub(D)
                                  D.ActLoad.Text = "40"
                                  D.Cancel.PerformClick()
                              End Sub)
        Loading.AddLoad.PerformClick()

        Assert.Equal(-1, MD(0).NumberLoads)
        Assert.Equal(0, Loading.Loads.Items.Count)
        Loading.Close()
    End Sub

    <Fact>
    Public Sub EditedLoadInAllSideLReplacesTheOldOne()
        NewJob(3, True)
        MD(0).NumberLoads = 0
        ReDim MD(0).LFD(0)
        MD(0).LFD(0).Initialize()
        MD(0).LFD(0).IsLoad = True
        MD(0).LFD(0).ActLoad = 10
        Dim Loading As AllLoading = OpenLoading()
        Loading.Loads.Items(0).Selected = True
        Dim Shown As String = Nothing
        WhenShown(Of AllSideL)(Sub(D)
                                   Shown = D.ActLoad.Text
                                   D.ActLoad.Text = "12.5"
                                   D._Prevent_1.Checked = True
                                   D.LoadIt.PerformClick()
                               End Sub)
        Loading.EditIt.PerformClick()

        Assert.Equal("10.000", Shown)
        Assert.Equal(0, MD(0).NumberLoads)
        Assert.Equal(12.5!, MD(0).LFD(0).ActLoad)
        Assert.Equal(1, MD(0).LFD(0).Supported(1))
        Assert.Equal("12.50", Loading.Loads.Items(0).SubItems(1).Text)
        Loading.Close()
    End Sub

    <Fact>
    Public Sub VerticalRodLoadInAllVertLKeepsItsShareOnTheRod()
        NewJob(5, False)
        Dim Loading As AllLoading = OpenLoading()
        WhenShown(Of AllVertL)(Sub(D)
                                   D.ActLoad.Text = "30"
                                   D.PercentLoad.Text = "50"
                                   D.LoadIt.PerformClick()
                               End Sub)
        Loading.AddLoad.PerformClick()

        Assert.Equal(90.0!, ER.Incline)
        Assert.Equal(30.0!, MD(0).LFD(0).ActLoad)
        Assert.Equal(50.0!, MD(0).LFD(0).PercentLoad)
        Loading.Close()
    End Sub

    <Fact>
    Public Sub InsertWhatTellsTheProfileWhatToInsert()
        EditWhichLoad = 3
        WhenShown(Of InsertWhat)(Sub(D)
                                     D.optDwell.Checked = True
                                     D.Done.PerformClick()
                                 End Sub)
        Call New InsertWhat().ShowDialog()
        Assert.Equal(2, EditWhichLoad)

        WhenShown(Of InsertWhat)(Sub(D) D.Done.PerformClick())
        Call New InsertWhat().ShowDialog()
        Assert.Equal(0, EditWhichLoad)
    End Sub

    <Fact>
    Public Sub ProfileNextWithNoMotionAsksForOne()
        NewJob(1, False)
        ' A new job has no motion yet (its profile may hold points left from an earlier job).
        InitializeER()
        Dim Profile As New AllAdvPrf
        Profile.Show()
        Application.DoEvents()
        Dim Asked As New List(Of String)
        Dim Answering As Timer = StartTests.AnswerMessageBox(DialogResult.OK, Asked)
        Profile.btnNext_Click()
        Answering.Stop()

        ' "Please add at least one motion." shows, and the profile stays.
        Assert.Equal(1, Asked.Count)
        Assert.True(Profile.Visible)
        Profile.Close()
    End Sub

    <Fact>
    Public Sub ProfileInsertCancelledKeepsTheMotionsInOrder()
        NewJob(1, False)
        ' Two dwells, of 1 s then 2 s; the first is selected, and a velocity profile inserted before it is cancelled.
        NumberMotions = 1
        ReDim MD(1)
        For i As Short = 0 To 1
            MD(i).Limiter = 2
            MD(i).DwellTime = i + 1
            MD(i).TotalTime = i + 1
            MD(i).NumberLoads = -1
        Next
        UseExisting = True
        Dim Profile As New AllAdvPrf
        Profile.Show()
        Application.DoEvents()
        MD(0).SelSegs = True
        Dim Asked As New List(Of String)
        Dim Answering As Timer = StartTests.AnswerMessageBox(DialogResult.OK, Asked)
        WhenShown(Of InsertWhat)(Sub(D) D.Done.PerformClick())
        ' Cancelled once the dialog has loaded (its Load lets events run while it comes to the front).
        Dim CancelOnceLoaded As Action(Of AllBasPrf) = Nothing
        CancelOnceLoaded = Sub(D)
                               If Loading Then WhenShown(CancelOnceLoaded) Else D.Cancel.PerformClick()
                           End Sub
        WhenShown(CancelOnceLoaded)
        Profile.btnInsertMotion()
        Answering.Stop()

        Assert.Equal(1, NumberMotions)
        Assert.Equal(1.0!, MD(0).DwellTime)
        Assert.Equal(2.0!, MD(1).DwellTime)
        Assert.False(Cancelling)
        Profile.Close()
    End Sub

    ''' <summary>Three dwells of 1, 2 and 3 s, one list row each, on the profile screen.</summary>
    Private Function ProfileOfThreeDwells() As AllAdvPrf
        NewJob(1, False)
        NumberMotions = 2
        ReDim MD(2)
        For i As Short = 0 To 2
            MD(i).Limiter = 2
            MD(i).DwellTime = i + 1
            MD(i).TotalTime = i + 1
            MD(i).NumberLoads = -1
        Next
        Dim Profile As New AllAdvPrf
        Profile.Show()
        Application.DoEvents()
        Return Profile
    End Function

    ''' <summary>Raises one of the list's mouse events, as a press on it would.</summary>
    Private Sub OnTheList(ByVal Profile As AllAdvPrf, ByVal Name As String, ByVal Args As EventArgs)
        GetType(Control).GetMethod(Name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Profile.PrData, New Object() {Args})
    End Sub

    <Fact>
    Public Sub ProfileClickOnEmptyListSpaceLeavesNothingToDelete()
        Dim Profile As AllAdvPrf = ProfileOfThreeDwells()
        ' The last dwell is chosen in the list, then a click on empty list space lets it go.
        Profile.PrData.Items(2).Selected = True
        OnTheList(Profile, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 5, 40, 0))
        OnTheList(Profile, "OnClick", EventArgs.Empty)
        Assert.True(MD(2).SelSegs)
        Profile.PrData.SelectedItems.Clear()
        OnTheList(Profile, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 5, 80, 0))
        Dim Asked As New List(Of String)
        Dim Answering As Timer = StartTests.AnswerMessageBox(DialogResult.OK, Asked)
        Profile.btnDeleteMotion()
        Answering.Stop()

        Assert.Equal(2, NumberMotions)
        Assert.Equal(3.0!, MD(2).DwellTime)
        Profile.Close()
    End Sub

    <Fact>
    Public Sub ProfileChartClicksToggleEachMotionClicked()
        Dim Profile As AllAdvPrf = ProfileOfThreeDwells()
        ' Chart series n * 2 + 1 is motion n: the first dwell's curve is clicked, then the last one's, then the
        ' first one's again, which lets it go.
        Dim SeriesSelected As [Delegate] = GetType(AxMSChart20Lib.AxMSChart).GetField("SeriesSelectedEvent", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Profile.Profile)
        For Each Series As Short In New Short() {1, 5, 1}
            SeriesSelected.DynamicInvoke(Profile.Profile, New AxMSChart20Lib._DMSChartEvents_SeriesSelectedEvent(Series, 0, 0))
        Next

        Assert.False(MD(0).SelSegs)
        Assert.False(MD(1).SelSegs)
        Assert.True(MD(2).SelSegs)
        Assert.Equal(1, NoSelSegs)
        Profile.Close()
    End Sub

    <Fact>
    Public Sub ProfileBreakApartSplitsEverySelectedProfile()
        NewJob(1, False)
        ' Two triangle moves, of 2 in at 4 in/s and 6 in at 6 in/s, both selected.
        NumberMotions = 1
        ReDim MD(1)
        For i As Short = 0 To 1
            MD(i).IsProfile = True
            MD(i).Method = 1
            MD(i).Distance = 2 + 4 * i
            MD(i).Cap = 4 + 2 * i
            MD(i).NumberLoads = -1
        Next
        Dim Profile As New AllAdvPrf
        Profile.Show()
        Application.DoEvents()
        MD(0).SelSegs = True
        MD(1).SelSegs = True
        Dim Asked As New List(Of String)
        Dim Answering As Timer = StartTests.AnswerMessageBox(DialogResult.OK, Asked)
        Profile.btnBreakApart()
        Answering.Stop()

        ' Each becomes an accelerating and a decelerating segment, and nothing stays selected.
        Assert.Equal(3, NumberMotions)
        For i As Short = 0 To 3
            Assert.False(MD(i).IsProfile)
            Assert.False(MD(i).SelSegs)
        Next
        Assert.Equal(2.0, MD(0).DistTraveled + MD(1).DistTraveled, 3)
        Assert.Equal(6.0, MD(2).DistTraveled + MD(3).DistTraveled, 3)
        Assert.Equal(6.0, MD(2).FinalVel, 3)
        Assert.Equal(4, PD.Numpoints)
        Profile.Close()
    End Sub

    <Fact>
    Public Sub ProfileTestPlaysTheRodlessMoveToItsEnd()
        NewJob(1, True)
        ' One triangle move of 2 in at 4 in/s, 1 s in all.
        NumberMotions = 0
        ReDim MD(0)
        MD(0).IsProfile = True
        MD(0).Distance = 2
        MD(0).Cap = 4
        MD(0).Method = 1
        MD(0).NumberLoads = -1
        Dim Profile As New AllAdvPrf
        Profile.Show()
        Application.DoEvents()
        ' The window holds AxARProgBarCtrl's progress bar, whose AxHost makes no window under Mono: the program's start
        ' reports that to the error log and goes on.
        AddHandler Application.ThreadException, AddressOf ReportThreadException
        Dim Elapsed As String = Nothing, Position As Integer = -1
        WhenShown(Of AllTestPrf)(Sub(D)
                                     D.Begin.PerformClick()
                                     Elapsed = D.Label2.Text
                                     Position = D.Rodless.Value
                                     D.Done.PerformClick()
                                 End Sub)
        Profile.TestProfile.PerformClick()
        RemoveHandler Application.ThreadException, AddressOf ReportThreadException

        Assert.Equal("1.00 s", Elapsed)
        ' Tenths of an inch: the slider stands at 2 in.
        Assert.Equal(20, Position)
        Profile.Close()
    End Sub

    ''' <summary>Sizes the job and takes the first passing actuator whose family is given.</summary>
    Private Sub SizeAndChoose(ByVal Family As String)
        MD(0).NumberLoads = 0
        ReDim MD(0).LFD(0)
        MD(0).LFD(0).Initialize()
        MD(0).LFD(0).IsLoad = True
        MD(0).LFD(0).ActLoad = 20
        RodSizing()
        Dim Data As New ElectricData
        For i As Short = 0 To MatchedActuators
            If DD(i).Passed And DD(i).Actuator.StartsWith(Family) Then
                Data.FetchRod(DD(i).Match)
                ER.LatestAct = SelectedRod.ConfigString
                Exit For
            End If
        Next
        Assert.Equal(Family, SelectedRod.Family)
    End Sub

    <Fact>
    Public Sub AllReportShowsTheJob()
        NewJob(1, False)
        SizeAndChoose("RSA")
        ER.Customer = "Acme Tooling"
        ER.Engineer = "J. Smith"
        UserSettings.DisplayPrice = 0
        Dim Report As New AllReport
        Report.Show()
        Application.DoEvents()

        Assert.Equal(80, ER.CurrentScreen)
        Assert.StartsWith(SelectedRod.Actuator, ER.Configurator)
        Assert.Equal(ER.Configurator, Report.Config.Text)
        Assert.Equal("Acme Tooling", Report.txtCustom.Text)
        Assert.Equal("J. Smith", Report.txtEngineer.Text)
        Assert.Equal(ER.NumberOptions + 1, Report.Breakdown.Items.Count)
        Assert.False(Report.TotalPrice.Visible)
        Report.Close()
    End Sub

    <Fact>
    Public Sub AllReportShowsPricesOnlyWhereAllowed()
        NewJob(1, False)
        SizeAndChoose("RSA")
        UserSettings.DisplayPrice = 1
        UserSettings.Equiv = 1
        UserSettings.Password = ""
        Dim Report As New AllReport
        Report.Show()
        Application.DoEvents()
        ' Without internal use, an empty password fails CheckPassword.
        Assert.False(Report.TotalPrice.Visible)
        Assert.Equal(2, Report.Breakdown.Columns.Count)
        UserSettings.DisplayPrice = 0
        Report.Close()
    End Sub

    <Fact>
    Public Sub InLineSizingFitsAListedMotorAndGoesOnToTheReport()
        NewJob(1, False)
        SizeAndChoose("RSA")
        ER.IncludeMotor = False
        ER.NoMotorMount = 0
        Dim Sizing As New InLineSizing
        Sizing.Show()
        Application.DoEvents()
        Sizing.Mfg.Text = "Acme"
        Sizing.Model.Text = "M23"
        Sizing.cboFrame.SelectedItem = "N23"
        Sizing.btnNext_Click()
        Application.DoEvents()

        Assert.Equal(1, ER.Custom.Outcome)
        Assert.Equal("N23", ER.CustomMotor_Renamed)
        Assert.Equal("CPL25", ER.Custom.Coupler)
        Assert.Equal(2.625!, ER.Custom.BoltCircle)
        Dim Report As Form = Nothing
        For Each F As Form In Application.OpenForms
            If TypeOf F Is AllReport And F.Visible Then Report = F
        Next
        Assert.NotNull(Report)
        Report.Close()
        Dim Custom As New ElCustom
        Custom.Show()
        Application.DoEvents()
        Assert.Equal("Standard Mount for a N23", Custom.lblMountMsg.Text)
        Assert.Equal("CPL25", Custom.lblCoupler.Text)
        Custom.Close()
    End Sub

    <Fact>
    Public Sub InLineSizingSendsAMotorNoAdapterTakesToTechnicalSales()
        NewJob(1, False)
        SizeAndChoose("RSA")
        ER.IncludeMotor = False
        ER.NoMotorMount = 1
        Dim Sizing As New InLineSizing
        Sizing.Show()
        Application.DoEvents()
        Sizing.optMM.Checked = True
        Sizing.BoltCircle.Text = "200"
        Sizing.PilotDia.Text = "150"
        Sizing.ShaftDia.Text = "24"
        Sizing.ShaftLength.Text = "50"
        Sizing.btnSize.PerformClick()

        Assert.Equal(0, ER.Custom.Outcome)
        Assert.Equal("", ER.Custom.Coupler)
        Assert.False(ER.Custom.EnglishUnits)
        Assert.StartsWith("Contact Technical Sales", Sizing.lblOutcome.Text)
        Sizing.Close()
    End Sub
    <Fact>
    Public Sub SettingsOpenOnTheStoredExchangeRateAndCurrency()
        UserSettings.Equiv = 1.25
        UserSettings.Monetary = "Euro"
        Dim Settings As New SystemSettings
        Settings.Show()
        Application.DoEvents()
        Assert.Equal("1.250", Settings.Equiv.Text)
        Assert.Equal("Euro", Settings.Monetary.Text)
        Settings.Close()
        Assert.Equal(1.25!, UserSettings.Equiv)
        UserSettings.Equiv = 1
        UserSettings.Monetary = "US Dollar"
    End Sub

    <Fact>
    Public Sub InertiaOfASolidCylinderIsTheHollowOnesWithNoBore()
        NewJob(1, True)
        Dim Inertia As New InertiaForm
        Inertia.Show()
        Application.DoEvents()
        Inertia.DiameterOut.Text = "2"
        Inertia.DiameterIn.Text = "1"
        Inertia.Length.Text = "10"
        Inertia.Density.Text = "0.284"
        Inertia.Calc.PerformClick()
        Dim Hollow As Single = ER.Gantry(5)
        Inertia = New InertiaForm
        Inertia.Show()
        Application.DoEvents()
        Inertia.DiameterIn.Text = "0"
        Inertia.Calc.PerformClick()
        ' pi x 0.284 x 10 x (4 - 1) x (4 + 1) / 2, and with no bore pi x 0.284 x 10 x 4 x 4 / 2.
        Assert.Equal(66.92, Hollow, 2)
        Assert.Equal(71.38, ER.Gantry(5), 2)
    End Sub

    <Fact>
    Public Sub RodMountBringsBackASavedFrontTrunnion()
        PrintTests.SizedRodJob()
        ER.Front = 2
        Dim Mount As New RodMount
        Mount.Show()
        Application.DoEvents()
        Assert.True(Mount.FrontTrunnion.Checked)
        Assert.False(Mount.Front.Checked)
        Assert.Equal(2, ER.Front)
        Mount.Close()
    End Sub

End Class
