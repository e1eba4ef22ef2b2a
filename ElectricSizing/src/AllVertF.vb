' Dialog for entering one load on a vertically mounted actuator: three force components, three
' centre-of-gravity coordinates, a description and support check boxes, all written straight into
' the shared record MD(WhichSegment).LFD(EditWhichLoad). Load picks which drawing to show from
' FromWhat and ER.GoingUp, fills the boxes from an existing load or creates a new zeroed one, and
' sets the unit labels. Each numeric box uses the same three-step keystroke path: KeyDown records
' the caret and dot position and flags Delete, KeyPress filters the character and flags backspace,
' dot or minus, and TextChanged stores Val of the text, reformats it to three decimals and puts
' the caret back using those flags. The positions and flags are form fields shared by all six
' boxes, so they only describe the box currently being typed in. Mouse handlers select a box's
' whole value on the first click, and double-clicks on the drawings focus the box that matches the
' clicked line colour.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
''' <summary>
''' Edits the selected load in place: every handler writes into MD(WhichSegment).LFD(EditWhichLoad)
''' as the user types, so whatever has been entered is already stored when the form closes.
''' </summary>
Friend Class AllVertF
	Inherits System.Windows.Forms.Form
    '===========================================================================================
    'This dialog handles any vertically mounted actuator application
    '===========================================================================================

    Private isLoading As Boolean
    ''' <summary>
    ''' Scratch index set by each support check box handler just before it writes
    ''' Supported(chkIndex); it carries no meaning between calls.
    ''' </summary>
    Private chkIndex As Short
    ''' <summary>
    ''' Caret position captured by KeyDown and KeyPress before a key changes the text; TextChanged
    ''' places the caret relative to it after reformatting.
    ''' </summary>
    Private intCursorPositon As Integer
    ''' <summary>
    ''' Index of the dot in the text when the key arrived, or -1 if the text had none.
    ''' </summary>
    Private intDotPosition As Integer
    ''' <summary>
    ''' Set by KeyPress for backspace, reset by the next KeyDown; tells TextChanged to step the
    ''' caret back one.
    ''' </summary>
    Private boolBackSpace As Boolean
    ''' <summary>
    ''' Set by KeyPress for a dot key; tells TextChanged to put the caret one past the recorded dot
    ''' index.
    ''' </summary>
    Private boolDot As Boolean
    ''' <summary>
    ''' Set by KeyDown for the Delete key, which produces no KeyPress; tells TextChanged to leave
    ''' the caret where it was.
    ''' </summary>
    Private boolDelete As Boolean
    ''' <summary>
    ''' Raised by KeyPress when a minus is accepted at position 0 and consumed by the next
    ''' TextChanged of any numeric box, which clears it first.
    ''' </summary>
    Private boolNegative As Boolean
    ''' <summary>
    ''' True while the box under the pointer already had focus; a single flag serves all seven text
    ''' boxes, and MouseClick uses it to tell a first click from a later one.
    ''' </summary>
    Private boolFocused As Boolean

    ''' <summary>
    ''' Form-level key filter: the typed character is turned into its code, a double quote is
    ''' zeroed, and any zeroed key is marked handled.
    ''' </summary>
    Private Sub AllVertF_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        Try
            Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

            If KeyAscii = 34 Then
                KeyAscii = 0 'Do not allow the '"' to be entered into the text box
            End If

            ' The possibly zeroed code is written back as a character; together with Handled this
            ' keeps the quote out, while every other key passes unchanged.
            eventArgs.KeyChar = Chr(KeyAscii)
            If KeyAscii = 0 Then
                eventArgs.Handled = True
            End If


        Catch ex As Exception
            report_error("AllVertF.AllVertF_KeyPress", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Every description edit is copied into the load record at once; isLoading is set True in Load
    ''' and not cleared in this class, so this also runs when Load fills the box.
    ''' </summary>
    Private Sub BrDescription_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BrDescription.TextChanged
        Try

            If isLoading Then MD(WhichSegment).LFD(EditWhichLoad).Description = BrDescription.Text

        Catch ex As Exception
            report_error("AllVertF.BrDescription_TextChanged", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Only closes the form; the values were already stored by the change handlers, so there is no
    ''' separate save or cancel step here.
    ''' </summary>
    Private Sub Done_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Done.Click
        Try

            Close()

        Catch ex As Exception
            report_error("AllVertF.Done_Click", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Prepares the dialog for load EditWhichLoad of segment WhichSegment. isLoading goes True
    ''' first, so the change handlers raised while the boxes are filled write the displayed values
    ''' back into the same record; since the boxes show three decimals, a stored force of 1.23456 is
    ''' written back as 1.235.
    ''' </summary>
    Private Sub AllVertF_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Try

            isLoading = True
            CenterForm(Me) 'Recenter to avoid off screen
            ED = New ElectricData
            ED = Nothing

            ' Rodless shows the rod drawing plus one of two pictures chosen by load direction, Rod
            ' shows ImageF alone; any other FromWhat leaves the designer visibility as it was.
            If FromWhat = ActuatorForceEntries.Rodless Then
                ImageF.Visible = False
                RodDrawing.Visible = True
                ' Up_Against shows GSAFV and every other direction shows gsafvmd; each picture has
                ' its own double-click map further down.
                If ER.GoingUp = User_Specified_Load_Direction.Up_Against Then
                    gsafvmd.Visible = False
                    GSAFV.Visible = True
                Else
                    gsafvmd.Visible = True
                    GSAFV.Visible = False
                End If
            ElseIf FromWhat = ActuatorForceEntries.Rod Then
                GSAFV.Visible = False
                ImageF.Visible = True
                RodDrawing.Visible = False
                gsafvmd.Visible = False
            End If

            ' Loading, a flag separate from isLoading, is held True while the controls are filled
            ' and reset at the end; the handlers in this class test isLoading, not Loading.
            Loading = True

            Dim ctr As Short
            ' Each unit label array has indices 0 to 2, one per axis, and all three show the
            ' user's current length or force unit text.
            For ctr = 0 To 2
                LengthUnit(ctr).Text = User.Length
            Next ctr

            For ctr = 0 To 2
                ForceUnit(ctr).Text = User.Force
            Next ctr

            ' The incline is set to 90 every time the dialog opens, whatever ER held before.
            ER.Incline = 90.0#


            'A new load needs the number of loads changed here

            If EditWhichLoad <= MD(WhichSegment).NumberLoads Then
                ' An index no greater than NumberLoads is an existing load and is shown with three
                ' decimals, so a Force(1) of 12.5 appears as 12.500.
                Fx.Text = VB6.Format(MD(WhichSegment).LFD(EditWhichLoad).Force(0), "0.000")
                Fy.Text = VB6.Format(MD(WhichSegment).LFD(EditWhichLoad).Force(1), "0.000")
                Fz.Text = VB6.Format(MD(WhichSegment).LFD(EditWhichLoad).Force(2), "0.000")
                CGFX.Text = VB6.Format(MD(WhichSegment).LFD(EditWhichLoad).COG(0), "0.000")
                CGFY.Text = VB6.Format(MD(WhichSegment).LFD(EditWhichLoad).COG(1), "0.000")
                CGFZ.Text = VB6.Format(MD(WhichSegment).LFD(EditWhichLoad).COG(2), "0.000")
                BrDescription.Text = MD(WhichSegment).LFD(EditWhichLoad).Description
                ' Supported entries are cast directly to CheckState, so they hold CheckState
                ' values (0 unchecked, 1 checked, 2 indeterminate); GuidesRod reads the same index
                ' 0 as _Prevent_0.
                _Prevent_0.CheckState = CType(MD(WhichSegment).LFD(EditWhichLoad).Supported(0), System.Windows.Forms.CheckState)
                _Prevent_1.CheckState = CType(MD(WhichSegment).LFD(EditWhichLoad).Supported(1), System.Windows.Forms.CheckState)
                _Prevent_2.CheckState = CType(MD(WhichSegment).LFD(EditWhichLoad).Supported(2), System.Windows.Forms.CheckState)
                GuidesRod.CheckState = CType(MD(WhichSegment).LFD(EditWhichLoad).Supported(0), System.Windows.Forms.CheckState)
            Else
                ' An index past NumberLoads starts a new load and becomes the new count, so with 2
                ' loads and EditWhichLoad 3 the count becomes 3.
                MD(WhichSegment).NumberLoads = EditWhichLoad
                ' ReDim Preserve grows LFD to upper bound EditWhichLoad and keeps the earlier
                ' loads; it has to come before Initialize, because the new slot must exist before
                ' it is touched.
                ReDim Preserve MD(WhichSegment).LFD(EditWhichLoad)
                MD(WhichSegment).LFD(EditWhichLoad).Initialize()
                ' The fresh entry is marked IsLoad False after Initialize has set it up.
                MD(WhichSegment).LFD(EditWhichLoad).IsLoad = False
                ' New loads start at zero in the same 0.000 pattern the handlers produce, with
                ' every check box unchecked.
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
                GuidesRod.CheckState = System.Windows.Forms.CheckState.Unchecked
            End If

            ' Only one of the two guide check boxes stays visible: GuidesMoments for a rod
            ' actuator, GuidesRod for rodless.
            If FromWhat = ActuatorForceEntries.Rod Then
                GuidesRod.Visible = False
            Else
                GuidesMoments.Visible = False 'FromWhat = Rodless
            End If

            Loading = False

        Catch ex As Exception
            report_error("AllVertF.AllVertF_Load", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Writes Supported(0), the same slot as _Prevent_0, so whichever of the two changes last sets
    ''' the stored value.
    ''' </summary>
    Private Sub GuidesRod_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles GuidesRod.CheckStateChanged
        Try

            If isLoading Then
                chkIndex = 0
                MD(WhichSegment).LFD(EditWhichLoad).Supported(chkIndex) = GuidesRod.CheckState
            End If

        Catch ex As Exception
            report_error("AllVertF.GuidesRod_CheckStateChanged", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Last step of the keystroke path for the Y force box. A pending minus is handled first; a
    ''' bare "-0.000" only moves the caret after the sign; otherwise the text is parsed with Val,
    ''' stored in Force(1), rewritten in 0.000 form and the caret placed from the flags left by
    ''' KeyDown and KeyPress.
    ''' </summary>
    Private Sub Fy_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fy.TextChanged
        Try
            If boolNegative Then
                ' The flag is cleared before the text is rewritten, because setting Text raises
                ' this handler again and that nested call must take the normal branches.
                boolNegative = False
                ' A minus typed in front of an existing sign gives "--"; one is dropped, so
                ' "--2.000" becomes "-2.000".
                If Fy.Text.StartsWith("--") Then Fy.Text = Fy.Text.Substring(1)
                ' A minus on a zero value becomes "-0.000"; Val of that is 0, so the stored force
                ' stays zero until digits follow.
                If Val(Fy.Text) = 0 Then Fy.Text = "-0.000"

                ' In this branch the value is stored but the text is not reformatted.
                MD(WhichSegment).LFD(EditWhichLoad).Force(1) = Val(Fy.Text)
            ElseIf Fy.Text = "-0.000" Then
                ' Puts the caret just after the sign; KeyPress then sees position 1 with a zero
                ' value and shifts a typed digit past the 0, so typing 5 gives "-05.000", which
                ' formats to "-5.000".
                Fy.SelectionStart = 1
            ElseIf isLoading Then

                ' Val reads the leading number of the text and gives 0 for an empty text, so a box
                ' cleared by the user reformats to 0.000.
                MD(WhichSegment).LFD(EditWhichLoad).Force(1) = Val(Fy.Text)
                ' Reformatting to three decimals keeps exactly one dot and three decimals, which
                ' the caret arithmetic below relies on; typing 2 at caret 2 of "1.000" gives
                ' "1.2000", which becomes "1.200".
                Fy.Text = Format(Val(MD(WhichSegment).LFD(EditWhichLoad).Force(1)), "0.000")
                ' Backspace removed the character before the saved caret, so the caret steps back
                ' one, but not below 0.
                If boolBackSpace Then
                    If intCursorPositon = 0 Then
                        Fy.SelectionStart = intCursorPositon
                    Else
                        Fy.SelectionStart = intCursorPositon - 1
                    End If

                ElseIf boolDot Then
                    ' Reached only when a dot key actually changed the text; the caret lands one
                    ' past the dot index recorded before the key.
                    Fy.SelectionStart = intDotPosition + 1
                ElseIf boolDelete Then
                    ' Delete removed the character after the caret, so the caret stays at its
                    ' saved position.
                    Fy.SelectionStart = intCursorPositon
                Else
                    ' A digit inserted one character, so the caret moves one past its saved spot;
                    ' typing 2 at caret 0 of "1.000" gives "21.000" with the caret at 1.
                    Fy.SelectionStart = intCursorPositon + 1
                End If
            End If
        Catch ex As Exception
            report_error("AllVertF.Fy_TextChanged", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Filters keys for the Y force box and records what TextChanged needs. Digits, backspace, a
    ''' dot and a leading minus can pass; every other character is marked handled so it never
    ''' reaches the text.
    ''' </summary>
    Private Sub Fy_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Fy.KeyPress
        Try
            Dim blnAcceptedInput As Boolean
            Dim blnBackSpace As Boolean
            Dim blnDot As Boolean
            Dim blnNegative As Boolean

            ' Backspace is recognised by character code 8; CDbl("08") evaluates to 8.
            blnAcceptedInput = IsNumeric(e.KeyChar)
            blnBackSpace = Asc(e.KeyChar) = CDbl("08")
            blnNegative = (e.KeyChar.ToString = "-")
            blnDot = (e.KeyChar.ToString = ".")
            intCursorPositon = 0
            intDotPosition = 0
            boolDot = False
            boolBackSpace = False
            ' The dot index is -1 when the text has none; both values are read before the key
            ' changes the text.
            intDotPosition = Fy.Text.IndexOf(".")
            intCursorPositon = Fy.SelectionStart

            If blnAcceptedInput Then

                ' A digit with the caret at the end is refused, so nothing can be appended after
                ' the last decimal; "1.000" with the caret at 5 stays as it is.
                If intCursorPositon = Fy.Text.Length Then
                    e.Handled = True
                ElseIf intCursorPositon = 0 And Val(Fy.Text) = 0 Then
                    Fy.SelectionStart = 1
                ElseIf intCursorPositon = 1 And Val(Fy.Text) = 0 Then
                    Fy.SelectionStart = 2
                End If

            ElseIf blnBackSpace Then
                ' Backspace right after the dot would delete it, so the key is refused and the
                ' caret only steps left over the dot; "12.000" with caret 3 ends with caret 2 and
                ' the text unchanged.
                If intCursorPositon = intDotPosition + 1 Then
                    e.Handled = True
                    Fy.SelectionStart = intCursorPositon - 1
                End If
                ' The flag is set even when the key was refused; TextChanged reads it only if the
                ' text actually changed.
                boolBackSpace = True
            ElseIf blnDot Then
                ' A second dot is not inserted, wherever the caret is. Instead the caret jumps just
                ' after the existing dot, so '.' moves the user into the decimals.
                If Fy.Text.IndexOf(".") >= 0 Then
                    e.Handled = True
                    Fy.SelectionStart = intDotPosition + 1
                End If
                ' Set whether or not the dot was inserted; it matters only if the text changed.
                boolDot = True
            ElseIf blnNegative Then
                ' A minus is accepted only at the start of the text, and boolNegative hands the
                ' sign handling to the following TextChanged.
                If intCursorPositon <> 0 Then
                    e.Handled = True
                Else
                    boolNegative = True
                End If
            Else
                ' Letters, spaces and other symbols are dropped here.
                e.Handled = True
            End If
        Catch ex As Exception
            report_error("AllVertF.Fy_KeyPress", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same path as the Y force box but stores into Force(2); the caret fields it reads were set by
    ''' Fz's own KeyDown and KeyPress for the same key.
    ''' </summary>
    Private Sub Fz_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fz.TextChanged
        Try
            If boolNegative Then
                boolNegative = False
                ' Removes one of two leading minus signs, as in the other numeric boxes.
                If Fz.Text.StartsWith("--") Then Fz.Text = Fz.Text.Substring(1)
                If Val(Fz.Text) = 0 Then Fz.Text = "-0.000"

                MD(WhichSegment).LFD(EditWhichLoad).Force(2) = Val(Fz.Text)
            ElseIf Fz.Text = "-0.000" Then
                Fz.SelectionStart = 1
            ElseIf isLoading Then
                ' Stores the parsed Z force before the text is rewritten, so the record holds the
                ' value even if the reformat raises this handler again.
                MD(WhichSegment).LFD(EditWhichLoad).Force(2) = Val(Fz.Text)
                Fz.Text = Format(Val(MD(WhichSegment).LFD(EditWhichLoad).Force(2)), "0.000")
                ' Caret placement after the reformat follows the same four cases as Fy: back one,
                ' after the dot, unchanged, or forward one.
                If boolBackSpace Then
                    If intCursorPositon = 0 Then
                        Fz.SelectionStart = intCursorPositon
                    Else
                        Fz.SelectionStart = intCursorPositon - 1
                    End If

                ElseIf boolDot Then
                    Fz.SelectionStart = intDotPosition + 1
                ElseIf boolDelete Then
                    Fz.SelectionStart = intCursorPositon
                Else
                    Fz.SelectionStart = intCursorPositon + 1
                End If
            End If
        Catch ex As Exception
            report_error("AllVertF.Fz_TextChanged", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Z force key filter, identical in its rules to Fy_KeyPress; it overwrites the shared caret
    ''' and flag fields, so they describe Fz until another box receives a key.
    ''' </summary>
    Private Sub Fz_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Fz.KeyPress
        Try
            Dim blnAcceptedInput As Boolean
            Dim blnBackSpace As Boolean
            Dim blnDot As Boolean
            Dim blnNegative As Boolean

            blnAcceptedInput = IsNumeric(e.KeyChar)
            blnBackSpace = Asc(e.KeyChar) = CDbl("08")
            blnNegative = (e.KeyChar.ToString = "-")
            blnDot = (e.KeyChar.ToString = ".")
            intCursorPositon = 0
            intDotPosition = 0
            boolDot = False
            boolBackSpace = False
            intDotPosition = Fz.Text.IndexOf(".")
            intCursorPositon = Fz.SelectionStart

            If blnAcceptedInput Then

                ' As in the other boxes, a digit at the very end is refused to keep three
                ' decimals.
                If intCursorPositon = Fz.Text.Length Then
                    e.Handled = True
                ElseIf intCursorPositon = 0 And Val(Fz.Text) = 0 Then
                    Fz.SelectionStart = 1
                ElseIf intCursorPositon = 1 And Val(Fz.Text) = 0 Then
                    Fz.SelectionStart = 2
                End If

            ElseIf blnBackSpace Then
                ' Refuses to backspace over the dot and only moves the caret left across it.
                If intCursorPositon = intDotPosition + 1 Then
                    e.Handled = True
                    Fz.SelectionStart = intCursorPositon - 1
                End If
                boolBackSpace = True
            ElseIf blnDot Then
                If Fz.Text.IndexOf(".") >= 0 Then
                    e.Handled = True
                    Fz.SelectionStart = intDotPosition + 1
                End If
                boolDot = True
            ElseIf blnNegative Then
                ' A minus anywhere but position 0 is refused.
                If intCursorPositon <> 0 Then
                    e.Handled = True
                Else
                    boolNegative = True
                End If
            Else
                e.Handled = True
            End If
        Catch ex As Exception
            report_error("AllVertF.Fz_KeyPress", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' X force box, storing Force(0); typing 3 at caret 0 of "0.000" ends as "3.000" with Force(0)
    ''' 3 and the caret at 1.
    ''' </summary>
    Private Sub Fx_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fx.TextChanged
        Try
            If boolNegative Then
                boolNegative = False
                If Fx.Text.StartsWith("--") Then Fx.Text = Fx.Text.Substring(1)
                ' A minus typed on a zero X value is shown as "-0.000" while Force(0) stays 0.
                If Val(Fx.Text) = 0 Then Fx.Text = "-0.000"

                MD(WhichSegment).LFD(EditWhichLoad).Force(0) = Val(Fx.Text)
            ElseIf Fx.Text = "-0.000" Then
                Fx.SelectionStart = 1
            ElseIf isLoading Then
                ' Val stops at the first character it cannot read as part of a number, and the
                ' result goes straight into Force(0).
                MD(WhichSegment).LFD(EditWhichLoad).Force(0) = Val(Fx.Text)
                Fx.Text = Format(Val(MD(WhichSegment).LFD(EditWhichLoad).Force(0)), "0.000")
                ' Backspacing at the end of "2.500" gives "2.50", which reformats straight back to
                ' "2.500" with the caret at 4, so a backspace at the end acts only as a left move.
                If boolBackSpace Then
                    If intCursorPositon = 0 Then
                        Fx.SelectionStart = intCursorPositon
                    Else
                        Fx.SelectionStart = intCursorPositon - 1
                    End If

                ElseIf boolDot Then
                    Fx.SelectionStart = intDotPosition + 1
                ElseIf boolDelete Then
                    Fx.SelectionStart = intCursorPositon
                Else
                    Fx.SelectionStart = intCursorPositon + 1
                End If
            End If
        Catch ex As Exception
            report_error("AllVertF.Fx_TextChanged", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' X force key filter; it writes the same shared fields as the other five boxes, so only the
    ''' focused box's values mean anything.
    ''' </summary>
    Private Sub Fx_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Fx.KeyPress
        Try
            Dim blnAcceptedInput As Boolean
            Dim blnBackSpace As Boolean
            Dim blnDot As Boolean
            Dim blnNegative As Boolean

            blnAcceptedInput = IsNumeric(e.KeyChar)
            blnBackSpace = Asc(e.KeyChar) = CDbl("08")
            blnNegative = (e.KeyChar.ToString = "-")
            blnDot = (e.KeyChar.ToString = ".")
            intCursorPositon = 0
            intDotPosition = 0
            boolDot = False
            boolBackSpace = False
            intDotPosition = Fx.Text.IndexOf(".")
            intCursorPositon = Fx.SelectionStart

            If blnAcceptedInput Then

                ' A digit at the end of the text is refused, as in every numeric box.
                If intCursorPositon = Fx.Text.Length Then
                    e.Handled = True
                ElseIf intCursorPositon = 0 And Val(Fx.Text) = 0 Then
                    Fx.SelectionStart = 1
                ElseIf intCursorPositon = 1 And Val(Fx.Text) = 0 Then
                    Fx.SelectionStart = 2
                End If

            ElseIf blnBackSpace Then
                ' The dot cannot be backspaced over; the caret steps left across it instead.
                If intCursorPositon = intDotPosition + 1 Then
                    e.Handled = True
                    Fx.SelectionStart = intCursorPositon - 1
                End If
                boolBackSpace = True
            ElseIf blnDot Then
                ' With a dot already present, the dot key only moves the caret into the decimals.
                If Fx.Text.IndexOf(".") >= 0 Then
                    e.Handled = True
                    Fx.SelectionStart = intDotPosition + 1
                End If
                boolDot = True
            ElseIf blnNegative Then
                If intCursorPositon <> 0 Then
                    e.Handled = True
                Else
                    boolNegative = True
                End If
            Else
                e.Handled = True
            End If

        Catch ex As Exception
            report_error("AllVertF.Fx_KeyPress", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Centre-of-gravity X goes into COG(0) with the same sign, format and caret rules as the force
    ''' boxes.
    ''' </summary>
    Private Sub CGFX_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CGFX.TextChanged
        Try
            If boolNegative Then
                boolNegative = False
                If CGFX.Text.StartsWith("--") Then CGFX.Text = CGFX.Text.Substring(1)
                ' A minus on a zero coordinate is kept as "-0.000" text while COG(0) stays 0.
                If Val(CGFX.Text) = 0 Then CGFX.Text = "-0.000"

                MD(WhichSegment).LFD(EditWhichLoad).COG(0) = Val(CGFX.Text)
            ElseIf CGFX.Text = "-0.000" Then
                CGFX.SelectionStart = 1
            ElseIf isLoading Then
                MD(WhichSegment).LFD(EditWhichLoad).COG(0) = Val(CGFX.Text)
                ' COG(0) is rewritten at three decimals; typing 4 at caret 2 of "1.000" yields
                ' "1.4000" and then "1.400".
                CGFX.Text = Format(Val(MD(WhichSegment).LFD(EditWhichLoad).COG(0)), "0.000")
                If boolBackSpace Then
                    If intCursorPositon = 0 Then
                        CGFX.SelectionStart = intCursorPositon
                    Else
                        CGFX.SelectionStart = intCursorPositon - 1
                    End If
                ElseIf boolDot Then
                    CGFX.SelectionStart = intDotPosition + 1
                ElseIf boolDelete Then
                    CGFX.SelectionStart = intCursorPositon
                Else
                    CGFX.SelectionStart = intCursorPositon + 1
                End If
            End If

        Catch ex As Exception
            report_error("AllVertF.CGFX_TextChanged", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Key filter for the COG X box; its rules match the force boxes.
    ''' </summary>
    Private Sub CGFX_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CGFX.KeyPress
        Try
            Dim blnAcceptedInput As Boolean
            Dim blnBackSpace As Boolean
            Dim blnDot As Boolean
            Dim blnNegative As Boolean

            blnAcceptedInput = IsNumeric(e.KeyChar)
            blnBackSpace = Asc(e.KeyChar) = CDbl("08")
            blnNegative = (e.KeyChar.ToString = "-")
            blnDot = (e.KeyChar.ToString = ".")
            intCursorPositon = 0
            intDotPosition = 0
            boolDot = False
            boolBackSpace = False
            intDotPosition = CGFX.Text.IndexOf(".")
            intCursorPositon = CGFX.SelectionStart

            If blnAcceptedInput Then

                If intCursorPositon = CGFX.Text.Length Then
                    e.Handled = True
                ElseIf intCursorPositon = 0 And Val(CGFX.Text) = 0 Then
                    CGFX.SelectionStart = 1
                ElseIf intCursorPositon = 1 And Val(CGFX.Text) = 0 Then
                    CGFX.SelectionStart = 2
                End If

            ElseIf blnBackSpace Then
                If intCursorPositon = intDotPosition + 1 Then
                    e.Handled = True
                    CGFX.SelectionStart = intCursorPositon - 1
                End If
                boolBackSpace = True
            ElseIf blnDot Then
                If CGFX.Text.IndexOf(".") >= 0 Then
                    e.Handled = True
                    CGFX.SelectionStart = intDotPosition + 1
                End If
                boolDot = True
            ElseIf blnNegative Then
                If intCursorPositon <> 0 Then
                    e.Handled = True
                Else
                    boolNegative = True
                End If
            Else
                e.Handled = True
            End If
        Catch ex As Exception
            report_error("AllVertF.CGFX_KeyPress", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Centre-of-gravity Y, stored into COG(1), using the same three-step key path.
    ''' </summary>
    Private Sub CGFY_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CGFY.TextChanged
        Try
            If boolNegative Then
                boolNegative = False
                ' Drops one minus of a doubled sign such as "--3.000".
                If CGFY.Text.StartsWith("--") Then CGFY.Text = CGFY.Text.Substring(1)
                If Val(CGFY.Text) = 0 Then CGFY.Text = "-0.000"

                MD(WhichSegment).LFD(EditWhichLoad).COG(1) = Val(CGFY.Text)
            ElseIf CGFY.Text = "-0.000" Then
                CGFY.SelectionStart = 1
            ElseIf isLoading Then
                ' Stores the parsed coordinate in COG(1) before the text is reformatted.
                MD(WhichSegment).LFD(EditWhichLoad).COG(1) = Val(CGFY.Text)
                CGFY.Text = Format(Val(MD(WhichSegment).LFD(EditWhichLoad).COG(1)), "0.000")
                If boolBackSpace Then
                    If intCursorPositon = 0 Then
                        CGFY.SelectionStart = intCursorPositon
                    Else
                        CGFY.SelectionStart = intCursorPositon - 1
                    End If

                ElseIf boolDot Then
                    CGFY.SelectionStart = intDotPosition + 1
                ElseIf boolDelete Then
                    CGFY.SelectionStart = intCursorPositon
                Else
                    CGFY.SelectionStart = intCursorPositon + 1
                End If
            End If
        Catch ex As Exception
            report_error("AllVertF.CGFY_TextChanged", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Key filter for the COG Y box; its rules match the other numeric boxes.
    ''' </summary>
    Private Sub CGFY_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CGFY.KeyPress
        Try
            Dim blnAcceptedInput As Boolean
            Dim blnBackSpace As Boolean
            Dim blnDot As Boolean
            Dim blnNegative As Boolean

            blnAcceptedInput = IsNumeric(e.KeyChar)
            blnBackSpace = Asc(e.KeyChar) = CDbl("08")
            blnNegative = (e.KeyChar.ToString = "-")
            blnDot = (e.KeyChar.ToString = ".")
            intCursorPositon = 0
            intDotPosition = 0
            boolDot = False
            boolBackSpace = False
            intDotPosition = CGFY.Text.IndexOf(".")
            intCursorPositon = CGFY.SelectionStart

            If blnAcceptedInput Then

                If intCursorPositon = CGFY.Text.Length Then
                    e.Handled = True
                ElseIf intCursorPositon = 0 And Val(CGFY.Text) = 0 Then
                    CGFY.SelectionStart = 1
                ElseIf intCursorPositon = 1 And Val(CGFY.Text) = 0 Then
                    CGFY.SelectionStart = 2
                End If

            ElseIf blnBackSpace Then
                ' Backspace over the dot is refused and turned into a left move.
                If intCursorPositon = intDotPosition + 1 Then
                    e.Handled = True
                    CGFY.SelectionStart = intCursorPositon - 1
                End If
                boolBackSpace = True
            ElseIf blnDot Then
                If CGFY.Text.IndexOf(".") >= 0 Then
                    e.Handled = True
                    CGFY.SelectionStart = intDotPosition + 1
                End If
                boolDot = True
            ElseIf blnNegative Then
                If intCursorPositon <> 0 Then
                    e.Handled = True
                Else
                    boolNegative = True
                End If
            Else
                e.Handled = True
            End If
        Catch ex As Exception
            report_error("AllVertF.CGFY_KeyPress", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Centre-of-gravity Z, stored into COG(2), using the same three-step key path.
    ''' </summary>
    Private Sub CGFZ_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CGFZ.TextChanged
        Try
            If boolNegative Then
                boolNegative = False
                If CGFZ.Text.StartsWith("--") Then CGFZ.Text = CGFZ.Text.Substring(1)
                If Val(CGFZ.Text) = 0 Then CGFZ.Text = "-0.000"

                MD(WhichSegment).LFD(EditWhichLoad).COG(2) = Val(CGFZ.Text)
            ElseIf CGFZ.Text = "-0.000" Then
                CGFZ.SelectionStart = 1
            ElseIf isLoading Then
                ' Stores the parsed coordinate in COG(2); an empty text gives 0 and shows as
                ' 0.000.
                MD(WhichSegment).LFD(EditWhichLoad).COG(2) = Val(CGFZ.Text)
                CGFZ.Text = Format(Val(MD(WhichSegment).LFD(EditWhichLoad).COG(2)), "0.000")
                If boolBackSpace Then
                    If intCursorPositon = 0 Then
                        CGFZ.SelectionStart = intCursorPositon
                    Else
                        CGFZ.SelectionStart = intCursorPositon - 1
                    End If

                ElseIf boolDot Then
                    CGFZ.SelectionStart = intDotPosition + 1
                ElseIf boolDelete Then
                    CGFZ.SelectionStart = intCursorPositon
                Else
                    CGFZ.SelectionStart = intCursorPositon + 1
                End If
            End If
        Catch ex As Exception
            report_error("AllVertF.CGFZ_TextChanged", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Key filter for the COG Z box; its rules match the other numeric boxes.
    ''' </summary>
    Private Sub CGFZ_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CGFZ.KeyPress
        Try
            Dim blnAcceptedInput As Boolean
            Dim blnBackSpace As Boolean
            Dim blnDot As Boolean
            Dim blnNegative As Boolean

            blnAcceptedInput = IsNumeric(e.KeyChar)
            blnBackSpace = Asc(e.KeyChar) = CDbl("08")
            blnNegative = (e.KeyChar.ToString = "-")
            blnDot = (e.KeyChar.ToString = ".")
            intCursorPositon = 0
            intDotPosition = 0
            boolDot = False
            boolBackSpace = False
            intDotPosition = CGFZ.Text.IndexOf(".")
            intCursorPositon = CGFZ.SelectionStart

            If blnAcceptedInput Then

                If intCursorPositon = CGFZ.Text.Length Then
                    e.Handled = True
                ElseIf intCursorPositon = 0 And Val(CGFZ.Text) = 0 Then
                    CGFZ.SelectionStart = 1
                ElseIf intCursorPositon = 1 And Val(CGFZ.Text) = 0 Then
                    CGFZ.SelectionStart = 2
                End If

            ElseIf blnBackSpace Then
                If intCursorPositon = intDotPosition + 1 Then
                    e.Handled = True
                    CGFZ.SelectionStart = intCursorPositon - 1
                End If
                boolBackSpace = True
            ElseIf blnDot Then
                ' An existing dot only moves the caret into the decimals.
                If CGFZ.Text.IndexOf(".") >= 0 Then
                    e.Handled = True
                    CGFZ.SelectionStart = intDotPosition + 1
                End If
                boolDot = True
            ElseIf blnNegative Then
                If intCursorPositon <> 0 Then
                    e.Handled = True
                Else
                    boolNegative = True
                End If
            Else
                e.Handled = True
            End If
        Catch ex As Exception
            report_error("AllVertF.CGFZ_KeyPress", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    

    ''' <summary>
    ''' Stores the check state in Supported(0), the slot GuidesRod also writes.
    ''' </summary>
    Private Sub _Prevent_0_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _Prevent_0.CheckedChanged
        Try

            If isLoading Then
                chkIndex = 0
                MD(WhichSegment).LFD(EditWhichLoad).Supported(chkIndex) = _Prevent_0.CheckState
            End If

        Catch ex As Exception
            report_error("AllVertF._Prevent_0_CheckedChanged", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Supported(1) follows _Prevent_1, storing the CheckState value itself.
    ''' </summary>
    Private Sub _Prevent_1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _Prevent_1.CheckedChanged
        Try

            If isLoading Then
                chkIndex = 1
                MD(WhichSegment).LFD(EditWhichLoad).Supported(chkIndex) = _Prevent_1.CheckState
            End If

        Catch ex As Exception
            report_error("AllVertF._Prevent_1_CheckedChanged", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Supported(2) follows _Prevent_2, storing the CheckState value itself.
    ''' </summary>
    Private Sub _Prevent_2_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _Prevent_2.CheckedChanged
        Try

            If isLoading Then
                chkIndex = 2
                MD(WhichSegment).LFD(EditWhichLoad).Supported(chkIndex) = _Prevent_2.CheckState
            End If

        Catch ex As Exception
            report_error("AllVertF._Prevent_2_CheckedChanged", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Records whether the box already had focus when the pointer arrived, so MouseClick can tell a
    ''' first click from a click inside a box being edited.
    ''' </summary>
    Private Sub BrDescription_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BrDescription.MouseEnter
        Try
            If BrDescription.Focused Then
                boolFocused = True
            Else
                boolFocused = False
            End If
        Catch ex As Exception
            report_error("AllVertF.BrDescription_MouseEnter", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' A first click with nothing selected focuses the box and selects all its text, so typing
    ''' replaces the whole value; later clicks leave the caret where the mouse put it.
    ''' </summary>
    Private Sub BrDescription_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BrDescription.MouseClick
        Try
            If Not boolFocused Then
                If BrDescription.SelectionLength = 0 Then
                    BrDescription.Focus()
                    BrDescription.SelectAll()
                End If
                ' The flag ends True on both branches, so only the first click after entering or
                ' leaving selects all.
                boolFocused = True
            Else
                boolFocused = True
            End If
        Catch ex As Exception
            report_error("AllVertF.BrDescription_MouseClick", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Clearing the flag on leave makes the next click back into the box count as a first click
    ''' again.
    ''' </summary>
    Private Sub BrDescription_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BrDescription.Leave
        Try
            boolFocused = False
        Catch ex As Exception
            report_error("AllVertF.BrDescription_Leave", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Same focus check for the Y force box, writing the shared boolFocused flag.
    ''' </summary>
    Private Sub Fy_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fy.MouseEnter
        Try
            If Fy.Focused Then
                boolFocused = True
            Else
                boolFocused = False
            End If
        Catch ex As Exception
            report_error("AllVertF.Fy_MouseEnter", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The first click selects the whole Y force value so a new number overwrites it.
    ''' </summary>
    Private Sub Fy_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Fy.MouseClick
        Try
            If Not boolFocused Then
                If Fy.SelectionLength = 0 Then
                    Fy.Focus()
                    Fy.SelectAll()
                End If
                boolFocused = True
            Else
                boolFocused = True
            End If
        Catch ex As Exception
            report_error("AllVertF.Fy_MouseClick", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Leaving the Y force box resets the shared first-click flag.
    ''' </summary>
    Private Sub Fy_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fy.Leave
        Try
            boolFocused = False
        Catch ex As Exception
            report_error("AllVertF.Fy_Leave", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same focus check for the Z force box.
    ''' </summary>
    Private Sub Fz_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fz.MouseEnter
        Try
            If Fz.Focused Then
                boolFocused = True
            Else
                boolFocused = False
            End If
        Catch ex As Exception
            report_error("AllVertF.Fz_MouseEnter", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The first click selects the whole Z force value.
    ''' </summary>
    Private Sub Fz_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Fz.MouseClick
        Try
            If Not boolFocused Then
                If Fz.SelectionLength = 0 Then
                    Fz.Focus()
                    Fz.SelectAll()
                End If
                boolFocused = True
            Else
                boolFocused = True
            End If
        Catch ex As Exception
            report_error("AllVertF.Fz_MouseClick", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Leaving the Z force box resets the shared first-click flag.
    ''' </summary>
    Private Sub Fz_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fz.Leave
        Try
            boolFocused = False
        Catch ex As Exception
            report_error("AllVertF.Fz_Leave", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Same focus check for the X force box.
    ''' </summary>
    Private Sub Fx_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fx.MouseEnter
        Try
            If Fx.Focused Then
                boolFocused = True
            Else
                boolFocused = False
            End If
        Catch ex As Exception
            report_error("AllVertF.Fx_MouseEnter", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The first click selects the whole X force value.
    ''' </summary>
    Private Sub Fx_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Fx.MouseClick
        Try
            If Not boolFocused Then
                If Fx.SelectionLength = 0 Then
                    Fx.Focus()
                    Fx.SelectAll()
                End If
                boolFocused = True
            Else
                boolFocused = True
            End If
        Catch ex As Exception
            report_error("AllVertF.Fx_MouseClick", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Leaving the X force box resets the shared first-click flag.
    ''' </summary>
    Private Sub Fx_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fx.Leave
        Try
            boolFocused = False
        Catch ex As Exception
            report_error("AllVertF.Fx_Leave", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same focus check for the COG X box.
    ''' </summary>
    Private Sub CGFX_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CGFX.MouseEnter
        Try
            If CGFX.Focused Then
                boolFocused = True
            Else
                boolFocused = False
            End If
        Catch ex As Exception
            report_error("AllVertF.CGFX_MouseEnter", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The first click selects the whole COG X value.
    ''' </summary>
    Private Sub CGFX_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles CGFX.MouseClick
        Try
            If Not boolFocused Then
                If CGFX.SelectionLength = 0 Then
                    CGFX.Focus()
                    CGFX.SelectAll()
                End If
                boolFocused = True
            Else
                boolFocused = True
            End If
        Catch ex As Exception
            report_error("AllVertF.CGFX_MouseClick", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Leaving the COG X box resets the shared first-click flag.
    ''' </summary>
    Private Sub CGFX_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CGFX.Leave
        Try
            boolFocused = False
        Catch ex As Exception
            report_error("AllVertF.CGFX_Leave", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same focus check for the COG Y box.
    ''' </summary>
    Private Sub CGFY_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CGFY.MouseEnter
        Try
            If CGFY.Focused Then
                boolFocused = True
            Else
                boolFocused = False
            End If
        Catch ex As Exception
            report_error("AllVertF.CGFY_MouseEnter", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The first click selects the whole COG Y value.
    ''' </summary>
    Private Sub CGFY_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles CGFY.MouseClick
        Try
            If Not boolFocused Then
                If CGFY.SelectionLength = 0 Then
                    CGFY.Focus()
                    CGFY.SelectAll()
                End If
                boolFocused = True
            Else
                boolFocused = True
            End If
        Catch ex As Exception
            report_error("AllVertF.CGFY_MouseClick", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Leaving the COG Y box resets the shared first-click flag.
    ''' </summary>
    Private Sub CGFY_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CGFY.Leave
        Try
            boolFocused = False
        Catch ex As Exception
            report_error("AllVertF.CGFY_Leave", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same focus check for the COG Z box.
    ''' </summary>
    Private Sub CGFZ_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CGFZ.MouseEnter
        Try
            If CGFZ.Focused Then
                boolFocused = True
            Else
                boolFocused = False
            End If
        Catch ex As Exception
            report_error("AllVertF.CGFZ_MouseEnter", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The first click selects the whole COG Z value.
    ''' </summary>
    Private Sub CGFZ_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles CGFZ.MouseClick
        Try
            If Not boolFocused Then
                If CGFZ.SelectionLength = 0 Then
                    CGFZ.Focus()
                    CGFZ.SelectAll()
                End If
                boolFocused = True
            Else
                boolFocused = True
            End If
        Catch ex As Exception
            report_error("AllVertF.CGFZ_MouseClick", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Leaving the COG Z box resets the shared first-click flag.
    ''' </summary>
    Private Sub CGFZ_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CGFZ.Leave
        Try
            boolFocused = False
        Catch ex As Exception
            report_error("AllVertF.CGFZ_Leave", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' First of the three handlers for each key: it resets the edit flags and captures the dot
    ''' index and caret, which KeyPress captures again for printable keys. Delete produces no
    ''' KeyPress character, so it is detected here.
    ''' </summary>
    Private Sub Fy_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Fy.KeyDown
        Try

            intCursorPositon = 0
            intDotPosition = 0
            boolDelete = False
            boolBackSpace = False
            boolDot = False

            intDotPosition = Fy.Text.IndexOf(".")
            intCursorPositon = Fy.SelectionStart

            If e.KeyCode = System.Windows.Forms.Keys.Delete Then
                ' Delete with the caret just before the dot would remove it; the key is marked
                ' handled and the caret moved past the dot.
                If intCursorPositon = intDotPosition Then
                    e.Handled = True
                    Fy.SelectionStart = intCursorPositon + 1
                End If
                ' boolDelete tells TextChanged to keep the caret at its saved position after the
                ' reformat.
                boolDelete = True
            End If
        Catch ex As Exception
            report_error("AllVertF.Fy_KeyDown", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Delete handling for the Z force box; it also resets boolBackSpace and boolDot left from any
    ''' earlier key.
    ''' </summary>
    Private Sub Fz_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Fz.KeyDown
        Try
            intCursorPositon = 0
            intDotPosition = 0
            boolDelete = False
            boolBackSpace = False
            boolDot = False

            intDotPosition = Fz.Text.IndexOf(".")
            intCursorPositon = Fz.SelectionStart

            If e.KeyCode = System.Windows.Forms.Keys.Delete Then
                ' Protects the dot from Delete, as in Fy_KeyDown.
                If intCursorPositon = intDotPosition Then
                    e.Handled = True
                    Fz.SelectionStart = intCursorPositon + 1
                End If
                boolDelete = True
            End If
        Catch ex As Exception
            report_error("AllVertF.Fz_KeyDown", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Delete handling for the X force box, resetting the shared flags first.
    ''' </summary>
    Private Sub Fx_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Fx.KeyDown
        Try
            intCursorPositon = 0
            intDotPosition = 0
            boolDelete = False
            boolBackSpace = False
            boolDot = False

            intDotPosition = Fx.Text.IndexOf(".")
            intCursorPositon = Fx.SelectionStart

            If e.KeyCode = System.Windows.Forms.Keys.Delete Then
                ' Protects the dot from Delete by moving the caret past it.
                If intCursorPositon = intDotPosition Then
                    e.Handled = True
                    Fx.SelectionStart = intCursorPositon + 1
                End If
                boolDelete = True
            End If
        Catch ex As Exception
            report_error("AllVertF.Fx_KeyDown", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Delete handling for the COG X box, resetting the shared flags first.
    ''' </summary>
    Private Sub CGFX_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CGFX.KeyDown
        Try
            intCursorPositon = 0
            intDotPosition = 0
            boolDelete = False
            boolBackSpace = False
            boolDot = False

            intDotPosition = CGFX.Text.IndexOf(".")
            intCursorPositon = CGFX.SelectionStart

            If e.KeyCode = System.Windows.Forms.Keys.Delete Then
                If intCursorPositon = intDotPosition Then
                    e.Handled = True
                    CGFX.SelectionStart = intCursorPositon + 1
                End If
                boolDelete = True
            End If
        Catch ex As Exception
            report_error("AllVertF.CGFX_KeyDown", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Delete handling for the COG Y box, resetting the shared flags first.
    ''' </summary>
    Private Sub CGFY_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CGFY.KeyDown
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
            report_error("AllVertF.CGFY_KeyDown", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Delete handling for the COG Z box, resetting the shared flags first.
    ''' </summary>
    Private Sub CGFZ_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CGFZ.KeyDown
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
            report_error("AllVertF.CGFZ_KeyDown", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Builds a HelpProvider for ElectricHelp.chm under AppPath and opens its keyword index using
    ''' the form's caption as the keyword; marking the event handled keeps the request from being
    ''' passed on.
    ''' </summary>
    Private Sub AllVertF_HelpRequested(ByVal sender As System.Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        Try
            HelpProviderFenlenex = New HelpProvider
            HelpProviderFenlenex.HelpNamespace = AppPath & "\ElectricHelp.chm"
            Help.ShowHelp(Me, HelpProviderFenlenex.HelpNamespace, System.Windows.Forms.HelpNavigator.KeywordIndex, Me.Text)
            hlpevent.Handled = True

        Catch ex As Exception
            report_error("AllVertF.AllVertF_HelpRequested", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Maps a double-click on the rod picture to an input box: GetLineColors returns a colour name
    ''' for the clicked point, and red, blue and green stand for the Z, Y and X boxes. Rows above
    ''' 169 pick force boxes, rows below pick centre-of-gravity boxes.
    ''' </summary>
    Private Sub ImageF_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ImageF.MouseDoubleClick
        Try
            Dim stColor As String = String.Empty
            stColor = GetLineColors(ImageF, e.X, e.Y)

            ' Below row 169 the clicked line picks a centre-of-gravity box.
            If e.Y > 169 Then
                If stColor = "Red" Then
                    CGFZ.Focus()
                    CGFZ.SelectAll()
                ElseIf stColor = "Blue" Then
                    CGFY.Focus()
                    CGFY.SelectAll()
                ElseIf stColor = "Green" Then
                    CGFX.Focus()
                    CGFX.SelectAll()
                Else
                    ' A point not on a red, blue or green line only focuses the picture.
                    ImageF.Focus()
                End If
            ElseIf e.Y <= 169 Then
                If stColor = "Red" Then
                    Fz.Focus()
                    Fz.SelectAll()

                ElseIf stColor = "Blue" Then
                    Fy.Focus()
                    Fy.SelectAll()
                ElseIf stColor = "Green" Then
                    ' Green in rows 151 to 169 goes to the COG X box rather than Fx.
                    If e.Y > 150 Then
                        CGFX.Focus()
                        CGFX.SelectAll()
                    Else
                        Fx.Focus()
                        Fx.SelectAll()
                    End If
                Else
                    ImageF.Focus()
                End If

            End If
        Catch ex As Exception
            report_error("AllVertF.ImageF_MouseDoubleClick", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same colour mapping for the gsafvmd picture, with the split reversed: rows above 73 map to
    ''' force boxes, the rest to centre-of-gravity boxes.
    ''' </summary>
    Private Sub gsafvmd_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gsafvmd.MouseDoubleClick
        Try
            Dim stColor As String = String.Empty
            stColor = GetLineColors(gsafvmd, e.X, e.Y)

            If e.Y < 73 Then
                If stColor = "Red" Then
                    Fz.Focus()
                    Fz.SelectAll()
                ElseIf stColor = "Blue" Then
                    Fy.Focus()
                    Fy.SelectAll()
                ElseIf stColor = "Green" Then
                    ' Green in rows 48 to 72 goes to the COG X box instead of Fx.
                    If e.Y > 47 Then
                        CGFX.Focus()
                        CGFX.SelectAll()
                    Else
                        Fx.Focus()
                        Fx.SelectAll()
                    End If
                Else
                    gsafvmd.Focus()
                End If
            Else
                If stColor = "Red" Then
                    CGFZ.Focus()
                    CGFZ.SelectAll()
                ElseIf stColor = "Blue" Then
                    CGFY.Focus()
                    CGFY.SelectAll()
                ElseIf stColor = "Green" Then
                    CGFX.Focus()
                    CGFX.SelectAll()

                Else
                    gsafvmd.Focus()
                End If
            End If

        Catch ex As Exception
            report_error("AllVertF.gsafvmd_MouseDoubleClick", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Same colour mapping for GSAFV: rows below 275 go to the force boxes and the rest to
    ''' centre-of-gravity boxes; green has no extra row split here.
    ''' </summary>
    Private Sub GSAFV_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GSAFV.MouseDoubleClick
        Try
            Dim stColor As String = String.Empty
            stColor = GetLineColors(GSAFV, e.X, e.Y)

            ' Only the row is tested; the column decides nothing beyond the colour lookup.
            If e.Y > 275 Then
                If stColor = "Red" Then
                    Fz.Focus()
                    Fz.SelectAll()
                ElseIf stColor = "Blue" Then
                    Fy.Focus()
                    Fy.SelectAll()
                ElseIf stColor = "Green" Then
                    Fx.Focus()
                    Fx.SelectAll()
                Else
                    GSAFV.Focus()
                End If
            Else
                If stColor = "Red" Then
                    CGFZ.Focus()
                    CGFZ.SelectAll()
                ElseIf stColor = "Blue" Then
                    CGFY.Focus()
                    CGFY.SelectAll()
                ElseIf stColor = "Green" Then
                    CGFX.Focus()
                    CGFX.SelectAll()
                Else
                    GSAFV.Focus()
                End If
            End If

        Catch ex As Exception
            report_error("AllVertF.GSAFV_MouseDoubleClick", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub
    '===============================================================================================
End Class
