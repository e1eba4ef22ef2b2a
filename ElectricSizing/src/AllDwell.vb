' Adds a new dwell segment to the shared motion array MD, or edits the selected one, using the
' global flags EditMode, Cancelling, Needed and NumberMotions. Load refuses a dwell unless the
' preceding motion ends at zero velocity, and Done writes the entered time into the segment. The
' DwellTime box keeps a fixed "0.000" format: KeyDown and KeyPress record the caret, the dot
' position and which key was pressed, and TextChanged then reformats the text and restores the
' caret from those fields.
Option Strict Off
Option Explicit On
Friend Class AllDwell
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Caret index captured before each keystroke; TextChanged uses it to put the caret back,
    ''' because reassigning Text moves the caret.
    ''' </summary>
    Private intCursorPositon As Integer
    Dim intDotPosition As Integer
    ''' <summary>
    ''' Flags for which key caused the pending text change; KeyDown and KeyPress reset them on each
    ''' key.
    ''' </summary>
    Dim boolBackSpace, boolDot, boolDelete As Boolean
    ''' <summary>
    ''' Whether the box already had focus when the mouse entered, so that only the first click into
    ''' it selects all.
    ''' </summary>
    Dim boolFocused As Boolean

    ''' <summary>
    ''' In edit mode Load sets Cancelling without closing, so the form closes here once it is shown.
    ''' </summary>
    Private Sub AllDwell_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated
        If Cancelling Then Me.Close()
    End Sub

    Private Sub AllDwell_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim Response As Short
        Dim tempvel As Single
        Try
            Cancelling = False
            CenterForm(Me)

            If EditMode Then

                ' Stops at the first segment marked SelSegs; that index becomes the one edited.
                For Needed = 0 To NumberMotions
                    If MD(Needed).SelSegs Then Exit For
                Next Needed

                ' Segment 0 has no predecessor to check. When editing segment 2, for example,
                ' MD(1).FinalVel must be 0, or the edit is refused.
                If Needed > 0 Then
                    tempvel = MD(Needed - 1).FinalVel
                    If tempvel <> 0 Then
                        Response = MsgBox(FailedMessages(34), MsgBoxStyle.OkOnly)
                        Cancelling = True
                    End If
                End If

                ' Assigning Text raises TextChanged, which formats the stored time to three
                ' decimals.
                DwellTime.Text = MD(Needed).DwellTime
            Else
                DwellTime.Text = "0.000"

                ' NumberMotions >= 0 means at least one motion exists, and the new dwell would
                ' follow MD(NumberMotions).
                If NumberMotions >= 0 Then
                    tempvel = MD(NumberMotions).FinalVel
                    If tempvel <> 0 Then
                        Response = MsgBox(FailedMessages(34), MsgBoxStyle.OkOnly)
                        Cancelling = True
                        Me.Close()
                    End If
                End If

            End If
         Catch ex As Exception
            report_error("AllDwell.AllDwell_Load", "Exception", "Exception: " + ex.ToString)
         End Try
      End Sub

    Private Sub Done_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Done.Click
        Dim Response As Short

        Try
            ' Val gives 0 for empty or non-numeric text, so such input is rejected along with zero
            ' and negative times.
            If Not Cancelling And Val(DwellTime.Text) <= 0 Then
                Response = MsgBox(FailedMessages(35), MsgBoxStyle.OkOnly)
            Else
                If Not EditMode Then
                    ' A new segment is appended by growing MD by one and keeping the existing
                    ' entries. UseExisting is set only when the box is checked and an earlier
                    ' motion exists (index above 0 after the increment).
                    NumberMotions = NumberMotions + 1
                    If UsePrevious.Checked And NumberMotions > 0 Then
                        UseExisting = True
                    Else
                        UseExisting = False
                    End If
                    Needed = NumberMotions
                    ReDim Preserve MD(NumberMotions)
                    MD(NumberMotions).NumberLoads = -1
                End If
                ' The same fields are written for add and edit. Final velocity is zero and total
                ' time equals the dwell time.
                MD(Needed).IsProfile = False
                MD(Needed).Limiter = 2
                MD(Needed).TotalTime = Val(DwellTime.Text)
                MD(Needed).FinalVel = 0
                MD(Needed).DwellTime = Val(DwellTime.Text)
                ' Clearing Cancelling marks the dialog as completed rather than abandoned.
                Cancelling = False
                Me.Close()
            End If
         Catch ex As Exception
            report_error("AllDwell.Done_Click", "Exception", "Exception: " + ex.ToString)
         End Try
      End Sub

    Private Sub Cancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Cancel.Click
        Try
            Cancelling = True
            Me.Close()
         Catch ex As Exception
            report_error("AllDwell.Cancel_Click", "Exception", "Exception: " + ex.ToString)
         End Try
      End Sub

    Private Sub DwellTime_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DwellTime.TextChanged
        Try
            ' Example: with "1.250" and the caret at 2, typing 7 gives "1.7250", which formats to
            ' "1.725", and the caret goes to 3, just after the 7. Backspace moves the caret one
            ' left, a dot puts it just past the dot, and Delete leaves it in place.
            DwellTime.Text = Format(Val(DwellTime.Text), "0.000")
            If boolBackSpace Then
                If intCursorPositon = 0 Then
                    DwellTime.SelectionStart = intCursorPositon
                Else
                    DwellTime.SelectionStart = intCursorPositon - 1
                End If
            ElseIf boolDot Then
                DwellTime.SelectionStart = intDotPosition + 1
            ElseIf boolDelete Then
                DwellTime.SelectionStart = intCursorPositon
            Else
                DwellTime.SelectionStart = intCursorPositon + 1
            End If
         Catch ex As Exception
            report_error("AllDwell.DwellTime_TextChanged", "Exception", "Exception: " + ex.ToString)
         End Try
      End Sub
    Private Sub DwellTime_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles DwellTime.KeyPress
        Dim boolIsNumberKey, boolIsBackPsaceKey, bool_IsPeriod, boolIsSign As Boolean
        Try
            ' Backspace is character code 8. With Option Strict Off, the comparison with "08" is
            ' made numerically.
            boolIsNumberKey = IsNumeric(e.KeyChar)
            boolIsBackPsaceKey = Asc(e.KeyChar) = "08"
            boolIsSign = (e.KeyChar.ToString = "-")
            bool_IsPeriod = (e.KeyChar.ToString = ".")

            intCursorPositon = 0
            intDotPosition = 0
            boolDot = False
            boolBackSpace = False
            intDotPosition = DwellTime.Text.IndexOf(".")
            intCursorPositon = DwellTime.SelectionStart

            If boolIsNumberKey Then
                ' A digit at the end would become a fourth decimal that Format rounds away, so it
                ' is discarded.
                If intCursorPositon = DwellTime.Text.Length Then
                    e.Handled = True
                    Exit Sub
                ElseIf intCursorPositon = 0 And Val(DwellTime.Text) = 0 Then
                    DwellTime.SelectionStart = 1
                End If
            ElseIf boolIsBackPsaceKey Then
                ' Backspace just after the dot is swallowed and only steps the caret left, so the
                ' dot is never deleted.
                If intCursorPositon = intDotPosition + 1 Then
                    e.Handled = True
                    DwellTime.SelectionStart = intCursorPositon - 1
                End If
                boolBackSpace = True
            ElseIf bool_IsPeriod Then
                ' When the text already holds a dot, a period typed anywhere only moves the caret
                ' past the existing dot.
                If DwellTime.Text.IndexOf(".") >= 0 Then
                    e.Handled = True
                    DwellTime.SelectionStart = intDotPosition + 1
                End If
                boolDot = True
            ElseIf boolIsSign Then
                e.Handled = True
                Exit Sub
            Else
                e.Handled = True
                Exit Sub
            End If
         Catch ex As Exception
            report_error("AllDwell.DwellTime_KeyPress", "Exception", "Exception: " + ex.ToString)
         End Try
      End Sub
    Private Sub DwellTime_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DwellTime.KeyDown
        Try
            intCursorPositon = 0
            intDotPosition = 0
            boolDelete = False
            boolBackSpace = False
            boolDot = False

            intDotPosition = DwellTime.Text.IndexOf(".")
            intCursorPositon = DwellTime.SelectionStart

            ' Delete does not reach KeyPress, so it is handled here. With the caret on the dot,
            ' the caret steps past it instead of removing the dot.
            If e.KeyCode = Keys.Delete Then
                If intCursorPositon = intDotPosition Then
                    e.Handled = True
                    DwellTime.SelectionStart = intCursorPositon + 1
                End If
                boolDelete = True
            End If
         Catch ex As Exception
            report_error("AllDwell.DwellTime_KeyDown", "Exception", "Exception: " + ex.ToString)
         End Try
      End Sub
    Private Sub DwellTime_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DwellTime.MouseEnter
        Try
            ' The focus state must be read on entry, because the click itself gives the box focus
            ' before MouseClick runs.
            If DwellTime.Focused Then
                boolFocused = True
            Else
                boolFocused = False
            End If
         Catch ex As Exception
            report_error("AllDwell.DwellTime_MouseEnter", "Exception", "Exception: " + ex.ToString)
         End Try
      End Sub
    Private Sub DwellTime_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DwellTime.MouseClick
        Try
            ' The first click into an unfocused box with nothing selected selects the whole value,
            ' so typing replaces it.
            If Not boolFocused Then
                If DwellTime.SelectionLength = 0 Then
                    DwellTime.Focus()
                    DwellTime.SelectAll()
                End If
                boolFocused = True
            Else
                boolFocused = True
            End If
         Catch ex As Exception
            report_error("AllDwell.DwellTime_MouseClick", "Exception", "Exception: " + ex.ToString)
         End Try
      End Sub
    Private Sub DwellTime_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles DwellTime.Leave
        Try
            ' Clearing the flag makes the next click into the box select all again.
            boolFocused = False
         Catch ex As Exception
            report_error("AllDwell.DwellTime_Leave", "Exception", "Exception: " + ex.ToString)
         End Try
      End Sub
    Private Sub AllDwell_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        Try
            ' A new provider is built on each request, pointing at the help file under AppPath. It
            ' opens the keyword index at "Add Dwell", and Handled suppresses the default help
            ' behaviour.
            HelpProviderFenlenex = New System.Windows.Forms.HelpProvider
            HelpProviderFenlenex.HelpNamespace = AppPath + "\ElectricHelp.chm"
            Help.ShowHelp(Me, HelpProviderFenlenex.HelpNamespace, System.Windows.Forms.HelpNavigator.KeywordIndex, "Add Dwell")
            hlpevent.Handled = True
         Catch ex As Exception
            report_error("AllDwell.AllDwell_HelpRequested", "Exception", "Exception: " + ex.ToString)
         End Try
      End Sub
    End Class
