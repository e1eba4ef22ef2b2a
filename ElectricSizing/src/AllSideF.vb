' Edits one load record of the current segment, MD(WhichSegment).LFD(EditWhichLoad): three force
' components, three COG coordinates, a description and three Supported flags. Load either fills
' the boxes from an existing record or appends and initializes a new one. From then on the change
' handlers write straight into that record, so Done only closes the form. The six numeric boxes
' share one set of form-level caret and key fields. For each key, KeyDown resets them and handles
' Delete, KeyPress filters the character and records the caret, and TextChanged stores the value,
' rewrites it with three decimals and puts the caret back. Mouse handlers select a box's whole
' text on the first click, and a double-click on the picture focuses the box that matches the
' coloured line under the pointer.
Option Strict Off
Option Explicit On

Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

''' <summary>
''' Each event handler of the form catches its own exceptions and passes the text to report_error,
''' so no exception leaves a handler.
''' </summary>
Friend Class AllSideF
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set True at the start of Load and not cleared anywhere in this class. The change handlers
    ''' write to the record only while it is True, and that includes the assignments Load itself
    ''' makes to the boxes.
    ''' </summary>
    Dim isLoading As Boolean
    ''' <summary>
    ''' Index of the Supported entry being written. Each check-box handler sets it immediately
    ''' before using it.
    ''' </summary>
    Dim chkIndex As Short

    'Booleans for getting value of key changes
    Dim intCursorPositon As Integer
    ''' <summary>
    ''' Index of the '.' in the box's text when the key arrived, or -1 if there is none. Together
    ''' with the caret index above it, it is captured in KeyDown and again in KeyPress before the
    ''' edit lands, and TextChanged uses both to place the caret after reformatting. All six numeric
    ''' boxes share these fields, which works because only the focused box receives keys.
    ''' </summary>
    Dim intDotPosition As Integer
    ''' <summary>
    ''' Set by KeyPress for backspace so that TextChanged puts the caret one place left of the
    ''' recorded position. KeyDown and KeyPress both clear it first.
    ''' </summary>
    Dim boolBackSpace As Boolean
    ''' <summary>
    ''' Set by KeyPress for '.' so that TextChanged puts the caret just after the recorded dot.
    ''' </summary>
    Dim boolDot As Boolean
    ''' <summary>
    ''' Set by KeyDown for the Delete key, which raises no KeyPress. TextChanged then leaves the
    ''' caret at the recorded position. KeyPress never clears it, so this relies on KeyDown running
    ''' first for every key.
    ''' </summary>
    Dim boolDelete As Boolean
    ''' <summary>
    ''' Set when '-' is typed at position 0. The next TextChanged consumes it, clears it and takes
    ''' the negative-number path instead of the normal reformat.
    ''' </summary>
    Dim boolNegative As Boolean
    ''' <summary>
    ''' True while the box under the pointer already has focus. The MouseClick handlers use it to
    ''' select all text only on the first click into a box.
    ''' </summary>
    Dim boolFocused As Boolean

    ''' <summary>
    ''' Form-level key filter. A double quote (code 34) is turned into code 0 and marked handled, so
    ''' it never reaches the text, and every other key passes through unchanged.
    ''' </summary>
    Private Sub AllSideF_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress

        Try

            Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

            If KeyAscii = 34 Then
                KeyAscii = 0
            End If
            eventArgs.KeyChar = Chr(KeyAscii)
            If KeyAscii = 0 Then
                eventArgs.Handled = True
            End If

        Catch ex As Exception

            ' Errors are reported with the handler name and the full exception text, and the
            ' handler then returns normally with whatever changes were made before the failure.
            report_error("AllSideF.AllSideF_KeyPress", "Exception", "Exception: " & ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' Copies the text into the record on every change while isLoading is True, including the
    ''' assignment Load makes when the form opens.
    ''' </summary>
    Private Sub BrDescription_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BrDescription.TextChanged

        If isLoading = True Then
            MD(WhichSegment).LFD(EditWhichLoad).Description = BrDescription.Text
        End If

    End Sub

    Private Sub Done_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Done.Click

        Try

            ' No saving is needed here because every edit has already been written into the record
            ' by the change handlers.
            Me.Close()
            Exit Sub

        Catch ex As Exception

            report_error("AllSideF.Done_Click", "Exception", "Exception: " & ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' Shows the record for WhichSegment and EditWhichLoad. Any index above NumberLoads is treated
    ''' as a new load and appended before any box is touched.
    ''' </summary>
    Private Sub AllSideF_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim I As Short

        Try

            ' Set before any box is filled, so the TextChanged and CheckedChanged events raised by
            ' the assignments below already write into the record.
            isLoading = True
            CenterForm(Me)
            ' ED holds a fresh ElectricData only for the span of this method and is released near
            ' the end.
            ED = New ElectricData
            ' Loading is a separate flag from isLoading. It is True only while this method runs,
            ' and the catch path does not reset it.
            Loading = True

            ' The three length captions and the three force captions take their unit text from the
            ' user settings.
            For I = 0 To 2
                LengthUnit(I).Text = User.Length
            Next I

            For I = 0 To 2
                ForceUnit(I).Text = User.Force
            Next I

            ' The incline on ER is reset to zero each time this form loads.
            ER.Incline = 0.0#

            ' Example: with NumberLoads 3, EditWhichLoad 2 shows the stored load, while
            ' EditWhichLoad 4 takes the Else branch, which grows LFD to index 4 and sets
            ' NumberLoads to 4.
            If EditWhichLoad <= MD(WhichSegment).NumberLoads Then
                ' Each assignment raises TextChanged, which stores Val of the shown text back into
                ' the same field. A stored value such as 1.23456 is therefore written back as
                ' 1.235 just by opening the form.
                Fx.Text = VB6.Format(MD(WhichSegment).LFD(EditWhichLoad).Force(0), "0.000")
                Fy.Text = VB6.Format(MD(WhichSegment).LFD(EditWhichLoad).Force(1), "0.000")
                Fz.Text = VB6.Format(MD(WhichSegment).LFD(EditWhichLoad).Force(2), "0.000")
                CGFX.Text = VB6.Format(MD(WhichSegment).LFD(EditWhichLoad).COG(0), "0.000")
                CGFY.Text = VB6.Format(MD(WhichSegment).LFD(EditWhichLoad).COG(1), "0.000")
                CGFZ.Text = VB6.Format(MD(WhichSegment).LFD(EditWhichLoad).COG(2), "0.000")
                BrDescription.Text = MD(WhichSegment).LFD(EditWhichLoad).Description
                ' Supported holds the value assigned directly to CheckState. Each assignment that
                ' changes the state raises CheckedChanged, which writes the same value back.
                _Prevent_0.CheckState = MD(WhichSegment).LFD(EditWhichLoad).Supported(0)
                _Prevent_1.CheckState = MD(WhichSegment).LFD(EditWhichLoad).Supported(1)
                _Prevent_2.CheckState = MD(WhichSegment).LFD(EditWhichLoad).Supported(2)
            Else
                ' The record must exist before the boxes are cleared, because the handlers raised
                ' by those assignments index LFD(EditWhichLoad).
                MD(WhichSegment).NumberLoads = EditWhichLoad
                ' ReDim Preserve keeps the loads already in the array and makes EditWhichLoad the
                ' new upper bound.
                ReDim Preserve MD(WhichSegment).LFD(EditWhichLoad)
                MD(WhichSegment).LFD(EditWhichLoad).Initialize()
                ' A record created on this form starts with IsLoad set to False after Initialize.
                MD(WhichSegment).LFD(EditWhichLoad).IsLoad = False
                ' These zero texts pass through TextChanged like typed values, so the new record's
                ' forces and coordinates are written as 0.
                Fx.Text = "0.000"
                Fy.Text = "0.000"
                Fz.Text = "0.000"
                CGFX.Text = "0.000"
                CGFY.Text = "0.000"
                CGFZ.Text = "0.000"
                BrDescription.Text = String.Empty
                _Prevent_0.CheckState = System.Windows.Forms.CheckState.Unchecked
                _Prevent_1.CheckState = System.Windows.Forms.CheckState.Unchecked
                _Prevent_2.CheckState = System.Windows.Forms.CheckState.Unchecked
            End If

            ' Reached only when no exception occurred. On an error, ED and Loading keep the values
            ' set above.
            ED = Nothing
            Loading = False

        Catch ex As Exception

            report_error("AllSideF.AllSideF_Load", "Exception", "Exception: " & ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' Stores the Y force, Force(1), from the text. There are three paths: right after a '-' typed
    ''' at the start, a text of exactly "-0.000", and the normal edit path while isLoading is True.
    ''' </summary>
    Private Sub Fy_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fy.TextChanged

        Try

            If boolNegative = True Then

                ' Cleared first, because the Text assignments below raise TextChanged again and
                ' that nested call must not take this path a second time.
                boolNegative = False

                ' A '-' typed in front of an already negative number gives "--". Dropping one
                ' character keeps the value negative, so "--12.500" becomes "-12.500" and -12.5 is
                ' stored.
                If Fy.Text.StartsWith("--") Then Fy.Text = Fy.Text.Substring(1)
                ' Any text that reads as zero is shown as "-0.000", which keeps the sign visible
                ' while digits are typed. The next digit is placed through the zero-value rules in
                ' KeyPress.
                If Val(Fy.Text) = 0 Then Fy.Text = "-0.000"

                ' The value is stored on this path, but there is no three-decimal rewrite or caret
                ' placement here.
                MD(WhichSegment).LFD(EditWhichLoad).Force(1) = Val(Fy.Text)

            ElseIf Fy.Text = "-0.000" Then

                ' The caret goes after the minus sign so that the KeyPress zero rules place the
                ' next digit correctly. The record is not updated on this path.
                Fy.SelectionStart = 1

            ElseIf isLoading = True Then

                ' Normal path: parse the text, store the value, then rewrite the text with three
                ' decimals. Val reads up to the first character it cannot parse.
                MD(WhichSegment).LFD(EditWhichLoad).Force(1) = Val(Fy.Text)
                ' A nested TextChanged raised by this assignment stores the same value again. The
                ' caret lines below run after it returns, so they set the final caret position.
                Fy.Text = Format(Val(MD(WhichSegment).LFD(EditWhichLoad).Force(1)), "0.000")

                ' The caret is placed from the flags recorded for this key. Backspace at 2 in
                ' "12.500" leaves "1.500" with the caret at 1.
                If boolBackSpace = True Then

                    ' This keeps the caret from being set to -1 when the recorded position was
                    ' already 0.
                    If intCursorPositon = 0 Then
                        Fy.SelectionStart = intCursorPositon
                    Else
                        Fy.SelectionStart = intCursorPositon - 1
                    End If

                ElseIf boolDot = True Then

                    ' After an inserted '.', the caret goes just past the dot found before the
                    ' key. With no dot recorded (-1), this gives position 0.
                    Fy.SelectionStart = intDotPosition + 1

                ElseIf boolDelete = True Then

                    ' Delete removes the character after the caret, so the caret stays where it
                    ' was.
                    Fy.SelectionStart = intCursorPositon

                Else

                    ' Any other change is a typed digit, so the caret moves one past its recorded
                    ' position. "12.500" with 3 typed at 2 becomes "123.500" with the caret at 3.
                    ' For a zero value, the recorded position is the one from before KeyPress
                    ' moved the caret, so "0.000" with 5 typed at 0 ends as "5.000" with the caret
                    ' at 1.
                    Fy.SelectionStart = intCursorPositon + 1

                End If

            End If

        Catch ex As Exception

            report_error("AllSideF.Fy_TextChanged", "Exception", "Exception: " & ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' Decides which characters reach the Fy box and records the caret and dot positions for
    ''' TextChanged. Digits, backspace, '.' and a leading '-' get through under the rules below, and
    ''' every other character is swallowed.
    ''' </summary>
    Private Sub Fy_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Fy.KeyPress
        Dim boolIsNumber As Boolean
        Dim boolIsBackSpace As Boolean
        Dim boolIsDot As Boolean
        Dim boolIsNegative As Boolean


        Try

            ' The key is sorted into digit, backspace, minus or dot. Backspace is matched by
            ' comparing its character code with the string "08", which converts to 8 under Option
            ' Strict Off.
            boolIsNumber = IsNumeric(e.KeyChar)
            boolIsBackSpace = Asc(e.KeyChar) = "08"
            boolIsNegative = (e.KeyChar.ToString = "-")
            boolIsDot = (e.KeyChar.ToString = ".")

            ' The positions are captured again here, overwriting KeyDown's values. boolDelete is
            ' left as KeyDown set it.
            intCursorPositon = 0
            intDotPosition = 0
            boolDot = False
            boolBackSpace = False

            intDotPosition = Fy.Text.IndexOf(".")
            intCursorPositon = Fy.SelectionStart

            If boolIsNumber = True Then

                ' A digit typed with the caret at the very end is dropped, so the three decimals
                ' cannot grow. In "12.500" (length 6), typing at 6 does nothing.
                If intCursorPositon = Fy.Text.Length Then

                    e.Handled = True

                ElseIf intCursorPositon = 0 And Val(Fy.Text) = 0 Then

                    ' With a zero value and the caret at 0, the digit goes in after the leading 0
                    ' instead, so "0.000" plus 5 reads as 5 rather than 50.
                    Fy.SelectionStart = 1

                ElseIf intCursorPositon = 1 And Val(Fy.Text) = 0 Then

                    ' With a zero value, position 1 is skipped. "-0.000" with the
                    ' caret after the minus takes a 5 as "-05.000", which is shown as "-5.000".
                    Fy.SelectionStart = 2

                End If

            ElseIf boolIsBackSpace = True Then

                ' Backspace just after the dot would delete the dot. Instead the key is swallowed
                ' and the caret steps left over the dot, so "12.500" with the caret at 3 ends at 2
                ' with the text unchanged.
                If intCursorPositon = intDotPosition + 1 Then
                    e.Handled = True
                    Fy.SelectionStart = intCursorPositon - 1
                End If

                ' Also set when the key was swallowed. In that case no TextChanged follows, and
                ' the next KeyDown clears the flag.
                boolBackSpace = True

            ElseIf boolIsDot = True Then

                ' When the text already holds a dot, '.' is swallowed wherever the caret is and
                ' only moves the caret to just after the existing dot, e.g. "12.500" with the
                ' caret at 1 ends at 3. With no dot in the text, the '.' is inserted.
                If Fy.Text.IndexOf(".") >= 0 Then
                    e.Handled = True
                    Fy.SelectionStart = intDotPosition + 1
                End If

                ' TextChanged acts on this only when the dot was actually inserted, because a
                ' swallowed dot changes no text.
                boolDot = True

            ElseIf boolIsNegative = True Then

                ' A minus is accepted only at position 0. It is inserted, and boolNegative sends
                ' the following TextChanged down the negative path. Anywhere else the minus is
                ' swallowed.
                If intCursorPositon = 0 Then

                    boolNegative = True

                Else

                    e.Handled = True

                End If

            Else

                ' Letters, spaces and all control characters other than backspace end up here and
                ' are swallowed.
                e.Handled = True

            End If

        Catch ex As Exception

            report_error("AllSideF.Fy_KeyPress", "Exception", "Exception: " & ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' Same three-path logic as Fy_TextChanged, applied to the Z force, Force(2).
    ''' </summary>
    Private Sub Fz_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fz.TextChanged

        Try

            If boolNegative = True Then

                ' Cleared before the Text assignments below so that the nested TextChanged they
                ' raise takes one of the other paths.
                boolNegative = False

                ' Example: '-' typed at 0 in "-3.000" gives "--3.000". The extra minus is dropped,
                ' so -3 stays stored rather than the sign being toggled.
                If Fz.Text.StartsWith("--") Then Fz.Text = Fz.Text.Substring(1)
                If Val(Fz.Text) = 0 Then Fz.Text = "-0.000"

                MD(WhichSegment).LFD(EditWhichLoad).Force(2) = Val(Fz.Text)

            ElseIf Fz.Text = "-0.000" Then

                ' Only the caret moves here, to position 1. Force(2) keeps its earlier value.
                Fz.SelectionStart = 1

            ElseIf isLoading = True Then

                ' Store, then rewrite with three decimals. "05.000" from a digit typed into a zero
                ' value becomes "5.000".
                MD(WhichSegment).LFD(EditWhichLoad).Force(2) = Val(Fz.Text)
                Fz.Text = Format(Val(MD(WhichSegment).LFD(EditWhichLoad).Force(2)), "0.000")

                ' The caret is placed from the shared flags that this box's KeyDown and KeyPress
                ' set for the current key.
                If boolBackSpace = True Then

                    If intCursorPositon = 0 Then
                        Fz.SelectionStart = intCursorPositon
                    Else
                        Fz.SelectionStart = intCursorPositon - 1
                    End If

                ElseIf boolDot = True Then

                    ' Example: the dot recorded at index 2 in "12.500" puts the caret at 3.
                    Fz.SelectionStart = intDotPosition + 1

                ElseIf boolDelete = True Then

                    Fz.SelectionStart = intCursorPositon

                Else

                    ' A typed digit moves the caret one past where it was, so it stays just after
                    ' the new digit.
                    Fz.SelectionStart = intCursorPositon + 1

                End If

            End If

        Catch ex As Exception

            report_error("AllSideF.Fz_TextChanged", "Exception", "Exception: " & ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' Same filter as Fy_KeyPress, for the Fz box. It writes the same shared caret fields, which
    ''' then belong to whichever box took the last key.
    ''' </summary>
    Private Sub Fz_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Fz.KeyPress
        Dim boolIsNumber As Boolean
        Dim boolIsBackSpace As Boolean
        Dim boolIsDot As Boolean
        Dim boolIsNegative As Boolean

        Try

            boolIsNumber = IsNumeric(e.KeyChar)
            ' Backspace is detected by its character code 8, compared with the string "08".
            boolIsBackSpace = Asc(e.KeyChar) = "08"
            boolIsNegative = (e.KeyChar.ToString = "-")
            boolIsDot = (e.KeyChar.ToString = ".")

            intCursorPositon = 0
            intDotPosition = 0
            boolDot = False
            boolBackSpace = False

            intDotPosition = Fz.Text.IndexOf(".")
            intCursorPositon = Fz.SelectionStart

            If boolIsNumber = True Then

                ' Digits at the end of the text are refused, so the number of decimals stays at
                ' three.
                If intCursorPositon = Fz.Text.Length Then

                    e.Handled = True

                ElseIf intCursorPositon = 0 And Val(Fz.Text) = 0 Then

                    ' For a zero value, a digit at 0 is moved behind the leading 0 so that it
                    ' reads as the units digit.
                    Fz.SelectionStart = 1

                ElseIf intCursorPositon = 1 And Val(Fz.Text) = 0 Then

                    ' "-0.000" with the caret after the minus takes a digit at position 2 instead.
                    Fz.SelectionStart = 2

                End If

            ElseIf boolIsBackSpace = True Then

                ' Backspace right after the dot is turned into a caret move to the left, so the
                ' dot is kept.
                If intCursorPositon = intDotPosition + 1 Then

                    e.Handled = True

                    Fz.SelectionStart = intCursorPositon - 1

                End If

                boolBackSpace = True

            ElseIf boolIsDot = True Then

                ' A second dot is never inserted. The caret just jumps to after the existing one.
                If Fz.Text.IndexOf(".") >= 0 Then

                    e.Handled = True

                    Fz.SelectionStart = intDotPosition + 1

                End If

                boolDot = True

            ElseIf boolIsNegative = True Then

                ' '-' is only taken at the start of the text.
                If intCursorPositon = 0 Then

                    boolNegative = True

                Else

                    e.Handled = True

                End If

            Else

                ' Any other character is swallowed.
                e.Handled = True

            End If

        Catch ex As Exception

            report_error("AllSideF.Fz_KeyPress", "Exception", "Exception: " & ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' Same logic as Fy_TextChanged, applied to the X force, Force(0).
    ''' </summary>
    Private Sub Fx_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fx.TextChanged

        Try

            If boolNegative = True Then

                boolNegative = False

                If Fx.Text.StartsWith("--") Then Fx.Text = Fx.Text.Substring(1)
                ' Example: '-' typed at 0 in "0.000" gives "-0.000", which reads as zero, so the
                ' text is set to "-0.000" and 0 is stored.
                If Val(Fx.Text) = 0 Then Fx.Text = "-0.000"

                MD(WhichSegment).LFD(EditWhichLoad).Force(0) = Val(Fx.Text)

            ElseIf Fx.Text = "-0.000" Then

                ' The caret is set after the sign so that the next digit is placed by the KeyPress
                ' zero rules.
                Fx.SelectionStart = 1

            ElseIf isLoading = True Then

                ' Store the parsed value, then show it with three decimals.
                MD(WhichSegment).LFD(EditWhichLoad).Force(0) = Val(Fx.Text)
                Fx.Text = Format(Val(MD(WhichSegment).LFD(EditWhichLoad).Force(0)), "0.000")

                If boolBackSpace = True Then

                    ' When backspace was recorded at 0, the caret stays at 0 instead of moving
                    ' left.
                    If intCursorPositon = 0 Then
                        Fx.SelectionStart = intCursorPositon
                    Else
                        Fx.SelectionStart = intCursorPositon - 1
                    End If

                ElseIf boolDot = True Then

                    Fx.SelectionStart = intDotPosition + 1

                ElseIf boolDelete = True Then

                    Fx.SelectionStart = intCursorPositon

                Else

                    ' Example: 7 typed at 1 in "2.000" gives "27.000" and the caret at 2.
                    Fx.SelectionStart = intCursorPositon + 1

                End If

            End If

        Catch ex As Exception

            report_error("AllSideF.Fx_TextChanged", "Exception", "Exception: " & ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' Same filter as Fy_KeyPress, for the Fx box.
    ''' </summary>
    Private Sub Fx_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Fx.KeyPress
        Dim boolIsNumber As Boolean
        Dim boolIsBackSpace As Boolean
        Dim boolIsDot As Boolean
        Dim boolIsNegative As Boolean

        Try

            boolIsNumber = IsNumeric(e.KeyChar)
            boolIsBackSpace = Asc(e.KeyChar) = "08"
            boolIsNegative = (e.KeyChar.ToString = "-")
            boolIsDot = (e.KeyChar.ToString = ".")

            intCursorPositon = 0
            intDotPosition = 0
            boolDot = False
            boolBackSpace = False

            intDotPosition = Fx.Text.IndexOf(".")
            intCursorPositon = Fx.SelectionStart

            If boolIsNumber = True Then

                ' A digit at the end of "2.000" (length 5) is refused.
                If intCursorPositon = Fx.Text.Length Then

                    e.Handled = True

                ElseIf intCursorPositon = 0 And Val(Fx.Text) = 0 Then

                    ' With "0.000" and the caret at 0, the caret moves to 1 so the digit replaces
                    ' the leading zero once the text is reformatted.
                    Fx.SelectionStart = 1

                ElseIf intCursorPositon = 1 And Val(Fx.Text) = 0 Then

                    Fx.SelectionStart = 2

                End If

            ElseIf boolIsBackSpace = True Then

                ' Example: "4.250" with the caret at 2 keeps its dot, and the caret moves to 1.
                If intCursorPositon = intDotPosition + 1 Then

                    e.Handled = True

                    Fx.SelectionStart = intCursorPositon - 1

                End If

                boolBackSpace = True

            ElseIf boolIsDot = True Then

                ' The dot key only moves the caret when the text already has a dot.
                If Fx.Text.IndexOf(".") >= 0 Then

                    e.Handled = True

                    Fx.SelectionStart = intDotPosition + 1

                End If

                boolDot = True

            ElseIf boolIsNegative = True Then

                ' A minus anywhere but position 0 is refused.
                If intCursorPositon = 0 Then

                    boolNegative = True

                Else

                    e.Handled = True

                End If

            Else

                e.Handled = True

            End If

        Catch ex As Exception

            report_error("AllSideF.Fx_KeyPress", "Exception", "Exception: " & ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' Same logic as Fy_TextChanged, writing COG(0) from the CGFX box.
    ''' </summary>
    Private Sub CGFX_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CGFX.TextChanged

        Try

            If boolNegative = True Then

                boolNegative = False

                ' A doubled leading minus is reduced to one, so typing '-' on a negative value
                ' keeps it negative.
                If CGFX.Text.StartsWith("--") Then CGFX.Text = CGFX.Text.Substring(1)
                ' A zero value typed with a leading minus is shown as "-0.000".
                If Val(CGFX.Text) = 0 Then CGFX.Text = "-0.000"

                MD(WhichSegment).LFD(EditWhichLoad).COG(0) = Val(CGFX.Text)

            ElseIf CGFX.Text = "-0.000" Then

                ' Positions the caret after the minus. COG(0) is left unchanged on this path.
                CGFX.SelectionStart = 1

            ElseIf isLoading = True Then

                ' Normal path: store, then rewrite with three decimals.
                MD(WhichSegment).LFD(EditWhichLoad).COG(0) = Val(CGFX.Text)
                CGFX.Text = Format(Val(MD(WhichSegment).LFD(EditWhichLoad).COG(0)), "0.000")

                If boolBackSpace = True Then

                    If intCursorPositon = 0 Then
                        CGFX.SelectionStart = intCursorPositon
                    Else
                        CGFX.SelectionStart = intCursorPositon - 1
                    End If

                ElseIf boolDot = True Then

                    ' After an inserted dot, the caret goes to just past the dot position recorded
                    ' before the key.
                    CGFX.SelectionStart = intDotPosition + 1

                ElseIf boolDelete = True Then

                    ' After Delete, the caret stays at the recorded position.
                    CGFX.SelectionStart = intCursorPositon

                Else

                    CGFX.SelectionStart = intCursorPositon + 1

                End If

            End If

        Catch ex As Exception

            report_error("AllSideF.CGFX_TextChanged", "Exception", "Exception: " & ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' Same filter as Fy_KeyPress, for the CGFX box.
    ''' </summary>
    Private Sub CGFX_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CGFX.KeyPress
        Dim boolIsNumber As Boolean
        Dim boolIsBackSpace As Boolean
        Dim boolIsDot As Boolean
        Dim boolIsNegative As Boolean


        Try

            boolIsNumber = IsNumeric(e.KeyChar)
            boolIsBackSpace = Asc(e.KeyChar) = "08"
            boolIsNegative = (e.KeyChar.ToString = "-")
            boolIsDot = (e.KeyChar.ToString = ".")

            intCursorPositon = 0
            intDotPosition = 0
            boolDot = False
            boolBackSpace = False

            intDotPosition = CGFX.Text.IndexOf(".")
            intCursorPositon = CGFX.SelectionStart

            If boolIsNumber = True Then

                ' This stops digits from being appended after the last decimal.
                If intCursorPositon = CGFX.Text.Length Then

                    e.Handled = True

                ElseIf intCursorPositon = 0 And Val(CGFX.Text) = 0 Then

                    CGFX.SelectionStart = 1

                ElseIf intCursorPositon = 1 And Val(CGFX.Text) = 0 Then

                    CGFX.SelectionStart = 2

                End If

            ElseIf boolIsBackSpace = True Then

                ' Backspace directly after the dot only moves the caret left, keeping the dot.
                If intCursorPositon = intDotPosition + 1 Then

                    e.Handled = True

                    CGFX.SelectionStart = intCursorPositon - 1

                End If

                boolBackSpace = True

            ElseIf boolIsDot = True Then

                ' When the text already has a dot, '.' just moves the caret past it.
                If CGFX.Text.IndexOf(".") >= 0 Then

                    e.Handled = True

                    CGFX.SelectionStart = intDotPosition + 1

                End If

                boolDot = True

            ElseIf boolIsNegative = True Then

                ' Only a leading minus is accepted. It sets boolNegative for TextChanged.
                If intCursorPositon = 0 Then

                    boolNegative = True

                Else

                    e.Handled = True

                End If

            Else

                e.Handled = True

            End If

        Catch ex As Exception

            report_error("AllSideF.CGFX_KeyPress", "Exception", "Exception: " & ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' Same logic as Fy_TextChanged, writing COG(1) from the CGFY box.
    ''' </summary>
    Private Sub CGFY_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CGFY.TextChanged

        Try

            If boolNegative = True Then

                boolNegative = False

                ' Example: "--0.500" becomes "-0.500", and -0.5 is stored.
                If CGFY.Text.StartsWith("--") Then CGFY.Text = CGFY.Text.Substring(1)
                If Val(CGFY.Text) = 0 Then CGFY.Text = "-0.000"

                MD(WhichSegment).LFD(EditWhichLoad).COG(1) = Val(CGFY.Text)

            ElseIf CGFY.Text = "-0.000" Then

                ' Only the caret moves here. COG(1) is not updated.
                CGFY.SelectionStart = 1

            ElseIf isLoading = True Then

                ' Store the parsed value, then rewrite it with three decimals.
                MD(WhichSegment).LFD(EditWhichLoad).COG(1) = Val(CGFY.Text)
                CGFY.Text = Format(Val(MD(WhichSegment).LFD(EditWhichLoad).COG(1)), "0.000")

                If boolBackSpace = True Then

                    ' This keeps a backspace recorded at 0 from setting the caret to -1.
                    If intCursorPositon = 0 Then
                        CGFY.SelectionStart = intCursorPositon
                    Else
                        CGFY.SelectionStart = intCursorPositon - 1
                    End If

                ElseIf boolDot = True Then

                    CGFY.SelectionStart = intDotPosition + 1

                ElseIf boolDelete = True Then

                    CGFY.SelectionStart = intCursorPositon

                Else

                    CGFY.SelectionStart = intCursorPositon + 1

                End If

            End If

        Catch ex As Exception

            report_error("AllSideF.CGFY_TextChanged", "Exception", "Exception: " & ex.ToString)

        End Try

    End Sub
    ''' <summary>
    ''' Same filter as Fy_KeyPress, for the CGFY box.
    ''' </summary>
    Private Sub CGFY_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CGFY.KeyPress
        Dim boolIsNumber As Boolean
        Dim boolIsBackSpace As Boolean
        Dim boolIsDot As Boolean
        Dim boolIsNegative As Boolean

        Try

            boolIsNumber = IsNumeric(e.KeyChar)
            boolIsBackSpace = Asc(e.KeyChar) = "08"
            boolIsNegative = (e.KeyChar.ToString = "-")
            boolIsDot = (e.KeyChar.ToString = ".")

            intCursorPositon = 0
            intDotPosition = 0
            boolDot = False
            boolBackSpace = False

            intDotPosition = CGFY.Text.IndexOf(".")
            intCursorPositon = CGFY.SelectionStart

            If boolIsNumber = True Then

                ' Digits at the end are refused.
                If intCursorPositon = CGFY.Text.Length Then

                    e.Handled = True

                ElseIf intCursorPositon = 0 And Val(CGFY.Text) = 0 Then

                    ' For a zero value, a digit typed at 0 goes in after the leading 0.
                    CGFY.SelectionStart = 1

                ElseIf intCursorPositon = 1 And Val(CGFY.Text) = 0 Then

                    CGFY.SelectionStart = 2

                End If

            ElseIf boolIsBackSpace = True Then

                ' The dot is protected from backspace, and the caret steps over it instead.
                If intCursorPositon = intDotPosition + 1 Then

                    e.Handled = True

                    CGFY.SelectionStart = intCursorPositon - 1

                End If

                boolBackSpace = True

            ElseIf boolIsDot = True Then

                If CGFY.Text.IndexOf(".") >= 0 Then

                    e.Handled = True

                    CGFY.SelectionStart = intDotPosition + 1

                End If

                boolDot = True

            ElseIf boolIsNegative = True Then

                ' A minus is taken only at the start of the text.
                If intCursorPositon = 0 Then

                    boolNegative = True

                Else

                    e.Handled = True

                End If

            Else

                e.Handled = True

            End If

        Catch ex As Exception

            report_error("AllSideF.CGFY_KeyPress", "Exception", "Exception: " & ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' Same logic as Fy_TextChanged, writing COG(2) from the CGFZ box.
    ''' </summary>
    Private Sub CGFZ_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CGFZ.TextChanged

        Try

            If boolNegative = True Then

                boolNegative = False

                If CGFZ.Text.StartsWith("--") Then CGFZ.Text = CGFZ.Text.Substring(1)
                ' Any zero-valued text after a leading minus is shown as "-0.000".
                If Val(CGFZ.Text) = 0 Then CGFZ.Text = "-0.000"

                MD(WhichSegment).LFD(EditWhichLoad).COG(2) = Val(CGFZ.Text)

            ElseIf CGFZ.Text = "-0.000" Then

                ' Only the caret is set after the minus. COG(2) keeps its value.
                CGFZ.SelectionStart = 1

            ElseIf isLoading = True Then

                ' Store, then rewrite with three decimals. The caret is restored by the branch
                ' below.
                MD(WhichSegment).LFD(EditWhichLoad).COG(2) = Val(CGFZ.Text)
                CGFZ.Text = Format(Val(MD(WhichSegment).LFD(EditWhichLoad).COG(2)), "0.000")

                If boolBackSpace = True Then

                    If intCursorPositon = 0 Then
                        CGFZ.SelectionStart = intCursorPositon
                    Else
                        CGFZ.SelectionStart = intCursorPositon - 1
                    End If

                ElseIf boolDot = True Then

                    ' After a dot, the caret lands just past the recorded dot.
                    CGFZ.SelectionStart = intDotPosition + 1

                ElseIf boolDelete = True Then

                    CGFZ.SelectionStart = intCursorPositon

                Else

                    ' After a typed digit, the caret moves one past its recorded position.
                    CGFZ.SelectionStart = intCursorPositon + 1

                End If

            End If

        Catch ex As Exception

            report_error("AllSideF.CGFZ_TextChanged", "Exception", "Exception: " & ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' Same filter as Fy_KeyPress, for the CGFZ box.
    ''' </summary>
    Private Sub CGFZ_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CGFZ.KeyPress
        Dim boolIsNumber As Boolean
        Dim boolIsBackSpace As Boolean
        Dim boolIsDot As Boolean
        Dim boolIsNegative As Boolean

        Try

            boolIsNumber = IsNumeric(e.KeyChar)
            boolIsBackSpace = Asc(e.KeyChar) = "08"
            boolIsNegative = (e.KeyChar.ToString = "-")
            boolIsDot = (e.KeyChar.ToString = ".")

            intCursorPositon = 0
            intDotPosition = 0
            boolDot = False
            boolBackSpace = False

            intDotPosition = CGFZ.Text.IndexOf(".")
            intCursorPositon = CGFZ.SelectionStart

            If boolIsNumber = True Then

                ' A digit at the end of the text is refused.
                If intCursorPositon = CGFZ.Text.Length Then

                    e.Handled = True

                ElseIf intCursorPositon = 0 And Val(CGFZ.Text) = 0 Then

                    CGFZ.SelectionStart = 1

                ElseIf intCursorPositon = 1 And Val(CGFZ.Text) = 0 Then

                    CGFZ.SelectionStart = 2

                End If

            ElseIf boolIsBackSpace = True Then

                ' Backspace right after the dot moves the caret left without deleting the dot.
                If intCursorPositon = intDotPosition + 1 Then

                    e.Handled = True

                    CGFZ.SelectionStart = intCursorPositon - 1

                End If

                boolBackSpace = True

            ElseIf boolIsDot = True Then

                ' A second dot is never inserted.
                If CGFZ.Text.IndexOf(".") >= 0 Then

                    e.Handled = True

                    CGFZ.SelectionStart = intDotPosition + 1

                End If

                boolDot = True

            ElseIf boolIsNegative = True Then

                ' A minus is accepted only at position 0.
                If intCursorPositon = 0 Then

                    boolNegative = True

                Else

                    e.Handled = True

                End If

            Else

                e.Handled = True

            End If

        Catch ex As Exception

            report_error("AllSideF.CGFZ_TextChanged", "Exception", "Exception: " & ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' While isLoading is True, writes the box's state to Supported(0). The assignment in Load
    ''' raises this too whenever it changes the state.
    ''' </summary>
    Private Sub _Prevent_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _Prevent_0.CheckedChanged

        Try

            If isLoading = True Then

                chkIndex = 0
                MD(WhichSegment).LFD(EditWhichLoad).Supported(chkIndex) = _Prevent_0.CheckState

            End If

        Catch ex As Exception

            report_error("AllSideF._Prevent_0_CheckedChanged", "Exception", "Exception: " & ex.ToString)

        End Try

    End Sub
    ''' <summary>
    ''' Same as the handler above, writing Supported(1).
    ''' </summary>
    Private Sub _Prevent_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _Prevent_1.CheckedChanged

        Try

            If isLoading = True Then

                chkIndex = 1
                MD(WhichSegment).LFD(EditWhichLoad).Supported(chkIndex) = _Prevent_1.CheckState

            End If

        Catch ex As Exception

            report_error("AllSideF._Prevent_1_CheckedChanged", "Exception", "Exception: " & ex.ToString)

        End Try

    End Sub
    ''' <summary>
    ''' Same as the handler above, writing Supported(2).
    ''' </summary>
    Private Sub _Prevent_2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _Prevent_2.CheckedChanged

        Try

            If isLoading = True Then

                chkIndex = 2
                MD(WhichSegment).LFD(EditWhichLoad).Supported(chkIndex) = _Prevent_2.CheckState

            End If

        Catch ex As Exception

            report_error("AllSideF._Prevent_2_CheckedChanged", "Exception", "Exception: " & ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' Records whether the description box already had focus when the pointer entered. MouseClick
    ''' selects all only when it did not.
    ''' </summary>
    Private Sub BrDescription_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles BrDescription.MouseEnter

        Try

            If BrDescription.Focused = True Then

                boolFocused = True

            Else

                boolFocused = False

            End If

        Catch ex As Exception

            report_error("AllSideF.BrDescription_MouseEnter", "Exception", "Exception: " & ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' On the first click into a box that was not focused, and only if no text is selected, the
    ''' whole text is focused and selected. boolFocused then stays True until Leave, so later clicks
    ''' place the caret normally.
    ''' </summary>
    Private Sub BrDescription_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BrDescription.MouseClick

        Try

            If boolFocused = False Then

                If BrDescription.SelectionLength = 0 Then

                    BrDescription.Focus()
                    BrDescription.SelectAll()


                End If
                boolFocused = True

            Else

                boolFocused = True

            End If

        Catch ex As Exception

            report_error("AllSideF.BrDescription_MouseClick", "Exception", "Exception: " & ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' Leaving the box clears the flag, so the next first click selects all again.
    ''' </summary>
    Private Sub BrDescription_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BrDescription.Leave

        Try

            boolFocused = False

        Catch ex As Exception

            report_error("AllSideF.BrDescription_Leave", "Exception", "Exception: " & ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' Same focus tracking as the description box, for Fy.
    ''' </summary>
    Private Sub Fy_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Fy.MouseEnter

        Try

            If Fy.Focused = True Then

                boolFocused = True

            Else

                boolFocused = False

            End If

        Catch ex As Exception

            report_error("AllSideF.Fy_MouseEnter", "Exception", "Exception: " & ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' The first click into an unfocused Fy selects its whole text, so a typed value replaces it.
    ''' </summary>
    Private Sub Fy_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Fy.MouseClick

        Try

            If boolFocused = False Then

                If Fy.SelectionLength = 0 Then

                    Fy.Focus()
                    Fy.SelectAll()


                End If
                boolFocused = True

            Else

                boolFocused = True

            End If

        Catch ex As Exception

            report_error("AllSideF.Fy_MouseClick", "Exception", "Exception: " & ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' Clears the shared focus flag when Fy loses focus.
    ''' </summary>
    Private Sub Fy_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Fy.Leave

        Try

            boolFocused = False

        Catch ex As Exception

            report_error("AllSideF.Fy_Leave", "Exception", "Exception: " & ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' Same focus tracking, for Fz.
    ''' </summary>
    Private Sub Fz_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Fz.MouseEnter

        Try

            If Fz.Focused = True Then

                boolFocused = True

            Else

                boolFocused = False

            End If

        Catch ex As Exception

            report_error("AllSideF.Fz_MouseEnter", "Exception", "Exception: " & ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' The first click into an unfocused Fz selects all of its text.
    ''' </summary>
    Private Sub Fz_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Fz.MouseClick

        Try

            If boolFocused = False Then

                If Fz.SelectionLength = 0 Then

                    Fz.Focus()
                    Fz.SelectAll()


                End If
                boolFocused = True

            Else

                boolFocused = True

            End If

        Catch ex As Exception

            report_error("AllSideF.Fz_MouseClick", "Exception", "Exception: " & ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' Clears the shared focus flag when Fz loses focus.
    ''' </summary>
    Private Sub Fz_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Fz.Leave

        Try

            boolFocused = False

        Catch ex As Exception

            report_error("AllSideF.Fz_Leave", "Exception", "Exception: " & ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' Same focus tracking, for Fx.
    ''' </summary>
    Private Sub Fx_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Fx.MouseEnter

        Try

            If Fx.Focused = True Then

                boolFocused = True

            Else

                boolFocused = False

            End If

        Catch ex As Exception

            report_error("AllSideF.Fx_MouseEnter", "Exception", "Exception: " & ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' The first click into an unfocused Fx selects all of its text.
    ''' </summary>
    Private Sub Fx_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Fx.MouseClick

        Try

            If boolFocused = False Then

                If Fx.SelectionLength = 0 Then

                    Fx.Focus()
                    Fx.SelectAll()


                End If
                boolFocused = True

            Else

                boolFocused = True

            End If

        Catch ex As Exception

            report_error("AllSideF.Fx_MouseClick", "Exception", "Exception: " & ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' Clears the shared focus flag when Fx loses focus.
    ''' </summary>
    Private Sub Fx_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Fx.Leave

        Try

            boolFocused = False

        Catch ex As Exception

            report_error("AllSideF.Fx_MouseClick", "Exception", "Exception: " & ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' Same focus tracking, for CGFX.
    ''' </summary>
    Private Sub CGFX_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles CGFX.MouseEnter

        Try

            If CGFX.Focused = True Then

                boolFocused = True

            Else

                boolFocused = False

            End If

        Catch ex As Exception

            report_error("AllSideF.CGFX_MouseEnter", "Exception", "Exception: " & ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' The first click into an unfocused CGFX selects all of its text.
    ''' </summary>
    Private Sub CGFX_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles CGFX.MouseClick

        Try

            If boolFocused = False Then

                If CGFX.SelectionLength = 0 Then

                    CGFX.Focus()
                    CGFX.SelectAll()


                End If
                boolFocused = True

            Else

                boolFocused = True

            End If

        Catch ex As Exception

            report_error("AllSideF.CGFX_MouseClick", "Exception", "Exception: " & ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' Clears the shared focus flag when CGFX loses focus.
    ''' </summary>
    Private Sub CGFX_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles CGFX.Leave

        Try

            boolFocused = False

        Catch ex As Exception

            report_error("AllSideF.CGFX_Leave", "Exception", "Exception: " & ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' Same focus tracking, for CGFY.
    ''' </summary>
    Private Sub CGFY_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles CGFY.MouseEnter

        Try

            If CGFY.Focused = True Then

                boolFocused = True

            Else

                boolFocused = False

            End If

        Catch ex As Exception

            report_error("AllSideF.CGFY_MouseEnter", "Exception", "Exception: " & ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' The first click into an unfocused CGFY selects all of its text.
    ''' </summary>
    Private Sub CGFY_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles CGFY.MouseClick

        Try

            If boolFocused = False Then

                If CGFY.SelectionLength = 0 Then

                    CGFY.Focus()
                    CGFY.SelectAll()


                End If
                boolFocused = True

            Else

                boolFocused = True

            End If

        Catch ex As Exception

            report_error("AllSideF.CGFY_MouseClick", "Exception", "Exception: " & ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' Clears the shared focus flag when CGFY loses focus.
    ''' </summary>
    Private Sub CGFY_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles CGFY.Leave

        Try

            boolFocused = False

        Catch ex As Exception

            report_error("AllSideF.CGFY_Leave", "Exception", "Exception: " & ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' Same focus tracking, for CGFZ.
    ''' </summary>
    Private Sub CGFZ_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles CGFZ.MouseEnter

        Try

            If CGFZ.Focused = True Then

                boolFocused = True

            Else

                boolFocused = False

            End If

        Catch ex As Exception

            report_error("AllSideF.CGFZ_MouseEnter", "Exception", "Exception: " & ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' The first click into an unfocused CGFZ selects all of its text.
    ''' </summary>
    Private Sub CGFZ_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles CGFZ.MouseClick

        Try

            If boolFocused = False Then

                If CGFZ.SelectionLength = 0 Then

                    CGFZ.Focus()
                    CGFZ.SelectAll()


                End If
                boolFocused = True

            Else

                boolFocused = True

            End If

        Catch ex As Exception

            report_error("AllSideF.CGFZ_MouseClick", "Exception", "Exception: " & ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' Clears the shared focus flag when CGFZ loses focus.
    ''' </summary>
    Private Sub CGFZ_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles CGFZ.Leave

        Try

            boolFocused = False

        Catch ex As Exception

            report_error("AllSideF.CGFZ_Leave", "Exception", "Exception: " & ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' Runs before KeyPress for every key. It clears all key flags including boolDelete, captures
    ''' the caret and dot positions, and handles Delete, which raises no KeyPress.
    ''' </summary>
    Private Sub Fy_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Fy.KeyDown

        Try

            intCursorPositon = 0
            intDotPosition = 0
            boolDelete = False
            boolBackSpace = False
            boolDot = False

            intDotPosition = Fy.Text.IndexOf(".")
            intCursorPositon = Fy.SelectionStart

            If e.KeyCode = System.Windows.Forms.Keys.Delete Then

                ' Delete with the caret just before the dot would remove the dot. The key is
                ' swallowed and the caret skips past the dot instead, so "12.500" at 2 moves to 3.
                If intCursorPositon = intDotPosition Then

                    e.Handled = True

                    Fy.SelectionStart = intCursorPositon + 1

                End If

                ' Also set when the key was swallowed. If Delete did change the text, TextChanged
                ' keeps the caret at the recorded position.
                boolDelete = True

            End If

        Catch ex As Exception

            report_error("AllSideF.Fy_KeyDown", "Exception", "Exception: " & ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' Same as Fy_KeyDown, for Fz.
    ''' </summary>
    Private Sub Fz_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Fz.KeyDown

        Try

            intCursorPositon = 0
            intDotPosition = 0
            boolDelete = False
            boolBackSpace = False
            boolDot = False

            intDotPosition = Fz.Text.IndexOf(".")
            intCursorPositon = Fz.SelectionStart

            If e.KeyCode = System.Windows.Forms.Keys.Delete Then

                ' The dot in Fz cannot be deleted. Delete in front of it just moves the caret one
                ' place right.
                If intCursorPositon = intDotPosition Then

                    e.Handled = True

                    Fz.SelectionStart = intCursorPositon + 1

                End If

                boolDelete = True

            End If

        Catch ex As Exception

            report_error("AllSideF.Fz_KeyDown", "Exception", "Exception: " & ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' Same as Fy_KeyDown, for Fx.
    ''' </summary>
    Private Sub Fx_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Fx.KeyDown

        Try

            intCursorPositon = 0
            intDotPosition = 0
            boolDelete = False
            boolBackSpace = False
            boolDot = False

            intDotPosition = Fx.Text.IndexOf(".")
            intCursorPositon = Fx.SelectionStart

            If e.KeyCode = System.Windows.Forms.Keys.Delete Then

                ' Example: "3.750" with the caret at 1 keeps its dot, and the caret moves to 2.
                If intCursorPositon = intDotPosition Then

                    e.Handled = True

                    Fx.SelectionStart = intCursorPositon + 1

                End If

                boolDelete = True

            End If

        Catch ex As Exception

            report_error("AllSideF.Fx_KeyDown", "Exception", "Exception: " & ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' Same as Fy_KeyDown, for CGFX.
    ''' </summary>
    Private Sub CGFX_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CGFX.KeyDown

        Try

            intCursorPositon = 0
            intDotPosition = 0
            boolDelete = False
            boolBackSpace = False
            boolDot = False

            intDotPosition = CGFX.Text.IndexOf(".")
            intCursorPositon = CGFX.SelectionStart

            If e.KeyCode = System.Windows.Forms.Keys.Delete Then

                ' Delete in front of the dot only moves the caret past it.
                If intCursorPositon = intDotPosition Then

                    e.Handled = True

                    CGFX.SelectionStart = intCursorPositon + 1

                End If

                boolDelete = True

            End If

        Catch ex As Exception

            report_error("AllSideF.CGFX_KeyDown", "Exception", "Exception: " & ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' Same as Fy_KeyDown, for CGFY.
    ''' </summary>
    Private Sub CGFY_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CGFY.KeyDown

        Try

            intCursorPositon = 0
            intDotPosition = 0
            boolDelete = False
            boolBackSpace = False
            boolDot = False

            intDotPosition = CGFY.Text.IndexOf(".")
            intCursorPositon = CGFY.SelectionStart

            If e.KeyCode = System.Windows.Forms.Keys.Delete Then

                If intCursorPositon = intDotPosition Then

                    e.Handled = True

                    CGFY.SelectionStart = intCursorPositon + 1

                End If

                boolDelete = True

            End If

        Catch ex As Exception

            report_error("AllSideF.CGFY_KeyDown", "Exception", "Exception: " & ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' Same as Fy_KeyDown, for CGFZ.
    ''' </summary>
    Private Sub CGFZ_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CGFZ.KeyDown

        Try

            intCursorPositon = 0
            intDotPosition = 0
            boolDelete = False
            boolBackSpace = False
            boolDot = False

            intDotPosition = CGFZ.Text.IndexOf(".")
            intCursorPositon = CGFZ.SelectionStart

            If e.KeyCode = System.Windows.Forms.Keys.Delete Then

                If intCursorPositon = intDotPosition Then

                    e.Handled = True

                    CGFZ.SelectionStart = intCursorPositon + 1

                End If

                boolDelete = True

            End If

        Catch ex As Exception

            report_error("AllSideF.CGFZ_KeyDown", "Exception", "Exception: " & ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' Help for this form opens the compiled help file in AppPath at its keyword index, using the
    ''' form caption as the keyword. Marking the event handled stops any further help processing.
    ''' </summary>
    Private Sub AllSideF_HelpRequested(ByVal sender As System.Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested

        Try

            ' A new provider is created on every request and assigned to HelpProviderFenlenex.
            ' Only its HelpNamespace is used here.
            HelpProviderFenlenex = New HelpProvider

            HelpProviderFenlenex.HelpNamespace = AppPath & "\ElectricHelp.chm"
            Help.ShowHelp(Me, HelpProviderFenlenex.HelpNamespace, HelpNavigator.KeywordIndex, Me.Text)
            hlpevent.Handled = True

        Catch ex As Exception

            report_error("AllSideF.AllSideF_HelpRequested", "Exception", "Exception: " & ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' Maps a double-click on the picture to an input box, using the colour name that GetLineColors
    ''' returns for the clicked point.
    ''' </summary>
    Private Sub ImageF_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ImageF.MouseDoubleClick

        Try

            Dim strLineColor As String = String.Empty

            strLineColor = GetLineColors(ImageF, e.X, e.Y)

            ' In the area to the right of x 172 and above y 107, red, blue and green select the
            ' force boxes Fz, Fy and Fx.
            If e.X > 172 And e.Y < 107 Then

                If strLineColor = "Red" Then

                    ' SelectAll makes a typed value replace the old text rather than being
                    ' inserted into it.
                    Fz.Focus()
                    Fz.SelectAll()

                ElseIf strLineColor = "Blue" Then

                    Fy.Focus()
                    Fy.SelectAll()

                ElseIf strLineColor = "Green" Then

                    Fx.Focus()
                    Fx.SelectAll()

                Else

                    ' Any other colour, or no match, just gives the picture the focus.
                    ImageF.Focus()

                End If

            Else

                ' Outside that area, the colours select the CGFZ, CGFY and CGFX boxes, except that
                ' red to the right of x 190 still selects Fz. A red hit at (200, 150) selects Fz,
                ' and one at (180, 150) selects CGFZ.
                If strLineColor = "Red" Then

                    If e.X > 190 Then

                        Fz.Focus()
                        Fz.SelectAll()

                    Else

                        CGFZ.Focus()
                        CGFZ.SelectAll()

                    End If

                ElseIf strLineColor = "Blue" Then

                    CGFY.Focus()
                    CGFY.SelectAll()

                ElseIf strLineColor = "Green" Then

                    CGFX.Focus()
                    CGFX.SelectAll()

                Else

                    ImageF.Focus()

                End If

            End If

        Catch ex As Exception

            report_error("AllSideF.ImageF_MouseDoubleClick", "Exception", "Exception: " & ex.ToString)

        End Try

    End Sub

End Class
