' Handles the events of a form that collects switch, controller, cable and price options and
' writes them into the shared ER record and its ER.SSC part. Most check boxes and radio-button
' arrays write into ER as soon as they change. The stepper flags (DS, SI, HUB, MMI, ENC, BOB1,
' BOB2) are held in temp_ variables and copied into ER only when btnNext_Click runs. Added
' switches live in ER.SD, kept in step with the SwitchesAdded list, and the PriceAdj handlers
' share cursor and key flags across KeyDown, KeyPress and TextChanged to keep the special price as
' a three-decimal number. btnNext_Click and btnPrevious_Click close this form and show the next or
' previous one.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class ElSwandOpt
    Inherits System.Windows.Forms.Form
#Region "Event Methods"


    Private Sub IsSpecial_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles IsSpecial.CheckStateChanged
        Try
            ' The CheckState is stored as is, and the same truth test then decides whether the
            ' price adjustment box, its description and their three labels are shown or hidden
            ' together.
            ER.Special = IsSpecial.CheckState

            If ER.Special Then

                PriceAdj.Visible = True
                PriceDescr.Visible = True
                Label3.Visible = True
                Label4.Visible = True
                Label5.Visible = True

            Else

                PriceAdj.Visible = False
                PriceDescr.Visible = False
                Label3.Visible = False
                Label4.Visible = False
                Label5.Visible = False

            End If
        Catch ex As Exception
            report_error("ElSwOpt.IsSpecial_CheckStateChanged", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    Private Sub JS_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles JS.CheckStateChanged
        Try
            ' Writes the check state straight into ER.SSC, like the other plain check boxes here,
            ' so the value is live before Next is pressed.
            ER.SSC.Joystick = JS.CheckState
        Catch ex As Exception
            report_error("ElSwOpt.JS_CheckStateChanged", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    Private Sub MSCInterface_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MSCInterface.CheckStateChanged
        Try
            ' The MMI choice is only staged here; btnNext_Click copies temp_StepMMI into
            ' ER.StepMMI.
            If MSCInterface.CheckState = CheckState.Checked Then
                temp_StepMMI = True
            Else
                temp_StepMMI = False
            End If
        Catch ex As Exception
            report_error("ElSwOpt.MSCInterface_CheckStateChanged", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    Private Sub optAxis_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optAxis.CheckedChanged
        Try
            ' CheckedChanged fires both for the button losing its check and for the one gaining
            ' it, so only the newly checked member of the array is acted on.
            If eventSender.Checked Then
                Dim Index As Short = optAxis.GetIndex(eventSender)

                ' The chosen index doubles as the number of Smartstep axes. Rows 1 to Index are
                ' shown and the rest up to 3 hidden; for example Index 2 shows rows 1 and 2 and
                ' hides row 3, and Index 0 hides all three because the first loop does not run.
                ER.SSC.HowMany = Index
                Dim i As Short
                For i = 1 To Index
                    Label1(i).Visible = True
                    axisCfg(i).Visible = True
                Next i
                For i = Index + 1 To 3
                    Label1(i).Visible = False
                    axisCfg(i).Visible = False
                Next i
            End If
        Catch ex As Exception
            report_error("ElSwOpt.optAxis_CheckedChanged", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    Private Sub PriceDescr_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PriceDescr.TextChanged
        Try
            ER.SpecialDescription = PriceDescr.Text
        Catch ex As Exception
            report_error("ElSwOpt.PriceDescr_TextChanged", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    Private Sub rbAPFVolt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles rbAPFVolt.CheckedChanged
        Try
            If eventSender.Checked Then
                Dim Index As Short = rbAPFVolt.GetIndex(eventSender)

                ' The array index of the checked voltage button is what ER keeps, not a voltage
                ' value.
                ER.APFVoltage = Index
            End If
        Catch ex As Exception
            report_error("ElSwOpt.rbAPFVolt_CheckedChanged", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    Private Sub RemoveSwitch_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RemoveSwitch.Click
        Try
            Dim i As Short
            Dim bStartRemoving As Boolean
            bStartRemoving = False
            'remove the switches from the array as well
            If SwitchesAdded.SelectedIndex <> -1 Then
                ' Shifts every entry after the selected one down by one slot. With three switches
                ' (indexes 0 to 2, NumberSwitches 2) and row 1 selected, the loop copies SD(2)
                ' into SD(1) and stops at i = 1, so SD(i + 1) never goes past the old top index.
                For i = 0 To ER.NumberSwitches - 1
                    If i = SwitchesAdded.SelectedIndex Then
                        bStartRemoving = True
                    End If
                    If bStartRemoving = True Then
                        ER.SD(i) = ER.SD(i + 1)
                    End If
                Next i

                ' After the shift the top slot is a duplicate, so the count drops by one and the
                ' array is trimmed to match. Removing the only switch takes NumberSwitches to -1,
                ' the loop never runs, and the array is erased instead of resized.
                ER.NumberSwitches = ER.NumberSwitches - 1
                If ER.NumberSwitches < 0 Then
                    Erase ER.SD
                Else
                    ReDim Preserve ER.SD(ER.NumberSwitches)
                End If
                ' The list row is removed last, using the same SelectedIndex that chose the ER.SD
                ' slot, so list position and array index keep matching.
                SwitchesAdded.Items.RemoveAt(SwitchesAdded.SelectedIndex)
            End If
        Catch ex As Exception
            report_error("ElSwOpt.RemoveSwitch_Click", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    Private Sub RS232_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RS232.CheckStateChanged
        Try
            ER.SSC.RS232 = RS232.CheckState
        Catch ex As Exception
            report_error("ElSwOpt.RS232_CheckStateChanged", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    Private Sub SensorPak_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SensorPak.CheckStateChanged
        Try
            ' SensorPak's check state is stored as ER.SensorPack.
            ER.SensorPack = SensorPak.CheckState
        Catch ex As Exception
            report_error("ElSwOpt.SensorPak_CheckStateChanged", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    Private Sub SIT_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SIT.CheckStateChanged
        Try
            ER.SSC.SIT = SIT.CheckState
        Catch ex As Exception
            report_error("ElSwOpt.SIT_CheckStateChanged", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Adds the chosen switch and lead as the next ER.SD entry and lists it. As Load reads it
    ''' back, Switches is the SwitchSelection index and Lead is the Leads() index: list index 0 is
    ''' Leads(0), list index 1 is Leads(2).
    ''' </summary>
    Private Sub AddSwitch_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles AddSwitch.Click
        Try
            ' Both a switch and a lead type must be chosen; otherwise the click is ignored.
            If SwitchSelection.SelectedIndex <> -1 And LeadTypes.SelectedIndex <> -1 Then
                ' NumberSwitches is the highest used index into ER.SD, -1 when there are none.
                ER.NumberSwitches = ER.NumberSwitches + 1
                ReDim Preserve ER.SD(ER.NumberSwitches)
                ER.SD(ER.NumberSwitches).Switches = SwitchSelection.SelectedIndex
                If LeadTypes.SelectedIndex = 1 Then
                    ER.SD(ER.NumberSwitches).Lead = 2
                Else
                    ER.SD(ER.NumberSwitches).Lead = 0
                End If
                ' The list row text is built from the two combo texts joined by the LanguageWith
                ' word, while ER.SD stores only the indexes.
                SwitchesAdded.Items.Add((SwitchSelection.Text & " " & LanguageWith & " " & LeadTypes.Text))
            End If
        Catch ex As Exception
            report_error("ElSwOpt.AddSwitch_Click", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    Private Sub axisCfg_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles axisCfg.SelectedIndexChanged
        Try
            ' axisCfg is a control array, so the sender's index says which axis row changed.
            Dim Index As Short = axisCfg.GetIndex(eventSender)

            ' Rows are numbered 1 to 3 and SSC.Axis is zero-based, as Load reads it back.
            ER.SSC.Axis(Index - 1) = axisCfg(Index).SelectedIndex
        Catch ex As Exception
            report_error("ElSwOpt.axisCfg_SelectedIndexChanged", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    Private Sub BreakOut_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BreakOut.CheckStateChanged
        Try
            ER.SSC.BreakOut = BreakOut.CheckState
        Catch ex As Exception
            report_error("ElSwOpt.BreakOut_CheckStateChanged", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    Private Sub btnLen_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnLen.CheckedChanged
        Try
            ' Only the newly checked cable length button writes; its array index is stored as
            ' ER.SSC.CableLength.
            If eventSender.Checked Then
                Dim Index As Short = btnLen.GetIndex(eventSender)

                ER.SSC.CableLength = Index
            End If
        Catch ex As Exception
            report_error("ElSwOpt.btnLen_CheckedChanged", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    Private Sub chkAPF_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkAPF.CheckStateChanged
        Try
            ' The APF and APF cable check states go straight into ER, with no staging.
            ER.APF = chkAPF.CheckState
        Catch ex As Exception
            report_error("ElSwOpt.chkAPF_CheckStateChanged", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    Private Sub chkAPFCable_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkAPFCable.CheckStateChanged
        Try
            ER.APFCable = chkAPFCable.CheckState
        Catch ex As Exception
            report_error("ElSwOpt.chkAPFCable_CheckStateChanged", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Keeps the chosen controller in ER.Controller. A stepper's choice is read back by Load from
    ''' the step flags, which Next copies into ER: 1 is HUB with DS, 2 is SI, 3 is DS alone.
    ''' </summary>
    Private Sub Controller_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Controller.CheckedChanged
        Try
            If eventSender.Checked Then
                Dim Index As Short = Controller.GetIndex(eventSender)

                ER.Controller = Index
                ' The motor type is read from SelectedEl when FromWhat is 0 and from SelectedRod
                ' otherwise, the same choice btnPrevious_Click makes between ElMount and RodMount.
                If (FromWhat = 0 And SelectedEl.MotorType = "Stepper") Or (FromWhat <> 0 And SelectedRod.MotorType = "Stepper") Then
                    ' Each stepper flag is derived from the index: 1 sets HUB and DS, 2 sets SI
                    ' alone, and any other index, including 0 and 3, sets DS alone.
                    temp_StepHUB = (Index = 1)
                    temp_StepSI = (Index = 2)
                    temp_StepDS = (Index <> 2)
                End If
            End If
        Catch ex As Exception
            report_error("ElSwOpt.Controller_CheckedChanged", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Has no Handles clause, so it runs only when called. The staged stepper flags are copied into
    ''' ER before any check below, so they stay in ER even when the axis check stops the move.
    ''' </summary>
    Sub btnNext_Click()
        Try
            Dim i As Short
            Dim response As Short = -1

            If temp_StepDS = True Then
                ER.StepDS = True
            Else
                ER.StepDS = False
            End If

            If temp_StepSI = True Then
                ER.StepSI = True
            Else
                ER.StepSI = False
            End If

            If temp_StepHUB = True Then
                ER.StepHUB = True
            Else
                ER.StepHUB = False
            End If

            If temp_StepMMI = True Then
                ER.StepMMI = True
            Else
                ER.StepMMI = False
            End If

            If temp_StepENC = True Then
                ER.StepENC = True
            Else
                ER.StepENC = False
            End If

            If temp_StepBOB1 = True Then
                ER.StepBOB1 = True
                ' For the ERD family, choosing BOB1 also resets ER.Rear to 0.
                If Electric.SelectedRod.Family = "ERD" Then
                    'we want them to have the option of looking at a no wear ring bearing. Now the rear sensor will always be a 1
                    ER.Rear = 0
                End If
            Else
                ER.StepBOB1 = False
            End If

            If temp_StepBOB2 = True Then
                ER.StepBOB2 = True
            Else
                ER.StepBOB2 = False
            End If

            ' A cable box can stay checked after ICRDriveBasic or ICRIP/ICRNoIP disables it.
            ' Unchecking it here raises its CheckedChanged handler, which clears the matching
            ' ER.ICR flag, so a disabled cable never reaches the report.
            If ICRCableCIP.Checked And Not ICRCableCIP.Enabled Then
                ICRCableCIP.Checked = False
            End If

            If ICRCableCPS.Checked And Not ICRCableCPS.Enabled Then
                ICRCableCPS.Checked = False
            End If

            If ICRCableCDC1.Checked And Not ICRCableCDC1.Enabled Then
                ICRCableCDC1.Checked = False
            End If

            If ICRCableCDC5.Checked And Not ICRCableCDC5.Enabled Then
                ICRCableCDC5.Checked = False
            End If

            If ICRCableCNC0.Checked And Not ICRCableCNC0.Enabled Then
                ICRCableCNC0.Checked = False
            End If
            'error trap to see if we have a Smartstep axis config described
            If ER.SSC.HowMany > 0 Then
                For i = 1 To ER.SSC.HowMany
                    If axisCfg(i).Text = "" Then
                        response = MsgBox(FailedMessages(61))
                        Exit Sub
                    End If
                Next i

            End If
            'if nextbutton is pressed and no motor, no front is selected then 
            'we want them to end up on thei page to see the drawing
            If Not ER.IncludeMotor And (ER.NoMotorMount = 1 Or ER.NoMotorMount = 0) Then
                Me.Close()
                InLineSizing.Show()
                Exit Sub
            End If
            Me.Close()
            AllReport.Show()
        Catch ex As Exception
            report_error("ElSwOpt.btnNext_Click", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub
    Sub btnPrevious_Click()
        Try
            ' FromWhat picks the previous page: 0 returns to ElMount, anything else to RodMount.
            If FromWhat = 0 Then
                Me.Close()
                ElMount.Show()
            Else
                Me.Close()
                RodMount.Show()
            End If
        Catch ex As Exception
            report_error("ElSwOpt.btnPrevious_Click", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Lets code elsewhere close this form through a plain call, with failures sent to report_error
    ''' like the other handlers.
    ''' </summary>
    Sub RemoteUnload()
        Try
            'The only reason we have this function is because
            'we are unloading the form several functions away.
            Me.Close()

        Catch ex As Exception
            report_error("ElSwOpt.RemoteUnload", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub
    Private Sub PriceAdj_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PriceAdj.MouseEnter
        Try
            ' Notes whether the box already had focus when the mouse came over it, so the click
            ' handler can tell a first click into the box from a click inside it.
            If PriceAdj.Focused Then
                boolFocused = True
            Else
                boolFocused = False
            End If
        Catch ex As Exception
            report_error("ElSwOpt.PriceAdj_MouseEnter", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub
    Private Sub PriceAdj_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PriceAdj.Leave
        Try
            boolFocused = False
        Catch ex As Exception
            report_error("ElSwOpt.PriceAdj_Leave", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    Private Sub PriceAdj_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PriceAdj.MouseClick
        Try
            ' On the first click into the box, when nothing is selected, all text is selected so
            ' typing replaces the whole price. Later clicks leave the caret where the user puts
            ' it.
            If Not boolFocused Then
                If PriceAdj.SelectionLength = 0 Then
                    PriceAdj.Focus()
                    PriceAdj.SelectAll()
                End If
                boolFocused = True
            Else
                boolFocused = True
            End If
        Catch ex As Exception
            report_error("ElSwOpt.PriceAdj_MouseClick", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub
    Private Sub PriceAdj_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles PriceAdj.KeyDown
        Try
            ' Records where the dot and the caret were before the key acts, and clears the
            ' previous key flags; TextChanged uses these to put the caret back after it reformats
            ' the text.
            intCursorPositon = 0
            intDotPosition = 0
            boolDelete = False
            boolBackSpace = False
            boolDot = False
            intDotPosition = PriceAdj.Text.IndexOf(".")
            intCursorPositon = PriceAdj.SelectionStart

            'Move cursor for delete
            If e.KeyCode = System.Windows.Forms.Keys.Delete Then
                ' Delete with the caret right before the dot is marked handled and the caret steps
                ' past the dot, so the dot itself is not what Delete acts on.
                If intCursorPositon = intDotPosition Then
                    e.Handled = True
                    PriceAdj.SelectionStart = intCursorPositon + 1
                Else
                    boolKeyPressed = True
                End If
                ' boolDelete tells TextChanged to leave the caret where it was instead of moving
                ' it right.
                boolDelete = True
            End If
        Catch ex As Exception
            report_error("ElSwOpt.PriceAdj_KeyDown", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub
    Private Sub PriceAdj_KeyPress( _
           ByVal sender As Object, _
           ByVal e As System.Windows.Forms.KeyPressEventArgs) _
           Handles PriceAdj.KeyPress

        Try
            Dim boolIsNumeric As Boolean
            Dim boolIsBackspace As Boolean
            Dim boolIsNegative As Boolean
            Dim boolIsDot As Boolean
            boolIsNumeric = IsNumeric(e.KeyChar)
            ' With Option Strict Off the string "08" is converted to the number 8 for the
            ' comparison, the backspace character code.
            boolIsBackspace = Asc(e.KeyChar) = "08"
            boolIsNegative = e.KeyChar.ToString = "-"
            boolIsDot = e.KeyChar.ToString = "."

            'Reset variables
            intCursorPositon = 0
            intDotPosition = 0
            boolDot = False
            boolBackSpace = False
            ' boolKeyPressed tells TextChanged that the coming text change came from typing, so
            ' the typed value should be stored as the new price.
            boolKeyPressed = True
            intDotPosition = PriceAdj.Text.IndexOf(".")
            intCursorPositon = PriceAdj.SelectionStart

            ' In between numeric keys
            If boolIsNumeric Then
                ' A digit typed with the caret at the very end is rejected, so the fixed three
                ' decimals are not extended.
                If intCursorPositon = PriceAdj.Text.Length Then
                    e.Handled = True
                ElseIf intCursorPositon = 0 And Val(PriceAdj.Text) = 0 Then
                    PriceAdj.SelectionStart = 1
                ElseIf intCursorPositon = 1 And Val(PriceAdj.Text) = 0 Then
                    PriceAdj.SelectionStart = 2
                End If

                ' Backspace key
            ElseIf boolIsBackspace Then
                ' Backspace with the caret just after the dot is swallowed and the caret steps
                ' back over the dot, so the dot cannot be erased.
                If intCursorPositon = intDotPosition + 1 Then
                    e.Handled = True
                    PriceAdj.SelectionStart = intCursorPositon - 1
                End If
                boolBackSpace = True

                ' Dot key
            ElseIf boolIsDot Then
                ' Move cursor to the right of '.' and delete the '0's
                If PriceAdj.Text.IndexOf(".") >= 0 Then
                    e.Handled = True
                    PriceAdj.SelectionStart = intDotPosition + 1
                End If
                boolDot = True

                ' Negative key
            ElseIf boolIsNegative Then
                ' A minus sign is accepted only at the start of the text, and boolNegative marks
                ' the next TextChanged to take the negative path.
                If intCursorPositon <> 0 Then
                    e.Handled = True
                Else
                    boolNegative = True
                End If

            Else
                ' Every other key, letters included, is swallowed.
                e.Handled = True
            End If
        Catch ex As Exception
            report_error("ElSwOpt.PriceAdj_KeyPress", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub
    Private Sub PriceAdj_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles PriceAdj.TextChanged
        Try
            ' The negative path clears its flag first, so any TextChanged raised by the
            ' assignments below takes one of the other branches. A doubled leading minus is cut to
            ' one and a zero value is shown as "-0.000".
            If boolNegative Then
                boolNegative = False
                If PriceAdj.Text.StartsWith("--") Then PriceAdj.Text = PriceAdj.Text.Substring(1)
                If Val(PriceAdj.Text) = 0 Then PriceAdj.Text = "-0.000"
                ER.SpecialPrice = Val(PriceAdj.Text)

            ElseIf PriceAdj.Text = "-0.000" Then
                PriceAdj.SelectionStart = 1

            Else
                ' The typed text becomes the price only after a key press, and the flag is cleared
                ' before Text is reassigned so any nested TextChanged does not store again.
                ' Without a key press the text is just reset from the stored price.
                If boolKeyPressed Then
                    ER.SpecialPrice = Val(PriceAdj.Text)
                    boolKeyPressed = False
                End If
                ' Rewrites the box from ER.SpecialPrice with three decimals, so the box always
                ' shows the stored value; for example a typed "12.3456" is stored as 12.3456 and
                ' shown as "12.346".
                PriceAdj.Text = Format(Val(ER.SpecialPrice), "0.000")

                ' Place the cursor in place
                If boolBackSpace Then
                    If intCursorPositon = 0 Then
                        PriceAdj.SelectionStart = intCursorPositon
                    Else
                        PriceAdj.SelectionStart = intCursorPositon - 1
                    End If

                ElseIf boolDot Then
                    PriceAdj.SelectionStart = intDotPosition + 1
                ElseIf boolDelete Then
                    PriceAdj.SelectionStart = intCursorPositon
                Else
                    PriceAdj.SelectionStart = intCursorPositon + 1
                End If
            End If
        Catch ex As Exception
            report_error("ElSwOpt.PriceAdj_TextChanged", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    Private Sub ElSwandOpt_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        Try
            'Gives help topic when ? is clicked then form control
            HelpProviderFenlenex = New System.Windows.Forms.HelpProvider
            HelpProviderFenlenex.HelpNamespace = AppPath & "\" & "ElectricHelp.chm"
            Help.ShowHelp(Me, HelpProviderFenlenex.HelpNamespace, System.Windows.Forms.HelpNavigator.KeywordIndex, "Switches")
            ' Marking the event handled stops the help request from going on to parent controls.
            hlpevent.Handled = True
        Catch ex As Exception
            report_error("ElSwOpt.ElSwandOpt_HelpRequested", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub


    Private Sub chkENC_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkENC.CheckedChanged
        Try
            ' Like MSCInterface, ENC and both BOB boxes only stage a temp_ flag, which reaches ER
            ' when btnNext_Click runs.
            If chkENC.CheckState = CheckState.Checked Then
                temp_StepENC = True
            Else
                temp_StepENC = False
            End If
        Catch ex As Exception
            report_error("ElSwOpt.chkENC_CheckedChanged", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    Private Sub chkBOB1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkBOB1.CheckedChanged
        Try
            If chkBOB1.CheckState = CheckState.Checked Then
                temp_StepBOB1 = True
            Else
                temp_StepBOB1 = False
            End If
        Catch ex As Exception
            report_error("ElSwOpt.chkBOB1_CheckedChanged", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    Private Sub chkBOB2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkBOB2.CheckedChanged
        Try
            If chkBOB2.CheckState = CheckState.Checked Then
                temp_StepBOB2 = True
            Else
                temp_StepBOB2 = False
            End If
        Catch ex As Exception
            report_error("ElSwOpt.chkBOB2_CheckedChanged", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    Private Sub ICRCableCPS_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ICRCableCPS.CheckedChanged
        Try
            If ICRCableCPS.Checked Then
                ER.ICRCPS = True
            Else
                ER.ICRCPS = False
            End If
        Catch ex As Exception
            report_error("ElSwOpt.ICRCableCPS_CheckedChanged", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    Private Sub ICRCableCIP_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ICRCableCIP.CheckedChanged
        Try
            If ICRCableCIP.Checked Then
                ER.ICRCIP = True
            Else
                ER.ICRCIP = False
            End If
        Catch ex As Exception
            report_error("ElSwOpt.ICRCableCIP_CheckedChanged", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    Private Sub ICRCableCDC1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ICRCableCDC1.CheckedChanged
        Try
            If ICRCableCDC1.Checked Then
                ' CDC1, CDC5 and CNC0 act as a group where at most one is checked: checking one
                ' unchecks the other two, whose handlers then clear their own ER flags. All three
                ' may be off.
                ICRCableCDC5.Checked = False
                ICRCableCNC0.Checked = False
                ER.ICRCDC1 = True
            Else
                ER.ICRCDC1 = False
            End If
        Catch ex As Exception
            report_error("ElSwOpt.ICRCableCDC1_CheckedChanged", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    Private Sub ICRCableCDC5_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ICRCableCDC5.CheckedChanged
        Try
            If ICRCableCDC5.Checked Then
                ICRCableCDC1.Checked = False
                ICRCableCNC0.Checked = False
                ER.ICRCDC5 = True
            Else
                ER.ICRCDC5 = False
            End If
        Catch ex As Exception
            report_error("ElSwOpt.ICRCableCDC5_CheckedChanged", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    Private Sub ICRCableCNC0_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ICRCableCNC0.CheckedChanged
        Try
            If ICRCableCNC0.Checked Then
                ICRCableCDC1.Checked = False
                ICRCableCDC5.Checked = False
                ER.ICRCNC0 = True
            Else
                ER.ICRCNC0 = False
            End If
        Catch ex As Exception
            report_error("ElSwOpt.ICRCableCDC5_CheckedChanged", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    Private Sub ICRBrakeSAB_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ICRBrakeSAB.CheckedChanged
        Try
            If ICRBrakeSAB.Checked Then
                ER.ICRSAB = True
            Else
                ER.ICRSAB = False
            End If
        Catch ex As Exception
            report_error("ElSwOpt.ICRBrakeSAB_CheckedChanged", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    Private Sub ICRDriveBasic_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ICRDriveBasic.CheckedChanged
        Try
            ' Basic and Prog drive mirror each other: checking one unchecks the other and
            ' unchecking one checks the other. The calls bounce once between the two handlers and
            ' stop, because setting Checked to its current value raises no event.
            If ICRDriveBasic.Checked Then
                ER.ICRProg = False
                ICRDriveProg.Checked = False
                ' The basic drive disables the three CDC/CNC cable boxes; btnNext_Click later
                ' unchecks any of them left checked.
                ICRCableCDC1.Enabled = False
                ICRCableCDC5.Enabled = False
                ICRCableCNC0.Enabled = False
            Else
                ' ER.ICRProg is not written here; it is set to True by the ICRDriveProg handler
                ' when this assignment checks that box.
                ICRDriveProg.Checked = True
                ICRCableCDC1.Enabled = True
                ICRCableCDC5.Enabled = True
                ICRCableCNC0.Enabled = True
            End If
        Catch ex As Exception
            report_error("ElSwOpt.ICRDriveBasic_CheckedChanged", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    Private Sub ICRDriveProg_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ICRDriveProg.CheckedChanged
        Try
            If ICRDriveProg.Checked Then
                ER.ICRProg = True
                ICRDriveBasic.Checked = False
            Else
                ICRDriveBasic.Checked = True
            End If
        Catch ex As Exception
            report_error("ElSwOpt.ICRDriveProg_CheckedChanged", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    Private Sub ICRNoIP_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ICRNoIP.CheckedChanged
        Try
            ' For families other than ERD, the IP choice also decides which cable box is usable:
            ' no IP enables CPS and disables CIP, IP does the reverse. For ERD only the two IP
            ' boxes mirror each other and cable enablement is untouched.
            If SelectedRod.Family <> "ERD" Then
                If ICRNoIP.Checked Then
                    ER.ICRIP = False
                    ICRIP.Checked = False
                    ICRCableCIP.Enabled = False
                    ICRCableCPS.Enabled = True
                Else
                    ICRIP.Checked = True
                    ICRCableCIP.Enabled = True
                    ICRCableCPS.Enabled = False
                End If
            Else
                If ICRNoIP.Checked Then
                    ER.ICRIP = False
                    ICRIP.Checked = False
                Else
                    ICRIP.Checked = True
                End If
            End If
        Catch ex As Exception
            report_error("ElSwOpt.ICRNoIP_CheckedChanged", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    Private Sub ICRIP_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ICRIP.CheckedChanged
        Try
            ' Mirrors ICRNoIP_CheckedChanged. ER.ICRIP is set True only here and set False only in
            ' the other handler, each in its checked branch.
            If SelectedRod.Family <> "ERD" Then
                If ICRIP.Checked Then
                    ER.ICRIP = True
                    ICRNoIP.Checked = False
                    ICRCableCIP.Enabled = True
                    ICRCableCPS.Enabled = False
                Else
                    ICRNoIP.Checked = True
                    ICRCableCIP.Enabled = False
                    ICRCableCPS.Enabled = True
                End If
            Else
                If ICRIP.Checked Then
                    ER.ICRIP = True
                    ICRNoIP.Checked = False
                Else
                    ICRNoIP.Checked = True
                End If
            End If
        Catch ex As Exception
            report_error("ElSwOpt.ICRIP_CheckedChanged", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    Private Sub btnNoAntiRotate_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNoAntiRotate.CheckedChanged
        Try
            ' ER.ARO is cleared only when the no-anti-rotation button is checked, and unchecking
            ' it checks btnAntiRotate so exactly one of the pair stays on.
            If btnNoAntiRotate.Checked Then
                ER.ARO = False
                btnAntiRotate.Checked = False
            Else
                btnAntiRotate.Checked = True
            End If
        Catch ex As Exception
            report_error("ElSwOpt.btnNoAntiRotate_CheckedChanged", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub


#End Region
End Class
