Option Strict Off
Option Explicit On

''' <summary>
''' The switches and options a user chooses on ElSwandOpt: they are kept in ER, shown again
''' when the form reopens, and reach the order code and the saved job file.
''' </summary>
Public Class SwitchOptionsTests

    ''' <summary>
    ''' Show raises the form's Load, where it reads the choices back from ER; DoEvents then handles
    ''' the pending messages before a test touches the controls.
    ''' </summary>
    Private Function OpenOptions() As ElSwandOpt
        Dim Options As New ElSwandOpt
        Options.Show()
        Application.DoEvents()
        Return Options
    End Function

    <Fact>
    Public Sub ChosenSwitchAndOptionsReachTheOrderCodeAndTheJobFile()
        Dim JobFile As String = IO.Path.Combine(IO.Path.GetTempPath(), "SwitchOptionsTests.job")
        PrintTests.SizedRodJob()
        Assert.Equal("Brushless", SelectedRod.MotorType)
        Dim Options As ElSwandOpt = OpenOptions()
        ' Index 1 in each list is kept below as Switches 1 but Lead 2, so the two lists are not
        ' stored on the same base.
        Options.SwitchSelection.SelectedIndex = 1
        Options.LeadTypes.SelectedIndex = 1
        Options.AddSwitch.PerformClick()
        Options.BreakOut.CheckState = CheckState.Checked
        Options.chkAPF.CheckState = CheckState.Checked
        Options.chkAPFCable.CheckState = CheckState.Checked
        Options.Controller(4).Checked = True
        Options.optAxis(1).Checked = True
        Options.axisCfg(1).SelectedIndex = 1
        Options.btnLen(1).Checked = True

        ' NumberSwitches stays 0 with one switch added: it holds the last index of ER.SD, not a
        ' count, and the job file writes that same 0 before the record.
        Assert.Equal(0, ER.NumberSwitches)
        Assert.Equal(1, ER.SD(0).Switches)
        Assert.Equal(2, ER.SD(0).Lead)
        Assert.Equal(1, Options.SwitchesAdded.Items.Count)
        Assert.True(CBool(ER.SSC.BreakOut))
        Assert.True(CBool(ER.APF))
        Assert.True(CBool(ER.APFCable))
        Assert.Equal(1, ER.SSC.Axis(0))
        Assert.Equal(1, ER.SSC.CableLength)
        Assert.Equal(4, ER.Controller)
        ' Each chosen switch and option must appear as its own space-delimited field of the rod
        ' order code.
        Dim Code As String = GetRodConfigurator()
        Assert.Contains(" SW2Q ", Code)
        Assert.Contains(" PV ", Code)
        SaveElApp(JobFile)
        Dim Lines() As String = IO.File.ReadAllLines(JobFile)
        IO.File.Delete(JobFile)
        ' The switch count is followed by its one "Lead,Switches" record.
        Dim At As Integer = Array.IndexOf(Lines, "2,1")
        Assert.True(At > 0, "the switch is not in the job file")
        ' The line before the "Lead,Switches" record is NumberSwitches as ER holds it.
        Assert.Equal("0", Lines(At - 1))
        Assert.Equal("1,0,0", Lines(At + 3))
        ' The SSC record: BreakOut, CableLength, HowMany, ...
        Assert.StartsWith("1,1,1,", Lines(At + 4))
        Options.Close()

        ' Previous then Next: the form reads the choices back from ER.
        Options = OpenOptions()
        Assert.Equal(1, Options.SwitchesAdded.Items.Count)
        ' An added entry reads as the switch name, then the lead name, so it is checked by prefix
        ' and suffix, not by equality.
        Assert.StartsWith(CStr(Options.SwitchSelection.Items(1)) & " ", CStr(Options.SwitchesAdded.Items(0)))
        Assert.EndsWith(" " & CStr(Options.LeadTypes.Items(1)), CStr(Options.SwitchesAdded.Items(0)))
        Assert.Equal(CheckState.Checked, Options.BreakOut.CheckState)
        Assert.True(Options.Controller(4).Checked)
        Assert.Equal(1, Options.axisCfg(1).SelectedIndex)
        Assert.True(Options.btnLen(1).Checked)
        Assert.Equal(4, ER.Controller)
        Options.Close()
        ' The switch is still in the order code after the form has closed, so the choice lives in
        ' ER and not in the form.
        Assert.Contains(" SW2Q ", GetRodConfigurator())
    End Sub
    <Fact>
    Public Sub NextWithAnAxisLeftUndescribedStaysOnTheOptions()
        PrintTests.SizedRodJob()
        Dim Options As ElSwandOpt = OpenOptions()
        ' Axis 1 is picked, but no configuration and no cable length are set for it.
        Options.optAxis(1).Checked = True
        Dim Asked As New List(Of String)
        ' Next warns once; answering OK must leave the form open and shown, not closed or moved
        ' on.
        Dim Answering As Timer = StartTests.AnswerMessageBox(DialogResult.OK, Asked)
        Options.btnNext_Click()
        Answering.Stop()
        Assert.Equal(1, Asked.Count)
        Assert.False(Options.IsDisposed)
        Assert.True(Options.Visible)
        Options.Close()
    End Sub

End Class
