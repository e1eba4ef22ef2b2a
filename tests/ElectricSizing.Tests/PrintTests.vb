Option Strict Off
Option Explicit On

''' <summary>
''' Printing the report (File > Print, ElPrintOptions): every ticked page is built, printed through the PrintForm and
''' closed. Where no printer is installed the PrintForm writes each page as a PNG file in the temp folder.
''' </summary>
Public Class PrintTests

    ''' <summary>A sized 12 in rod job with one 20 lb load and the first passing RSA chosen (SwitchOptionsTests too).</summary>
    Friend Shared Sub SizedRodJob()
        InitializeGlobals()
        UserSettings.Units = "English"
        DefineUnits()
        FromWhat = 1
        InitializeER()
        ER.Orientation = 1
        ER.Stroke = 12
        For i As Short = 0 To 4
            ER.Series(i) = 1
        Next
        NumberMotions = 0
        ReDim MD(0)
        MD(0).NumberLoads = 0
        ReDim MD(0).LFD(0)
        MD(0).LFD(0).Initialize()
        MD(0).LFD(0).IsLoad = True
        MD(0).LFD(0).ActLoad = 20
        PD.Numpoints = 3
        PD.Timedata = New Single() {0, 0.25, 0.75, 1.0}
        PD.Velocitydata = New Single() {0, 24, 24, 0}
        PD.DistanceData = New Single() {0, 3, 12, 3}
        PD.WhatSeries = New Short() {0, 0, 0, 0}
        PD.SpeedFactor = New Single() {1, 1, 1, 1}
        RodSizing()
        Dim Data As New ElectricData
        For i As Short = 0 To MatchedActuators
            If DD(i).Passed And DD(i).Actuator.StartsWith("RSA") Then
                Data.FetchRod(DD(i).Match)
                ER.LatestAct = SelectedRod.ConfigString
                Exit For
            End If
        Next
        Assert.Equal("RSA", SelectedRod.Family)
    End Sub

    Private Function PagesOf(ByVal Name As String) As Integer
        Return IO.Directory.GetFiles(IO.Path.GetTempPath(), "PrintForm_" & Name & "_*.png").Length
    End Function

    <Fact>
    Public Sub EveryTickedPageReachesThePrinter()
        SizedRodJob()
        Dim Report As New AllReport
        Report.Show()
        Application.DoEvents()
        Dim Pages() As String = {"AllReport", "AllData", "PrintMotion", "PrintLoads", "ThrustSpecs", "ScreworBeltSpecs"}
        Dim Before(Pages.Length - 1) As Integer
        For i As Integer = 0 To Pages.Length - 1
            Before(i) = PagesOf(Pages(i))
        Next

        Dim Options As New ElPrintOptions
        Options.Show()
        Application.DoEvents()
        Options.HowMany.Text = "1"
        For Each Box As CheckBox In {Options.ReportOption, Options.BreakDownOption, Options.MotionProfile, Options.LoadProfile, Options.ThrustGraph, Options.VelocityGraph}
            Box.CheckState = CheckState.Checked
        Next
        Options.PrintIt.PerformClick()
        Application.DoEvents()

        Assert.Equal(6, HowManyPages)
        Assert.False(PrintingIt)
        For i As Integer = 0 To Pages.Length - 1
            Assert.True(PagesOf(Pages(i)) = Before(i) + 1, Pages(i) & " was not printed")
        Next
        Report.Close()
    End Sub

    <Fact>
    Public Sub PDFHoldsOnlyTheTickedPages()
        ' Without a motor, but on a rod actuator, so the customer motor mount page is not offered.
        SizedRodJob()
        ER.IncludeMotor = False
        SelectedEl = New ElSizedActuators
        Dim Report As New AllReport
        Report.Show()
        Application.DoEvents()
        Dim Options As New PDFOptions
        Options.Show()
        Application.DoEvents()
        For Each Box As CheckBox In {Options.DataOption, Options.GraphOption, Options.MotionOption, Options.LoadOption, Options.ThrustGraph, Options.VelocityGraph}
            Box.CheckState = CheckState.Unchecked
        Next
        Options.ReportOption.CheckState = CheckState.Checked
        Options.PDFIt.PerformClick()
        Application.DoEvents()

        Assert.Equal(1, HowManyPages)
        Report.Close()
    End Sub
End Class
