' Collects a mounting orientation, a stroke length, the carrier choices with an optional
' auxiliary-carrier distance, and eight series check boxes, writing each into fields of ER as the
' user edits. Load copies the saved ER values back into the controls, and the Loading flag stops
' the orientation handlers from resetting ER.Orientation while it does so. Both numeric text boxes
' share one keystroke protocol: KeyDown and KeyPress record the caret, the decimal-point index and
' which edit key was used in form fields, then TextChanged parses the text into ER, rewrites it
' with three decimals and puts the caret back from those fields. Previous returns to ElSelect, and
' Next goes on to AllAdvPrf only once an orientation and a nonzero stroke are set.
Option Strict Off
Option Explicit On
Friend Class ElRodless
	Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Caret index and index of "." captured by the KeyDown/KeyPress handlers just before an edit;
    ''' TextChanged reads them to place the caret after the text is reformatted. StrokeLength and
    ''' Distance share these fields, which works because only the focused box receives keys.
    ''' </summary>
    Dim intCursorPositon, intDotPosition As Integer
    ''' <summary>
    ''' Record which edit key caused the pending text change, so TextChanged knows whether to move
    ''' the caret left, past the dot, keep it, or move it right.
    ''' </summary>
    Dim boolBackSpace, boolDot, boolDelete As Boolean
    ''' <summary>
    ''' Set only by user key handlers; TextChanged copies the text into ER only while it is True and
    ''' clears it at once, so text set by code (Load, reformatting) never writes back into ER.
    ''' </summary>
    Dim boolKeyPressed As Boolean
    ''' <summary>
    ''' Tracks whether the caret is already inside a text box, so a mouse click selects all the text
    ''' only on first entry and not on every click.
    ''' </summary>
    Dim boolFocused As Boolean
    ''' <summary>
    ''' Set True in Load and not cleared here; the distance-mode handlers act only once it is True.
    ''' </summary>
    Dim isLoading As Boolean = False
    ''' <summary>
    ''' Goes back to ElSelect. When StartingNew is False the user must confirm first; answering No
    ''' keeps this form open and shows nothing.
    ''' </summary>
    Public Sub btnPrevious_Click()
        Dim response As Short

        Try

            If StartingNew = False Then
                response = MsgBox(FailedMessages(30) & Chr(13) & Chr(13) & FailedMessages(31), MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo)
                If response = MsgBoxResult.No Then Exit Sub
            End If

            Me.Close()

            ElSelect.Show()

        Catch excep As Exception

            report_error("ElRdlori.btnPrevious_Click", "Exception", "Exception: " & excep.ToString)

        End Try

    End Sub
    ''' <summary>
    ''' Advancing needs both a chosen orientation (nonzero code) and a nonzero stroke; otherwise a
    ''' message is shown and the form stays open.
    ''' </summary>
    Public Sub btnNext_Click()

        Try
            If ER.Orientation = 0 Or ER.Stroke = 0 Then
                MsgBox(FailedMessages(33), MsgBoxStyle.OkOnly)
            Else
                Me.Close()
                ER.AdvanceSizing = True
                AllAdvPrf.Show()
            End If
        Catch excep As Exception

            report_error("ElRdlori.btnNext_Click", "Exception", "Exception: " & excep.ToString)

        End Try

    End Sub
    ''' <summary>
    ''' Switches the sizing mode flag on; BasicSizing_Click below switches it off.
    ''' </summary>
    Private Sub AdvanceSizing_Click()

        Try
            ER.AdvanceSizing = True
        Catch excep As Exception

            report_error("ElRdlori.AdvanceSizing_Click", "Exception", "Exception: " & excep.ToString)

        End Try

    End Sub
    Private Sub BasicSizing_Click()

        Try
            ER.AdvanceSizing = False
        Catch excep As Exception

            report_error("ElRdlori.BasicSizing_Click", "Exception", "Exception: " & excep.ToString)


        End Try

    End Sub
    ''' <summary>
    ''' Switching to a user-defined distance clears the default flag and enables the Distance box.
    ''' Focus and select-all happen only outside Load, so restoring a saved value does not move
    ''' focus. Unchecking raises this event too, but only the newly checked button acts.
    ''' </summary>
    Private Sub DefineDistance_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles DefineDistance.CheckedChanged

        Try
            'The loading event was raising the DefineDistance checkstate change event.

            If isLoading = True Then
                If eventSender.Checked Then
                    ER.DefaultDistanceAux = False
                    Distance.Enabled = True
                    If Loading = False Then
                        Distance.Focus()
                        Distance.SelectAll()
                        boolFocused = True
                    End If
                End If
            End If

        Catch excep As Exception

            report_error("ElRdlori.DefineDistance_CheckedChanged", "Exception", "Exception: " & excep.ToString)

        End Try

    End Sub
    ''' <summary>
    ''' Pushes the saved ER state into the controls. Loading stays True throughout, so the
    ''' orientation click handlers leave ER.Orientation alone while the option buttons are set, and
    ''' is cleared only at the end before the menus are refreshed.
    ''' </summary>
    Private Sub ElRodless_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        Try
            Loading = True
            '******Added tooltips
            ToolTip1.SetToolTip(HorizontalUp, "Horizontal Up")
            ToolTip1.SetToolTip(Side, "Side")
            ToolTip1.SetToolTip(HorizontalDown, "Horizontal Down")
            ToolTip1.SetToolTip(Other, "Other Mounting Orientation")
            ToolTip1.SetToolTip(Vertical, "Vertical")
            '-----------------------------------------------------------
            'show form in center of screen
            CenterForm(Me)
            isLoading = True
            ' Marks this form as screen 10 and raises the furthest screen reached to at least 10,
            ' never lowering it when the user returns from a later screen.
            ER.CurrentScreen = 10
            If ER.FurthestScreen < 10 Then ER.FurthestScreen = 10
            FromWhat = 0
            LengthUnit(0).Text = User.Length
            LengthUnit(1).Text = User.Length
            StrokeLength.Text = Format(Val(ER.Stroke), "0.000")
            '
            'Highlight the originally selected orientation
            Select Case ER.Orientation
                Case 1
                    HorizontalUp.Value = True
                Case 2
                    HorizontalDown.Value = True
                Case 3
                    Side.Value = True
                Case 4
                    Other.Value = True
                Case 5
                    Vertical.Value = True
                Case Else
                    HorizontalUp.Value = False
                    HorizontalDown.Value = False
                    Side.Value = False
                    Other.Value = False
                    Vertical.Value = False
                    ER.Orientation = 0         'Added for UNB10200
            End Select
            Standard.Checked = ER.CarrierSizing(0)
            AuxCarrier.Checked = ER.CarrierSizing(1)
            ' Exactly one of the two distance radio buttons gets checked, which raises its
            ' CheckedChanged handler now that isLoading is True, setting Distance.Enabled to
            ' match.
            If ER.DefaultDistanceAux = True Then
                UseDefault.Checked = True
            Else
                DefineDistance.Checked = True
            End If

            Distance.Text = Format(Val(ER.AuxCarrierDist), "0.000")
            'Series selection initialization code follows
            'get the previously selected value for each combo and select for the user.
            LinearSlides.Checked = ER.Series(3)

            BC.Checked = ER.Series(0)
            B3.Checked = ER.Series(1)
            B3D.Checked = ER.Series(2)
            TK.Checked = ER.Series(4)
            MXEP.Checked = ER.Series(5)
            MXES.Checked = ER.Series(6)
            MXBU.Checked = ER.Series(7)

            StrokeLength.BackColor = System.Drawing.Color.White

            Loading = False
            ElMDIForm.UpdateMenus()

        Catch excep As Exception

            report_error("ElRdlori.ElRodless_Load", "Exception", "Exception: " & excep.ToString)


        End Try


    End Sub

    ''' <summary>
    ''' Every orientation handler first marks a zero stroke in red, then lets TextBox_IsValid
    ''' normalize a positive one. Outside Load, ER.Orientation is reset to 0 and set again only if
    ''' this button ended up selected, so a click that leaves it unselected stores no orientation.
    ''' </summary>
    Private Sub HorizontalDown_ClickEvent(ByVal eventSender As System.Object, ByVal eventArgs As AxThreed.ISSRICtrlEvents_ClickEvent) Handles HorizontalDown.ClickEvent

        Try

            If Val(StrokeLength.Text) = 0 Then StrokeLength.BackColor = System.Drawing.Color.Red

            TextBox_IsValid()

            If Loading = False Then
                ER.Orientation = 0
                If HorizontalDown.Value Then
                    ' Horizontal orientations store an incline of 0.
                    ER.Incline = 0
                    ER.Orientation = 2
                End If
            End If


        Catch excep As Exception

            report_error("ElRdlori.HorizontalDown_ClickEvent", "Exception", "Exception: " & excep.ToString)

        End Try

    End Sub
    Private Sub HorizontalUp_ClickEvent(ByVal eventSender As System.Object, ByVal eventArgs As AxThreed.ISSRICtrlEvents_ClickEvent) Handles HorizontalUp.ClickEvent

        Try

            If Val(StrokeLength.Text) = 0 Then StrokeLength.BackColor = System.Drawing.Color.Red

            TextBox_IsValid()

            If Loading = False Then
                ER.Orientation = 0
                If HorizontalUp.Value Then
                    ER.Incline = 0
                    ER.Orientation = 1
                End If
            End If

        Catch excep As Exception

            report_error("ElRdlori.HorizontalUp_ClickEvent", "Exception", "Exception: " & excep.ToString)

        End Try

    End Sub
    ''' <summary>
    ''' Other opens AllWhichisup without waiting (non-modal) and, unlike the horizontal and side
    ''' buttons, leaves ER.Incline unchanged.
    ''' </summary>
    Private Sub Other_ClickEvent(ByVal eventSender As System.Object, ByVal eventArgs As AxThreed.ISSRICtrlEvents_ClickEvent) Handles Other.ClickEvent

        Try

            If Val(StrokeLength.Text) = 0 Then StrokeLength.BackColor = System.Drawing.Color.Red

            TextBox_IsValid()

            If Loading = False Then
                ER.Orientation = 0
                If Other.Value Then
                    AllWhichisup.Show()
                    ER.Orientation = 4
                End If
            End If

        Catch excep As Exception

            report_error("ElRdlori.Other_ClickEvent", "Exception", "Exception: " & excep.ToString)

        End Try

    End Sub
    Private Sub Side_ClickEvent(ByVal eventSender As System.Object, ByVal eventArgs As AxThreed.ISSRICtrlEvents_ClickEvent) Handles Side.ClickEvent

        Try
            If Val(StrokeLength.Text) = 0 Then StrokeLength.BackColor = System.Drawing.Color.Red

            TextBox_IsValid()

            If Loading = False Then
                ER.Orientation = 0
                If Side.Value Then
                    ER.Incline = 0
                    ER.Orientation = 3
                End If
            End If


        Catch excep As Exception

            report_error("ElRdlori.Side_ClickEvent", "Exception", "Exception: " & excep.ToString)

        End Try

    End Sub
    Private Sub UseDefault_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles UseDefault.CheckedChanged

        Try

            If isLoading Then
                If eventSender.Checked Then
                    ER.DefaultDistanceAux = True
                    Distance.Enabled = False
                End If
            End If

        Catch excep As Exception

            report_error("ElRdlori.UseDefault_CheckedChanged", "Exception", "Exception: " & excep.ToString)

        End Try

    End Sub
    ''' <summary>
    ''' Incline is set to 90 before the Loading check, so it happens on every click of this button,
    ''' during Load too; the orientation is then stored and AllWhichisup is shown modally, blocking
    ''' until it closes.
    ''' </summary>
    Private Sub Vertical_ClickEvent(ByVal eventSender As System.Object, ByVal eventArgs As AxThreed.ISSRICtrlEvents_ClickEvent) Handles Vertical.ClickEvent

        Try

            If Val(StrokeLength.Text) = 0 Then StrokeLength.BackColor = System.Drawing.Color.Red

            TextBox_IsValid()
            ER.Incline = 90

            If Loading = False Then
                ER.Orientation = 0
                If Vertical.Value Then
                    ER.Orientation = 5

                    AllWhichisup.ShowDialog()

                End If
            End If

        Catch excep As Exception

            report_error("ElRdlori.Vertical_ClickEvent", "Exception", "Exception: " & excep.ToString)

        End Try
    End Sub
    ''' <summary>
    ''' Lets other code close this form.
    ''' </summary>
    Sub RemoteUnload()
        Try
            Me.Close()
        Catch excep As Exception

            report_error("ElRdlori.RemoteUnload", "Exception", "Exception: " & excep.ToString)

        End Try
    End Sub

    ''' <summary>
    ''' Keeps at least one carrier selected, stores the state in carrier slot 1, and shows the
    ''' distance frame only while the auxiliary carrier is checked.
    ''' </summary>
    Private Sub AuxCarrier_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AuxCarrier.CheckedChanged
        Try
            If Val(StrokeLength.Text) = 0 Then StrokeLength.BackColor = System.Drawing.Color.Red

            TextBox_IsValid()
            CheckedAtleastOneCarrier(AuxCarrier)
            ER.CarrierSizing(1) = AuxCarrier.CheckState
            If AuxCarrier.Checked Then
                AuxDistanceFrame.Visible = True

            Else
                AuxDistanceFrame.Visible = False
            End If
        Catch excep As Exception
            report_error("ElRdlori.AuxCarrier_CheckedChanged", "Exception", "Exception: " & excep.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Reached after each keystroke that changes the text, and again for text set by code. A user
    ''' edit is parsed with Val into ER.Stroke; the box is then always rewritten from ER.Stroke with
    ''' three decimals. Example: "2.500" with caret at 3 and "7" typed gives "2.5700", Val 2.57,
    ''' shown as "2.570" with caret at 4.
    ''' </summary>
    Private Sub StrokeLength_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles StrokeLength.TextChanged
        Try
            'To avoid multiple barcodes event when user selects a text and types a key. It also takes care of when the user selects text
            'and deletes.

            If boolKeyPressed = True Then
                ER.Stroke = Val(StrokeLength.Text)
                boolKeyPressed = False
            End If

            ' Because boolKeyPressed was cleared first, any TextChanged raised by this assignment
            ' only reformats the same value and writes nothing new to ER.
            StrokeLength.Text = Format(Val(ER.Stroke), "0.000")

            ' Caret rules: backspace moves one left (not below 0), a dot keystroke lands just past
            ' the decimal point, Delete keeps the index, and a typed digit moves one right.
            ' Example: "12.500" with caret at 2 and backspace gives "1.500" with caret at 1.
            If boolBackSpace = True Then
                'The if is to prevent a system error when the cursor is when reset to 0 all the time.
                If intCursorPositon = 0 Then
                    StrokeLength.SelectionStart = intCursorPositon
                Else
                    StrokeLength.SelectionStart = intCursorPositon - 1
                End If
            ElseIf boolDot = True Then
                StrokeLength.SelectionStart = intDotPosition + 1
            ElseIf boolDelete = True Then
                StrokeLength.SelectionStart = intCursorPositon
            Else
                StrokeLength.SelectionStart = intCursorPositon + 1
            End If


        Catch excep As Exception
            report_error("ElRdlori.StrokeLength_TextChanged", "Exception", "Exception: " & excep.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same protocol as StrokeLength_TextChanged, feeding ER.AuxCarrierDist instead of ER.Stroke.
    ''' </summary>
    Private Sub Distance_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Distance.TextChanged
        Try
            'To avoid multiple barcodes event when user selects a text and types a key. It also takes care of when the user selects text
            'and deletes.

            If boolKeyPressed = True Then
                ER.AuxCarrierDist = Val(Distance.Text)
                boolKeyPressed = False
            End If

            Distance.Text = Format(Val(ER.AuxCarrierDist), "0.000")

            If boolBackSpace = True Then
                'The if is to prevent a system error when the cursor is when reset to 0 all the time.
                If intCursorPositon = 0 Then
                    Distance.SelectionStart = intCursorPositon
                Else
                    Distance.SelectionStart = intCursorPositon - 1
                End If
            ElseIf boolDot = True Then
                Distance.SelectionStart = intDotPosition + 1
            ElseIf boolDelete = True Then
                Distance.SelectionStart = intCursorPositon
            Else
                Distance.SelectionStart = intCursorPositon + 1
            End If


        Catch excep As Exception
            report_error("ElRdlori.Distance_TextChanged", "Exception", "Exception: " & excep.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Rewrites a positive stroke with three decimals and clears the red mark. A zero or
    ''' non-numeric value is left as is, so the callers that test for zero can turn it red either
    ''' before or after this call.
    ''' </summary>
    Private Sub TextBox_IsValid()
        Try
            If Val(StrokeLength.Text) > 0 Then
                StrokeLength.Text = Format(Val(StrokeLength.Text), "0.000")
                StrokeLength.BackColor = System.Drawing.Color.White
            End If
        Catch excep As Exception
            report_error("ElRdlori.TextBox_IsValid", "Exception", "Exception: " & excep.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Each series handler runs CheckedAtleastOne before storing its state, so unchecking the last
    ''' checked series re-checks it; that re-check raises this handler again, which then stores the
    ''' checked state.
    ''' </summary>
    Private Sub BC_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BC.CheckedChanged
        Try
            TextBox_IsValid()
            If Val(StrokeLength.Text) = 0 Then StrokeLength.BackColor = System.Drawing.Color.Red

            CheckedAtleastOne(BC)
            ER.Series(0) = BC.CheckState
        Catch excep As Exception
            report_error("ElRdlori.BC_CheckedChanged", "Exception", "Exception: " & excep.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' B3 and Standard differ from the other series and carrier handlers only in not turning a zero
    ''' stroke red.
    ''' </summary>
    Private Sub B3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B3.CheckedChanged
        Try
            TextBox_IsValid()
            CheckedAtleastOne(B3)
            ER.Series(1) = B3.CheckState
        Catch excep As Exception
            report_error("ElRdlori.B3_CheckedChanged", "Exception", "Exception: " & excep.ToString)
        End Try
    End Sub

    Private Sub B3D_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B3D.CheckedChanged
        Try
            TextBox_IsValid()
            If Val(StrokeLength.Text) = 0 Then StrokeLength.BackColor = System.Drawing.Color.Red

            CheckedAtleastOne(B3D)
            ER.Series(2) = B3D.CheckState
        Catch excep As Exception
            report_error("ElRdlori.B3D_CheckedChanged", "Exception", "Exception: " & excep.ToString)
        End Try
    End Sub

    Private Sub LinearSlides_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinearSlides.CheckedChanged
        Try
            TextBox_IsValid()
            If Val(StrokeLength.Text) = 0 Then StrokeLength.BackColor = System.Drawing.Color.Red

            CheckedAtleastOne(LinearSlides)
            ER.Series(3) = LinearSlides.CheckState
        Catch excep As Exception
            report_error("ElRdlori.LinearSlides_CheckedChanged", "Exception", "Exception: " & excep.ToString)
        End Try
    End Sub
    Private Sub TK_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TK.CheckedChanged
        Try
            TextBox_IsValid()
            If Val(StrokeLength.Text) = 0 Then StrokeLength.BackColor = System.Drawing.Color.Red

            CheckedAtleastOne(TK)
            ER.Series(4) = TK.CheckState
        Catch excep As Exception
            report_error("ElRdlori.TK_CheckedChanged", "Exception", "Exception: " & excep.ToString)
        End Try
    End Sub

    Private Sub MXEP_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MXEP.CheckedChanged
        Try
            TextBox_IsValid()
            If Val(StrokeLength.Text) = 0 Then StrokeLength.BackColor = System.Drawing.Color.Red

            CheckedAtleastOne(MXEP)
            ER.Series(5) = MXEP.CheckState
        Catch excep As Exception
            report_error("ElRdlori.MXEP_CheckedChanged", "Exception", "Exception: " & excep.ToString)
        End Try
    End Sub

    Private Sub MXES_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MXES.CheckedChanged
        Try
            TextBox_IsValid()
            If Val(StrokeLength.Text) = 0 Then StrokeLength.BackColor = System.Drawing.Color.Red

            CheckedAtleastOne(MXES)
            ER.Series(6) = MXES.CheckState
        Catch excep As Exception
            report_error("ElRdlori.MXES_CheckedChanged", "Exception", "Exception: " & excep.ToString)
        End Try
    End Sub

    Private Sub MXBU_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MXBU.CheckedChanged
        Try
            TextBox_IsValid()
            If Val(StrokeLength.Text) = 0 Then StrokeLength.BackColor = System.Drawing.Color.Red

            CheckedAtleastOne(MXBU)
            ER.Series(7) = MXBU.CheckState
        Catch excep As Exception
            report_error("ElRdlori.MXBU_CheckedChanged", "Exception", "Exception: " & excep.ToString)
        End Try
    End Sub

    Private Sub Standard_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Standard.CheckedChanged
        Try
            TextBox_IsValid()
            CheckedAtleastOneCarrier(Standard)
            ER.CarrierSizing(0) = Standard.CheckState
        Catch excep As Exception
            report_error("ElRdlori.Standard_CheckedChanged", "Exception", "Exception: " & excep.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Filters keys so the text keeps a fixed "digits.ddd" shape: digits are allowed except at the
    ''' very end, backspace is allowed except just right of the dot, a dot only jumps the caret past
    ''' the existing dot, and dashes and every other character are dropped. KeyDown has already
    ''' reset boolDelete for this key.
    ''' </summary>
    Private Sub StrokeLength_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles StrokeLength.KeyPress
        Dim isNumber As Boolean
        Dim isDash As Boolean
        Dim isBackSpace As Boolean
        Dim isDot As Boolean
        Try
            isNumber = IsNumeric(e.KeyChar)
            isBackSpace = Asc(e.KeyChar) = System.Windows.Forms.Keys.Back
            isDash = (e.KeyChar.ToString = "-")
            isDot = (e.KeyChar.ToString = ".")
            intCursorPositon = 0
            intDotPosition = 0
            boolDot = False
            boolBackSpace = False
            boolKeyPressed = True

            intDotPosition = StrokeLength.Text.IndexOf(".")
            intCursorPositon = StrokeLength.SelectionStart

            'If the Key is a number, and cursor position is not at the end we allow it
            'Except if the textbox presents to us a special case where the first number is a 0 an the user enters a valid number
            'We want to remove the 0 and let the user fill the beginning with the new number.
            If isNumber = True Then
                ' A digit at the end would only add a fourth decimal, so it is dropped; digits
                ' typed inside the number overwrite by inserting and letting the reformat in
                ' TextChanged trim the extra decimal.
                If intCursorPositon = StrokeLength.Text.Length Then
                    e.Handled = True
                ElseIf intCursorPositon = 0 And Val(StrokeLength.Text) = 0 Then
                    StrokeLength.SelectionStart = 1
                End If
                'We allow backspace
            ElseIf isBackSpace = True Then
                'We allow backspace but prevent it if they are at the right of the decimal point
                If intCursorPositon = intDotPosition + 1 Then
                    e.Handled = True
                    StrokeLength.SelectionStart = intCursorPositon - 1
                End If
                boolBackSpace = True
            ElseIf isDot Then
                'The decimal point is not inserted; the cursor moves to the right of the existing decimal point
                If (StrokeLength.Text.IndexOf(".") >= 0) Then
                    e.Handled = True
                    StrokeLength.SelectionStart = intDotPosition + 1
                End If
                boolDot = True
            ElseIf isDash Then
                'Sorry no dashes
                e.Handled = True
            Else
                'Sorry no other junk
                e.Handled = True
            End If

        Catch excep As Exception

            report_error("ElRdlori.StrokeLength_KeyPress", "Exception", "Exception: " & excep.ToString)

        End Try
    End Sub
    ''' <summary>
    ''' Same key filter as StrokeLength_KeyPress, applied to the auxiliary-carrier distance box.
    ''' </summary>
    Private Sub Distance_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Distance.KeyPress
        Dim isNumber As Boolean
        Dim isDash As Boolean
        Dim isBackSpace As Boolean
        Dim isDot As Boolean
        Try
            isNumber = IsNumeric(e.KeyChar)
            isBackSpace = Asc(e.KeyChar) = System.Windows.Forms.Keys.Back
            isDash = (e.KeyChar.ToString = "-")
            isDot = (e.KeyChar.ToString = ".")
            intCursorPositon = 0
            intDotPosition = 0
            boolDot = False
            boolBackSpace = False
            boolKeyPressed = True

            intDotPosition = Distance.Text.IndexOf(".")
            intCursorPositon = Distance.SelectionStart

            'If the Key is a number, and cursor position is not at the end we allow it
            'Except if the textbox presents to us a special case where the first number is a 0 an the user enters a valid number
            'We want to remove the 0 and let the user fill the beginning with the new number.
            If isNumber = True Then
                If intCursorPositon = Distance.Text.Length Then
                    e.Handled = True
                ElseIf intCursorPositon = 0 And Val(Distance.Text) = 0 Then
                    Distance.SelectionStart = 1
                End If
                'We allow backspace
            ElseIf isBackSpace = True Then
                'We allow backspace but prevent it if they are at the right of the decimal point
                If intCursorPositon = intDotPosition + 1 Then
                    e.Handled = True
                    Distance.SelectionStart = intCursorPositon - 1
                End If
                boolBackSpace = True
            ElseIf isDot Then
                'The decimal point is not inserted; the cursor moves to the right of the existing decimal point
                If (Distance.Text.IndexOf(".") >= 0) Then
                    e.Handled = True
                    Distance.SelectionStart = intDotPosition + 1
                End If
                boolDot = True
            ElseIf isDash Then
                'Sorry no dashes
                e.Handled = True
            Else
                'Sorry no other junk
                e.Handled = True
            End If

        Catch excep As Exception

            report_error("ElRdlori.Distance_KeyPress", "Exception", "Exception: " & excep.ToString)

        End Try
    End Sub
    ''' <summary>
    ''' Ensures at least one series stays checked: if none of the eight is checked, the box passed
    ''' in is checked again. The ElseIf chain stops at the first checked box, so count ends as 0 or
    ''' 1, which is enough for the zero test.
    ''' </summary>
    Private Sub CheckedAtleastOne(ByVal objCheckBox As CheckBox)

        Try

            Dim count As Integer = 0

            If BC.Checked = True Then
                count = count + 1
            ElseIf B3.Checked = True Then
                count = count + 1
            ElseIf B3D.Checked = True Then
                count = count + 1
            ElseIf LinearSlides.Checked = True Then
                count = count + 1
            ElseIf TK.Checked = True Then
                count = count + 1
            ElseIf MXEP.Checked = True Then
                count = count + 1
            ElseIf MXES.Checked = True Then
                count = count + 1
            ElseIf MXBU.Checked = True Then
                count = count + 1
            End If

            If count = 0 Then objCheckBox.Checked = True

        Catch excep As Exception

            report_error("ElRdlori.CheckedAtleastOne", "Exception", "Exception: " & excep.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' Same rule for the two carrier boxes: if neither is checked, the one just changed is checked
    ''' again.
    ''' </summary>
    Private Sub CheckedAtleastOneCarrier(ByVal objCheckBox As CheckBox)

        Try

            Dim count As Integer = 0

            If Standard.Checked = True Then
                count = count + 1
            ElseIf AuxCarrier.Checked = True Then
                count = count + 1
            End If
            If count = 0 Then objCheckBox.Checked = True


        Catch excep As Exception

            report_error("ElRdlori.CheckedAtleastOneCarrier", "Exception", "Exception: " & excep.ToString)

        End Try
    End Sub


    ''' <summary>
    ''' KeyDown fires before KeyPress for every key, so it resets the shared edit flags first.
    ''' Delete raises no KeyPress, so it is handled here: Delete with the caret just left of the dot
    ''' is blocked and the caret steps past the dot; any other Delete removes a character and
    ''' TextChanged keeps the caret index.
    ''' </summary>
    Private Sub StrokeLength_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles StrokeLength.KeyDown

        Try

            intCursorPositon = 0
            intDotPosition = 0
            boolDelete = False
            boolBackSpace = False
            boolDot = False
            intDotPosition = StrokeLength.Text.IndexOf(".")
            intCursorPositon = StrokeLength.SelectionStart

            'If we are at the decimal point and the user presses the delete key then we want to prevent it
            'But move the cursor to the right of the decimal point
            If e.KeyCode = Keys.Delete Then
                If intCursorPositon = intDotPosition Then
                    e.Handled = True
                    StrokeLength.SelectionStart = intCursorPositon + 1
                End If
                boolDelete = True
                boolKeyPressed = True
            End If
        Catch excep As Exception
            report_error("ElRdlori.StrokeLength_KeyDown", "Exception", "Exception: " & excep.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same Delete handling as StrokeLength_KeyDown, for the distance box.
    ''' </summary>
    Private Sub Distance_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Distance.KeyDown

        Try

            intCursorPositon = 0
            intDotPosition = 0
            boolDelete = False
            boolBackSpace = False
            boolDot = False
            intDotPosition = Distance.Text.IndexOf(".")
            intCursorPositon = Distance.SelectionStart

            'If we are at the decimal point and the user presses the delete key then we want to prevent it
            'But move the cursor to the right of the decimal point
            If e.KeyCode = Keys.Delete Then
                If intCursorPositon = intDotPosition Then
                    e.Handled = True
                    Distance.SelectionStart = intCursorPositon + 1
                End If
                boolDelete = True
                boolKeyPressed = True
            End If
        Catch excep As Exception
            report_error("ElRdlori.Distance_KeyDown", "Exception", "Exception: " & excep.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Opens ElectricHelp.chm from the application folder at its keyword index, using the form
    ''' caption as the keyword, and marks the request handled.
    ''' </summary>
    Private Sub ElRodless_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested

        Try

            HelpProviderFenlenex = New System.Windows.Forms.HelpProvider
            HelpProviderFenlenex.HelpNamespace = AppPath & "\ElectricHelp.chm"
            Help.ShowHelp(Me, HelpProviderFenlenex.HelpNamespace, HelpNavigator.KeywordIndex, Me.Text)
            hlpevent.Handled = True

        Catch excep As Exception

            report_error("ElRdlori.ElRodless_HelpRequested", "Exception", "Exception: " & excep.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' A click on a red (zero) box clears the mark and selects all the text for retyping. Otherwise
    ''' only the first click after entering selects all, and only if nothing is selected yet, so
    ''' later clicks can place the caret.
    ''' </summary>
    Private Sub StrokeLength_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles StrokeLength.MouseClick
        Try
            If StrokeLength.BackColor = System.Drawing.Color.Red Then
                StrokeLength.BackColor = System.Drawing.Color.White
                StrokeLength.Focus()
                StrokeLength.SelectAll()
                boolFocused = True
            Else
                If boolFocused = False Then
                    'Prevents the repeated selections.
                    If StrokeLength.SelectionLength = 0 Then
                        StrokeLength.Focus()
                        StrokeLength.SelectAll()
                    End If
                    boolFocused = True
                Else
                    boolFocused = True
                End If
            End If
        Catch excep As Exception
            report_error("ElRdlori.StrokeLength_MouseClick", "Exception", "Exception: " & excep.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Leaving the box lets the next click select all again.
    ''' </summary>
    Private Sub StrokeLength_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles StrokeLength.Leave
        Try
            boolFocused = False
        Catch excep As Exception
            report_error("ElRdlori.StrokeLength_Leave", "Exception", "Exception: " & excep.ToString)
        End Try
    End Sub

    Private Sub Distance_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Distance.Leave
        Try
            boolFocused = False
        Catch excep As Exception
            report_error("ElRdlori.Distance_Leave", "Exception", "Exception: " & excep.ToString)
        End Try
    End Sub

    Private Sub Distance_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Distance.MouseClick
        Try
            If Distance.BackColor = System.Drawing.Color.Red Then
                Distance.BackColor = System.Drawing.Color.White
                Distance.Focus()
                Distance.SelectAll()
                boolFocused = True
            Else
                If boolFocused = False Then
                    'Prevents the repeated selections.
                    If Distance.SelectionLength = 0 Then
                        Distance.Focus()
                        Distance.SelectAll()
                    End If
                    boolFocused = True
                Else
                    boolFocused = True
                End If
            End If
        Catch excep As Exception
            report_error("ElRdlori.Distance_MouseClick", "Exception", "Exception: " & excep.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Brings boolFocused in line with actual focus when the pointer enters, so the click logic
    ''' acts as on first entry whenever the box lacks focus.
    ''' </summary>
    Private Sub StrokeLength_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles StrokeLength.MouseEnter
        Try
            If StrokeLength.Focused = True Then
                boolFocused = True
            Else
                boolFocused = False
            End If
        Catch excep As Exception
            report_error("ElRdlori.StrokeLength_MouseEnter", "Exception", "Exception: " & excep.ToString)
        End Try
    End Sub

    Private Sub Distance_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Distance.MouseEnter
        Try
            If Distance.Focused = True Then
                boolFocused = True
            Else
                boolFocused = False
            End If
        Catch excep As Exception
            report_error("ElRdlori.Distance_MouseEnter", "Exception", "Exception: " & excep.ToString)
        End Try
    End Sub

End Class
