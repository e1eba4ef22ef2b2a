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
        Dim Main As Object = StartTests.RodJobOnTheMotorsScreen()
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
