Option Strict Off
Option Explicit On

''' <summary>
''' File, Open of a job saved from the report: LoadElApp sizes the job again and shows
''' the report of the actuator that was chosen.
''' </summary>
Public Class OpenJobTests

    <Fact>
    Public Sub Open_BringsBackTheChosenActuator()
        Dim JobFile As String = IO.Path.Combine(IO.Path.GetTempPath(), "OpenJobTests.job")
        Dim Main As Object = Global.ElectricSizing.My.MyProject.Forms.ElMDIForm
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
        Main.Show()
        Main.ElToolbar.Visible = True
        ' Sized and the first match chosen (an RSA with an RP reduction), mounted on a rear flange,
        ' one switch added, then on to the report.
        Main.mnuSizing_Click(Nothing, EventArgs.Empty)
        Main.btnNext.PerformClick()
        Application.DoEvents()
        Dim Mount As RodMount = Main.ActiveMdiChild
        Assert.Contains("RP", SelectedRod.Reduction)
        Assert.True(Mount._Back_1.Enabled)
        Mount._Back_1.Checked = True
        Main.btnNext.PerformClick()
        Application.DoEvents()
        Dim Options As ElSwandOpt = Main.ActiveMdiChild
        Options.SwitchSelection.SelectedIndex = 0
        Options.LeadTypes.SelectedIndex = 0
        Options.AddSwitch.PerformClick()
        Main.btnNext.PerformClick()
        Application.DoEvents()
        Dim Chosen As String = ER.Configurator
        Assert.Contains(" BFG ", Chosen)
        Assert.Contains(" SW1 ", Chosen)
        SaveElApp(JobFile)
        Assert.DoesNotContain("#ERROR", IO.File.ReadAllText(JobFile))
        ER.Configurator = ""
        ' The report fills a job's empty texts from the defaults kept by Report Setup.
        UserSettings.Customer = "Acme Tooling"
        LoadElApp(JobFile)
        Application.DoEvents()
        IO.File.Delete(JobFile)
        Assert.Equal("AllReport", Main.ActiveMdiChild.Name)
        Assert.Equal(Chosen, ER.Configurator)
        ' Only looked at, the job is not taken for changed (New and Exit ask nothing).
        Assert.Equal("Acme Tooling", ER.Customer)
        Assert.False(Anychange())
        Main.ActiveMdiChild.Close()
    End Sub

    <Fact>
    Public Sub Open_TakesTheMotionControllerOptionOnlyWithoutAnMRSMotor()
        Dim JobFile As String = IO.Path.Combine(IO.Path.GetTempPath(), "OpenJobTests.mrs.job")
        Dim Main As Object = Global.ElectricSizing.My.MyProject.Forms.ElMDIForm
        InitializeGlobals()
        FromWhat = 1
        UserSettings.Units = "English"
        DefineUnits()
        InitializeER()
        ER.Stroke = 6
        ER.Orientation = 1
        NumberMotions = -1
        ' Saved on the geometry screen, with the MSC controller and an actuator driven by an MRS motor.
        ER.CurrentScreen = 10
        ER.FurthestScreen = 10
        ER.Controller = 2
        ER.LatestAct = "RSA32 BN05 SK6.000 LMI MRS23-A"
        Main.Show()
        SaveElApp(JobFile)
        LoadElApp(JobFile)
        Application.DoEvents()
        IO.File.Delete(JobFile)

        Assert.Equal(2, ER.Controller)
        Assert.False(OP.MSC)
        Main.ActiveMdiChild.Close()
    End Sub
End Class
