' Dialog form for sizing options: Load copies stored values into its controls, and the check boxes
' and the FirstSoMany box write each change straight back into UserSettings or ER. OptTorque and
' OptInertia share one set of caret and key fields. KeyDown and KeyPress record the caret, the dot
' position and which edit key was used. TextChanged then reformats the text to "0.000" and puts
' the caret back from those fields. A shared boolFocused flag makes the first click into any of
' the three boxes select all its text. Every handler catches exceptions and passes them to
' report_error with a Class.Method tag.
Option Strict Off
Option Explicit On
Friend Class SizingOptions
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Set by FirstSoMany_KeyPress and cleared by FirstSoMany_TextChanged, so TextChanged can tell
    ''' a typed edit from one made in code.
    ''' </summary>
    Private boolKeyPressed As Boolean
    ''' <summary>
    ''' Caret position captured in KeyDown or KeyPress and read back by the TextChanged handlers;
    ''' one field serves all three text boxes.
    ''' </summary>
    Private intCursorPositon As Integer
    ''' <summary>
    ''' Index of the dot in OptTorque or OptInertia before the key, or -1 when the text has none.
    ''' </summary>
    Private intDotPosition As Integer
    ''' <summary>
    ''' TextChanged tests boolBackSpace, then boolDot, then boolDelete, so the earlier flag wins
    ''' when more than one is set.
    ''' </summary>
    Private boolBackSpace As Boolean
    Private boolDot As Boolean
    Private boolDelete As Boolean
    ''' <summary>
    ''' True once a text box has focus; one flag serves all three boxes, and each MouseEnter
    ''' recomputes it for the box under the pointer.
    ''' </summary>
    Private boolFocused As Boolean
    Private Sub DisplayItems_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles DisplayItems.CheckStateChanged
        Try
            ER.DisplayItems = DisplayItems.CheckState
        Catch ex As Exception
            report_error("SizingOptions.DisplayItems_CheckStateChanged", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Only closes the form; the check boxes and FirstSoMany have already stored their values
    ''' through their own change handlers.
    ''' </summary>
    Private Sub Done_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Done.Click
        Try
            Me.Close()
        Catch ex As Exception
            report_error("SizingOptions.Done_Click", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Assigning Text and CheckState here raises the same change handlers a user edit would, so
    ''' values are written back in formatted form; e.g. a stored FirstSoMany of 12.7 comes back as
    ''' "13".
    ''' </summary>
    Private Sub SizingOptions_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Try
            ' fpNoSpecials and DisplayItems are only made visible here, and only when
            ' forInternalUseOnly is set.
            If forInternalUseOnly Then fpNoSpecials.Visible = True
            fpNoSpecials.CheckState = UserSettings.NoSpecials
            OptInertia.Text = Format(Val(UserSettings.OptInertia), "0.000")
            OptTorque.Text = Format(Val(UserSettings.OptTorque), "0.000")
            DisplayItems.CheckState = ER.DisplayItems
            If forInternalUseOnly Then DisplayItems.Visible = True
            FirstSoMany.Text = Format(Val(UserSettings.FirstSoMany), "0")
            DisplayFailed.CheckState = UserSettings.FailedOnes
        Catch ex As Exception
            report_error("SizingOptions.SizingOptions_Load", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' After a keystroke, an empty or zero entry becomes 1 and any other entry is rounded to a
    ''' whole number; changes made from code are only rounded. Example: typing "." after "12" gives
    ''' "12.", which Val reads as 12, so the setting stays "12" and the dot disappears from the box.
    ''' </summary>
    Private Sub FirstSoMany_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FirstSoMany.TextChanged
        Try
            If boolKeyPressed Then
                If FirstSoMany.Text = String.Empty Or Val(FirstSoMany.Text) = 0 Then
                    UserSettings.FirstSoMany = 1
                Else
                    UserSettings.FirstSoMany = Format(Val(FirstSoMany.Text), "0")
                End If
                ' Cleared before the write-back below: assigning Text raises this handler again,
                ' and the nested call must take the plain rounding branch.
                boolKeyPressed = False
            Else : UserSettings.FirstSoMany = Format(Val(FirstSoMany.Text), "0")
            End If
            FirstSoMany.Text = Format(Val(UserSettings.FirstSoMany), "0")
        Catch ex As Exception
            report_error("SizingOptions.FirstSoMany_TextChanged", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Filters keystrokes; setting e.Handled drops the key. Backspace at column 0 is dropped, so a
    ''' selection starting at 0 can't be erased with it, though typing a digit still replaces it.
    ''' </summary>
    Private Sub FirstSoMany_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles FirstSoMany.KeyPress
        Try
            ' With Option Strict Off the string "08" is converted to the number 8 for the
            ' comparison with the character code.
            Dim blnIsBackSpace As Boolean = Asc(e.KeyChar) = "08"
            boolKeyPressed = True
            intCursorPositon = FirstSoMany.SelectionStart

            If blnIsBackSpace And intCursorPositon = 0 Then
                e.Handled = True
            End If

            ' Allows digits, control characters, and a dot only while the text has none; And binds
            ' tighter than Or, so the dot test is a single term.
            If Not (Char.IsDigit(e.KeyChar) Or Char.IsControl(e.KeyChar) _
                    Or e.KeyChar = "." And FirstSoMany.Text.IndexOf(".") < 0) Then e.Handled = True

            ' Drops the key when a dot already has exactly two characters after it and the caret
            ' is in the last two positions, e.g. "3.25" with the caret at 3 or 4.
            If (FirstSoMany.SelectionStart > FirstSoMany.Text.Length - 2 And _
                FirstSoMany.Text.IndexOf(".") >= 0 And FirstSoMany.Text.IndexOf(".") + 3 = FirstSoMany.Text.Length) Then e.Handled = True

            ' An empty box is filled by writing the character straight into Text, which runs
            ' TextChanged with boolKeyPressed set; the key is then dropped so it is not inserted
            ' twice.
            If Not (e.Handled) And FirstSoMany.Text.Length = 0 Then
                FirstSoMany.Text = e.KeyChar
                e.Handled = True
                FirstSoMany.SelectionStart = 2

            End If
        Catch ex As Exception
            report_error("SizingOptions.FirstSoMany_KeyPress", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Records whether this box already had focus when the pointer arrived, so MouseClick can tell
    ''' a first click from a later one.
    ''' </summary>
    Private Sub FirstSoMany_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles FirstSoMany.MouseEnter
        Try
            If FirstSoMany.Focused Then
                boolFocused = True
            Else
                boolFocused = False
            End If
        Catch ex As Exception
            report_error("SizingOptions.FirstSoMany_MouseEnter", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' A first click into an unfocused box with nothing selected focuses it and selects all, so the
    ''' next digit replaces the whole value; later clicks leave the caret where Windows put it.
    ''' </summary>
    Private Sub FirstSoMany_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles FirstSoMany.MouseClick
        Try
            If Not boolFocused Then
                If Me.FirstSoMany.SelectionLength = 0 Then
                    Me.FirstSoMany.Focus()
                    Me.FirstSoMany.SelectAll()
                End If
                boolFocused = True
            Else
                boolFocused = True
            End If
        Catch ex As Exception
            report_error("SizingOptions.FirstSoMany_MouseClick", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Clearing the flag makes the next click after returning select all again.
    ''' </summary>
    Private Sub FirstSoMany_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles FirstSoMany.Leave
        Try
            boolFocused = False
        Catch ex As Exception
            report_error("SizingOptions.FirstSoMany_Leave", "Exception", "Exception: " & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Reformats on every change, then restores the caret from the fields the key handlers left.
    ''' Example: "1.250" with the caret at 2 and "7" typed becomes "1.7250", Format gives "1.725",
    ''' and the caret goes to 2 + 1 = 3, so digits typed in the decimals overwrite instead of
    ''' lengthening the value.
    ''' </summary>
    Private Sub OptTorque_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptTorque.TextChanged
        Try
            OptTorque.Text = Format(Val(OptTorque.Text), "0.000")

            ' Backspace leaves the caret one left of where it was, never below 0; e.g. "12.500"
            ' with the caret at 2 loses the "2", becomes "1.500", and the caret lands at 1.
            If boolBackSpace Then
                If intCursorPositon = 0 Then
                    OptTorque.SelectionStart = intCursorPositon
                Else : OptTorque.SelectionStart = intCursorPositon - 1
                End If
            ElseIf boolDot Then
                ' The caret goes just past the dot as it stood before the key.
                OptTorque.SelectionStart = intDotPosition + 1
            ElseIf boolDelete Then
                ' Delete removes the character to the right of the caret, so the caret stays where
                ' it was.
                OptTorque.SelectionStart = intCursorPositon
            Else : OptTorque.SelectionStart = intCursorPositon + 1
            End If
        Catch ex As Exception
            report_error("SizingOptions.OptTorque_TextChanged", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Handles digits, Backspace and dot with caret adjustments and drops every other character,
    ''' minus included, so a negative value cannot be typed. It resets the dot and backspace flags
    ''' and captures the caret and dot position for TextChanged.
    ''' </summary>
    Private Sub OptTorque_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles OptTorque.KeyPress
        Dim blnIsNumeric, blnIsBackSpace, blnIsMinus, blnDot As Boolean

        Try
            blnIsNumeric = IsNumeric(e.KeyChar)
            blnIsBackSpace = Asc(e.KeyChar) = "08"
            blnIsMinus = e.KeyChar.ToString = "-"
            blnDot = e.KeyChar.ToString = "."

            intCursorPositon = 0
            intDotPosition = 0
            boolDot = False
            boolBackSpace = False


            intDotPosition = OptTorque.Text.IndexOf(".")

            intCursorPositon = OptTorque.SelectionStart

            If blnIsNumeric Then
                ' A digit typed at the very end is dropped, so the text cannot grow past its last
                ' decimal.
                If intCursorPositon = OptTorque.Text.Length Then
                    e.Handled = True
                ElseIf intCursorPositon = 0 And Val(OptTorque.Text) = 0 Then
                    OptTorque.SelectionStart = 1
                End If
            ElseIf blnIsBackSpace Then
                ' Backspace right after the dot becomes a move left, so the dot itself is not
                ' erased this way.
                If intCursorPositon = intDotPosition + 1 Then
                    e.Handled = True
                    OptTorque.SelectionStart = intCursorPositon - 1
                End If
                boolBackSpace = True
            ElseIf blnDot Then
                ' Past column 0 the dot key is dropped whenever the dot is not the first
                ' character, including when there is none (IndexOf gives -1). At column 0 the dot
                ' is inserted and the result goes through Val and Format in TextChanged.
                If intCursorPositon > 0 Then
                    If OptTorque.Text.IndexOf(".") <> 0 Then
                        e.Handled = True
                        OptTorque.SelectionStart = intDotPosition + 1
                    End If
                End If
                boolDot = True
            ElseIf blnIsMinus Then
                e.Handled = True
            Else : e.Handled = True
            End If
        Catch ex As Exception
            report_error("SizingOptions.OptTorque_KeyPress", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Runs before KeyPress and is the only place the Delete key is seen; Delete with the caret on
    ''' the dot becomes a move past it, keeping the dot. Only boolDelete is cleared here; boolDot
    ''' and boolBackSpace keep what the last KeyPress set, and TextChanged tests them first.
    ''' </summary>
    Private Sub OptTorque_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles OptTorque.KeyDown
        Try
            intCursorPositon = 0
            intDotPosition = 0
            boolDelete = False
            intDotPosition = OptTorque.Text.IndexOf(".")

            intCursorPositon = OptTorque.SelectionStart

            If e.KeyCode = Windows.Forms.Keys.Delete Then
                If intCursorPositon = intDotPosition Then
                    e.Handled = True
                    OptTorque.SelectionStart = intCursorPositon + 1
                End If
                boolDelete = True
            End If
        Catch ex As Exception
            report_error("SizingOptions.OptTorque_KeyDown", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    Private Sub OptTorque_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles OptTorque.MouseEnter
        Try
            If OptTorque.Focused Then
                boolFocused = True
            Else
                boolFocused = False
            End If
        Catch ex As Exception
            report_error("SizingOptions.OptTorque_MouseEnter", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Here the flag is set only when the select-all happens; a first click onto an existing
    ''' selection leaves it False.
    ''' </summary>
    Private Sub OptTorque_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles OptTorque.MouseClick
        Try
            If Not boolFocused Then
                If Me.OptTorque.SelectionLength = 0 Then
                    Me.OptTorque.Focus()
                    Me.OptTorque.SelectAll()
                    boolFocused = True
                End If
            Else
                boolFocused = True
            End If
        Catch ex As Exception
            report_error("SizingOptions.OptTorque_MouseClick", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    Private Sub OptTorque_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles OptTorque.Leave
        Try
            boolFocused = False
        Catch ex As Exception
            report_error("SizingOptions.OptTorque_Leave", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same caret restoration as the torque box, using the shared fields that OptInertia's own
    ''' KeyDown and KeyPress have just refreshed.
    ''' </summary>
    Private Sub OptInertia_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptInertia.TextChanged
        Try
            OptInertia.Text = Format(Val(OptInertia.Text), "0.000")

            If boolBackSpace Then
                If intCursorPositon = 0 Then
                    OptInertia.SelectionStart = intCursorPositon
                Else : OptInertia.SelectionStart = intCursorPositon - 1
                End If
            ElseIf boolDot Then
                OptInertia.SelectionStart = intDotPosition + 1
            ElseIf boolDelete Then
                OptInertia.SelectionStart = intCursorPositon
            Else : OptInertia.SelectionStart = intCursorPositon + 1
            End If
        Catch ex As Exception
            report_error("SizingOptions.OptInertia_TextChanged", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same filtering as the torque box except for the dot key below.
    ''' </summary>
    Private Sub OptInertia_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles OptInertia.KeyPress
        Dim blnIsNumeric, blnIsBackSpace, blnIsMinus, blnDot As Boolean

        Try
            blnIsNumeric = IsNumeric(e.KeyChar)
            blnIsBackSpace = Asc(e.KeyChar) = "08"
            blnIsMinus = e.KeyChar.ToString = "-"
            blnDot = e.KeyChar.ToString = "."

            intCursorPositon = 0
            intDotPosition = 0
            boolDot = False
            boolBackSpace = False


            intDotPosition = OptInertia.Text.IndexOf(".")

            intCursorPositon = OptInertia.SelectionStart

            If blnIsNumeric Then
                If intCursorPositon = OptInertia.Text.Length Then
                    e.Handled = True
                ElseIf intCursorPositon = 0 And Val(OptInertia.Text) = 0 Then
                    OptInertia.SelectionStart = 1
                End If
            ElseIf blnIsBackSpace Then
                If intCursorPositon = intDotPosition + 1 Then
                    e.Handled = True
                    OptInertia.SelectionStart = intCursorPositon - 1
                End If
                boolBackSpace = True
            ElseIf blnDot Then
                ' Wherever the caret is, a second dot is not inserted. The caret
                ' jumps into the decimals instead.
                If OptInertia.Text.IndexOf(".") >= 0 Then
                    e.Handled = True
                    OptInertia.SelectionStart = intDotPosition + 1
                End If
                boolDot = True
            ElseIf blnIsMinus Then
                e.Handled = True
            Else : e.Handled = True
            End If
        Catch ex As Exception
            report_error("SizingOptions.OptInertia_KeyPress", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    Private Sub OptInertia_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles OptInertia.KeyDown
        Try
            ' KeyDown runs before KeyPress and clears boolDelete, boolDot and boolBackSpace, since
            ' the Delete key does not raise KeyPress.
            intCursorPositon = 0
            intDotPosition = 0
            boolDelete = False
            boolDot = False
            boolBackSpace = False
            intDotPosition = OptInertia.Text.IndexOf(".")

            intCursorPositon = OptInertia.SelectionStart

            ' Delete on the dot becomes a move past it; e.g. "1.250" with the caret at 1 ends with
            ' the caret at 2 and the text unchanged.
            If e.KeyCode = Windows.Forms.Keys.Delete Then
                If intCursorPositon = intDotPosition Then
                    e.Handled = True
                    OptInertia.SelectionStart = intCursorPositon + 1
                End If
                boolDelete = True
            End If
        Catch ex As Exception
            report_error("SizingOptions.OptInertia_KeyDown", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    Private Sub OptInertia_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles OptInertia.MouseEnter
        Try
            If OptInertia.Focused Then
                boolFocused = True
            Else
                boolFocused = False
            End If
        Catch ex As Exception
            report_error("SizingOptions.OptInertia_MouseEnter", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    Private Sub OptInertia_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles OptInertia.MouseClick
        Try
            If Not boolFocused Then
                If Me.OptInertia.SelectionLength = 0 Then
                    Me.OptInertia.Focus()
                    Me.OptInertia.SelectAll()
                End If
                boolFocused = True
            Else
                boolFocused = True
            End If
        Catch ex As Exception
            report_error("SizingOptions.OptInertia_MouseClick", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    Private Sub OptInertia_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles OptInertia.Leave
        Try
            boolFocused = False
        Catch ex As Exception
            report_error("SizingOptions.OptInertia_Leave", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Stores the CheckState at once; because Load assigns this box from the same setting, opening
    ''' the form writes the unchanged value back.
    ''' </summary>
    Private Sub DisplayFailed_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DisplayFailed.CheckedChanged
        Try
            UserSettings.FailedOnes = DisplayFailed.CheckState
        Catch ex As Exception
            report_error("SizingOptions.DisplayFailed_CheckedChanged", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    Private Sub fpNoSpecials_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fpNoSpecials.CheckedChanged
        Try
            UserSettings.NoSpecials = fpNoSpecials.CheckState
        Catch ex As Exception
            report_error("SizingOptions.fpNoSpecials_CheckedChanged", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Builds a new HelpProvider on each request, points it at ElectricHelp.chm in the AppPath
    ''' folder, and opens the keyword index at the form's caption. Marking the event handled keeps
    ''' it from going on to parent controls.
    ''' </summary>
    Private Sub SizingOptions_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        Try
            HelpProviderFenlenex = New HelpProvider
            HelpProviderFenlenex.HelpNamespace = AppPath & "\ElectricHelp.chm"
            Help.ShowHelp(Me, HelpProviderFenlenex.HelpNamespace, HelpNavigator.KeywordIndex, Me.Text)
            hlpevent.Handled = True
        Catch ex As Exception
            report_error("SizingOptions.SizingOptions_HelpRequested", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Delete at column 0 is dropped and the caret stepped one right. Together with the Backspace
    ''' rule in FirstSoMany_KeyPress, this means neither key erases the leading character.
    ''' </summary>
    Private Sub FirstSoMany_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles FirstSoMany.KeyDown
        Try
            intCursorPositon = 0
            intCursorPositon = FirstSoMany.SelectionStart
            If e.KeyCode = Windows.Forms.Keys.Delete Then
                If intCursorPositon = 0 Then
                    e.Handled = True
                    FirstSoMany.SelectionStart = intCursorPositon + 1
                End If
            End If
        Catch ex As Exception
            report_error("SizingOptions.FirstSoMany_KeyDown", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub
End Class
