' Lets the user pick a rodless or rod actuator and English or Metric units, then opens the
' matching next form. On load it backs up the shared sizing record ER into BER, copies the motion
' data MD and its count into BMD and BNumberMotions, resets screen tracking, and sets the unit
' radio buttons from UserSettings.Units. The unit handlers write the choice straight into
' UserSettings. btnNext_Click then sets FromWhat, reinitializes ER, applies the units, closes this
' form and shows the next one. Each handler passes exceptions to report_error with its own name.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Friend Class ElSelect
	Inherits System.Windows.Forms.Form
    Private Sub ChooseEnglish_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ChooseEnglish.CheckedChanged
        Try
            ' Checked is late-bound here under Option Strict Off. Only the button that becomes
            ' checked writes the units, so the unchecked event from the other button does not
            ' overwrite the choice.
            If eventSender.Checked Then
                UserSettings.Units = "English"
            End If
        Catch ex As Exception
            report_error("ElSelect.ChooseEnglish_CheckedChanged", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub
	
    Private Sub ChooseMetric_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ChooseMetric.CheckedChanged
        Try
            If eventSender.Checked Then
                UserSettings.Units = "Metric"
            End If
        Catch ex As Exception
            report_error("ElSelect.ChooseMetric_CheckedChanged", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub
	
    ''' <summary>
    ''' FromWhat becomes 0 for rodless and 1 for rod. The ER.Series values are assigned after
    ''' InitializeER, so they are the values the rodless form sees. ER is shared state and is still
    ''' used after Me.Close.
    ''' </summary>
    Public Sub btnNext_Click()
        Try
            If RodlessSelect.Value Then
                FromWhat = 0
                Call InitializeER()
                DefineUnits()
                Me.Close()
                ER.Series(1) = 1
                ER.Series(0) = 0
                ER.Series(5) = 1
                My.Forms.ElRodless.Show()
            ElseIf RodSelect.Value Then
                FromWhat = 1
                Call InitializeER()
                DefineUnits()
                Me.Close()
                My.Forms.ElRod.Show()
            Else
                MessageBox.Show("Actuator needs to be selected !", "Electric Sizing", MessageBoxButtons.OK)
            End If
        Catch ex As Exception
            report_error("ElSelect.btnNext_Click", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub
	
    Private Sub ElSelect_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        'loading this form implies they want to size like
        'before, so we need to preserve their previous
        'settings, just in case they change their minds
        Try
            Call CenterForm(Me)
            ToolTip1.SetToolTip(RodlessSelect, "Rodless Actuator")
            ToolTip1.SetToolTip(RodSelect, "Rod Actuator")
            Sizing = False
            ' Keeps the previous settings so they can be restored if the user changes their mind,
            ' as the comment above says.
            BER = ER
            'make a back up of MD - motion data
            If NumberMotions >= 0 Then
                ReDim BMD(NumberMotions)
            End If
            ' BMD ends up holding the copy returned by VB6.CopyArray of MD, whatever size the
            ' ReDim above gave it.
            BMD = CType(VB6.CopyArray(MD), MotionData())
            BNumberMotions = NumberMotions
            ' Sizing restarts at the first screen, so both current and furthest progress go back
            ' to 0.
            ER.CurrentScreen = 0
            ER.FurthestScreen = 0
            If UserSettings.Units = "English" Then
                ChooseEnglish.Checked = True
            Else
                ChooseMetric.Checked = True
            End If
            My.Forms.ElMDIForm.UpdateMenus()
        Catch ex As Exception
            report_error("ElSelect.ElSelect_Load", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub
	
    ''' <summary>
    ''' btnNext_Click sets FromWhat again from the controls' Value, so the actuator used there is
    ''' decided by those values.
    ''' </summary>
    Private Sub RodlessSelect_ClickEvent(ByVal eventSender As System.Object, ByVal eventArgs As AxThreed.ISSRICtrlEvents_ClickEvent)
        Try
            FromWhat = 0
        Catch ex As Exception
            report_error("ElSelect.RodlessSelect_ClickEvent", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    Private Sub RodSelect_ClickEvent(ByVal eventSender As System.Object, ByVal eventArgs As AxThreed.ISSRICtrlEvents_ClickEvent)
        Try
            FromWhat = 1
        Catch ex As Exception
            report_error("ElSelect.RodSelect_ClickEvent", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Lets other code close this form with the same error reporting.
    ''' </summary>
    Public Sub RemoteUnload()
        Try
            Me.Close()
        Catch ex As Exception
            report_error("ElSelect.RemoteUnload", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    Private Sub ElSelect_HelpRequested(ByVal sender As System.Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        Try
            HelpProviderFenlenex = New HelpProvider
            HelpProviderFenlenex.HelpNamespace = AppPath & "\ElectricHelp.chm"
            ' Opens the keyword index of ElectricHelp.chm under AppPath at "English". Setting
            ' Handled stops the default help handling.
            Help.ShowHelp(Me, HelpProviderFenlenex.HelpNamespace, HelpNavigator.KeywordIndex, "English")
            hlpevent.Handled = True
        Catch ex As Exception
            report_error("ElSelect.ElSelect_HelpRequested", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

End Class
