' Edits two user settings, an equivalence value and a monetary text, and writes each change
' straight into UserSettings, so closing the form needs no save step. The monetary frame is shown
' only when CheckPassword accepts the stored password or forInternalUseOnly is set. Equiv keeps a
' fixed three-decimal format. KeyDown and KeyPress record the caret, the dot position and which
' edit key was used, then TextChanged reparses, reformats and puts the caret back from those
' fields, so the three handlers must run in that order for each key. A focus flag shared by both
' boxes, set by MouseEnter and cleared by Leave, makes the first click into either box select all
' of its text.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Friend Class SystemSettings
	Inherits System.Windows.Forms.Form

    'variable for cursor position for text box and dot position in it
    Dim intCursorPositon As Integer
    Dim intDotPosition As Integer
    ''' <summary>
    ''' These flags tell Equiv_TextChanged which edit key was used. KeyDown clears all three and
    ''' KeyPress clears backspace and dot before setting its own, so each key leaves only its own
    ''' flag set.
    ''' </summary>
    Dim boolBackSpace As Boolean
    Dim boolDot As Boolean
    Dim boolDelete As Boolean
    ''' <summary>
    ''' Both text boxes share this flag. It is true once the box under the mouse already has focus
    ''' or has been clicked, and Leave clears it.
    ''' </summary>
    Dim boolFocused As Boolean

    '----------------------------------------------------------------
    ' Procedure: Done_Click
    ' Purpose:  Done check on the Systemsettings Screen
    '----------------------------------------------------------------
    Private Sub Done_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Done.Click

        Try

            ' Settings are written on every text change, so closing the form stores nothing
            ' further.
            Me.Close()

        Catch ex As Exception

            report_error("SystemSettings.Done_Click", "Exception", "Exception: " & ex.ToString)

        End Try

    End Sub

    '----------------------------------------------------------------
    ' Procedure: SystemSettings_Load
    ' Purpose:  Load subroutine
    '----------------------------------------------------------------
    Private Sub SystemSettings_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        Try

            CenterForm(Me)

            ' Either a stored password that passes CheckPassword or the internal flag is enough to
            ' show the monetary frame.
            If CheckPassword(UserSettings.Password) = True Or forInternalUseOnly = True Then
                MonetaryFrame.Visible = True
            Else
                MonetaryFrame.Visible = False
            End If

            ' Val reads the leading number of the stored value (0 if there is none) and the format
            ' gives three decimals, so 2.5 shows as "2.500". Setting Text here runs
            ' Equiv_TextChanged, which writes the value back and places the caret while all key
            ' flags are still False.
            Equiv.Text = VB.Format(Val(UserSettings.Equiv), "0.000")
            ' Setting Text here runs Monetary_TextChanged, which copies the same text back into
            ' UserSettings.
            Monetary.Text = UserSettings.Monetary

        Catch ex As Exception

            report_error("SystemSettings.SystemSettings_Load", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    '----------------------------------------------------------------
    ' Procedure: Monetary_TextChanged
    ' Purpose:  Monetary text change
    '----------------------------------------------------------------
    Private Sub Monetary_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Monetary.TextChanged
        Try

            ' Each edit is stored immediately, with no check on the text.
            UserSettings.Monetary = Monetary.Text

        Catch ex As Exception

            report_error("SystemSettings.Monetary_TextChanged", "Exception", "Exception: " & ex.ToString)

        End Try
    End Sub

    '----------------------------------------------------------------
    ' Procedure: Equiv_TextChanged
    ' Purpose:  Equivalent text changed
    '----------------------------------------------------------------
    Private Sub Equiv_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Equiv.TextChanged

        Try

            ' Val stops at the first character it cannot parse, so the stored value is the leading
            ' number of the text, or 0.
            UserSettings.Equiv = Val(Equiv.Text)
            ' Reformatting brings the text back to three decimals, and an inserted digit that
            ' makes a fourth decimal is rounded away. For example, "1.250" with 7 typed after the
            ' dot becomes "1.7250", which is stored as 1.725 and shown as "1.725".
            Equiv.Text = VB.Format(Val(UserSettings.Equiv), "0.000")

            ' Setting Text moves the caret, so it is put back from what the key handlers recorded.
            ' With no flag set (a digit), the caret goes one past the old position, from 2 to 3 in
            ' the example above, just after the new digit.
            If boolBackSpace = True Then
                ' Backspace puts the caret one left of the old position unless it was already at
                ' 0. For example, "12.345" with the caret at 2 becomes "1.345" with the caret at
                ' 1.
                If intCursorPositon = 0 Then
                    Equiv.SelectionStart = intCursorPositon
                Else
                    Equiv.SelectionStart = intCursorPositon - 1
                End If
            ElseIf boolDot = True Then
                Equiv.SelectionStart = intDotPosition + 1
            ElseIf boolDelete = True Then
                ' With Delete the caret stays put. For example, "12.345" with the caret at 3
                ' becomes "12.45", shown as "12.450", and the caret is still at 3.
                Equiv.SelectionStart = intCursorPositon
            Else
                Equiv.SelectionStart = intCursorPositon + 1
            End If


        Catch ex As Exception

            report_error("SystemSettings.Equiv_TextChanged", "Exception", "Exception: " & ex.ToString)

        End Try

    End Sub


    '----------------------------------------------------------------
    ' Procedure: Equiv_KeyPress
    ' Purpose:  Equivalent key press
    '----------------------------------------------------------------
    Private Sub Equiv_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Equiv.KeyPress

        Try

            Dim blnDigit, blnBackSpace, blnMinus, blnDot As Boolean
            ' IsNumeric on a single character is true for the digit characters.
            blnDigit = IsNumeric(e.KeyChar)
            ' Under Option Strict Off the string "08" compares as the number 8, which is the
            ' backspace character code.
            blnBackSpace = Asc(e.KeyChar) = "08"
            blnMinus = e.KeyChar.ToString = "-"
            blnDot = e.KeyChar.ToString = "."

            ' The values are reset before capture so that a previous key's flags do not leak into
            ' the TextChanged this key triggers. boolDelete is cleared in Equiv_KeyDown, which
            ' runs first.
            intCursorPositon = 0
            intDotPosition = 0
            boolDot = False
            boolBackSpace = False

            'to know dot position
            intDotPosition = Equiv.Text.IndexOf(".")

            'to know the cursor position
            intCursorPositon = Equiv.SelectionStart


            ' A digit typed at the end is refused, so no fourth decimal can be appended. A digit
            ' typed elsewhere is inserted, and the reformat drops the excess.
            If blnDigit = True Then
                If intCursorPositon = Equiv.Text.Length Then
                    e.Handled = True
                Else
                    ' When the value is zero and the caret is at the start, the caret moves past
                    ' the leading "0" so the digit lands after it and Val drops the zero. For
                    ' example, "0.000" with 5 typed becomes "05.000", then "5.000", with the caret
                    ' at 1.
                    If intCursorPositon = 0 And Val(Equiv.Text) = 0 Then
                        Equiv.SelectionStart = 1
                    End If
                End If
            ElseIf blnBackSpace = True Then
                ' Backspace just after the dot is refused and only moves the caret in front of the
                ' dot, so the dot cannot be deleted. For example, "12.345" with the caret at 3
                ' leaves the text unchanged and the caret at 2.
                If intCursorPositon = intDotPosition + 1 Then
                    e.Handled = True
                    Equiv.SelectionStart = intCursorPositon - 1
                End If
                boolBackSpace = True
            ElseIf blnDot = True Then
                ' When the text already holds a dot, a dot typed anywhere only moves the caret
                ' into the decimals, so the text keeps a single dot.
                If Equiv.Text.IndexOf(".") >= 0 Then
                    e.Handled = True
                    Equiv.SelectionStart = intDotPosition + 1
                End If
                boolDot = True
            ElseIf blnMinus = True Then
                e.Handled = True
            Else
                e.Handled = True
            End If

        Catch ex As Exception

            report_error("SystemSettings.Equiv_KeyPress", "Exception", "Exception: " & ex.ToString)

        End Try

    End Sub


    '----------------------------------------------------------------
    ' Procedure: Equiv_KeyDown
    ' Purpose:  Equivalent key down
    '----------------------------------------------------------------
    Private Sub Equiv_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Equiv.KeyDown

        Try

            ' This is the only place boolDelete is cleared. Delete raises no KeyPress, so the
            ' values captured here are what Equiv_TextChanged uses after a delete.
            intCursorPositon = 0
            intDotPosition = 0
            boolDelete = False
            boolBackSpace = False
            boolDot = False

            'to know dot position
            intDotPosition = Equiv.Text.IndexOf(".")

            'to know the cursor position
            intCursorPositon = Equiv.SelectionStart


            ' 46 is the Delete key code. With the caret just before the dot, the key is marked
            ' handled and the caret moves past the dot instead.
            If e.KeyCode = 46 Then  'delete key
                If intCursorPositon = intDotPosition Then
                    e.Handled = True
                    Equiv.SelectionStart = intCursorPositon + 1
                End If
                boolDelete = True
            End If

        Catch ex As Exception

            report_error("SystemSettings.Equiv_KeyDown", "Exception", "Exception: " & ex.ToString)

        End Try

    End Sub

    '----------------------------------------------------------------
    ' Procedure: Equiv_MouseEnter
    ' Purpose:  Equivalent mouse enter
    '----------------------------------------------------------------
    Private Sub Equiv_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Equiv.MouseEnter

        Try

            ' This records whether Equiv already has focus when the mouse arrives, so a click into
            ' an unfocused box can be told apart from a click in a box being edited.
            If Equiv.Focused = True Then
                boolFocused = True 'to know which field is active
            Else
                boolFocused = False
            End If

        Catch ex As Exception

            report_error("SystemSettings.Equiv_MouseEnter", "Exception", "Exception: " & ex.ToString)

        End Try

    End Sub


    '----------------------------------------------------------------
    ' Procedure: Equiv_MouseClick
    ' Purpose:  Equivalent mouse click
    '----------------------------------------------------------------
    Private Sub Equiv_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Equiv.MouseClick
        Try

            ' The first click into an unfocused box with nothing selected selects the whole value,
            ' so typing replaces it. Later clicks only move the caret, because the flag is then
            ' true.
            If Not boolFocused Then
                If Equiv.SelectionLength = 0 Then
                    Equiv.Focus()
                    Equiv.SelectAll()
                End If
                boolFocused = True
            Else
                boolFocused = True
            End If


        Catch ex As Exception

            report_error("SystemSettings.Equiv_MouseClick", "Exception", "Exception: " & ex.ToString)

        End Try
    End Sub


    '----------------------------------------------------------------
    ' Procedure: Equiv_Leave
    ' Purpose:  Equivalent leaving
    '----------------------------------------------------------------
    Private Sub Equiv_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Equiv.Leave

        Try

            ' The flag is cleared so the next click back into a box selects all again.
            boolFocused = False

        Catch ex As Exception

            report_error("SystemSettings.Equiv_Leave", "Exception", "Exception: " & ex.ToString)

        End Try

    End Sub


    '----------------------------------------------------------------
    ' Procedure: Monetary_MouseEnter
    ' Purpose:  Monetary mouse enter
    '----------------------------------------------------------------
    Private Sub Monetary_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Monetary.MouseEnter

        Try

            If Monetary.Focused = True Then
                boolFocused = True 'to know which field is active
            Else
                boolFocused = False
            End If

        Catch ex As Exception

            report_error("SystemSettings.Monetary_MouseEnter", "Exception", "Exception: " & ex.ToString)

        End Try

    End Sub


    '----------------------------------------------------------------
    ' Procedure: Monetary_MouseClick
    ' Purpose:  Monetary mouse click
    '----------------------------------------------------------------
    Private Sub Monetary_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Monetary.MouseClick
        Try

            ' Monetary follows the same select-all-on-first-click rule as Equiv_MouseClick, using
            ' the same shared flag.
            If Not boolFocused Then
                If Monetary.SelectionLength = 0 Then
                    Monetary.Focus()
                    Monetary.SelectAll()
                End If
                boolFocused = True
            Else
                boolFocused = True
            End If


        Catch ex As Exception

            report_error("SystemSettings.Monetary_MouseClick", "Exception", "Exception: " & ex.ToString)

        End Try
    End Sub


    '----------------------------------------------------------------
    ' Procedure: Monetary_Leave
    ' Purpose:  Monetary leaving
    '----------------------------------------------------------------
    Private Sub Monetary_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Monetary.Leave

        Try

            boolFocused = False

        Catch ex As Exception

            report_error("SystemSettings.Monetary_Leave", "Exception", "Exception: " & ex.ToString)

        End Try

    End Sub


    '----------------------------------------------------------------
    ' Procedure: SystemSettings_HelpRequested
    ' Purpose:  System setting help
    '----------------------------------------------------------------
    Private Sub SystemSettings_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        Try
            ' A new HelpProvider is made for each request and pointed at the help file in the
            ' application folder. ShowHelp then opens that file's keyword index at the form's
            ' title.
            HelpProviderFenlenex = New System.Windows.Forms.HelpProvider
            HelpProviderFenlenex.HelpNamespace = AppPath & "\ElectricHelp.chm"
            Help.ShowHelp(Me, HelpProviderFenlenex.HelpNamespace, HelpNavigator.KeywordIndex, Me.Text)
            ' Marking the request handled stops it from being passed on to other help handling.
            hlpevent.Handled = True

        Catch ex As Exception

            report_error("SystemSettings.SystemSettings_HelpRequested", "Exception", "Exception: " & ex.ToString)

        End Try
    End Sub
End Class
