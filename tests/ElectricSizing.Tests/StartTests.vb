Option Strict Off
Option Explicit On

''' <summary>
''' The program's start (Startup.Main and InitializeGlobals) and its main window ElMDIForm: the
''' splash, the disclaimer, the wizard's Next and Previous and Save.
''' </summary>
Public Class StartTests

    ''' <summary>
    ''' Runs Act on each tick while a form of type T is shown, until Act returns True. The timer
    ''' ticks inside whichever message loop the program runs (the splash's, the disclaimer's, the
    ''' main window's).
    ''' </summary>
    Private Shared Sub WhileShown(Of T As Form)(ByVal Act As Func(Of T, Boolean))
        Dim Tick As New Timer With {.Interval = 100}
        AddHandler Tick.Tick, Sub()
                                  For Each F As Form In Application.OpenForms
                                      If TypeOf F Is T AndAlso F.Visible Then
                                          ' Stopped while Act runs, as Act may run a message loop of its own.
                                          Tick.Stop()
                                          If Not Act(CType(F, T)) Then Tick.Start()
                                          Exit For
                                      End If
                                  Next
                              End Sub
        Tick.Start()
    End Sub

    ''' <summary>
    ''' Answers the next message box as the user would, and keeps its caption. The timer it returns is
    ''' stopped once a box was answered; a caller that expects none stops it itself.
    ''' </summary>
    Friend Shared Function AnswerMessageBox(ByVal Answer As DialogResult, ByVal Texts As List(Of String)) As Timer
        Dim Tick As New Timer With {.Interval = 100}
        AddHandler Tick.Tick, Sub()
                                  For Each F As Form In Application.OpenForms
                                      If F.Visible AndAlso F.GetType().Name.Contains("MessageBox") Then
                                          Tick.Stop()
                                          Texts.Add(F.Text)
                                          F.DialogResult = Answer
                                          Exit For
                                      End If
                                  Next
                              End Sub
        Tick.Start()
        Return Tick
    End Function

    ''' <summary>The program's own default instances (its My.Forms).</summary>
    Private Shared ReadOnly Property Forms As Object
        Get
            Return Global.ElectricSizing.My.MyProject.Forms
        End Get
    End Property

    <Fact>
    Public Sub Start_ReadsTheShippedData()
        InitializeGlobals()
        Assert.Equal(IO.Path.GetDirectoryName(GetType(ElMDIForm).Assembly.Location), AppPath)
        Assert.False(AppPath.EndsWith(IO.Path.DirectorySeparatorChar))
        Assert.NotEqual("", TOLOSIZE_VERSION)
        Assert.NotEqual("", tolosizeReleasedDate)
        ' Gravity, which DefineUnits and every mass-to-weight conversion read.
        Assert.True(DataLookup.Lookfor(1) > 0)
        Assert.True(dsCouplersData.Tables("Couplers").Rows.Count > 0)
        ' The messages the forms show come from MultiLang.mdb in the user's language.
        Assert.Equal("Please choose an orientation and enter a stroke.", FailedMessages(33))
        Assert.EndsWith(" ", FailedMessages(44))
        ' ElResult lists the first FirstSoMany matches and divides by OptInertia.
        Assert.Equal(25, UserSettings.FirstSoMany)
        Assert.NotEqual(0.0F, UserSettings.OptInertia)
    End Sub

    <Fact>
    Public Sub Disagree_EndsTheProgram()
        WhileShown(Of LogoDiscl)(Function(Disclaimer)
                                     Disclaimer.btnDisagree.PerformClick()
                                     Return True
                                 End Function)
        ' Main returns only once the splash and the disclaimer are gone; the main window never shows.
        Startup.Main(New String() {})
        Assert.True(exitprogram)
        Assert.False(Forms.ElMDIForm.Visible)
    End Sub

    <Fact>
    Public Sub Accept_ShowsTheMainWindow_AndNextPreviousWalkTheScreens()
        Dim Walked As New List(Of String), Asked As New List(Of String), Settled As Boolean
        WhileShown(Of LogoDiscl)(Function(Disclaimer)
                                     Disclaimer.btnAgree.PerformClick()
                                     Return True
                                 End Function)
        WhileShown(Of ElMDIForm)(Function(Main)
                                     ' ElSelect shows from the disclaimer's Accept; the walk starts on the tick after
                                     ' that, once the disclaimer's loop has ended and ElSelect has loaded.
                                     If Main.ActiveMdiChild Is Nothing OrElse Not Settled Then
                                         Settled = Main.ActiveMdiChild IsNot Nothing
                                         Return False
                                     End If
                                     Walked.Add(Main.ActiveMdiChild.Name & " " & Main.btnPrevious.Visible)
                                     ' A new job starts at ElSelect; Next goes to the rod screen, Previous back.
                                     Main.mnuNew.PerformClick()
                                     Walked.Add(Main.ActiveMdiChild.Name & " " & StartingNew)
                                     Forms.ElSelect.RodSelect.Value = True
                                     Main.btnNext.PerformClick()
                                     Walked.Add(Main.ActiveMdiChild.Name & " " & Main.btnPrevious.Visible & " " & FromWhat)
                                     Main.btnPrevious.PerformClick()
                                     Walked.Add(Main.ActiveMdiChild.Name)
                                     ' The job was started (ElSelect backs it up before it resets the screens), so
                                     ' Exit asks whether to save it: No ends the program.
                                     AnswerMessageBox(DialogResult.No, Asked)
                                     Main.mnuExit.PerformClick()
                                     Return True
                                 End Function)
        Startup.Main(New String() {})
        Assert.False(exitprogram)
        Assert.Equal(New String() {"ElSelect False", "ElSelect True", "ElRod True 1", "ElSelect"}, Walked.ToArray())
        Assert.Equal(New String() {"Electric Sizing"}, Asked.ToArray())
    End Sub

    ''' <summary>
    ''' A 6 in RSA rod job with one 9 in/s move carrying 10 lb, its motors chosen (screen 40), on the main window
    ''' (OpenJobTests too).
    ''' </summary>
    Friend Shared Function RodJobOnTheMotorsScreen() As Object
        Dim Main As Object
        InitializeGlobals()
        FromWhat = 1
        UserSettings.Units = "English"
        DefineUnits()
        InitializeER()
        Array.Clear(ER.Series, 0, ER.Series.Length)
        ER.Series(0) = 1
        ER.Stroke = 6
        ER.Orientation = 1
        ER.MotorType(1) = 1
        NumberMotions = 0
        ReDim MD(0)
        MD(0).Distance = 6
        MD(0).NumberLoads = 0
        ReDim MD(0).LFD(0)
        MD(0).LFD(0).Initialize()
        MD(0).LFD(0).IsLoad = True
        MD(0).LFD(0).ActLoad = 10
        MD(0).LFD(0).PercentLoad = 100
        PD.Numpoints = 3
        PD.Timedata = New Single() {0, 1 / 3.0F, 2 / 3.0F, 1}
        PD.Velocitydata = New Single() {0, 9, 9, 0}
        PD.DistanceData = New Single() {0, 1.5F, 4.5F, 6}
        PD.WhatSeries = New Short() {0, 0, 0, 0}
        PD.SpeedFactor = New Single() {1, 1, 1, 1}
        ER.CurrentScreen = 40
        ER.FurthestScreen = 40
        Main = Forms.ElMDIForm
        Main.Show()
        Main.ElToolbar.Visible = True
        Return Main
    End Function

    <Fact>
    Public Sub Next_WalksFromTheSizingThroughTheReportPages()
        Dim Main As Object, Walked As New List(Of String)
        Main = RodJobOnTheMotorsScreen()
        ' Sizing Results runs the sizing and lists the first so many matches (Sorting Options); from there Next goes
        ' on until the last page hides it.
        UserSettings.FirstSoMany = 3
        Main.mnuSizing_Click(Nothing, EventArgs.Empty)
        Assert.Equal(3, Main.ActiveMdiChild.ELMatches.Items.Count)
        Do While Main.btnNext.Visible AndAlso Walked.Count < 12
            Application.DoEvents()
            Walked.Add(Main.ActiveMdiChild.Name & " " & Main.mnuPrint.Enabled)
            Main.btnNext.PerformClick()
        Loop
        Walked.Add(Main.ActiveMdiChild.Name & " " & Main.mnuPrint.Enabled)
        Assert.Equal(New String() {"ElResult False", "RodMount False", "ElSwandOpt False", "AllReport True", "AllData True",
                                   "PrintMotion True", "PrintLoads True", "ThrustSpecs True", "ScreworBeltSpecs True",
                                   "MotorGraph True"}, Walked.ToArray())
        Main.ActiveMdiChild.Close()
    End Sub

    <Fact>
    Public Sub SizingResultsShownAgainFromTheMountLeaveTheMainWindowInUse()
        Dim Asked As New List(Of String), Answering As Timer
        Dim Main As Object = RodJobOnTheMotorsScreen()
        Main.mnuSizing_Click(Nothing, EventArgs.Empty)
        ' Back from the mounting screen (Sizing Steps, Sizing Results): the job is sized again, and as no row
        ' was kept the first is chosen, with a word to the user.
        ER.CurrentScreen = 60
        Answering = AnswerMessageBox(DialogResult.OK, Asked)
        Main.mnuSizing_Click(Nothing, EventArgs.Empty)
        Answering.Stop()
        Assert.True(Main.Enabled)
        Assert.Equal(1, Asked.Count)
        Assert.Equal(1, Main.ActiveMdiChild.ELMatches.SelectedItems.Count)

        ' Then with a load no actuator carries, and the failed ones not listed: both lists are empty.
        MD(0).LFD(0).ActLoad = 100000
        UserSettings.FailedOnes = 0
        ER.CurrentScreen = 60
        Answering = AnswerMessageBox(DialogResult.OK, Asked)
        Main.mnuSizing_Click(Nothing, EventArgs.Empty)
        Answering.Stop()
        Assert.True(Main.Enabled)
        Assert.Equal(2, Asked.Count)
        Assert.Equal(0, Main.ActiveMdiChild.ELMatches.Items.Count)
        Main.ActiveMdiChild.Close()
    End Sub

    <Fact>
    Public Sub SizingResultsAtTheReportStepChooseTheActuatorChosenBefore()
        Dim Asked As New List(Of String), Answering As Timer
        Dim Main As Object = RodJobOnTheMotorsScreen()
        Main.mnuSizing_Click(Nothing, EventArgs.Empty)
        ' The second row was chosen; the job comes back to the sizing at the report step (as an opened job does).
        UserSettings.FirstSoMany = 100
        Dim Chosen As String = Nothing, Row As Integer = 0
        For I As Integer = 0 To MatchedActuators
            If DD(I).Passed Then
                If Row = 1 Then Chosen = Trim(DD(I).ConfigString)
                Row += 1
            End If
        Next
        ER.LatestAct = Chosen
        ER.CurrentScreen = 200
        Answering = AnswerMessageBox(DialogResult.OK, Asked)
        Main.mnuSizing_Click(Nothing, EventArgs.Empty)
        Application.DoEvents()
        Answering.Stop()
        Assert.Empty(Asked)
        Assert.Equal(Chosen, Trim(SelectedRod.ConfigString))
        Assert.True(Main.Enabled)

        ' One no longer among the matches is not taken for found: the first row is chosen, with a word to the user.
        ER.LatestAct = "RSA99 gone"
        ER.CurrentScreen = 200
        Answering = AnswerMessageBox(DialogResult.OK, Asked)
        Main.mnuSizing_Click(Nothing, EventArgs.Empty)
        Answering.Stop()
        Assert.True(Main.Enabled)
        Assert.Equal(1, Asked.Count)
        Assert.Equal("ElResult", Main.ActiveMdiChild.Name)
        Main.ActiveMdiChild.Close()
    End Sub

    <Fact>
    Public Sub SortingByMotorPerformanceWeighsThePriceAsTheListShowsIt()
        Dim Main As Object = RodJobOnTheMotorsScreen()
        Main.mnuSizing_Click(Nothing, EventArgs.Empty)
        Dim Results As ElResult = Main.ActiveMdiChild
        ' Two listed actuators: one matching the ideal inertia ratio at 50 % above the lowest price, one
        ' 10 % off it at the lowest price. 2 * 0.1 is less than 0.5, so the second ranks first.
        Dim Pair As New List(Of DisplayData)
        For I As Integer = 0 To MatchedActuators
            If DD(I).Passed And Pair.Count < 2 Then Pair.Add(DD(I))
        Next
        DD(0) = Pair(0)
        DD(0).Inertia = UserSettings.OptInertia
        DD(0).Price = 50
        DD(1) = Pair(1)
        DD(1).Inertia = UserSettings.OptInertia * 0.9F
        DD(1).Price = 0
        MatchedActuators = 1
        UserSettings.SortOption = 1
        Results.LoadEls()
        Assert.Equal("n" & Pair(1).Match, Results.ELMatches.Items(0).Name)
        Results.Close()
    End Sub

    <Fact>
    Public Sub Exit_Cancel_KeepsTheChangedJob()
        Dim Asked As New List(Of String)
        InitializeGlobals()
        InitializeER()
        Forms.ElMDIForm.Show()
        Forms.ElSelect.Show()
        Application.DoEvents()
        ER.Stroke = 5
        ' Exit asks whether to save the changed job; Cancel goes back to it as it was.
        AnswerMessageBox(DialogResult.Cancel, Asked)
        Forms.ElMDIForm.mnuExit.PerformClick()
        Assert.Equal(New String() {"Electric Sizing"}, Asked.ToArray())
        Assert.True(Forms.ElMDIForm.Visible)
        Assert.Equal(5.0F, ER.Stroke)
        Assert.Equal(1.15F, ER.TorqueMargins(0))
        Assert.Equal(10.0F, ER.InertiaMatch(0, 1))
        Forms.ElSelect.Close()
    End Sub

    <Fact>
    Public Sub Save_WritesTheJobNamedInTheTitle()
        Dim JobFile As String = IO.Path.Combine(IO.Path.GetTempPath(), "StartTests.job")
        InitializeGlobals()
        UserSettings.Units = "English"
        FromWhat = 1
        DefineUnits()
        InitializeER()
        ER.Stroke = 6
        ER.Orientation = 1
        ER.CurrentScreen = 10
        ER.FurthestScreen = 10
        SaveElApp(JobFile)
        Assert.EndsWith(" - " & JobFile, Forms.ElMDIForm.Text)
        ' File, Save writes to the job's own file without asking for a name.
        ER.Stroke = 9
        Forms.ElMDIForm.mnuSave.PerformClick()
        ER.Stroke = 0
        LoadElApp(JobFile)
        Assert.Equal(9.0F, ER.Stroke)
        Forms.ElMDIForm.ActiveMdiChild.Close()
        IO.File.Delete(JobFile)
    End Sub

End Class
