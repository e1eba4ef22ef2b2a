' Takes four numbers for outer diameter, inner diameter, length and density, and on Calc stores
' them in ER.Gantry slots 1 to 4. It also stores 0.5 × PI × density × length × (Do² − Di²) × (Do²
' + Di²) in slot 5, then closes. Each box is kept formatted to three decimals. For each keystroke,
' a box's KeyDown, KeyPress and TextChanged handlers share the caret and flag fields: KeyDown runs
' first and records the caret and dot index, KeyPress filters the character and sets a flag, and
' TextChanged reformats the text and puts the caret back. The MouseEnter, MouseClick and Leave
' handlers make the first click into a box select its whole value.
Option Strict Off
Option Explicit On
Friend Class InertiaForm
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Caret index taken by the last KeyDown or KeyPress. TextChanged uses it to restore the caret
    ''' after reformatting. All four boxes share this field, so it only holds for the box being
    ''' edited.
    ''' </summary>
    Dim intCursorPositon As Integer
    ''' <summary>
    ''' Index of the dot in the box's text, taken before the key took effect. It is -1 when the text
    ''' has no dot.
    ''' </summary>
    Dim intDotPosition As Integer
    ''' <summary>
    ''' KeyPress sets these when the key is Backspace or a dot. Each KeyDown and KeyPress clears
    ''' them, and they tell TextChanged which caret rule to apply.
    ''' </summary>
    Dim boolBackSpace, boolDot As Boolean
    ''' <summary>
    ''' Set by KeyDown for the Delete key and cleared by the next KeyDown. KeyPress never resets it,
    ''' because Delete raises no KeyPress.
    ''' </summary>
    Dim boolDelete As Boolean
    ''' <summary>
    ''' True when the box under the mouse already had focus on MouseEnter, or after a click into it.
    ''' Leave clears it. All four boxes share this field.
    ''' </summary>
    Dim boolFocused As Boolean

    ''' <summary>
    ''' Reads the boxes with Val, so text that does not start with a number counts as 0. If any step
    ''' throws, the steps after it are skipped and the form stays open.
    ''' </summary>
    Private Sub Calc_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Calc.Click
        Try


            Dim TempInertia As Single
            ' PI × density × length × (Do² − Di²). Example: outer 4, inner 2, length 10 and
            ' density 0.284 give PI × 0.284 × 10 × (16 − 4) = PI × 34.08.
            TempInertia = PI * Val(Density.Text) * Val(Length.Text) * (Val(DiameterOut.Text) ^ 2 - Val(DiameterIn.Text) ^ 2)

            ' The inputs are stored as Val reads them, the same readings the formula used.
            ER.Gantry(1) = Val(DiameterOut.Text)
            ER.Gantry(2) = Val(DiameterIn.Text)
            ER.Gantry(3) = Val(Length.Text)
            ER.Gantry(4) = Val(Density.Text)

            ' With the example inputs, slot 5 becomes 0.5 × PI × 34.08 × (16 + 4) = PI × 340.8.
            If Val(DiameterIn.Text) > 0 Then
                ER.Gantry(5) = 0.5 * TempInertia * (Val(DiameterOut.Text) ^ 2 + Val(DiameterIn.Text) ^ 2)
            Else
                ' Reached only when the inner diameter reads as zero or less. Example: outer 2,
                ' inner 0, length 10, density 0.284 gives TempInertia ≈ 35.69 and a stored value
                ' of 0.5 × 35.69 × 4 ≈ 71.38.
                ER.Gantry(5) = 0.5 * TempInertia * (Val(DiameterOut.Text) ^ 2)
            End If

            ' Only the exact string "Metric" scales the result, by 0.01; any other setting leaves
            ' it as computed. Slots 1 to 4 are never scaled.
            If UserSettings.Units = "Metric" Then
                ER.Gantry(5) = ER.Gantry(5) * 0.01
            End If

            Me.Close()
        Catch ex As Exception
            report_error("IntertiaForm.Calc_Click", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Fills the boxes from slots 1 to 4 with three decimals, so a slot whose Val is 0 shows as
    ''' 0.000. Each assignment also raises that box's TextChanged, which formats the same text
    ''' again.
    ''' </summary>
    Private Sub InertiaForm_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Try

            DiameterOut.Text = Format(Val(ER.Gantry(1)), "0.000")
            DiameterIn.Text = Format(Val(ER.Gantry(2)), "0.000")
            Length.Text = Format(Val(ER.Gantry(3)), "0.000")
            Density.Text = Format(Val(ER.Gantry(4)), "0.000")

            ' Three length-unit labels, indexes 0 to 2, all get the same unit text. Density has
            ' its own label.
            For i As Short = 0 To 2
                Me.LengthUnit(i).Text = User.Length
            Next
            Me.DensityLbl.Text = User.Density
            ' Focus starts in the outer diameter box with its whole value selected.
            DiameterOut.Focus()
            DiameterOut.SelectAll()
        Catch ex As Exception
            report_error("IntertiaForm.InertiaForm_Load", "Exception", "Exception: " & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Filters one character for the outer diameter box: only digits, Backspace and a dot can reach
    ''' the text. TextChanged keeps three digits after the dot, so a digit typed inside is inserted
    ''' and then trimmed, which acts like overwriting. Example: "1.000" with the caret at 2 plus 5
    ''' gives "1.5000", which TextChanged turns into "1.500" with the caret at 3.
    ''' </summary>
    Private Sub DiameterOut_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles DiameterOut.KeyPress
        Dim number, backSpace, negative, dot As Boolean
        Try

            number = IsNumeric(e.KeyChar)
            ' With Option Strict Off the string "08" converts to the number 8, the character code
            ' of Backspace.
            backSpace = Asc(e.KeyChar) = "08"
            negative = CStr(e.KeyChar) = "-"
            dot = CStr(e.KeyChar) = "."

            ' Takes the caret and dot index again for this key. boolDelete keeps whatever KeyDown
            ' set.
            intCursorPositon = 0
            intDotPosition = 0
            boolDot = False
            boolBackSpace = False

            intDotPosition = Me.DiameterOut.Text.IndexOf(".")
            intCursorPositon = Me.DiameterOut.SelectionStart


            If number Then

                ' A caret at the end of the text has no digit to its right to overwrite, so the
                ' digit is dropped.
                If intCursorPositon = Me.DiameterOut.Text.Length Then
                    e.Handled = True
                Else
                    ' With a zero value and the caret at the start, the caret moves past the
                    ' leading 0. Example: "0.000" plus 5 becomes "05.000", formatted "5.000".
                    ' intCursorPositon stays 0, so TextChanged puts the caret at 1, right after
                    ' the 5.
                    If intCursorPositon = 0 And Val(Me.DiameterOut.Text) = 0 Then
                        Me.DiameterOut.SelectionStart = 1
                    End If
                End If

            Else
                If backSpace Then

                    ' A Backspace right after the dot would delete the dot. Instead the key is
                    ' swallowed and the caret steps left over the dot, so the next Backspace
                    ' removes the digit before it.
                    If intCursorPositon = intDotPosition + 1 Then
                        e.Handled = True
                        Me.DiameterOut.SelectionStart = intCursorPositon - 1
                    End If

                    ' Set even when the key was swallowed; TextChanged reads it only if the text
                    ' really changed. Example: "12.345" with the caret at 2 becomes "1.345", and
                    ' TextChanged puts the caret at 1.
                    boolBackSpace = True

                ElseIf dot Then

                    ' When the text already holds a dot, "." is never inserted, wherever the caret
                    ' is; the caret jumps just after the existing dot instead.
                    If Me.DiameterOut.Text.IndexOf(".") >= 0 Then
                        e.Handled = True
                        Me.DiameterOut.SelectionStart = intDotPosition + 1
                    End If

                    ' When the text had no dot, the character goes in and TextChanged moves the
                    ' caret to intDotPosition + 1. That is 0, because the recorded dot index was
                    ' -1.
                    boolDot = True

                ElseIf negative Then
                    ' The minus sign is refused, so typing can't make a value negative.
                    e.Handled = True

                Else
                    ' Letters, spaces and every other character are dropped.
                    e.Handled = True

                End If
            End If
        Catch ex As Exception
            report_error("IntertiaForm.DiameterOut_KeyPress", "Exception", "Exception: " & ex.ToString)
        End Try

    End Sub


    ''' <summary>
    ''' Same character filter as the outer diameter box, applied to the inner diameter box.
    ''' </summary>
    Private Sub DiameterIn_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles DiameterIn.KeyPress
        Dim number, backSpace, negative, dot As Boolean
        Try


            number = IsNumeric(e.KeyChar)
            backSpace = Asc(e.KeyChar) = "08"
            negative = CStr(e.KeyChar) = "-"
            dot = CStr(e.KeyChar) = "."

            intCursorPositon = 0
            intDotPosition = 0
            boolDot = False
            boolBackSpace = False

            intDotPosition = Me.DiameterIn.Text.IndexOf(".")
            intCursorPositon = Me.DiameterIn.SelectionStart

            If number Then
                If intCursorPositon = Me.DiameterIn.Text.Length Then
                    e.Handled = True
                Else
                    If intCursorPositon = 0 And Val(Me.DiameterIn.Text) = 0 Then
                        Me.DiameterIn.SelectionStart = 1
                    End If
                End If
            Else
                If backSpace Then
                    If intCursorPositon = intDotPosition + 1 Then
                        e.Handled = True
                        Me.DiameterIn.SelectionStart = intCursorPositon - 1
                    End If
                    boolBackSpace = True
                ElseIf dot Then
                    If Me.DiameterIn.Text.IndexOf(".") >= 0 Then
                        e.Handled = True
                        Me.DiameterIn.SelectionStart = intDotPosition + 1
                    End If
                    boolDot = True
                ElseIf negative Then
                    e.Handled = True
                Else
                    e.Handled = True
                End If
            End If
        Catch ex As Exception
            report_error("IntertiaForm.DiameterIn_KeyPress", "Exception", "Exception: " & ex.ToString)
        End Try

    End Sub


    ''' <summary>
    ''' Same character filter as the outer diameter box, applied to the length box.
    ''' </summary>
    Private Sub Length_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Length.KeyPress
        Dim number, backSpace, negative, dot As Boolean
        Try


            number = IsNumeric(e.KeyChar)
            backSpace = Asc(e.KeyChar) = "08"
            negative = CStr(e.KeyChar) = "-"
            dot = CStr(e.KeyChar) = "."

            intCursorPositon = 0
            intDotPosition = 0
            boolDot = False
            boolBackSpace = False

            intDotPosition = Me.Length.Text.IndexOf(".")
            intCursorPositon = Me.Length.SelectionStart

            If number Then
                If intCursorPositon = Me.Length.Text.Length Then
                    e.Handled = True
                Else
                    If intCursorPositon = 0 And Val(Me.Length.Text) = 0 Then
                        Me.Length.SelectionStart = 1
                    End If
                End If
            Else
                If backSpace Then
                    If intCursorPositon = intDotPosition + 1 Then
                        e.Handled = True
                        Me.Length.SelectionStart = intCursorPositon - 1
                    End If
                    boolBackSpace = True
                ElseIf dot Then
                    If Me.Length.Text.IndexOf(".") >= 0 Then
                        e.Handled = True
                        Me.Length.SelectionStart = intDotPosition + 1
                    End If
                    boolDot = True
                ElseIf negative Then
                    e.Handled = True
                Else
                    e.Handled = True
                End If
            End If
        Catch ex As Exception
            report_error("IntertiaForm.Length_KeyPress", "Exception", "Exception: " & ex.ToString)
        End Try

    End Sub


    ''' <summary>
    ''' Same character filter as the outer diameter box, applied to the density box.
    ''' </summary>
    Private Sub Density_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Density.KeyPress
        Dim number, backSpace, negative, dot As Boolean
        Try


            number = IsNumeric(e.KeyChar)
            backSpace = Asc(e.KeyChar) = "08"
            negative = CStr(e.KeyChar) = "-"
            dot = CStr(e.KeyChar) = "."

            intCursorPositon = 0
            intDotPosition = 0
            boolDot = False
            boolBackSpace = False

            intDotPosition = Me.Density.Text.IndexOf(".")
            intCursorPositon = Me.Density.SelectionStart

            If number Then
                If intCursorPositon = Me.Density.Text.Length Then
                    e.Handled = True
                Else
                    If intCursorPositon = 0 And Val(Me.Density.Text) = 0 Then
                        Me.Density.SelectionStart = 1
                    End If
                End If
            Else
                If backSpace Then
                    If intCursorPositon = intDotPosition + 1 Then
                        e.Handled = True
                        Me.Density.SelectionStart = intCursorPositon - 1
                    End If
                    boolBackSpace = True
                ElseIf dot Then
                    If Me.Density.Text.IndexOf(".") >= 0 Then
                        e.Handled = True
                        Me.Density.SelectionStart = intDotPosition + 1
                    End If
                    boolDot = True
                ElseIf negative Then
                    e.Handled = True
                Else
                    e.Handled = True
                End If
            End If
        Catch ex As Exception
            report_error("IntertiaForm.Density_KeyPress", "Exception", "Exception: " & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Closes without writing ER.Gantry, so its slots keep the values they had when the form
    ''' opened.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Try


            Me.Close()
        Catch ex As Exception
            report_error("IntertiaForm.btnCancel_Click", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' After every change, rewrites the text as a number with three decimals, then places the caret
    ''' by the flags set for this key. Val stops at the first character it can't read, so "1.2.3"
    ''' becomes "1.200". Format rounds a value with more than three decimals.
    ''' </summary>
    Private Sub DiameterOut_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DiameterOut.TextChanged
        Try


            Me.DiameterOut.Text = Format(Val(Me.DiameterOut.Text), "0.000")

            ' Backspace removed the character before the caret, so the caret moves one left, but
            ' not below 0.
            If boolBackSpace Then
                If intCursorPositon = 0 Then
                    Me.DiameterOut.SelectionStart = intCursorPositon
                Else
                    Me.DiameterOut.SelectionStart = intCursorPositon - 1
                End If
            ElseIf boolDot Then
                ' A dot key leaves the caret just after the dot, at the index taken before the
                ' key.
                Me.DiameterOut.SelectionStart = intDotPosition + 1
            ElseIf boolDelete Then
                ' Delete removed the character after the caret, so the caret stays where it was.
                Me.DiameterOut.SelectionStart = intCursorPositon
            Else
                ' Any other change, such as an inserted digit, moves the caret one past where it
                ' was before the key.
                Me.DiameterOut.SelectionStart = intCursorPositon + 1
            End If
        Catch ex As Exception
            report_error("IntertiaForm.DiameterOut_TextChanged", "Exception", "Exception: " & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Same formatting and caret rules as the outer diameter box, for the inner diameter box.
    ''' </summary>
    Private Sub DiameterIn_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DiameterIn.TextChanged
        Try


            Me.DiameterIn.Text = Format(Val(Me.DiameterIn.Text), "0.000")

            If boolBackSpace Then
                If intCursorPositon = 0 Then
                    Me.DiameterIn.SelectionStart = intCursorPositon
                Else
                    Me.DiameterIn.SelectionStart = intCursorPositon - 1
                End If
            ElseIf boolDot Then
                Me.DiameterIn.SelectionStart = intDotPosition + 1
            ElseIf boolDelete Then
                Me.DiameterIn.SelectionStart = intCursorPositon
            Else
                Me.DiameterIn.SelectionStart = intCursorPositon + 1
            End If
        Catch ex As Exception
            report_error("IntertiaForm.DiameterIn_TextChanged", "Exception", "Exception: " & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Same formatting and caret rules as the outer diameter box, for the length box.
    ''' </summary>
    Private Sub Length_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Length.TextChanged
        Try


            Me.Length.Text = Format(Val(Me.Length.Text), "0.000")

            If boolBackSpace Then
                If intCursorPositon = 0 Then
                    Me.Length.SelectionStart = intCursorPositon
                Else
                    Me.Length.SelectionStart = intCursorPositon - 1
                End If
            ElseIf boolDot Then
                Me.Length.SelectionStart = intDotPosition + 1
            ElseIf boolDelete Then
                Me.Length.SelectionStart = intCursorPositon
            Else
                Me.Length.SelectionStart = intCursorPositon + 1
            End If
        Catch ex As Exception
            report_error("IntertiaForm.Length_TextChanged", "Exception", "Exception: " & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Same formatting and caret rules as the outer diameter box, for the density box.
    ''' </summary>
    Private Sub Density_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Density.TextChanged
        Try


            Me.Density.Text = Format(Val(Me.Density.Text), "0.000")

            If boolBackSpace Then
                If intCursorPositon = 0 Then
                    Me.Density.SelectionStart = intCursorPositon
                Else
                    Me.Density.SelectionStart = intCursorPositon - 1
                End If
            ElseIf boolDot Then
                Me.Density.SelectionStart = intDotPosition + 1
            ElseIf boolDelete Then
                Me.Density.SelectionStart = intCursorPositon
            Else
                Me.Density.SelectionStart = intCursorPositon + 1
            End If
        Catch ex As Exception
            report_error("IntertiaForm.Density_TextChanged", "Exception", "Exception: " & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Runs before KeyPress for every key; it clears all three flags and takes the caret and dot
    ''' index. Delete raises no KeyPress, so this is the only place it is handled. With the caret
    ''' just before the dot, the key is marked handled and the caret moves past the dot. boolDelete
    ''' then tells TextChanged to keep the caret in place. Example: "1.234" with the caret at 2
    ''' gives "1.34" after Delete, formatted "1.340" with the caret still at 2.
    ''' </summary>
    Private Sub DiameterOut_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DiameterOut.KeyDown
        Try

            intCursorPositon = 0
            intDotPosition = 0
            boolDelete = False
            boolBackSpace = False
            boolDot = False

            intDotPosition = Me.DiameterOut.Text.IndexOf(".")
            intCursorPositon = Me.DiameterOut.SelectionStart

            If e.KeyCode = Windows.Forms.Keys.Delete Then
                If intCursorPositon = intDotPosition Then
                    e.Handled = True
                    Me.DiameterOut.SelectionStart = intCursorPositon + 1
                End If
                boolDelete = True
            End If
        Catch ex As Exception
            report_error("IntertiaForm.DiameterOut_KeyDown", "Exception", "Exception: " & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Same flag reset and Delete handling as the outer diameter box, for the inner diameter box.
    ''' </summary>
    Private Sub DiameterIn_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DiameterIn.KeyDown

        intCursorPositon = 0
        intDotPosition = 0
        boolDelete = False
        boolBackSpace = False
        boolDot = False

        intDotPosition = Me.DiameterIn.Text.IndexOf(".")
        intCursorPositon = Me.DiameterIn.SelectionStart

        If e.KeyCode = Windows.Forms.Keys.Delete Then
            If intCursorPositon = intDotPosition Then
                e.Handled = True
                Me.DiameterIn.SelectionStart = intCursorPositon + 1
            End If
            boolDelete = True
        End If

        Try
        Catch ex As Exception
            report_error("IntertiaForm.DiameterIn_KeyDown", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same flag reset and Delete handling as the outer diameter box, for the length box.
    ''' </summary>
    Private Sub Length_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Length.KeyDown
        Try

            intCursorPositon = 0
            intDotPosition = 0
            boolDelete = False
            boolBackSpace = False
            boolDot = False

            intDotPosition = Me.Length.Text.IndexOf(".")
            intCursorPositon = Me.Length.SelectionStart

            If e.KeyCode = Windows.Forms.Keys.Delete Then
                If intCursorPositon = intDotPosition Then
                    e.Handled = True
                    Me.Length.SelectionStart = intCursorPositon + 1
                End If
                boolDelete = True
            End If
        Catch ex As Exception
            report_error("IntertiaForm.Length_KeyDown", "Exception", "Exception: " & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Same flag reset and Delete handling as the outer diameter box, for the density box.
    ''' </summary>
    Private Sub Density_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Density.KeyDown
        Try

            intCursorPositon = 0
            intDotPosition = 0
            boolDelete = False
            boolBackSpace = False
            boolDot = False

            intDotPosition = Me.Density.Text.IndexOf(".")
            intCursorPositon = Me.Density.SelectionStart

            If e.KeyCode = Windows.Forms.Keys.Delete Then
                If intCursorPositon = intDotPosition Then
                    e.Handled = True
                    Me.Density.SelectionStart = intCursorPositon + 1
                End If
                boolDelete = True
            End If
        Catch ex As Exception
            report_error("IntertiaForm.Density_KeyDown", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Records whether the density box already had focus when the mouse arrived, for the click
    ''' handler to read.
    ''' </summary>
    Private Sub Density_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Density.MouseEnter
        Try

            If Me.Density.Focused Then
                boolFocused = True
            Else
                boolFocused = False
            End If
        Catch ex As Exception
            report_error("IntertiaForm.Density_MouseEnter", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' A click into a box that wasn't focused selects the whole value, unless the click already
    ''' made a selection. Later clicks leave the caret where the mouse put it. Both branches leave
    ''' boolFocused True until Leave.
    ''' </summary>
    Private Sub Density_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Density.MouseClick
        Try

            If boolFocused = False Then
                If Me.Density.SelectionLength = 0 Then
                    Me.Density.Focus()
                    Me.Density.SelectAll()
                End If
                boolFocused = True
            Else
                boolFocused = True
            End If
        Catch ex As Exception
            report_error("IntertiaForm.Density_MouseClick", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' A Tab away with the mouse still over the box raises no new MouseEnter. Clearing the flag
    ''' here lets the next click select all again.
    ''' </summary>
    Private Sub Density_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Density.Leave
        Try

            boolFocused = False
        Catch ex As Exception
            report_error("IntertiaForm.Density_Leave", "Exception", "Exception: " & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Same focus record as the density box, for the inner diameter box.
    ''' </summary>
    Private Sub DiameterIn_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles DiameterIn.MouseEnter
        Try

            If Me.DiameterIn.Focused Then
                boolFocused = True
            Else
                boolFocused = False
            End If
        Catch ex As Exception
            report_error("IntertiaForm.DiameterIn_MouseEnter", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same select-all-on-first-click rule as the density box, for the inner diameter box.
    ''' </summary>
    Private Sub DiameterIn_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DiameterIn.MouseClick
        Try

            If boolFocused = False Then
                If Me.DiameterIn.SelectionLength = 0 Then
                    Me.DiameterIn.Focus()
                    Me.DiameterIn.SelectAll()
                End If
                boolFocused = True
            Else
                boolFocused = True
            End If
        Catch ex As Exception
            report_error("IntertiaForm.DiameterIn_MouseClick", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Clears the flag so the next click into the inner diameter box selects all again.
    ''' </summary>
    Private Sub DiameterIn_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles DiameterIn.Leave
        Try

            boolFocused = False
        Catch ex As Exception
            report_error("IntertiaForm.DiameterIn_MouseClick", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same focus record as the density box, for the length box.
    ''' </summary>
    Private Sub Length_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Length.MouseEnter
        Try

            If Me.Length.Focused Then
                boolFocused = True
            Else
                boolFocused = False
            End If
        Catch ex As Exception
            report_error("IntertiaForm.Length_MouseEnter", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same select-all-on-first-click rule as the density box, for the length box.
    ''' </summary>
    Private Sub Length_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Length.MouseClick
        Try

            If boolFocused = False Then
                If Me.Length.SelectionLength = 0 Then
                    Me.Length.Focus()
                    Me.Length.SelectAll()
                End If
                boolFocused = True
            Else
                boolFocused = True
            End If
        Catch ex As Exception
            report_error("IntertiaForm.Length_MouseClick", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Clears the flag so the next click into the length box selects all again.
    ''' </summary>
    Private Sub Length_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Length.Leave
        Try

            boolFocused = False
        Catch ex As Exception
            report_error("IntertiaForm.Length_Leave", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same focus record as the density box, for the outer diameter box.
    ''' </summary>
    Private Sub DiameterOut_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles DiameterOut.MouseEnter
        Try

            If Me.DiameterOut.Focused Then
                boolFocused = True
            Else
                boolFocused = False
            End If
        Catch ex As Exception
            report_error("IntertiaForm.DiameterOut_MouseEnter", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same select-all-on-first-click rule as the density box, for the outer diameter box.
    ''' </summary>
    Private Sub DiameterOut_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DiameterOut.MouseClick
        Try

            If boolFocused = False Then
                If Me.DiameterOut.SelectionLength = 0 Then
                    Me.DiameterOut.Focus()
                    Me.DiameterOut.SelectAll()
                End If
                boolFocused = True
            Else
                boolFocused = True
            End If
        Catch ex As Exception
            report_error("IntertiaForm.DiameterOut_MouseClick", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Clears the flag so the next click into the outer diameter box selects all again.
    ''' </summary>
    Private Sub DiameterOut_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles DiameterOut.Leave
        Try

            boolFocused = False
        Catch ex As Exception
            report_error("IntertiaForm.DiameterOut_Leave", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Opens ElectricHelp.chm under AppPath at its keyword index, using the form's caption as the
    ''' keyword. Each request builds a new HelpProvider and keeps it in HelpProviderFenlenex.
    ''' Marking the event handled stops the request from going on to a parent control.
    ''' </summary>
    Private Sub InertiaForm_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        Try


            HelpProviderFenlenex = New HelpProvider
            HelpProviderFenlenex.HelpNamespace = AppPath & "\ElectricHelp.chm"
            Help.ShowHelp(Me, HelpProviderFenlenex.HelpNamespace, HelpNavigator.KeywordIndex, Me.Text)
            hlpevent.Handled = True

        Catch ex As Exception
            report_error("IntertiaForm.InertiaForm_HelpRequested", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub
End Class
