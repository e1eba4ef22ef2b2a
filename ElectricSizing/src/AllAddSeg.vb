' A dialog for adding a new motion segment to the shared MD array, or for editing an existing one.
' The user picks one of six segment kinds in SegChar, and each kind shows two of the four inputs:
' elapsed time, final velocity, distance and acceleration. Load decides the target index Needed
' and fills the boxes, either from the first entry flagged SelSegs when editing, or with zeros and
' the previous segment's final velocity when adding. Done rejects zeros in the needed inputs and
' then has CalcProfile write the kind and all four values into MD(Needed). The four numeric boxes
' keep a fixed 0.000 form through a KeyDown, KeyPress and TextChanged chain that shares its cursor
' and edit-kind fields across all four boxes.
Option Strict Off
Option Explicit On
Friend Class AllAddSeg
	Inherits System.Windows.Forms.Form



    Dim initvel As Single
    ''' <summary>
    ''' Set by Load only when editing an entry past index 0, to MD(Needed).
    ''' </summary>
    Dim temp As MotionData
    ''' <summary>
    ''' KeyDown and KeyPress capture the cursor position here just before a box changes, and the
    ''' matching TextChanged handler reads it back to place the cursor after reformatting. One field
    ''' serves all four boxes because only the focused box receives keys.
    ''' </summary>
    Dim intCursorPositon As Integer
    ''' <summary>
    ''' Index of the dot in the box's text before the edit, or -1 if there is none; TextChanged uses
    ''' it to land the cursor just past the dot.
    ''' </summary>
    Dim intDotPosition As Integer
    ''' <summary>
    ''' These three flags tell the next TextChanged which edit caused it: a backspace, a typed dot,
    ''' or Delete. With none of them set, a digit was inserted. KeyDown clears all three, and
    ''' KeyPress clears the first two before setting its own.
    ''' </summary>
    Dim boolBackSpace As Boolean
    Dim boolDot As Boolean
    Dim boolDelete As Boolean
    ''' <summary>
    ''' True when the box under the mouse already had focus. The first click into a box then selects
    ''' its whole value, while later clicks only place the cursor.
    ''' </summary>
    Dim boolFocused As Boolean

    ''' <summary>
    ''' Closes without touching MD and sets the shared Cancelling flag True. Done sets it False
    ''' instead, so the two exits leave opposite values.
    ''' </summary>
    Private Sub Cancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Cancel.Click
        Try
            Me.Close()
            Cancelling = True
        Catch ex As Exception
            report_error("AllAddSeg.Cancel_Click", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Shows two of the four inputs, with their unit labels, for each segment kind. Kind 0 shows
    ''' time and acceleration, 1 shows time and distance, 2 time and final velocity, 3 final
    ''' velocity and distance, 4 final velocity and acceleration, and 5 distance and acceleration.
    ''' Hidden boxes keep their text, and CalcProfile still stores all four values.
    ''' </summary>
    Private Sub segchar_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SegChar.SelectedIndexChanged
        Try
            ' An index of -1 means nothing is selected, and the layout is left as it is.
            If SegChar.SelectedIndex <> -1 Then

                If SegChar.SelectedIndex = 0 Then
                    ElapsedTime.Visible = True
                    FinalVel.Visible = False
                    FinalDist.Visible = False
                    AccDecel.Visible = True
                    TimeUnit.Visible = True
                    VelocityUnit(0).Visible = False
                    LengthUnit.Visible = False
                    AccDecUnit.Visible = True

                ElseIf SegChar.SelectedIndex = 1 Then
                    ElapsedTime.Visible = True
                    FinalVel.Visible = False
                    FinalDist.Visible = True
                    AccDecel.Visible = False
                    TimeUnit.Visible = True
                    VelocityUnit(0).Visible = False
                    LengthUnit.Visible = True
                    AccDecUnit.Visible = False

                ElseIf SegChar.SelectedIndex = 2 Then
                    ElapsedTime.Visible = True
                    FinalVel.Visible = True
                    FinalDist.Visible = False
                    AccDecel.Visible = False
                    TimeUnit.Visible = True
                    VelocityUnit(0).Visible = True
                    LengthUnit.Visible = False
                    AccDecUnit.Visible = False

                ElseIf SegChar.SelectedIndex = 3 Then
                    ElapsedTime.Visible = False
                    FinalVel.Visible = True
                    FinalDist.Visible = True
                    AccDecel.Visible = False
                    TimeUnit.Visible = False
                    VelocityUnit(0).Visible = True
                    LengthUnit.Visible = True
                    AccDecUnit.Visible = False

                ElseIf SegChar.SelectedIndex = 4 Then
                    ElapsedTime.Visible = False
                    FinalVel.Visible = True
                    FinalDist.Visible = False
                    AccDecel.Visible = True
                    TimeUnit.Visible = False
                    VelocityUnit(0).Visible = True
                    LengthUnit.Visible = False
                    AccDecUnit.Visible = True

                ElseIf SegChar.SelectedIndex = 5 Then
                    ElapsedTime.Visible = False
                    FinalVel.Visible = False
                    FinalDist.Visible = True
                    AccDecel.Visible = True
                    TimeUnit.Visible = False
                    VelocityUnit(0).Visible = False
                    LengthUnit.Visible = True
                    AccDecUnit.Visible = True

                End If
            End If
        Catch ex As Exception
            report_error("AllAddSeg.segchar_SelectedIndexChanged", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Refuses zeros in the inputs the chosen kind relies on. In add mode it then reserves the next
    ''' index, has CalcProfile write there, and closes the dialog.
    ''' </summary>
    Private Sub Done_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Done.Click
        Try
            ' Val reads the formatted text back as a number, so 0.000 or an empty box counts as
            ' zero. Kind 2 checks only the time, and kind 4 checks only the acceleration.
            If (SegChar.SelectedIndex = 0 And (Val(AccDecel.Text) = 0 Or Val(ElapsedTime.Text) = 0)) Or _
                (SegChar.SelectedIndex = 1 And (Val(ElapsedTime.Text) = 0 Or Val(FinalDist.Text) = 0)) Or _
                (SegChar.SelectedIndex = 2 And (Val(ElapsedTime.Text) = 0)) Or _
                (SegChar.SelectedIndex = 3 And (Val(FinalDist.Text) = 0 Or Val(FinalVel.Text) = 0)) Or _
                (SegChar.SelectedIndex = 4 And (Val(AccDecel.Text) = 0)) Then

                MsgBox("Time, Acceleration or Distance cannot be zero")

                ' Leaves the dialog open with MD untouched so the user can correct the values.
                Exit Sub

            End If
            ' Only adding grows the list; in edit mode Needed already points at the entry Load
            ' picked.
            If EditMode = False Then
                ' NumberMotions holds the highest used index, so -1 means there are no segments
                ' yet.
                NumberMotions = NumberMotions + 1
                ' This test runs after the increment. Starting from -1 (no segments), the count
                ' becomes 0 and UseExisting stays False even when the box is ticked. Starting from
                ' 0, it becomes 1 and the check box decides.
                If (UsePrevious.Checked = True) And (NumberMotions > 0) Then
                    UseExisting = True
                Else
                    UseExisting = False
                End If
                ' CalcProfile writes to MD(Needed), so this points it at the newly reserved last
                ' slot.
                Needed = NumberMotions
            End If

            ' Must follow the increment above, because CalcProfile sizes MD to NumberMotions
            ' before writing.
            Me.CalcProfile()
            ' Set after CalcProfile, so a save that throws skips the rest of this block and leaves
            ' the dialog open.
            Cancelling = False
            Me.Close()
        Catch ex As Exception
            report_error("AllAddSeg.Done_Click", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Sets Needed and fills the inputs before the dialog shows. Assigning SelectedIndex also
    ''' raises segchar_SelectedIndexChanged, which lays out the visible boxes for that kind.
    ''' </summary>
    Private Sub AllAddSeg_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Try

            If EditMode Then

                'carry over the information on the first mdof in scenario

                For Needed = 0 To NumberMotions
                    If MD(Needed).SelSegs = True Then Exit For
                Next Needed
                SegChar.SelectedIndex = MD(Needed).Limiter
                ' Val followed by Format with 0.000 shows each stored value to three decimals (2.5
                ' becomes 2.500), which is the shape the key handlers expect.
                AccDecel.Text = Format(Val(MD(Needed).MaxAccel), "0.000")
                FinalVel.Text = Format(Val(MD(Needed).FinalVel), "0.000")
                FinalDist.Text = Format(Val(MD(Needed).DistTraveled), "0.000")
                ElapsedTime.Text = Format(Val(MD(Needed).TotalTime), "0.000")
                'carry over data from previous segment
                If Needed <= 0 Then
                    PrevVelocity.Text = "0.000"
                Else
                    PrevVelocity.Text = Format(Val(MD(Needed - 1).FinalVel), "0.000")
                    temp = MD(Needed)
                End If


            Else
                ' A new segment starts as kind 0 with every input at zero, so Done refuses it
                ' until the needed values are entered.
                SegChar.SelectedIndex = 0
                AccDecel.Text = "0.000"
                FinalVel.Text = "0.000"
                FinalDist.Text = "0.000"
                ElapsedTime.Text = "0.000"

                ' With no segments yet (-1), the start velocity is zero. Otherwise it is the last
                ' segment's final velocity, because the new segment is appended after it.
                If NumberMotions < 0 Then
                    PrevVelocity.Text = "0.000"
                Else
                    PrevVelocity.Text = Format(Val(MD(NumberMotions).FinalVel), "0.000")

                End If
            End If


            ' Unit captions come from the shared User settings, and both velocity labels show the
            ' same unit.
            LengthUnit.Text = User.Length
            VelocityUnit(0).Text = User.Velocity
            VelocityUnit(1).Text = User.Velocity
            AccDecUnit.Text = User.Accel

        Catch ex As Exception
            report_error("AllAddSeg.AllAddSeg_Load", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Stores the chosen kind and all four numbers into MD(Needed), including the values that are
    ''' hidden for that kind. In add mode it first grows MD to NumberMotions, keeping the older
    ''' entries, and marks the new slot with NumberLoads -1.
    ''' </summary>
    Private Sub CalcProfile()
        Try
            If SegChar.SelectedIndex <> -1 Then
                If EditMode = False Then
                    ' Done has already incremented NumberMotions, so this adds one slot; a highest
                    ' index of 2 becomes 3.
                    ReDim Preserve MD(NumberMotions)
                    MD(NumberMotions).NumberLoads = -1
                    MD(NumberMotions).IsProfile = False

                End If

                ' The combo index itself is stored as Limiter, and Load sets SelectedIndex
                ' straight from it, so the order of the SegChar items must not change.
                MD(Needed).Limiter = SegChar.SelectedIndex
                MD(Needed).MaxAccel = Val(AccDecel.Text)
                MD(Needed).FinalVel = Val(FinalVel.Text)
                MD(Needed).DistTraveled = Val(FinalDist.Text)
                MD(Needed).TotalTime = Val(ElapsedTime.Text)

                ' Applied to edited entries too, so any entry saved here ends with IsProfile
                ' False.
                MD(Needed).IsProfile = False

            End If
        Catch ex As Exception
            report_error("AllAddSeg.CalcProfile", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Filters typed characters so the box holds a non-negative number in 0.000 form. Digits,
    ''' backspace and the dot get special handling, and everything else, including the minus sign,
    ''' is rejected.
    ''' </summary>
    Private Sub ElapsedTime_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ElapsedTime.KeyPress
        Try
            Dim boolNumber, boolBS, boolDash, boolPeriod As Boolean

            boolNumber = IsNumeric(e.KeyChar)
            ' Asc gives the character code, and with Option Strict Off the string 08 is compared
            ' as the number 8, the backspace code.
            boolBS = (Asc(e.KeyChar) = "08")
            boolDash = (e.KeyChar.ToString = "-")
            boolPeriod = (e.KeyChar.ToString = ".")

            ' The fields are reset and captured fresh because TextChanged, which fires after the
            ' key is applied, reads them to put the cursor back.
            intCursorPositon = 0 : intDotPosition = 0 : boolDot = False : boolBackSpace = False
            intDotPosition = ElapsedTime.Text.IndexOf(".")
            intCursorPositon = ElapsedTime.SelectionStart

            If boolNumber = True Then
                ' A digit at the very end is rejected, since the text ends with the third decimal.
                ' Elsewhere the digit is inserted and TextChanged reformats, which acts like
                ' overwriting. For example, 1.234 with the cursor after the dot and 7 typed gives
                ' 1.7234, shown as 1.723 with the cursor after the 7.
                If intCursorPositon = ElapsedTime.Text.Length Then
                    e.Handled = True
                ElseIf intCursorPositon = 0 And Val(ElapsedTime.Text) = 0 Then
                    ElapsedTime.SelectionStart = 1
                End If
            ElseIf boolBS = True Then 'Backspace
                ' Backspace just right of the dot would delete it. Instead the key is dropped and
                ' the cursor steps back over the dot.
                If intCursorPositon = intDotPosition + 1 Then
                    e.Handled = True
                    ElapsedTime.SelectionStart = intCursorPositon - 1
                End If
                ' Set even when the key was dropped. No TextChanged follows in that case, and the
                ' next key clears the flag.
                boolBackSpace = True
            ElseIf boolPeriod = True Then
                ' Formatted text always contains a dot, so a second one is dropped and the cursor
                ' jumps just past the existing dot. For 12.500 with the cursor at 0, it moves to
                ' 3.
                If ElapsedTime.Text.IndexOf(".") >= 0 Then
                    e.Handled = True
                    ElapsedTime.SelectionStart = intDotPosition + 1
                End If
                boolDot = True
            ElseIf boolDash = True Then

                ' Rejecting the minus sign keeps every value at zero or above.
                e.Handled = True

            Else
                e.Handled = True
            End If

        Catch ex As Exception
            report_error("AllAddSeg.ElapsedTime_KeyPress", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same character filter as ElapsedTime_KeyPress, applied to the final velocity box.
    ''' </summary>
    Private Sub FinalVel_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles FinalVel.KeyPress
        Try
            Dim boolNumber, boolBS, boolDash, boolPeriod As Boolean

            boolNumber = IsNumeric(e.KeyChar)
            boolBS = (Asc(e.KeyChar) = "08")
            boolDash = (e.KeyChar.ToString = "-")
            boolPeriod = (e.KeyChar.ToString = ".")

            intCursorPositon = 0 : intDotPosition = 0 : boolDot = False : boolBackSpace = False
            intDotPosition = FinalVel.Text.IndexOf(".")
            intCursorPositon = FinalVel.SelectionStart

            If boolNumber = True Then
                ' At the end of the text a digit would only add a fourth decimal that Format
                ' rounds away, so it is refused.
                If intCursorPositon = FinalVel.Text.Length Then
                    e.Handled = True
                ElseIf intCursorPositon = 0 And Val(FinalVel.Text) = 0 Then
                    FinalVel.SelectionStart = 1
                End If
            ElseIf boolBS = True Then 'Backspace
                ' Keeps the dot in place: backspace right after it only moves the cursor left of
                ' it.
                If intCursorPositon = intDotPosition + 1 Then
                    e.Handled = True
                    FinalVel.SelectionStart = intCursorPositon - 1
                End If
                boolBackSpace = True
            ElseIf boolPeriod = True Then
                ' A second dot is never inserted; the cursor is placed on the first decimal
                ' instead.
                If FinalVel.Text.IndexOf(".") >= 0 Then
                    e.Handled = True
                    FinalVel.SelectionStart = intDotPosition + 1
                End If
                boolDot = True
            ElseIf boolDash = True Then

                e.Handled = True

            Else
                e.Handled = True
            End If

        Catch ex As Exception
            report_error("AllAddSeg.FinalVel_KeyPress", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same character filter as ElapsedTime_KeyPress, applied to the distance box.
    ''' </summary>
    Private Sub FinalDist_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles FinalDist.KeyPress
        Try
            Dim boolNumber, boolBS, boolDash, boolPeriod As Boolean

            boolNumber = IsNumeric(e.KeyChar)
            boolBS = (Asc(e.KeyChar) = "08")
            boolDash = (e.KeyChar.ToString = "-")
            boolPeriod = (e.KeyChar.ToString = ".")

            intCursorPositon = 0 : intDotPosition = 0 : boolDot = False : boolBackSpace = False
            intDotPosition = FinalDist.Text.IndexOf(".")
            intCursorPositon = FinalDist.SelectionStart

            If boolNumber = True Then
                If intCursorPositon = FinalDist.Text.Length Then
                    e.Handled = True
                ElseIf intCursorPositon = 0 And Val(FinalDist.Text) = 0 Then
                    FinalDist.SelectionStart = 1
                End If
            ElseIf boolBS = True Then 'Backspace
                If intCursorPositon = intDotPosition + 1 Then
                    e.Handled = True
                    FinalDist.SelectionStart = intCursorPositon - 1
                End If
                boolBackSpace = True
            ElseIf boolPeriod = True Then
                ' The dot key acts as a jump to the first decimal when a dot already exists.
                If FinalDist.Text.IndexOf(".") >= 0 Then
                    e.Handled = True
                    FinalDist.SelectionStart = intDotPosition + 1
                End If
                boolDot = True
            ElseIf boolDash = True Then

                e.Handled = True

            Else
                e.Handled = True
            End If

        Catch ex As Exception
            report_error("AllAddSeg.FinalDist_KeyPress", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Same character filter as ElapsedTime_KeyPress, applied to the acceleration box.
    ''' </summary>
    Private Sub AccDecel_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles AccDecel.KeyPress
        Try
            Dim boolNumber, boolBS, boolDash, boolPeriod As Boolean

            boolNumber = IsNumeric(e.KeyChar)
            boolBS = (Asc(e.KeyChar) = "08")
            boolDash = (e.KeyChar.ToString = "-")
            boolPeriod = (e.KeyChar.ToString = ".")

            intCursorPositon = 0 : intDotPosition = 0 : boolDot = False : boolBackSpace = False
            intDotPosition = AccDecel.Text.IndexOf(".")
            intCursorPositon = AccDecel.SelectionStart

            If boolNumber = True Then
                If intCursorPositon = AccDecel.Text.Length Then
                    e.Handled = True
                ElseIf intCursorPositon = 0 And Val(AccDecel.Text) = 0 Then
                    AccDecel.SelectionStart = 1
                End If
            ElseIf boolBS = True Then 'Backspace
                If intCursorPositon = intDotPosition + 1 Then
                    e.Handled = True
                    AccDecel.SelectionStart = intCursorPositon - 1
                End If
                boolBackSpace = True
            ElseIf boolPeriod = True Then
                If AccDecel.Text.IndexOf(".") >= 0 Then
                    e.Handled = True
                    AccDecel.SelectionStart = intDotPosition + 1
                End If
                boolDot = True
            ElseIf boolDash = True Then

                ' Dash and any other non-digit key are marked handled, so they never reach the
                ' text.
                e.Handled = True

            Else
                e.Handled = True
            End If

        Catch ex As Exception
            report_error("AllAddSeg.AccDecel_KeyPress", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Runs before KeyPress for every key and clears all the edit flags, including boolDelete,
    ''' which KeyPress leaves alone. Delete raises no KeyPress, so its flag survives until
    ''' TextChanged.
    ''' </summary>
    Private Sub ElapsedTime_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ElapsedTime.KeyDown
        Try
            intCursorPositon = 0 : intDotPosition = 0 : boolDelete = False : boolBackSpace = False : boolDot = False

            intDotPosition = ElapsedTime.Text.IndexOf(".")
            intCursorPositon = ElapsedTime.SelectionStart
            If e.KeyCode = Keys.Delete Then
                ' Delete with the cursor just before the dot would remove the dot. The key is
                ' marked handled and the cursor moved past the dot instead.
                If intCursorPositon = intDotPosition Then
                    e.Handled = True
                    ElapsedTime.SelectionStart = intCursorPositon + 1
                End If
                boolDelete = True
            End If

        Catch ex As Exception
            report_error("AllAddSeg.ElapsedTime_KeyDown", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same Delete handling as ElapsedTime_KeyDown, for the final velocity box.
    ''' </summary>
    Private Sub FinalVel_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles FinalVel.KeyDown
        Try
            intCursorPositon = 0 : intDotPosition = 0 : boolDelete = False : boolBackSpace = False : boolDot = False

            intDotPosition = FinalVel.Text.IndexOf(".")
            intCursorPositon = FinalVel.SelectionStart
            If e.KeyCode = Keys.Delete Then
                If intCursorPositon = intDotPosition Then
                    e.Handled = True
                    FinalVel.SelectionStart = intCursorPositon + 1
                End If
                boolDelete = True
            End If

        Catch ex As Exception
            report_error("AllAddSeg.FinalVel_KeyDown", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same Delete handling as ElapsedTime_KeyDown, for the distance box.
    ''' </summary>
    Private Sub FinalDist_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles FinalDist.KeyDown
        Try
            intCursorPositon = 0 : intDotPosition = 0 : boolDelete = False : boolBackSpace = False : boolDot = False

            intDotPosition = FinalDist.Text.IndexOf(".")
            intCursorPositon = FinalDist.SelectionStart
            If e.KeyCode = Keys.Delete Then
                If intCursorPositon = intDotPosition Then
                    e.Handled = True
                    FinalDist.SelectionStart = intCursorPositon + 1
                End If
                boolDelete = True
            End If

        Catch ex As Exception
            report_error("AllAddSeg.FinalDist_KeyDown", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same Delete handling as ElapsedTime_KeyDown, for the acceleration box.
    ''' </summary>
    Private Sub AccDecel_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles AccDecel.KeyDown
        Try
            intCursorPositon = 0 : intDotPosition = 0 : boolDelete = False : boolBackSpace = False : boolDot = False

            intDotPosition = AccDecel.Text.IndexOf(".")
            intCursorPositon = AccDecel.SelectionStart
            If e.KeyCode = Keys.Delete Then
                If intCursorPositon = intDotPosition Then
                    e.Handled = True
                    AccDecel.SelectionStart = intCursorPositon + 1
                End If
                boolDelete = True
            End If

        Catch ex As Exception
            report_error("AllAddSeg.AccDecel_KeyDown", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Records whether the box already had focus when the mouse arrives, so the click handler can
    ''' tell a first click from a later one.
    ''' </summary>
    Private Sub ElapsedTime_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ElapsedTime.MouseEnter
        Try
            If ElapsedTime.Focused Then boolFocused = True Else boolFocused = False

        Catch ex As Exception
            report_error("AllAddSeg.ElapsedTime_MouseEnter", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' On a first click into an unfocused box with nothing selected, selects the whole value so
    ''' typing replaces it. Later clicks in the focused box only move the cursor. Either way the box
    ''' counts as focused afterwards.
    ''' </summary>
    Private Sub ElapsedTime_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ElapsedTime.MouseClick
        Try
            If boolFocused = False Then
                If ElapsedTime.SelectionLength = 0 Then
                    ElapsedTime.Focus()
                    ElapsedTime.SelectAll()
                End If
                boolFocused = True
            Else
                boolFocused = True
            End If

        Catch ex As Exception
            report_error("AllAddSeg.ElapsedTime_MouseClick", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Clears the shared flag so the next click into any box counts as a first click again.
    ''' </summary>
    Private Sub ElapsedTime_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ElapsedTime.Leave
        Try
            boolFocused = False

        Catch ex As Exception
            report_error("AllAddSeg.ElapsedTime_Leave", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Same focus tracking as the ElapsedTime handlers, for the final velocity box.
    ''' </summary>
    Private Sub FinalVel_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles FinalVel.MouseEnter
        Try
            If FinalVel.Focused Then boolFocused = True Else boolFocused = False

        Catch ex As Exception
            report_error("AllAddSeg.FinalVel_MouseEnter", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub
    Private Sub FinalVel_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles FinalVel.MouseClick
        Try
            If boolFocused = False Then
                If FinalVel.SelectionLength = 0 Then
                    FinalVel.Focus()
                    FinalVel.SelectAll()
                End If
                boolFocused = True
            Else
                boolFocused = True
            End If

        Catch ex As Exception
            report_error("AllAddSeg.FinalVel_MouseClick", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub
    Private Sub FinalVel_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles FinalVel.Leave
        Try
            boolFocused = False

        Catch ex As Exception
            report_error("AllAddSeg.FinalVel_Leave", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Same focus tracking as the ElapsedTime handlers, for the distance box.
    ''' </summary>
    Private Sub FinalDist_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles FinalDist.MouseEnter
        Try
            If FinalDist.Focused Then boolFocused = True Else boolFocused = False

        Catch ex As Exception
            report_error("AllAddSeg.FinalDist_MouseEnter", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub
    Private Sub FinalDist_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles FinalDist.MouseClick
        Try
            If boolFocused = False Then
                If FinalDist.SelectionLength = 0 Then
                    FinalDist.Focus()
                    FinalDist.SelectAll()
                End If
                boolFocused = True
            Else
                boolFocused = True
            End If

        Catch ex As Exception
            report_error("AllAddSeg.FinalDist_MouseClick", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub
    Private Sub FinalDist_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles FinalDist.Leave
        Try
            boolFocused = False

        Catch ex As Exception
            report_error("AllAddSeg.FinalDist_Leave", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Same focus tracking as the ElapsedTime handlers, for the acceleration box.
    ''' </summary>
    Private Sub AccDecel_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles AccDecel.MouseEnter
        Try
            If AccDecel.Focused Then boolFocused = True Else boolFocused = False

        Catch ex As Exception
            report_error("AllAddSeg.AccDecel_MouseEnter", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub
    Private Sub AccDecel_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles AccDecel.MouseClick
        Try
            If boolFocused = False Then
                If AccDecel.SelectionLength = 0 Then
                    AccDecel.Focus()
                    AccDecel.SelectAll()
                End If
                boolFocused = True
            Else
                boolFocused = True
            End If

        Catch ex As Exception
            report_error("AllAddSeg.AccDecel_MouseClick", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub
    Private Sub AccDecel_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles AccDecel.Leave
        Try
            boolFocused = False

        Catch ex As Exception
            report_error("AllAddSeg.AccDecel_Leave", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Reformats after every change so the box stays in 0.000 form, then restores the cursor from
    ''' the positions KeyDown or KeyPress saved. After a backspace the cursor moves one left, or
    ''' stays at 0 if already there. After a dot it goes just past the dot, after Delete it stays
    ''' put, and after a digit it moves one right.
    ''' </summary>
    Private Sub ElapsedTime_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ElapsedTime.TextChanged
        Try
            ' Val reads up to the first character it can't use, so an empty box becomes 0.000 and
            ' 1.7234 becomes 1.723.
            ElapsedTime.Text = Format(Val(ElapsedTime.Text), "0.000")
            If boolBackSpace = True Then
                ' Backspace example: 12.500 with the cursor at 2 loses the 2 and becomes 1.500,
                ' with the cursor at 1.
                If intCursorPositon = 0 Then
                    ElapsedTime.SelectionStart = intCursorPositon
                Else
                    ElapsedTime.SelectionStart = intCursorPositon - 1
                End If
            ElseIf boolDot = True Then
                ElapsedTime.SelectionStart = intDotPosition + 1
            ElseIf boolDelete = True Then
                ElapsedTime.SelectionStart = intCursorPositon
            Else
                ElapsedTime.SelectionStart = intCursorPositon + 1
            End If

        Catch ex As Exception
            report_error("AllAddSeg.ElapsedTime_TextChanged", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Same reformat and cursor restore as ElapsedTime_TextChanged, for the final velocity box.
    ''' </summary>
    Private Sub FinalVel_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles FinalVel.TextChanged
        Try
            FinalVel.Text = Format(Val(FinalVel.Text), "0.000")
            If boolBackSpace = True Then
                If intCursorPositon = 0 Then
                    FinalVel.SelectionStart = intCursorPositon
                Else
                    FinalVel.SelectionStart = intCursorPositon - 1
                End If
            ElseIf boolDot = True Then
                FinalVel.SelectionStart = intDotPosition + 1
            ElseIf boolDelete = True Then
                FinalVel.SelectionStart = intCursorPositon
            Else
                FinalVel.SelectionStart = intCursorPositon + 1
            End If

        Catch ex As Exception
            report_error("AllAddSeg.FinalVel_TextChanged", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Same reformat and cursor restore as ElapsedTime_TextChanged, for the distance box.
    ''' </summary>
    Private Sub FinalDist_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles FinalDist.TextChanged
        Try
            FinalDist.Text = Format(Val(FinalDist.Text), "0.000")
            If boolBackSpace = True Then
                If intCursorPositon = 0 Then
                    FinalDist.SelectionStart = intCursorPositon
                Else
                    FinalDist.SelectionStart = intCursorPositon - 1
                End If
            ElseIf boolDot = True Then
                FinalDist.SelectionStart = intDotPosition + 1
            ElseIf boolDelete = True Then
                FinalDist.SelectionStart = intCursorPositon
            Else
                FinalDist.SelectionStart = intCursorPositon + 1
            End If

        Catch ex As Exception
            report_error("AllAddSeg.FinalDist_TextChanged", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Same reformat and cursor restore as ElapsedTime_TextChanged, for the acceleration box.
    ''' </summary>
    Private Sub AccDecel_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles AccDecel.TextChanged
        Try
            AccDecel.Text = Format(Val(AccDecel.Text), "0.000")
            If boolBackSpace = True Then
                If intCursorPositon = 0 Then
                    AccDecel.SelectionStart = intCursorPositon
                Else
                    AccDecel.SelectionStart = intCursorPositon - 1
                End If
            ElseIf boolDot = True Then
                AccDecel.SelectionStart = intDotPosition + 1
            ElseIf boolDelete = True Then
                AccDecel.SelectionStart = intCursorPositon
            Else
                AccDecel.SelectionStart = intCursorPositon + 1
            End If

        Catch ex As Exception
            report_error("AllAddSeg.AccDecel_TextChanged", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Opens the keyword index of the help file in the application folder at the Add Segment entry.
    ''' The event is marked handled so the default help processing does not also run.
    ''' </summary>
    Private Sub AllAddSeg_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        Try
            HelpProviderFenlenex = New System.Windows.Forms.HelpProvider
            HelpProviderFenlenex.HelpNamespace = AppPath & "\ElectricHelp.chm"
            Help.ShowHelp(Me, HelpProviderFenlenex.HelpNamespace, System.Windows.Forms.HelpNavigator.KeywordIndex, "Add Segment")
            hlpevent.Handled = True

        Catch ex As Exception
            report_error("AllAddSeg.AllAddSeg_HelpRequested", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

End Class
