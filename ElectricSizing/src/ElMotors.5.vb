' Handles events on the motor options form: check box choices are copied into fields of ER, and
' related boxes are kept consistent. Drive voltage boxes 0, 1, 2, 3 and 6 form one exclusive group
' written to ER.MotorVoltage. Boxes 4 and 5 form a pair written to ER.MotorVoltageDC. The three
' non-motor mount boxes set ER.NoMotorMount and show or hide motor frames and mount options
' depending on ER.IncludeMotor. Seven numeric text boxes share form fields: KeyDown resets and
' fills the caret, dot and key flags, and MouseEnter, MouseClick and Leave pass boolFocused
' between them so a first click selects the whole value.
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class ElMotors
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Boxes 1, 2, 3 and 6 follow one pattern. The box number goes through the shared chkIndex into
    ''' ER.MotorVoltage, and all five group boxes are set by hand so only the clicked one shows
    ''' checked. Clicking box 2, for example, leaves ER.MotorVoltage = 2 and boxes 0, 1, 3 and 6
    ''' cleared. Clicking a box that is already checked keeps it checked, because the handler sets
    ''' it True again.
    ''' </summary>
    Private Sub _DriveVoltage_1_Click(ByVal Sender As System.Object, ByVal e As System.EventArgs) Handles _DriveVoltage_1.Click
        Try
            chkIndex = 1
            ER.MotorVoltage = chkIndex
            _DriveVoltage_0.Checked = False
            _DriveVoltage_1.Checked = True
            _DriveVoltage_2.Checked = False
            _DriveVoltage_3.Checked = False
            ' Boxes 4 and 5 are not touched here: they belong to the separate pair below, so a
            ' choice made there survives a change in this group.
            _DriveVoltage_6.Checked = False
        Catch ex As Exception
            ' Any exception is passed as text to report_error with a handler label, so it does not
            ' escape the event handler.
            Call report_error("ElMtrop._DriveVoltage_1_Click", "Exception", "Exception: " & ex.ToString)

        End Try

    End Sub

    Private Sub _DriveVoltage_2_Click(ByVal Sender As System.Object, ByVal e As System.EventArgs) Handles _DriveVoltage_2.Click
        Try
            chkIndex = 2
            ' chkIndex is a form field shared with the other handlers, so its value is written
            ' into ER immediately rather than read back later.
            ER.MotorVoltage = chkIndex
            _DriveVoltage_0.Checked = False
            _DriveVoltage_1.Checked = False
            _DriveVoltage_2.Checked = True
            _DriveVoltage_3.Checked = False
            _DriveVoltage_6.Checked = False
        Catch ex As Exception
            Call report_error("ElMtrop._DriveVoltage_2_Click", "Exception", "Exception: " & ex.ToString)

        End Try

    End Sub

    Private Sub _DriveVoltage_3_Click(ByVal Sender As System.Object, ByVal e As System.EventArgs) Handles _DriveVoltage_3.Click
        Try
            chkIndex = 3
            ER.MotorVoltage = chkIndex
            _DriveVoltage_0.Checked = False
            _DriveVoltage_1.Checked = False
            _DriveVoltage_2.Checked = False
            _DriveVoltage_3.Checked = True
            _DriveVoltage_6.Checked = False
        Catch ex As Exception
            Call report_error("ElMtrop._DriveVoltage_3_Click", "Exception", "Exception: " & ex.ToString)

        End Try
    End Sub

    ''' <summary>
    ''' Boxes 4 and 5 form their own pair, writing 0 or 1 into ER.MotorVoltageDC. Work is done only
    ''' when the clicked box reads as checked. A click that clears a box stores nothing, so both
    ''' boxes can end up clear while ER.MotorVoltageDC keeps its last value.
    ''' </summary>
    Private Sub _DriveVoltage_4_Click(ByVal Sender As System.Object, ByVal e As System.EventArgs) Handles _DriveVoltage_4.Click
        Try
            chkIndex = 0
            If _DriveVoltage_4.Checked Then
                ER.MotorVoltageDC = chkIndex
                ' Setting Checked in code does not raise Click, so box 5's handler does not run
                ' and ER.MotorVoltageDC stays 0.
                _DriveVoltage_5.Checked = False
            End If
        Catch ex As Exception
            Call report_error("ElMtrop._DriveVoltage_3_Click", "Exception", "Exception: " & ex.ToString)

        End Try

    End Sub

    Private Sub _DriveVoltage_5_Click(ByVal Sender As System.Object, ByVal e As System.EventArgs) Handles _DriveVoltage_5.Click
        Try
            chkIndex = 1
            If _DriveVoltage_5.Checked Then
                ER.MotorVoltageDC = chkIndex
                ' Likewise, clearing box 4 here does not run box 4's Click handler, and
                ' ER.MotorVoltageDC stays 1.
                _DriveVoltage_4.Checked = False
            End If
        Catch ex As Exception
            Call report_error("ElMtrop._DriveVoltage_3_Click", "Exception", "Exception: " & ex.ToString)

        End Try


    End Sub

    ''' <summary>
    ''' Box 6 stores its own number, so these handlers give ER.MotorVoltage the values 1, 2, 3 or 6
    ''' rather than a dense range.
    ''' </summary>
    Private Sub _DriveVoltage_6_Click(ByVal Sender As System.Object, ByVal e As System.EventArgs) Handles _DriveVoltage_6.Click
        Try
            chkIndex = 6
            ER.MotorVoltage = chkIndex
            _DriveVoltage_0.Checked = False
            _DriveVoltage_1.Checked = False
            _DriveVoltage_2.Checked = False
            _DriveVoltage_3.Checked = False
            _DriveVoltage_6.Checked = True
        Catch ex As Exception
            Call report_error("ElMtrop._DriveVoltage_3_Click", "Exception", "Exception: " & ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' The three mount handlers run on CheckedChanged and act only when their own box becomes
    ''' checked. Clearing the other two boxes raises their CheckedChanged with Checked False, which
    ''' their If skips, so the handlers do not call back into one another.
    ''' </summary>
    Private Sub _NonMotorMount_0_Click(ByVal Sender As System.Object, ByVal e As System.EventArgs) Handles _NonMotorMount_0.CheckedChanged
        Try
            If _NonMotorMount_0.Checked Then
                chkIndex = 0
                ER.NoMotorMount = chkIndex
                ' The other two boxes are cleared in code, so only one non-motor mount choice
                ' stays checked whichever box raised the event.
                _NonMotorMount_1.Checked = False
                _NonMotorMount_2.Checked = False
                If chkIndex = 2 And ER.IncludeMotor = False Then
                    MotorTypeFrame.Visible = False
                    MountWarning.Visible = False
                    FrameType.Visible = False
                    ER.MotorAlign(1) = 0
                    ER.MotorAlign(0) = 1
                    _MountOption_0.CheckState = System.Windows.Forms.CheckState.Checked
                    _MountOption_1.CheckState = System.Windows.Forms.CheckState.Unchecked
                    _MountOption_1.Visible = False
                ElseIf ER.IncludeMotor = False Then
                    MotorTypeFrame.Visible = False
                    MountWarning.Visible = True
                    FrameType.Visible = False
                    _MountOption_1.Visible = True
                End If

            End If
        Catch ex As Exception
            Call report_error("ElMtrop._NonMotorMount_0_Click", "Exception", "Exception: " & ex.ToString)

        End Try

    End Sub

    Private Sub _NonMotorMount_1_Click(ByVal Sender As System.Object, ByVal e As System.EventArgs) Handles _NonMotorMount_1.CheckedChanged
        Try
            If _NonMotorMount_1.Checked Then
                chkIndex = 1
                ' ER.NoMotorMount receives the box number, so these three handlers store 0, 1 or
                ' 2.
                ER.NoMotorMount = chkIndex
                _NonMotorMount_0.Checked = False
                _NonMotorMount_2.Checked = False
                If chkIndex = 2 And ER.IncludeMotor = False Then
                    MotorTypeFrame.Visible = False
                    MountWarning.Visible = False
                    FrameType.Visible = False
                    ER.MotorAlign(1) = 0
                    ER.MotorAlign(0) = 1
                    _MountOption_0.CheckState = System.Windows.Forms.CheckState.Checked
                    _MountOption_1.CheckState = System.Windows.Forms.CheckState.Unchecked
                    _MountOption_1.Visible = False
                ElseIf ER.IncludeMotor = False Then
                    MotorTypeFrame.Visible = False
                    MountWarning.Visible = True
                    FrameType.Visible = False
                    _MountOption_1.Visible = True
                End If
            End If

        Catch ex As Exception
            Call report_error("ElMtrop._NonMotorMount_1_Click", "Exception", "Exception: " & ex.ToString)

        End Try


    End Sub

    ''' <summary>
    ''' For box 2 with ER.IncludeMotor False, all motor and mount controls are hidden and
    ''' _MountOption_0 is forced on while _MountOption_1 is cleared and hidden. This leaves a single
    ''' fixed mount option for that choice.
    ''' </summary>
    Private Sub _NonMotorMount_2_Click(ByVal Sender As System.Object, ByVal e As System.EventArgs) Handles _NonMotorMount_2.CheckedChanged
        Try
            If _NonMotorMount_2.Checked Then
                chkIndex = 2
                ER.NoMotorMount = chkIndex
                _NonMotorMount_0.Checked = False
                _NonMotorMount_1.Checked = False
                If chkIndex = 2 And ER.IncludeMotor = False Then
                    MotorTypeFrame.Visible = False
                    MountWarning.Visible = False
                    FrameType.Visible = False
                    ' The two ER.MotorAlign entries are set to agree with the box states written
                    ' below: 1 for the checked _MountOption_0 and 0 for the cleared
                    ' _MountOption_1.
                    ER.MotorAlign(1) = 0
                    ER.MotorAlign(0) = 1
                    _MountOption_0.CheckState = System.Windows.Forms.CheckState.Checked
                    _MountOption_1.CheckState = System.Windows.Forms.CheckState.Unchecked
                    _MountOption_1.Visible = False
                ElseIf ER.IncludeMotor = False Then
                    MotorTypeFrame.Visible = False
                    MountWarning.Visible = True
                    FrameType.Visible = False
                    _MountOption_1.Visible = True
                End If
            End If
        Catch ex As Exception
            Call report_error("ElMtrop._NonMotorMount_2_Click", "Exception", "Exception: " & ex.ToString)

        End Try


    End Sub
    ''' <summary>
    ''' Re-checks objCheckBox when neither mount option is checked, so the two boxes are not both
    ''' left clear. The ElseIf chain stops at the first checked box, so intCount only reaches 0 or 1
    ''' and only the zero test matters. Passing the box just cleared, for example, turns it back on
    ''' when it was the last one checked.
    ''' </summary>
    Private Sub CheckedAtleastOne(ByVal objCheckBox As System.Windows.Forms.CheckBox)
        Try
            Dim intCount As Integer = 0
            If _MountOption_0.Checked Then
                intCount = intCount + 1

            ElseIf _MountOption_1.Checked Then

                intCount = intCount + 1
            End If


            If intCount = 0 Then
                objCheckBox.Checked = True
            End If


        Catch ex As Exception
            Call report_error("ElMtrop.CheckedAtleastOne", "Exception", "Exception: " & ex.ToString)

        End Try
    End Sub
    ''' <summary>
    ''' Applies the same rule to the four motor type boxes. If none of _MotorType_0 to _MotorType_3
    ''' is checked, objCheckBox is checked again, so at least one motor type stays selected when the
    ''' call returns normally.
    ''' </summary>
    Private Sub CheckedAtleastOneMotorType(ByVal objCheckBox As System.Windows.Forms.CheckBox)
        Try


            Dim intCount As Integer = 0
            If _MotorType_0.Checked Then
                intCount = intCount + 1

            ElseIf _MotorType_1.Checked Then

                intCount = intCount + 1
            ElseIf _MotorType_2.Checked Then


                intCount = intCount + 1
            ElseIf _MotorType_3.Checked Then


                intCount = intCount + 1
            End If


            If intCount = 0 Then
                objCheckBox.Checked = True
            End If
        Catch ex As Exception
            Call report_error("ElMtrop.CheckedAtleastOneMotorType", "Exception", "Exception: " & ex.ToString)

        End Try
    End Sub


    ''' <summary>
    ''' Guards the decimal point when Delete is pressed. If the caret sits just before the dot, the
    ''' key is marked handled and the caret moves one place right, past the dot. With no dot in the
    ''' text, IndexOf gives -1, which SelectionStart never equals. Any Delete that is let through
    ''' also sets boolKeyPressed, so TextChanged stores the shortened text.
    ''' </summary>
    Private Sub BrushlessTM_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BrushlessTM.KeyDown


        Try

            ' The caret, dot and key flags are form fields shared by all seven text boxes, so they
            ' are reset on each key press before this box fills them. Values left over from
            ' another box are never compared with this box's text.
            intCursorPositon = 0
            intDotPosition = 0
            boolDelete = False
            boolBackSpace = False
            boolDot = False
            intDotPosition = BrushlessTM.Text.IndexOf(".")

            intCursorPositon = BrushlessTM.SelectionStart
            If e.KeyCode = Keys.Delete Then
                If intCursorPositon = intDotPosition Then
                    e.Handled = True
                    BrushlessTM.SelectionStart = intCursorPositon + 1
                Else
                    boolKeyPressed = True
                End If
                boolDelete = True
            End If

        Catch ex As Exception
            Call report_error("ElMtrop.BrushlessTM_KeyDown", "Exception", "Exception: " & ex.ToString)

        End Try
    End Sub
    ''' <summary>
    ''' Applies the same Delete guard to StepperTM. Example: with text "12.5" and the caret at 2,
    ''' intDotPosition is 2, so Delete is swallowed and the caret moves to 3. A second Delete then
    ''' finds 3 not equal to 2 and removes the 5.
    ''' </summary>
    Private Sub StepperTM_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles StepperTM.KeyDown

        Try


            intCursorPositon = 0
            intDotPosition = 0
            boolDelete = False
            boolBackSpace = False
            boolDot = False
            intDotPosition = StepperTM.Text.IndexOf(".")

            intCursorPositon = StepperTM.SelectionStart
            If e.KeyCode = Keys.Delete Then
                If intCursorPositon = intDotPosition Then
                    e.Handled = True
                    StepperTM.SelectionStart = intCursorPositon + 1
                Else
                    boolKeyPressed = True
                End If
                ' boolDelete is set whether or not the key was blocked, while boolKeyPressed marks
                ' only a Delete that goes through.
                boolDelete = True
            End If

        Catch ex As Exception
            Call report_error("ElMtrop.StepperTM_KeyDown", "Exception", "Exception: " & ex.ToString)

        End Try
    End Sub

    Private Sub BrushTM_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BrushTM.KeyDown

        Try

            intCursorPositon = 0
            intDotPosition = 0
            boolDelete = False
            boolBackSpace = False
            boolDot = False
            intDotPosition = BrushTM.Text.IndexOf(".")

            intCursorPositon = BrushTM.SelectionStart
            If e.KeyCode = Keys.Delete Then
                ' Only positions are compared, so a selection that starts at the dot is also
                ' protected, since SelectionStart is where the selection begins.
                If intCursorPositon = intDotPosition Then
                    e.Handled = True
                    BrushTM.SelectionStart = intCursorPositon + 1
                Else
                    boolKeyPressed = True
                End If
                boolDelete = True
            End If

        Catch ex As Exception
            Call report_error("ElMtrop.BrushTM_KeyDown", "Exception", "Exception: " & ex.ToString)

        End Try
    End Sub
    Private Sub LowServoIM_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles LowServoIM.KeyDown


        Try

            intCursorPositon = 0
            intDotPosition = 0
            boolDelete = False
            boolBackSpace = False
            boolDot = False
            intDotPosition = LowServoIM.Text.IndexOf(".")

            intCursorPositon = LowServoIM.SelectionStart
            ' Keys other than Delete only refresh the position fields; boolDelete, boolBackSpace
            ' and boolDot all stay False for them.
            If e.KeyCode = Keys.Delete Then
                If intCursorPositon = intDotPosition Then
                    e.Handled = True
                    LowServoIM.SelectionStart = intCursorPositon + 1
                Else
                    boolKeyPressed = True
                End If
                boolDelete = True
            End If


        Catch ex As Exception
            Call report_error("ElMtrop.LowServoIM_KeyDown", "Exception", "Exception: " & ex.ToString)

        End Try
    End Sub
    Private Sub HighServoIM_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles HighServoIM.KeyDown

        Try

            intCursorPositon = 0
            intDotPosition = 0
            boolDelete = False
            boolBackSpace = False
            boolDot = False
            intDotPosition = HighServoIM.Text.IndexOf(".")

            intCursorPositon = HighServoIM.SelectionStart
            If e.KeyCode = Keys.Delete Then
                ' When the text is empty, SelectionStart is 0 and IndexOf gives -1, so Delete
                ' passes through and sets boolKeyPressed.
                If intCursorPositon = intDotPosition Then
                    e.Handled = True
                    HighServoIM.SelectionStart = intCursorPositon + 1
                Else
                    boolKeyPressed = True
                End If
                boolDelete = True
            End If


        Catch ex As Exception
            Call report_error("ElMtrop.HighServoIM_KeyDown", "Exception", "Exception: " & ex.ToString)

        End Try
    End Sub
    Private Sub LowStepIM_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles LowStepIM.KeyDown
        Try


            intCursorPositon = 0
            intDotPosition = 0
            boolDelete = False
            boolBackSpace = False
            boolDot = False
            intDotPosition = LowStepIM.Text.IndexOf(".")

            intCursorPositon = LowStepIM.SelectionStart
            If e.KeyCode = Keys.Delete Then
                If intCursorPositon = intDotPosition Then
                    e.Handled = True
                    LowStepIM.SelectionStart = intCursorPositon + 1
                Else
                    boolKeyPressed = True
                End If
                boolDelete = True
            End If


        Catch ex As Exception
            Call report_error("ElMtrop.LowStepIM_KeyDown", "Exception", "Exception: " & ex.ToString)

        End Try
    End Sub
    Private Sub HighStepIM_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles HighStepIM.KeyDown
        Try

            intCursorPositon = 0
            intDotPosition = 0
            boolDelete = False
            boolBackSpace = False
            boolDot = False
            intDotPosition = HighStepIM.Text.IndexOf(".")

            intCursorPositon = HighStepIM.SelectionStart
            If e.KeyCode = Keys.Delete Then
                If intCursorPositon = intDotPosition Then
                    e.Handled = True
                    HighStepIM.SelectionStart = intCursorPositon + 1
                Else
                    boolKeyPressed = True
                End If
                boolDelete = True
            End If

        Catch ex As Exception
            Call report_error("ElMtrop.HighStepIM_KeyDown", "Exception", "Exception: " & ex.ToString)

        End Try
    End Sub

    ''' <summary>
    ''' MouseEnter records whether this box already has focus when the pointer arrives, and
    ''' MouseClick reads that flag.
    ''' </summary>
    Private Sub BrushlessTM_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles BrushlessTM.MouseEnter
        Try
            If BrushlessTM.Focused Then
                boolFocused = True
            Else
                boolFocused = False
            End If

        Catch ex As Exception
            Call report_error("ElMtrop.BrushlessTM_MouseEnter", "Exception", "Exception: " & ex.ToString)

        End Try
    End Sub


    ''' <summary>
    ''' On the first click into a box that lacked focus when the pointer entered, the whole value is
    ''' selected so that typing replaces it. If that click already made a selection, such as a drag,
    ''' SelectionLength is non-zero and the selection is kept. Both branches leave boolFocused True,
    ''' so later clicks place the caret normally until Leave clears the flag.
    ''' </summary>
    Private Sub BrushlessTM_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BrushlessTM.MouseClick
        Try
            If boolFocused = False Then
                If BrushlessTM.SelectionLength = 0 Then

                    BrushlessTM.Focus()
                    BrushlessTM.SelectAll()
                End If
                boolFocused = True
            Else
                boolFocused = True
            End If

        Catch ex As Exception
            Call report_error("ElMtrop.BrushlessTM_MouseClick", "Exception", "Exception: " & ex.ToString)

        End Try
    End Sub
    ''' <summary>
    ''' Clearing the flag when focus leaves means the next click back into the box selects the whole
    ''' value again.
    ''' </summary>
    Private Sub BrushlessTM_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BrushlessTM.Leave
        Try
            boolFocused = False
        Catch ex As Exception
            Call report_error("ElMtrop.BrushlessTM_Leave", "Exception", "Exception: " & ex.ToString)

        End Try
    End Sub
    ''' <summary>
    ''' boolFocused is one field for all seven boxes, and each MouseEnter overwrites it with the
    ''' focus state of the box just entered. Passing the pointer over another box and back to the
    ''' focused one therefore ends with True again.
    ''' </summary>
    Private Sub StepperTM_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles StepperTM.MouseEnter
        Try

            If StepperTM.Focused Then
                boolFocused = True
            Else
                boolFocused = False
            End If

        Catch ex As Exception
            Call report_error("ElMtrop.StepperTM_MouseEnter", "Exception", "Exception: " & ex.ToString)

        End Try
    End Sub
    ''' <summary>
    ''' Example: the pointer enters an unfocused StepperTM and boolFocused becomes False. The click
    ''' finds SelectionLength 0 and selects all. A second click finds boolFocused True and leaves
    ''' the caret where it was clicked.
    ''' </summary>
    Private Sub StepperTM_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles StepperTM.MouseClick
        Try

            If boolFocused = False Then
                If StepperTM.SelectionLength = 0 Then

                    StepperTM.Focus()
                    StepperTM.SelectAll()
                End If
                boolFocused = True
            Else
                boolFocused = True
            End If

        Catch ex As Exception
            Call report_error("ElMtrop.StepperTM_MouseClick", "Exception", "Exception: " & ex.ToString)

        End Try
    End Sub
    Private Sub StepperTM_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles StepperTM.Leave
        Try
            boolFocused = False
        Catch ex As Exception
            Call report_error("ElMtrop.StepperTM_Leave", "Exception", "Exception: " & ex.ToString)

        End Try
    End Sub
    ''' <summary>
    ''' Reads the box's focus at the moment of entry, before any mouse-down moves focus to it, so an
    ''' unfocused box is still seen as unfocused when the click arrives.
    ''' </summary>
    Private Sub BrushTM_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles BrushTM.MouseEnter
        Try
            If BrushTM.Focused Then
                boolFocused = True
            Else
                boolFocused = False
            End If

        Catch ex As Exception
            Call report_error("ElMtrop.BrushTM_MouseEnter", "Exception", "Exception: " & ex.ToString)

        End Try
    End Sub

    ''' <summary>
    ''' The Else branch sets the flag that is already True; this handler never clears it, because
    ''' only Leave and MouseEnter do.
    ''' </summary>
    Private Sub BrushTM_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BrushTM.MouseClick
        Try
            If boolFocused = False Then
                If BrushTM.SelectionLength = 0 Then

                    BrushTM.Focus()
                    BrushTM.SelectAll()
                End If
                boolFocused = True
            Else
                boolFocused = True
            End If

        Catch ex As Exception
            Call report_error("ElMtrop.BrushTM_MouseClick", "Exception", "Exception: " & ex.ToString)

        End Try
    End Sub

    Private Sub BrushTM_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BrushTM.Leave
        Try
            boolFocused = False
        Catch ex As Exception
            Call report_error("ElMtrop.BrushTM_Leave", "Exception", "Exception: " & ex.ToString)

        End Try
    End Sub

    Private Sub LowServoIM_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LowServoIM.MouseEnter
        Try
            If LowServoIM.Focused Then
                boolFocused = True
            Else
                boolFocused = False
            End If

        Catch ex As Exception
            Call report_error("ElMtrop.LowServoIM_MouseEnter", "Exception", "Exception: " & ex.ToString)

        End Try
    End Sub

    ''' <summary>
    ''' The Focus call sits inside the SelectionLength test, so a click that made a selection
    ''' neither refocuses nor selects all.
    ''' </summary>
    Private Sub LowServoIM_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LowServoIM.MouseClick
        Try
            If boolFocused = False Then
                If LowServoIM.SelectionLength = 0 Then

                    LowServoIM.Focus()
                    LowServoIM.SelectAll()
                End If
                boolFocused = True
            Else
                boolFocused = True
            End If

        Catch ex As Exception
            Call report_error("ElMtrop.LowServoIM_MouseClick", "Exception", "Exception: " & ex.ToString)

        End Try
    End Sub

    ''' <summary>
    ''' Leave fires for any focus change out of the box, whether by keyboard or by mouse, so both
    ''' paths reset the flag.
    ''' </summary>
    Private Sub LowServoIM_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LowServoIM.Leave
        Try
            boolFocused = False
        Catch ex As Exception
            Call report_error("ElMtrop.LowServoIM_Leave", "Exception", "Exception: " & ex.ToString)

        End Try
    End Sub

    Private Sub HighServoIM_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles HighServoIM.MouseEnter
        Try
            If HighServoIM.Focused Then
                boolFocused = True
            Else
                boolFocused = False
            End If

        Catch ex As Exception
            Call report_error("ElMtrop.HighServoIM_MouseEnter", "Exception", "Exception: " & ex.ToString)

        End Try
    End Sub

    ''' <summary>
    ''' Because the flag is shared, it is reset by MouseEnter on each box, which keeps one box's
    ''' earlier state from suppressing the select-all in another.
    ''' </summary>
    Private Sub HighServoIM_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles HighServoIM.MouseClick
        Try
            If boolFocused = False Then
                If HighServoIM.SelectionLength = 0 Then

                    HighServoIM.Focus()
                    HighServoIM.SelectAll()
                End If
                boolFocused = True
            Else
                boolFocused = True
            End If

        Catch ex As Exception
            Call report_error("ElMtrop.HighServoIM_MouseClick", "Exception", "Exception: " & ex.ToString)

        End Try
    End Sub

    Private Sub HighServoIM_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles HighServoIM.Leave
        Try
            boolFocused = False
        Catch ex As Exception
            Call report_error("ElMtrop.HighServoIM_Leave", "Exception", "Exception: " & ex.ToString)

        End Try
    End Sub

    ''' <summary>
    ''' Applies the same focus capture to LowStepIM; a True result means the box was already being
    ''' edited, so the next click keeps the caret.
    ''' </summary>
    Private Sub LowStepIM_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles LowStepIM.MouseEnter
        Try
            If LowStepIM.Focused Then
                boolFocused = True
            Else
                boolFocused = False
            End If

        Catch ex As Exception
            Call report_error("ElMtrop.LowStepIM_MouseEnter", "Exception", "Exception: " & ex.ToString)

        End Try
    End Sub

    Private Sub LowStepIM_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LowStepIM.MouseClick
        Try

            If boolFocused = False Then
                If LowStepIM.SelectionLength = 0 Then

                    LowStepIM.Focus()
                    LowStepIM.SelectAll()
                End If
                boolFocused = True
            Else
                boolFocused = True
            End If

        Catch ex As Exception
            Call report_error("ElMtrop.LowStepIM_MouseClick", "Exception", "Exception: " & ex.ToString)

        End Try
    End Sub

    Private Sub LowStepIM_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles LowStepIM.Leave
        Try
            boolFocused = False
        Catch ex As Exception
            Call report_error("ElMtrop.LowStepIM_Leave", "Exception", "Exception: " & ex.ToString)

        End Try
    End Sub

    Private Sub HighStepIM_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles HighStepIM.MouseEnter
        Try
            If HighStepIM.Focused Then
                boolFocused = True
            Else
                boolFocused = False
            End If

        Catch ex As Exception
            Call report_error("ElMtrop.HighStepIM_MouseEnter", "Exception", "Exception: " & ex.ToString)

        End Try
    End Sub

    ''' <summary>
    ''' Works like the other MouseClick handlers, applied to HighStepIM.
    ''' </summary>
    Private Sub HighStepIM_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles HighStepIM.MouseClick
        Try
            If boolFocused = False Then
                If HighStepIM.SelectionLength = 0 Then

                    HighStepIM.Focus()
                    HighStepIM.SelectAll()
                End If
                boolFocused = True
            Else
                boolFocused = True
            End If

        Catch ex As Exception
            Call report_error("ElMtrop.HighStepIM_MouseClick", "Exception", "Exception: " & ex.ToString)

        End Try

    End Sub

    Private Sub HighStepIM_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles HighStepIM.Leave
        Try
            boolFocused = False
        Catch ex As Exception
            Call report_error("ElMtrop.HighStepIM_Leave", "Exception", "Exception: " & ex.ToString)

        End Try
    End Sub
    ''' <summary>
    ''' Opens ElectricHelp.chm from AppPath at the "Motors" keyword index entry. A new HelpProvider
    ''' is created on each request and used only to hold the file path. Setting hlpevent.Handled to
    ''' True marks the request as handled so it is not passed on to a parent control.
    ''' </summary>
    Private Sub ElMotors_HelpRequested(sender As Object, hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        Try


            HelpProviderFenlenex = New System.Windows.Forms.HelpProvider
            HelpProviderFenlenex.HelpNamespace = AppPath & "\ElectricHelp.chm"
            Help.ShowHelp(Me, HelpProviderFenlenex.HelpNamespace, Windows.Forms.HelpNavigator.KeywordIndex, "Motors")
            hlpevent.Handled = True
        Catch ex As Exception
            Call report_error("ElMtrop.ElMotors_HelpRequested", "Exception", "Exception: " & ex.ToString)

        End Try
    End Sub

    ''' <summary>
    ''' btnNoCan and btnCan keep each other opposite. Clearing one checks the other, which raises
    ''' that box's CheckedChanged and writes ER.ERDCan. Example: clearing btnCan checks btnNoCan,
    ''' whose handler then sets ER.ERDCan = False.
    ''' </summary>
    Private Sub btnNoCan_CheckedChanged(sender As Object, e As EventArgs) Handles btnNoCan.CheckedChanged
        Try
            If Me.btnNoCan.Checked Then
                ER.ERDCan = False
            Else
                Me.btnCan.Checked = True
            End If
        Catch ex As Exception
            Call report_error("ElMtrop.btnNoCan_CheckedChanged", "Exception", "Exception: " & ex.ToString)

        End Try
    End Sub

    ''' <summary>
    ''' Only the side that is checked writes ER.ERDCan: True here and False in btnNoCan's handler,
    ''' so the value follows whichever box ends up checked.
    ''' </summary>
    Private Sub btnCan_CheckedChanged(sender As Object, e As EventArgs) Handles btnCan.CheckedChanged
        Try
            If Me.btnCan.Checked Then
                ER.ERDCan = True
            Else
                Me.btnNoCan.Checked = True
            End If
        Catch ex As Exception
            Call report_error("ElMtrop.btnCan_CheckedChanged", "Exception", "Exception: " & ex.ToString)

        End Try
    End Sub

    Private Sub MountWarning_Click(sender As Object, e As EventArgs) Handles MountWarning.Click

    End Sub
End Class
