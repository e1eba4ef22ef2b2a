' Rod actuator setup screen (screen 10): it loads the shared ER record into the five series check
' boxes, the stroke and plate-tilt text boxes and the mounting radio buttons, and writes each edit
' back to ER as the user makes it. The two numeric boxes follow a fixed event order: KeyDown, then
' KeyPress, record the caret, the dot position and the key kind in form fields. TextChanged then
' stores the value into ER, rewrites the text with three decimals and restores the caret from
' those fields. The Loading flag keeps the orientation click handlers from writing ER while Load
' fills the controls. btnNext_Click checks ER before moving on to AllAdvPrf, and btnPrevious_Click
' goes back to ElSelect.
Option Strict Off
Option Explicit On
''' <summary>
''' The caret and key fields declared below are shared by the StrokeLength and PlateTilt handlers.
''' Each KeyDown and KeyPress resets and refills them, so they describe only the most recent key.
''' </summary>
Friend Class ElRod
    Inherits System.Windows.Forms.Form
    'Keep track of cursor
    Dim intCursorPositon, intDotPosition As Integer
    'Keep track of cursor
    Dim boolBackSpace, boolDot, boolDelete, boolKeyPressed, boolFocused As Boolean
    ''' <summary>
    ''' Each control is filled from ER while Loading is True. The orientation click handlers test
    ''' that flag, so they do not overwrite ER.Orientation or ER.Incline or open the dialog while
    ''' the form is being filled.
    ''' </summary>
    Private Sub ElRod_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Try

            Loading = True

            ' The series index map is RSA 0, GSA 1, IMA 2, ICR 3 and ERD 4, and the change
            ' handlers use the same map. A stored 0 becomes Unchecked and a 1 becomes Checked. If
            ' this changes GSA's state, GSA_CheckStateChanged runs and shows the plate options.
            GSA.CheckState = ER.Series(1)
            RSA.CheckState = ER.Series(0)
            ICR.CheckState = ER.Series(3)
            IMA.CheckState = ER.Series(2)
            ERD.CheckState = ER.Series(4)

            ' boolKeyPressed is still False here, so the PlateTilt_TextChanged raised by this
            ' assignment only reformats the text from ER.Tilt and does not store anything.
            PlateTilt.Text = Format(Val(ER.Tilt), "0.000")

            CenterForm(Me)

            'Set the tool tips for plate mounting orienation
            ToolTip1.SetToolTip(HorizontalUp, "Horizontal")
            ToolTip1.SetToolTip(Other, "Other Mounting Orientation")
            ToolTip1.SetToolTip(Vertical, "Vertical")
            ToolTip1.SetToolTip(_TiltOrientation_0, "Plates Orientation Affects Deflection")
            ToolTip1.SetToolTip(_TiltOrientation_1, "Plates Orientation Affects Deflection")
            ToolTip1.SetToolTip(_TiltOrientation_2, "Plates Orientation Affects Deflection")

            ' FurthestScreen only ever grows. Coming back to this screen after a later one leaves
            ' the higher value in place.
            ER.CurrentScreen = 10
            If ER.FurthestScreen < 10 Then ER.FurthestScreen = 10

            FromWhat = 1

            LengthUnit(0).Text = User.Length

            'Show Data
            StrokeLength.Text = Format(Val(ER.Stroke), "0.000")

            ' Any other stored code, for example 2 or 3, clears all three buttons and resets
            ' ER.Orientation to 0. btnNext_Click treats 0 as no orientation chosen.
            Select Case ER.Orientation
                Case 1       'Horizontal Up
                    HorizontalUp.Value = True
                Case 4       'Other
                    Other.Value = True
                Case 5       'Vertical
                    Vertical.Value = True
                Case Else
                    HorizontalUp.Value = False
                    Other.Value = False
                    Vertical.Value = False
                    ER.Orientation = 0
            End Select

            Loading = False

            ' btnPrevious_Click and btnNext_Click have no Handles clause, so they run only when
            ' other code calls them.
            ElMDIForm.btnPrevious.Visible = True

            ElMDIForm.UpdateMenus()

        Catch ex As Exception

            report_error("ElRod.ElRod_Load", "Exception", "Exception: " & ex.ToString)

        End Try
    End Sub
    ''' <summary>
    ''' Stores GSA's state and shows PlateOptions while GSA is checked. It also selects the tilt
    ''' button that matches ER.Tilt: 0 selects the first, 90 the third, and any other value, for
    ''' example 30, the middle one.
    ''' </summary>
    Private Sub GSA_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles GSA.CheckStateChanged
        Try

            ' Val returns 0 for empty or non-numeric text, so an empty stroke box is also flagged
            ' red.
            If Val(StrokeLength.Text) = 0 Then
                StrokeLength.BackColor = System.Drawing.Color.Red
            End If

            TextBox_IsValid()

            ' This must run before the state is stored. If GSA was the last box checked, it is
            ' checked again, and the line below then stores the corrected state.
            CheckedAtleastOneSizing(GSA)

            ER.Series(1) = (GSA.CheckState)
            ' Option Strict Off turns the state into a Boolean, so any state other than Unchecked,
            ' Indeterminate included, shows the plate options.
            If GSA.CheckState Then
                PlateOptions.Visible = True

                If ER.Tilt = 0 Then
                    _TiltOrientation_0.Focus()
                    _TiltOrientation_0.Value = True
                ElseIf ER.Tilt = 90 Then
                    _TiltOrientation_2.Focus()
                    _TiltOrientation_2.Value = True
                Else
                    _TiltOrientation_1.Focus()
                    _TiltOrientation_1.Value = True
                End If

            Else
                PlateOptions.Visible = False
            End If

        Catch ex As Exception

            report_error("ElRod.GSA_CheckStateChanged", "Exception", "Exception: " & ex.ToString)

        End Try
    End Sub
    ''' <summary>
    ''' The clicked button's result decides the stored values: selected stores orientation 1 with
    ''' incline 0, and anything else stores orientation 0.
    ''' </summary>
    Private Sub HorizontalUp_ClickEvent(ByVal eventSender As System.Object, ByVal eventArgs As AxThreed.ISSRICtrlEvents_ClickEvent) Handles HorizontalUp.ClickEvent
        Try

            If Val(StrokeLength.Text) = 0 Then
                StrokeLength.BackColor = System.Drawing.Color.Red
            End If

            TextBox_IsValid()

            If Loading = False Then
                ER.Orientation = 0
                If HorizontalUp.Value = True Then
                    ER.Incline = 0
                    ER.Orientation = 1
                End If
            End If

        Catch ex As Exception

            report_error("ElRod.HorizontalUp_ClickEvent", "Exception", "Exception: " & ex.ToString)

        End Try
    End Sub
    ''' <summary>
    ''' Stores orientation 4 and then opens AllWhichisup modally, so this handler waits until that
    ''' dialog closes. ER.Incline is left unchanged.
    ''' </summary>
    Private Sub Other_ClickEvent(ByVal eventSender As System.Object, ByVal eventArgs As AxThreed.ISSRICtrlEvents_ClickEvent) Handles Other.ClickEvent
        Try

            If Val(StrokeLength.Text) = 0 Then
                StrokeLength.BackColor = System.Drawing.Color.Red
            End If

            TextBox_IsValid()

            If Loading = False Then
                ER.Orientation = 0
                If Other.Value = True Then
                    ER.Orientation = 4
                    AllWhichisup.ShowDialog()
                End If
            End If

        Catch ex As Exception

            report_error("ElRod.Other_ClickEvent", "Exception", "Exception: " & ex.ToString)

        End Try
    End Sub
    ''' <summary>
    ''' The order matters. Trace: RSA is the only checked box and the user unchecks it.
    ''' CheckedAtleastOneSizing finds none checked and checks RSA again, which runs this handler
    ''' again and stores 1. The outer call then also stores 1, because RSA is now Checked.
    ''' </summary>
    Private Sub RSA_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RSA.CheckStateChanged
        Try

            TextBox_IsValid()

            CheckedAtleastOneSizing(RSA)

            ER.Series(0) = (RSA.CheckState)

        Catch ex As Exception

            report_error("ElRod.RSA_CheckStateChanged", "Exception", "Exception: " & ex.ToString)

        End Try
    End Sub

    ''' <summary>
    ''' Same order as the RSA handler, but it writes ER.Series(2). A nested call caused by
    ''' re-checking stores the same final state.
    ''' </summary>
    Private Sub IMA_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles IMA.CheckStateChanged
        Try

            TextBox_IsValid()

            CheckedAtleastOneSizing(IMA)

            ER.Series(2) = (IMA.CheckState)

        Catch ex As Exception

            report_error("ElRod.IMA_CheckStateChanged", "Exception", "Exception: " & ex.ToString)

        End Try
    End Sub

    ''' <summary>
    ''' Same pattern for ICR, written to ER.Series(3).
    ''' </summary>
    Private Sub ICR_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ICR.CheckStateChanged
        Try

            TextBox_IsValid()

            CheckedAtleastOneSizing(ICR)

            ER.Series(3) = (ICR.CheckState)

        Catch ex As Exception

            report_error("ElRod.ICR_CheckStateChanged", "Exception", "Exception: " & ex.ToString)

        End Try
    End Sub

    ''' <summary>
    ''' Same pattern for ERD, written to ER.Series(4).
    ''' </summary>
    Private Sub ERD_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ERD.CheckStateChanged
        Try

            TextBox_IsValid()

            CheckedAtleastOneSizing(ERD)

            ER.Series(4) = (ERD.CheckState)

        Catch ex As Exception

            report_error("ElRod.ERD_CheckStateChanged", "Exception", "Exception: " & ex.ToString)

        End Try
    End Sub

    ''' <summary>
    ''' Stores orientation 5 with incline 90, then waits on the AllWhichisup dialog. Unlike
    ''' HorizontalUp and Other, this handler does not flag a zero stroke in red.
    ''' </summary>
    Private Sub Vertical_ClickEvent(ByVal eventSender As System.Object, ByVal eventArgs As AxThreed.ISSRICtrlEvents_ClickEvent) Handles Vertical.ClickEvent
        Try

            TextBox_IsValid()

            If Loading = False Then
                ER.Orientation = 0
                If Vertical.Value = True Then
                    ER.Incline = 90

                    ER.Orientation = 5
                    AllWhichisup.ShowDialog()
                End If
            End If

        Catch ex As Exception

            report_error("ElRod.Vertical_ClickEvent", "Exception", "Exception: " & ex.ToString)

        End Try
    End Sub
    Public Sub btnPrevious_Click()
        Try
            ' When StartingNew is False, the user confirms leaving with a yes/no box made of
            ' messages 30 and 31 separated by a blank line. Answering No keeps this form open and
            ' changes nothing.
            If StartingNew = False Then
                Dim intAnswer As Short
                intAnswer = MsgBox(FailedMessages(30) & Chr(13) & Chr(13) & FailedMessages(31), MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo, Nothing)
                If intAnswer = MsgBoxResult.No Then Exit Sub
            End If

            Me.Close()
            ElSelect.Show()

        Catch ex As Exception

            report_error("ElRod.btnPrevious_Click", "Exception", "Exception: " & ex.ToString)

        End Try
    End Sub
    ''' <summary>
    ''' Moves on only if three checks pass, and shows a message and stays put on the first one that
    ''' fails. At least one ER.Series entry must equal exactly 1. ER.Orientation must be nonzero,
    ''' and so must ER.Stroke. Example: series {0,1,0,0,0} with orientation 4 and stroke 0 passes
    ''' the first check but shows message 33.
    ''' </summary>
    Public Sub btnNext_Click()
        Try
            Dim intIndex As Short
            Dim NoneLeft As Boolean = True

            ' The loop covers all five series slots, indexes 0 to 4. A value of 2, as an
            ' Indeterminate box would store, does not count as selected.
            For intIndex = 0 To 4
                If ER.Series(intIndex) = 1 Then
                    NoneLeft = False
                End If
            Next

            If NoneLeft = True Then
                MsgBox(FailedMessages(32))
                Exit Sub
            End If


            If ER.Orientation = 0 Or ER.Stroke = 0 Then
                MsgBox(FailedMessages(33))
                Exit Sub
            End If

            Me.Close()
            ' ER.AdvanceSizing is set before AllAdvPrf is shown, so that form can read it while
            ' loading.
            ER.AdvanceSizing = True
            AllAdvPrf.Show()

        Catch ex As Exception

            report_error("ElRod.btnNext_Click", "Exception", "Exception: " & ex.ToString)

        End Try
    End Sub
    ''' <summary>
    ''' Lets other code close this form through the same error reporting used everywhere else in the
    ''' class.
    ''' </summary>
    Public Sub RemoteUnload()
        Try
            Me.Close()
        Catch ex As Exception

            report_error("ElRod.RemoteUnload", "Exception", "Exception: " & ex.ToString)

        End Try
    End Sub

#Region "Stroke Length"
    ''' <summary>
    ''' Typing is the only way this box's text reaches ER.Stroke, because boolKeyPressed is set only
    ''' by StrokeLength_KeyPress and by Delete in StrokeLength_KeyDown, and paste shortcuts are
    ''' disabled. The flag is cleared before the text is rewritten, so the TextChanged raised by
    ''' that rewrite only reformats from ER.Stroke.
    ''' Example: text "12.500" with the caret at 2, typing "3" gives "123.500", ER.Stroke becomes
    ''' 123.5, and the caret goes back to 3.
    ''' </summary>
    Private Sub StrokeLength_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StrokeLength.TextChanged

        ' The caret is restored from the state KeyDown and KeyPress recorded before the text
        ' changed. Backspace puts it one left of where it was, but never below 0. A new dot puts
        ' it just after the recorded dot position. Delete leaves it in place, and anything else,
        ' such as a digit, moves it one right. Example: in "123.500" with the caret at 3,
        ' Backspace gives "12.500", stores 12.5 and puts the caret at 2.
        Try

            If boolKeyPressed = True Then
                ER.Stroke = Val(StrokeLength.Text)
                boolKeyPressed = False
            End If

            ' Inserting a digit into the decimals drops the last one. Example: "1.250" with the
            ' caret at 2 and "3" typed becomes "1.3250". Val gives 1.325, which is stored and
            ' shown as "1.325".
            StrokeLength.Text = Format(Val(ER.Stroke), "0.000")

            If boolBackSpace = True Then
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
        Catch ex As Exception

            report_error("ElRod.StrokeLength_TextChanged", "Exception", "Exception: " & ex.ToString)

        End Try

    End Sub
#End Region
#Region "Plate Tilt"
    ''' <summary>
    ''' Mirrors StrokeLength_TextChanged for PlateTilt: it stores a typed value into ER.Tilt,
    ''' reformats to three decimals and restores the caret from the same shared fields.
    ''' </summary>
    Private Sub PlateTilt_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlateTilt.TextChanged
        Try

            If boolKeyPressed = True Then
                ER.Tilt = Val(PlateTilt.Text)
                boolKeyPressed = False
            End If

            PlateTilt.Text = Format(Val(ER.Tilt), "0.000")

            If boolBackSpace = True Then
                If intCursorPositon = 0 Then
                    PlateTilt.SelectionStart = intCursorPositon
                Else
                    PlateTilt.SelectionStart = intCursorPositon - 1
                End If
            ElseIf boolDot = True Then
                PlateTilt.SelectionStart = intDotPosition + 1
            ElseIf boolDelete = True Then
                PlateTilt.SelectionStart = intCursorPositon
            Else
                PlateTilt.SelectionStart = intCursorPositon + 1
            End If

        Catch ex As Exception

            report_error("ElRod.PlateTilt_TextChanged", "Exception", "Exception: " & ex.ToString)

        End Try
    End Sub
#End Region
    ''' <summary>
    ''' Only a positive stroke is reformatted and turned back to white. Zero, negative or empty text
    ''' keeps its current color, so the red flag set by the callers stays until a positive value is
    ''' entered.
    ''' </summary>
    Private Sub TextBox_IsValid()
        Try

            If Val(StrokeLength.Text) > 0 Then
                StrokeLength.Text = Format(Val(StrokeLength.Text), "0.000")
                StrokeLength.BackColor = System.Drawing.Color.White
            End If

        Catch ex As Exception

            report_error("ElRod.TextBox_IsValid", "Exception", "Exception: " & ex.ToString)

        End Try
    End Sub
    ''' <summary>
    ''' This runs after StrokeLength_KeyDown and before any TextChanged. It decides whether the
    ''' typed character reaches the box, and records what TextChanged needs to place the caret.
    ''' </summary>
    Private Sub StrokeLength_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles StrokeLength.KeyPress
        Try

            'Don't allow dots more than one and allow only numbers
            Dim isNumber, isBack, isDot, isNeg As Boolean
            isNumber = IsNumeric(e.KeyChar)
            ' Backspace arrives as character code 8. With Option Strict Off, the string "08" is
            ' converted to the number 8 for this comparison.
            isBack = Asc(e.KeyChar) = "08"
            isNeg = e.KeyChar.ToString = "-"
            isDot = e.KeyChar.ToString = "."

            intCursorPositon = 0
            intDotPosition = 0
            boolDot = False
            boolBackSpace = False
            ' The flag is set for every key, refused ones included. A refused key changes no text,
            ' so the flag stays set until the next TextChanged, which then stores whatever the
            ' text holds.
            boolKeyPressed = True


            intDotPosition = StrokeLength.Text.IndexOf(".")
            intCursorPositon = StrokeLength.SelectionStart
            ' A digit typed with the caret at the end is refused, for example at 6 in "12.500", so
            ' the text cannot grow past three decimals at the end. At 0 with a zero value the
            ' caret jumps past the leading 0: "0.000" plus "5" becomes "05.000", which displays as
            ' "5.000".
            If isNumber Then

                If intCursorPositon = StrokeLength.Text.Length Then
                    e.Handled = True
                ElseIf intCursorPositon = 0 And Val(StrokeLength.Text) = 0 Then

                    StrokeLength.SelectionStart = 1

                End If

            ElseIf isBack = True Then

                ' Backspace directly after the dot is refused and only moves the caret before the
                ' dot, so the dot cannot be erased this way. Example: "12.500" with the caret at 3
                ' ends with the caret at 2.
                If intCursorPositon = intDotPosition + 1 Then
                    e.Handled = True
                    StrokeLength.SelectionStart = intCursorPositon - 1
                End If

                boolBackSpace = True

            ElseIf isDot = True Then

                ' A dot typed when the text already holds one is refused, wherever the caret is,
                ' and jumps the caret into the decimals instead. With no dot in the text, the dot
                ' is inserted.
                If StrokeLength.Text.IndexOf(".") >= 0 Then
                    e.Handled = True
                    StrokeLength.SelectionStart = intDotPosition + 1
                End If


                ' TextChanged uses this flag only when a dot was actually inserted, placing the
                ' caret one past the dot position recorded above.
                boolDot = True

            ElseIf isNeg = True Then
                e.Handled = True
            Else

                e.Handled = True

            End If

        Catch ex As Exception

            report_error("ElRod.StrokeLength_KeyPress", "Exception", "Exception: " & ex.ToString)

        End Try

    End Sub
    ''' <summary>
    ''' Applies the same filtering rules as StrokeLength_KeyPress to PlateTilt, with the same caret
    ''' jumps around the dot and the leading zero. It shares the same form fields, so
    ''' PlateTilt_TextChanged stores the result into ER.Tilt.
    ''' </summary>
    Private Sub PlateTilt_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PlateTilt.KeyPress
        Try

            'Don't allow dots more than one and allow only numbers
            Dim isNumber, isBack, isDot, isNeg As Boolean
            isNumber = IsNumeric(e.KeyChar)
            isBack = Asc(e.KeyChar) = "08"
            isNeg = e.KeyChar.ToString = "-"
            isDot = e.KeyChar.ToString = "."

            intCursorPositon = 0
            intDotPosition = 0
            boolDot = False
            boolBackSpace = False
            boolKeyPressed = True


            intDotPosition = PlateTilt.Text.IndexOf(".")
            intCursorPositon = PlateTilt.SelectionStart
            If isNumber Then

                If intCursorPositon = PlateTilt.Text.Length Then
                    e.Handled = True
                ElseIf intCursorPositon = 0 And Val(PlateTilt.Text) = 0 Then

                    PlateTilt.SelectionStart = 1

                End If

            ElseIf isBack Then

                If intCursorPositon = intDotPosition + 1 Then
                    e.Handled = True
                    PlateTilt.SelectionStart = intCursorPositon - 1
                End If

                boolBackSpace = True

            ElseIf isDot = True Then

                If PlateTilt.Text.IndexOf(".") >= 0 Then
                    e.Handled = True
                    PlateTilt.SelectionStart = intDotPosition + 1
                End If


                boolDot = True

            ElseIf isNeg = True Then
                e.Handled = True
            Else

                e.Handled = True

            End If

        Catch ex As Exception

            report_error("ElRod.PlateTilt_KeyPress", "Exception", "Exception: " & ex.ToString)

        End Try

    End Sub


    ''' <summary>
    ''' Puts back the box just changed when no series box is left checked. The ElseIf chain stops at
    ''' the first checked box, so the count is only ever 0 or 1, and only 0 triggers the re-check.
    ''' Setting Checked raises that box's own change handler again.
    ''' </summary>
    Private Sub CheckedAtleastOneSizing(ByVal objCheckBox As System.Windows.Forms.CheckBox)
        Try

            Dim NoneOn As Integer
            NoneOn = 0

            If RSA.Checked Then
                NoneOn = NoneOn + 1
            ElseIf GSA.Checked Then
                NoneOn = NoneOn + 1
            ElseIf IMA.Checked Then
                NoneOn = NoneOn + 1
            ElseIf ICR.Checked Then
                NoneOn = NoneOn + 1
            ElseIf ERD.Checked Then
                NoneOn = NoneOn + 1
            End If

            If NoneOn = 0 Then
                objCheckBox.Checked = True
            End If

        Catch ex As Exception

            report_error("ElRod.CheckedAtleastOneSizing", "Exception", "Exception: " & ex.ToString)

        End Try
    End Sub

    ''' <summary>
    ''' KeyDown runs before KeyPress, so every key starts with cleared flags. This is the only place
    ''' boolDelete is reset, because KeyPress never clears it.
    ''' </summary>
    Private Sub StrokeLength_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles StrokeLength.KeyDown
        Try

            intCursorPositon = 0
            intDotPosition = 0
            boolDelete = False
            boolBackSpace = False
            boolDot = False
            intDotPosition = StrokeLength.Text.IndexOf(".")
            intCursorPositon = StrokeLength.SelectionStart
            If e.KeyCode = Keys.Delete Then


                ' Delete with the caret just before the dot is refused and only steps the caret
                ' past it. Example: "12.500" with the caret at 2 ends at 3 with the text
                ' unchanged. Any other Delete sets the flag, so TextChanged stores the shortened
                ' value.
                If intCursorPositon = intDotPosition Then
                    e.Handled = True
                    StrokeLength.SelectionStart = intCursorPositon + 1
                Else
                    boolKeyPressed = True
                End If

                boolDelete = True

            End If

        Catch ex As Exception

            report_error("ElRod.StrokeLength_KeyDown", "Exception", "Exception: " & ex.ToString)

        End Try
    End Sub
    ''' <summary>
    ''' Records whether the box already had focus when the pointer entered, which
    ''' StrokeLength_MouseClick uses to tell a first click from later ones.
    ''' </summary>
    Private Sub StrokeLength_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StrokeLength.MouseEnter
        Try

            If StrokeLength.Focused = True Then
                boolFocused = True
            Else
                boolFocused = False
            End If

        Catch ex As Exception

            report_error("ElRod.StrokeLength_MouseEnter", "Exception", "Exception: " & ex.ToString)

        End Try
    End Sub

    ''' <summary>
    ''' A click on a red box clears the flag and selects all the text, so typing replaces it. A
    ''' first click into an unfocused box with nothing selected also selects all. Clicks on a box
    ''' that already has focus leave the caret where it lands.
    ''' </summary>
    Private Sub StrokeLength_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles StrokeLength.MouseClick
        Try

            If StrokeLength.BackColor = System.Drawing.Color.Red Then
                StrokeLength.BackColor = System.Drawing.Color.White
                StrokeLength.Focus()
                StrokeLength.SelectAll()
                boolFocused = True
            Else
                If Not boolFocused Then
                    If StrokeLength.SelectionLength = 0 Then
                        StrokeLength.Focus()
                        StrokeLength.SelectAll()
                    End If
                    boolFocused = True
                Else
                    boolFocused = True
                End If
            End If

        Catch ex As Exception

            report_error("ElRod.StrokeLength_MouseClick", "Exception", "Exception: " & ex.ToString)

        End Try
    End Sub
    ''' <summary>
    ''' Clearing the flag here means the next click after returning to the box selects all again.
    ''' </summary>
    Private Sub StrokeLength_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles StrokeLength.Leave
        Try

            boolFocused = False

        Catch ex As Exception

            report_error("ElRod.StrokeLength_Leave", "Exception", "Exception: " & ex.ToString)

        End Try
    End Sub
    ''' <summary>
    ''' Mirrors StrokeLength_KeyDown for PlateTilt. It resets the shared flags and refuses Delete
    ''' just before the dot. Otherwise it sets boolKeyPressed, so PlateTilt_TextChanged stores the
    ''' new tilt.
    ''' </summary>
    Private Sub PlateTilt_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles PlateTilt.KeyDown
        Try

            intCursorPositon = 0
            intDotPosition = 0
            boolDelete = False
            boolBackSpace = False
            boolDot = False
            intDotPosition = PlateTilt.Text.IndexOf(".")
            intCursorPositon = PlateTilt.SelectionStart
            If e.KeyCode = Keys.Delete Then


                If intCursorPositon = intDotPosition Then
                    e.Handled = True
                    PlateTilt.SelectionStart = intCursorPositon + 1
                Else
                    boolKeyPressed = True
                End If

                boolDelete = True

            End If

        Catch ex As Exception

            report_error("ElRod.PlateTilt_KeyDown", "Exception", "Exception: " & ex.ToString)

        End Try
    End Sub
    ''' <summary>
    ''' Records whether PlateTilt already had focus when the pointer entered, for
    ''' PlateTilt_MouseClick.
    ''' </summary>
    Private Sub PlateTilt_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlateTilt.MouseEnter
        Try

            If PlateTilt.Focused = True Then
                boolFocused = True
            Else
                boolFocused = False
            End If

        Catch ex As Exception

            report_error("ElRod.PlateTilt_MouseEnter", "Exception", "Exception: " & ex.ToString)

        End Try
    End Sub

    ''' <summary>
    ''' Works like the stroke box click without the red-color branch, because nothing in this class
    ''' turns PlateTilt red.
    ''' </summary>
    Private Sub PlateTilt_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PlateTilt.MouseClick
        Try

            If Not boolFocused Then
                If PlateTilt.SelectionLength = 0 Then
                    PlateTilt.Focus()
                    PlateTilt.SelectAll()
                End If
                boolFocused = True
            Else
                boolFocused = True
            End If

        Catch ex As Exception

            report_error("ElRod.PlateTilt_MouseClick", "Exception", "Exception: " & ex.ToString)

        End Try
    End Sub
    ''' <summary>
    ''' The next click after returning to PlateTilt selects all of its text again.
    ''' </summary>
    Private Sub PlateTilt_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PlateTilt.Leave
        Try

            boolFocused = False

        Catch ex As Exception

            report_error("ElRod.PlateTilt_Leave", "Exception", "Exception: " & ex.ToString)

        End Try
    End Sub
    ''' <summary>
    ''' Each help request builds a new HelpProvider pointing at ElectricHelp.chm in AppPath and
    ''' opens its keyword index at "Rod Actuators". Marking the event handled stops it from being
    ''' passed on to parent controls.
    ''' </summary>
    Private Sub ElRod_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        Try

            HelpProviderFenlenex = New System.Windows.Forms.HelpProvider
            HelpProviderFenlenex.HelpNamespace = AppPath & "\ElectricHelp.chm"
            Help.ShowHelp(Me, HelpProviderFenlenex.HelpNamespace, System.Windows.Forms.HelpNavigator.KeywordIndex, "Rod Actuators")
            hlpevent.Handled = True

        Catch ex As Exception

            report_error("ElRod.ElRod_HelpRequested", "Exception", "Exception: " & ex.ToString)

        End Try
    End Sub
    ''' <summary>
    ''' Index is fixed at 0, so only the first branch runs and every click sets ER.Tilt to 0.
    ''' ER.PlateMount becomes 0 only when the button ends up selected. GSA_CheckStateChanged maps a
    ''' tilt of 0 back to this button.
    ''' </summary>
    Private Sub _TiltOrientation_0_ClickEvent(ByVal sender As System.Object, ByVal e As AxThreed.ISSRICtrlEvents_ClickEvent) Handles _TiltOrientation_0.ClickEvent
        Try

            TextBox_IsValid()
            Dim Index As Short = 0
            If _TiltOrientation_0.Value = True Then
                ER.PlateMount = Index
            End If

            If Index = 0 Then
                ER.Tilt = 0
            ElseIf Index = 1 Then
                ER.Tilt = PlateTilt.Text
            Else
                ER.Tilt = 90
            End If

        Catch ex As Exception

            report_error("ElRod._TiltOrientation_0_ClickEvent", "Exception", "Exception: " & ex.ToString)

        End Try
    End Sub
    ''' <summary>
    ''' Index is fixed at 2, so only the last branch runs and every click sets ER.Tilt to 90. The
    ''' PlateTilt text is not refreshed here.
    ''' </summary>
    Private Sub _TiltOrientation_2_ClickEvent(ByVal sender As System.Object, ByVal e As AxThreed.ISSRICtrlEvents_ClickEvent) Handles _TiltOrientation_2.ClickEvent
        Try

            TextBox_IsValid()
            Dim Index As Short = 2
            If _TiltOrientation_2.Value = True Then
                ER.PlateMount = Index
            End If

            If Index = 0 Then
                ER.Tilt = 0
            ElseIf Index = 1 Then
                ER.Tilt = PlateTilt.Text
            Else
                ER.Tilt = 90
            End If

        Catch ex As Exception

            report_error("ElRod._TiltOrientation_2_ClickEvent", "Exception", "Exception: " & ex.ToString)

        End Try
    End Sub
    ''' <summary>
    ''' Index is fixed at 1, so only the middle branch runs. It copies the current PlateTilt text
    ''' into ER.Tilt, converted implicitly under Option Strict Off, and keeps PlateMount at 1 while
    ''' the button is selected.
    ''' </summary>
    Private Sub _TiltOrientation_1_ClickEvent(ByVal sender As System.Object, ByVal e As AxThreed.ISSRICtrlEvents_ClickEvent) Handles _TiltOrientation_1.ClickEvent
        Try

            TextBox_IsValid()
            Dim Index As Short = 1
            If _TiltOrientation_1.Value = True Then
                ER.PlateMount = Index
            End If

            If Index = 0 Then
                ER.Tilt = 0
            ElseIf Index = 1 Then
                ER.Tilt = PlateTilt.Text
            Else
                ER.Tilt = 90
            End If

        Catch ex As Exception

            report_error("ElRod._TiltOrientation_1_ClickEvent", "Exception", "Exception: " & ex.ToString)

        End Try

    End Sub
End Class
