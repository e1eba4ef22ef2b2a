Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
''' <summary>
''' Edits one force entry, MD(WhichSegment).LFD(EditWhichLoad). Nothing is copied on close: each
''' field writes into that entry as soon as its text or check state changes. The entry must
''' therefore exist before any handler runs, and AllHDnF_Load ensures this by growing the array for
''' a new index. The six numeric boxes share one editing scheme that keeps their text in "0.000"
''' form while typing.
''' </summary>
Friend Class AllHDnF
    Inherits System.Windows.Forms.Form
    ' ************************************************************************************************
    ' AllHDnF.FRM  -    For entering what forces (magnitude and direction) and distances from center
    '                       that are acting on the limit switch and
    '                       Guides of linear actuator
    '                       This is similar to BIG Global Change before
    '*************************************************************************************************

    Private isLoading As Boolean
    ''' <summary>
    ''' This is the index into Supported for the check box last changed: 0, 1 and 2 are the Mx, My
    ''' and Mz boxes.
    ''' </summary>
    Private chkIndex As Short
    ''' <summary>
    ''' This cursor position, the dot position and the key flags below are one set shared by all six
    ''' numeric boxes. KeyDown and KeyPress fill them from the box being typed in, and that box's
    ''' TextChanged reads them right after. This works only because keys go to one focused box at a
    ''' time.
    ''' </summary>
    Private intCursorPositon As Integer
    Private intDotPosition As Integer
    Private boolBackSpace As Boolean
    ''' <summary>
    ''' Set by KeyPress and cleared at its next run.
    ''' </summary>
    Private boolDot As Boolean
    Private boolDelete As Boolean
    ''' <summary>
    ''' Raised by KeyPress for a "-" at position 0 and cleared by the next TextChanged.
    ''' </summary>
    Private boolNegative As Boolean
    ''' <summary>
    ''' One flag shared by the description box and the six numeric boxes, cleared when any of them
    ''' is left.
    ''' </summary>
    Private boolFocused As Boolean

    ''' <summary>
    ''' KeyPreview is on, so this runs before the focused control sees the key. A double quote (code
    ''' 34) becomes Chr(0) and is marked handled, so it never reaches any field, including the
    ''' description.
    ''' </summary>
    Private Sub AllHDnF_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        Try
            Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
            If KeyAscii = 34 Then KeyAscii = 0
            eventArgs.KeyChar = Chr(KeyAscii)
            If KeyAscii = 0 Then eventArgs.Handled = True
        Catch ex As Exception
            modError.report_error("AllHDnF.AllHDnF_KeyPress", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The description is stored on every change, so closing needs no extra save. Nothing in this
    ''' form lowers isLoading, so this also runs while Load fills the box.
    ''' </summary>
    Private Sub BrDescription_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BrDescription.TextChanged
        Try
            If isLoading Then
                MD(WhichSegment).LFD(EditWhichLoad).Description = BrDescription.Text
            End If
        Catch ex As Exception
            modError.report_error("AllHDnF.BrDescription_TextChanged", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' All values are already in the load entry, so closing stores nothing further.
    ''' </summary>
    Private Sub Done_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Done.Click
        Try
            Me.Close()
        Catch ex As Exception
            modError.report_error("AllHDnF.Done_Click", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' isLoading goes True first, so the TextChanged handlers fired by filling the boxes already
    ''' write through. Each box is filled from the stored value, so what gets written back is that
    ''' value rounded to three decimals. Example: a stored 1.23456 shows as "1.235", and 1.235 is
    ''' written back.
    ''' </summary>
    Private Sub AllHDnF_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim idx As Short
        Try
            isLoading = True
            CenterForm(Me)
            ED = New ElectricData()
            Loading = True

            ' Each unit label shows the user's current unit text. The numbers in the boxes are not
            ' converted here.
            For idx = 0 To 2
                LengthUnit(idx).Text = User.Length
            Next idx

            For idx = 0 To 2
                ForceUnit(idx).Text = User.Force
            Next idx
            'This current value of incline in global record be zero
            ER.Incline = 0
            'Set BIG Data to show on the form
            If EditWhichLoad <= MD(WhichSegment).NumberLoads Then
                ' Indices 0, 1 and 2 of Force and COG are the X, Y and Z parts. Format gives the
                ' three-decimal text with a single "." that every cursor rule in the key handlers
                ' expects.
                Fx.Text = Format(Val(MD(WhichSegment).LFD(EditWhichLoad).Force(0)), "0.000")
                Fy.Text = Format(Val(MD(WhichSegment).LFD(EditWhichLoad).Force(1)), "0.000")
                Fz.Text = Format(Val(MD(WhichSegment).LFD(EditWhichLoad).Force(2)), "0.000")
                CGFX.Text = Format(Val(MD(WhichSegment).LFD(EditWhichLoad).COG(0)), "0.000")
                CGFY.Text = Format(Val(MD(WhichSegment).LFD(EditWhichLoad).COG(1)), "0.000")
                CGFZ.Text = Format(Val(MD(WhichSegment).LFD(EditWhichLoad).COG(2)), "0.000")
                BrDescription.Text = MD(WhichSegment).LFD(EditWhichLoad).Description
                ' Supported holds a CheckState number, 0 for unchecked and 1 for checked. It is
                ' assigned directly because Option Strict is Off. If this flips the box,
                ' CheckedChanged writes the same number back.
                _Prevent_0.CheckState = MD(WhichSegment).LFD(EditWhichLoad).Supported(0)
                _Prevent_1.CheckState = MD(WhichSegment).LFD(EditWhichLoad).Supported(1)
                _Prevent_2.CheckState = MD(WhichSegment).LFD(EditWhichLoad).Supported(2)
            Else
                'This indicated that a new load is just added
                'Make room for the new load
                MD(WhichSegment).NumberLoads = EditWhichLoad
                ' This branch is reached when EditWhichLoad is past NumberLoads, meaning a new
                ' entry. NumberLoads becomes the new index, and Preserve keeps the earlier entries
                ' while the array grows to include it. Example: with NumberLoads 2 and
                ' EditWhichLoad 3, indices 0 to 3 exist afterwards, and index 3 is the new entry.
                ReDim Preserve MD(WhichSegment).LFD(EditWhichLoad)
                'Initialize new data entry
                MD(WhichSegment).LFD(EditWhichLoad).Initialize()
                'Set load flag
                MD(WhichSegment).LFD(EditWhichLoad).IsLoad = False
                ' These assignments run the TextChanged handlers, which store 0 into the new
                ' entry's Force and COG.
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
            ED = Nothing

            Loading = False
        Catch ex As Exception
            modError.report_error("AllHDnF.AllHDnF_Load", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Rewrites the text in "0.000" form and stores it as Force(1), placing the cursor from the
    ''' fields that KeyDown and KeyPress saved. Fz, Fx, CGFX, CGFY and CGFZ repeat this logic with
    ''' their own targets.
    ''' </summary>
    Private Sub Fy_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fy.TextChanged
        Try
            ' The sign is handled before any reformatting. Val of a lone "-" is 0, and Format
            ' would drop the minus of a zero, so the literal "-0.000" is written instead to keep
            ' the sign visible while the stored value is 0. Example: with the whole value
            ' selected, typing "-" leaves just "-", which becomes "-0.000".
            If boolNegative Then
                'This indicate the negative buttom has clicked
                boolNegative = False

                'Check if Value is 0
                If Fy.Text.StartsWith("--") Then
                    Fy.Text = Fy.Text.Substring(1)
                ElseIf Val(Fy.Text) = 0 Then
                    ' Setting the text re-enters this handler. This time it takes the "-0.000"
                    ' branch and puts the cursor behind the minus.
                    Fy.Text = "-0.000"
                End If

                'Make room for the new value
                MD(WhichSegment).LFD(EditWhichLoad).Force(1) = CSng(Val(Fy.Text))

            ElseIf Fy.Text = "-0.000" Then
                ' The cursor stays just after the minus and nothing is stored, because the value
                ' is 0. Fy_KeyPress then moves a typed digit past the 0, so typing 5 gives
                ' "-05.000", which shows as "-5.000".
                Fy.SelectionStart = 1
            Else
                ' Outside isLoading the text change is neither stored nor reformatted.
                If isLoading = True Then
                    MD(WhichSegment).LFD(EditWhichLoad).Force(1) = CSng(Val(Fy.Text))
                    ' Reformatting always keeps exactly three decimals, so a digit typed into the
                    ' decimals pushes the last one off. Example: in "12.300" with the cursor at 3,
                    ' typing 5 gives "12.5300", which is stored as 12.53 and shown as "12.530".
                    Fy.Text = Format(Val(MD(WhichSegment).LFD(EditWhichLoad).Force(1)), "0.000")
                    'Adjust the cursor to sit at the right position
                    If boolBackSpace Then
                        If intCursorPositon = 0 Then
                            ' Keeps SelectionStart from going negative when backspace was pressed
                            ' at the start.
                            Fy.SelectionStart = intCursorPositon
                        Else
                            ' Backspace removed the character before the cursor. Example: "12.300"
                            ' with the cursor at 2 becomes "1.300", and the cursor goes to 1.
                            Fy.SelectionStart = intCursorPositon - 1
                        End If
                    ElseIf boolDot Then
                        ' After a "." key, the cursor goes just past the dot that was there before
                        ' the key.
                        Fy.SelectionStart = intDotPosition + 1
                    ElseIf boolDelete Then
                        ' Delete removes the character after the cursor, so the cursor stays put.
                        ' Example: "12.300" with the cursor at 0 becomes "2.300", and the cursor
                        ' stays at 0.
                        Fy.SelectionStart = intCursorPositon
                    Else
                        ' Steps over the digit the TextBox just inserted. Example: in "0.000" with
                        ' the cursor at 0, Fy_KeyPress moves the insert point to 1. Typing 5 gives
                        ' "05.000", which reformats to "5.000", and the cursor lands at 1, after
                        ' the 5.
                        Fy.SelectionStart = intCursorPositon + 1
                    End If
                End If
            End If
        Catch ex As Exception
            modError.report_error("AllHDnF.Fy_TextChanged", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Filters keys before the TextBox inserts them and saves the cursor and dot positions for
    ''' Fy_TextChanged. Only digits, backspace, "." and a leading "-" get through. A digit is
    ''' refused at the very end, because the three decimals are fixed. A digit at position 0 in a
    ''' zero value is moved behind the leading 0, and one at position 1 in a value of 0 or below is
    ''' moved one place right.
    ''' </summary>
    Private Sub Fy_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Fy.KeyPress
        Dim boolIsNumeric As Boolean
        ' With Option Strict Off, the string "08" below is compared as the number 8, which is the
        ' backspace code.
        Dim boolEnterBackSpace As Boolean
        Dim boolEnterNegative As Boolean
        Dim boolEnterDot As Boolean

        Try
            'Check if input sequence is numeric
            boolIsNumeric = IsNumeric(e.KeyChar)

            'Check if input is a backspace
            boolEnterBackSpace = (Asc(e.KeyChar) = "08")

            'Check if input is a negative key
            boolEnterNegative = (e.KeyChar.ToString() = "-")

            'Check if input is a dot key
            boolEnterDot = (e.KeyChar.ToString() = ".")

            'Initialisze all variables
            intCursorPositon = 0
            intDotPosition = 0
            boolDot = False
            boolBackSpace = False

            'Get the dot postion and cursor postion of the current string
            intDotPosition = Fy.Text.IndexOf(".")
            ' With a selection, SelectionStart is where the selection begins, so a fully selected
            ' box counts as position 0.
            intCursorPositon = Fy.SelectionStart

            'Start the logic for enter data into textbox
            If boolIsNumeric Then
                'Check if the cursor is at the end of the existing string
                If intCursorPositon = Fy.Text.Length Then
                    'If at the end of the existing sting, do not allow change
                    e.Handled = True
                ElseIf intCursorPositon = 0 And Val(Fy.Text) = 0 Then
                    'If string value is 0 and cursor is at beginning, move cursor to the end of the string
                    Fy.SelectionStart = 1
                ElseIf intCursorPositon = 1 And Val(Fy.Text) = 0 Then
                    'If string value is only one integer, and cursor is between 0 and "."
                    'Move cursor one digin to the right
                    Fy.SelectionStart = 2
                End If
            ElseIf boolEnterBackSpace Then
                'If backspace key is pressed while cursor is on the right of ".", disable the
                'action; otherwise, update the string with the result after backspace
                If intCursorPositon = intDotPosition + 1 Then
                    ' Backspace right after the dot would erase it. Instead the key is swallowed
                    ' and the cursor steps left over the dot, so the text keeps its one ".".
                    ' Example: "12.300" with the cursor at 3 leaves the text unchanged and the
                    ' cursor at 2.
                    e.Handled = True
                    Fy.SelectionStart = intCursorPositon - 1
                End If
                ' This is set even when the key was swallowed. In that case the text does not
                ' change, TextChanged does not run, and the next KeyPress clears the flag.
                boolBackSpace = True
            ElseIf boolEnterDot Then
                'Check if dot key already entered before
                If Fy.Text.IndexOf(".") >= 0 Then
                    ' A second "." is swallowed and acts as a jump to just after the existing dot.
                    ' A "." gets through only when the text holds no dot.
                    e.Handled = True
                    Fy.SelectionStart = intDotPosition + 1
                End If
                boolDot = True
            ElseIf boolEnterNegative Then
                If intCursorPositon <> 0 Then
                    ' A minus is accepted only at position 0 and is dropped everywhere else.
                    e.Handled = True
                Else
                    ' The TextBox still inserts the "-". Fy_TextChanged sees this flag and handles
                    ' the sign.
                    boolNegative = True
                End If
            Else
                'If input is other than numbers, "-", ".", disable it
                e.Handled = True
            End If
        Catch ex As Exception
            modError.report_error("AllHDnF.Fy_TextChanged", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same as Fy_TextChanged, but stores Force(2).
    ''' </summary>
    Private Sub Fz_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fz.TextChanged
        Try
            If boolNegative Then
                'This indicate the negative buttom has clicked
                boolNegative = False

                'Check if Value is 0
                If Fz.Text.StartsWith("--") Then
                    Fz.Text = Fz.Text.Substring(1)
                ElseIf Val(Fz.Text) = 0 Then
                    Fz.Text = "-0.000"
                End If

                'Make room for the new value
                MD(WhichSegment).LFD(EditWhichLoad).Force(2) = CSng(Val(Fz.Text))

            ElseIf Fz.Text = "-0.000" Then
                Fz.SelectionStart = 1
            Else
                If isLoading = True Then
                    MD(WhichSegment).LFD(EditWhichLoad).Force(2) = CSng(Val(Fz.Text))
                    Fz.Text = Format(Val(MD(WhichSegment).LFD(EditWhichLoad).Force(2)), "0.000")
                    'Adjust the cursor to sit at the right position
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
            End If
        Catch ex As Exception
            modError.report_error("AllHDnF.Fz_TextChanged", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same key rules as Fy_KeyPress.
    ''' </summary>
    Private Sub Fz_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Fz.KeyPress
        Dim boolIsNumeric As Boolean
        Dim boolEnterBackSpace As Boolean
        Dim boolEnterNegative As Boolean
        Dim boolEnterDot As Boolean

        Try
            'Check if input sequence is numeric
            boolIsNumeric = IsNumeric(e.KeyChar)

            'Check if input is a backspace
            boolEnterBackSpace = (Asc(e.KeyChar) = "08")

            'Check if input is a negative key
            boolEnterNegative = (e.KeyChar.ToString() = "-")

            'Check if input is a dot key
            boolEnterDot = (e.KeyChar.ToString() = ".")

            'Initialisze all variables
            intCursorPositon = 0
            intDotPosition = 0
            boolDot = False
            boolBackSpace = False

            'Get the dot postion and cursor postion of the current string
            intDotPosition = Fz.Text.IndexOf(".")
            intCursorPositon = Fz.SelectionStart

            'Start the logic for enter data into textbox
            If boolIsNumeric Then
                'Check if the cursor is at the end of the existing string
                If intCursorPositon = Fz.Text.Length Then
                    'If at the end of the existing sting, do not allow change
                    e.Handled = True
                ElseIf intCursorPositon = 0 And Val(Fz.Text) = 0 Then
                    'If string value is 0 and cursor is at beginning, move cursor to the end of the string
                    Fz.SelectionStart = 1
                ElseIf intCursorPositon = 1 And Val(Fz.Text) = 0 Then
                    'If string value is only one integer, and cursor is between 0 and "."
                    'Move cursor one digin to the right
                    Fz.SelectionStart = 2
                End If
            ElseIf boolEnterBackSpace Then
                'If backspace key is pressed while cursor is on the right of ".", disable the
                'action; otherwise, update the string with the result after backspace
                If intCursorPositon = intDotPosition + 1 Then
                    e.Handled = True
                    Fz.SelectionStart = intCursorPositon - 1
                End If
                boolBackSpace = True
            ElseIf boolEnterDot Then
                'Check if dot key already entered before
                If Fz.Text.IndexOf(".") >= 0 Then
                    e.Handled = True
                    Fz.SelectionStart = intDotPosition + 1
                End If
                boolDot = True
            ElseIf boolEnterNegative Then
                If intCursorPositon <> 0 Then
                    e.Handled = True
                Else
                    boolNegative = True
                End If
            Else
                'If input is other than numbers, "-", ".", disable it
                e.Handled = True
            End If
        Catch ex As Exception
            modError.report_error("AllHDnF.Fz_KeyPress", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same as Fy_TextChanged, but stores Force(0).
    ''' </summary>
    Private Sub Fx_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fx.TextChanged
        Try
            If boolNegative Then
                'This indicate the negative buttom has clicked
                boolNegative = False

                'Check if Value is 0
                If Fx.Text.StartsWith("--") Then
                    Fx.Text = Fx.Text.Substring(1)
                ElseIf Val(Fx.Text) = 0 Then
                    Fx.Text = "-0.000"
                End If

                'Make room for the new value
                MD(WhichSegment).LFD(EditWhichLoad).Force(0) = CSng(Val(Fx.Text))

            ElseIf Fx.Text = "-0.000" Then
                Fx.SelectionStart = 1
            Else
                If isLoading = True Then
                    MD(WhichSegment).LFD(EditWhichLoad).Force(0) = CSng(Val(Fx.Text))
                    Fx.Text = Format(Val(MD(WhichSegment).LFD(EditWhichLoad).Force(0)), "0.000")
                    'Adjust the cursor to sit at the right position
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
            End If
        Catch ex As Exception
            modError.report_error("AllHDnF.Fx_TextChanged", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same key rules as Fy_KeyPress.
    ''' </summary>
    Private Sub Fx_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Fx.KeyPress
        Dim boolIsNumeric As Boolean
        Dim boolEnterBackSpace As Boolean
        Dim boolEnterNegative As Boolean
        Dim boolEnterDot As Boolean

        Try
            'Check if input sequence is numeric
            boolIsNumeric = IsNumeric(e.KeyChar)

            'Check if input is a backspace
            boolEnterBackSpace = (Asc(e.KeyChar) = "08")

            'Check if input is a negative key
            boolEnterNegative = (e.KeyChar.ToString() = "-")

            'Check if input is a dot key
            boolEnterDot = (e.KeyChar.ToString() = ".")

            'Initialisze all variables
            intCursorPositon = 0
            intDotPosition = 0
            boolDot = False
            boolBackSpace = False

            'Get the dot postion and cursor postion of the current string
            intDotPosition = Fx.Text.IndexOf(".")
            intCursorPositon = Fx.SelectionStart

            'Start the logic for enter data into textbox
            If boolIsNumeric Then
                'Check if the cursor is at the end of the existing string
                If intCursorPositon = Fx.Text.Length Then
                    'If at the end of the existing sting, do not allow change
                    e.Handled = True
                ElseIf intCursorPositon = 0 And Val(Fx.Text) = 0 Then
                    'If string value is 0 and cursor is at beginning, move cursor to the end of the string
                    Fx.SelectionStart = 1
                ElseIf intCursorPositon = 1 And Val(Fx.Text) = 0 Then
                    'If string value is only one integer, and cursor is between 0 and "."
                    'Move cursor one digin to the right
                    Fx.SelectionStart = 2
                End If
            ElseIf boolEnterBackSpace Then
                'If backspace key is pressed while cursor is on the right of ".", disable the
                'action; otherwise, update the string with the result after backspace
                If intCursorPositon = intDotPosition + 1 Then
                    e.Handled = True
                    Fx.SelectionStart = intCursorPositon - 1
                End If
                boolBackSpace = True
            ElseIf boolEnterDot Then
                'Check if dot key already entered before
                If Fx.Text.IndexOf(".") >= 0 Then
                    e.Handled = True
                    Fx.SelectionStart = intDotPosition + 1
                End If
                boolDot = True
            ElseIf boolEnterNegative Then
                If intCursorPositon <> 0 Then
                    e.Handled = True
                Else
                    boolNegative = True
                End If
            Else
                'If input is other than numbers, "-", ".", disable it
                e.Handled = True
            End If
        Catch ex As Exception
            modError.report_error("AllHDnF.Fx_KeyPress", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same as Fy_TextChanged, but stores COG(0), the X distance of the point where the force acts.
    ''' </summary>
    Private Sub CGFX_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CGFX.TextChanged
        Try
            If boolNegative Then
                'This indicate the negative buttom has clicked
                boolNegative = False

                'Check if Value is 0
                If CGFX.Text.StartsWith("--") Then
                    CGFX.Text = CGFX.Text.Substring(1)
                ElseIf Val(CGFX.Text) = 0 Then
                    CGFX.Text = "-0.000"
                End If

                'Make room for the new value
                MD(WhichSegment).LFD(EditWhichLoad).COG(0) = CSng(Val(CGFX.Text))

            ElseIf CGFX.Text = "-0.000" Then
                CGFX.SelectionStart = 1
            Else
                If isLoading = True Then
                    MD(WhichSegment).LFD(EditWhichLoad).COG(0) = CSng(Val(CGFX.Text))
                    CGFX.Text = Format(Val(MD(WhichSegment).LFD(EditWhichLoad).COG(0)), "0.000")
                    'Adjust the cursor to sit at the right position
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
            End If
        Catch ex As Exception
            modError.report_error("AllHDnF.CGFX_TextChanged", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same key rules as Fy_KeyPress.
    ''' </summary>
    Private Sub CGFX_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CGFX.KeyPress
        Dim boolIsNumeric As Boolean
        Dim boolEnterBackSpace As Boolean
        Dim boolEnterNegative As Boolean
        Dim boolEnterDot As Boolean

        Try
            'Check if input sequence is numeric
            boolIsNumeric = IsNumeric(e.KeyChar)

            'Check if input is a backspace
            boolEnterBackSpace = (Asc(e.KeyChar) = "08")

            'Check if input is a negative key
            boolEnterNegative = (e.KeyChar.ToString() = "-")

            'Check if input is a dot key
            boolEnterDot = (e.KeyChar.ToString() = ".")

            'Initialisze all variables
            intCursorPositon = 0
            intDotPosition = 0
            boolDot = False
            boolBackSpace = False

            'Get the dot postion and cursor postion of the current string
            intDotPosition = CGFX.Text.IndexOf(".")
            intCursorPositon = CGFX.SelectionStart

            'Start the logic for enter data into textbox
            If boolIsNumeric Then
                'Check if the cursor is at the end of the existing string
                If intCursorPositon = CGFX.Text.Length Then
                    'If at the end of the existing sting, do not allow change
                    e.Handled = True
                ElseIf intCursorPositon = 0 And Val(CGFX.Text) = 0 Then
                    'If string value is 0 and cursor is at beginning, move cursor to the end of the string
                    CGFX.SelectionStart = 1
                ElseIf intCursorPositon = 1 And Val(CGFX.Text) = 0 Then
                    'If string value is only one integer, and cursor is between 0 and "."
                    'Move cursor one digin to the right
                    CGFX.SelectionStart = 2
                End If
            ElseIf boolEnterBackSpace Then
                'If backspace key is pressed while cursor is on the right of ".", disable the
                'action; otherwise, update the string with the result after backspace
                If intCursorPositon = intDotPosition + 1 Then
                    e.Handled = True
                    CGFX.SelectionStart = intCursorPositon - 1
                End If
                boolBackSpace = True
            ElseIf boolEnterDot Then
                'Check if dot key already entered before
                If CGFX.Text.IndexOf(".") >= 0 Then
                    e.Handled = True
                    CGFX.SelectionStart = intDotPosition + 1
                End If
                boolDot = True
            ElseIf boolEnterNegative Then
                If intCursorPositon <> 0 Then
                    e.Handled = True
                Else
                    boolNegative = True
                End If
            Else
                'If input is other than numbers, "-", ".", disable it
                e.Handled = True
            End If
        Catch ex As Exception
            modError.report_error("AllHDnF.CGFX_KeyPress", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same as Fy_TextChanged, but stores COG(1).
    ''' </summary>
    Private Sub CGFY_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CGFY.TextChanged
        Try
            If boolNegative Then
                'This indicate the negative buttom has clicked
                boolNegative = False

                'Check if Value is 0
                If CGFY.Text.StartsWith("--") Then
                    CGFY.Text = CGFY.Text.Substring(1)
                ElseIf Val(CGFY.Text) = 0 Then
                    CGFY.Text = "-0.000"
                End If

                'Make room for the new value
                MD(WhichSegment).LFD(EditWhichLoad).COG(1) = CSng(Val(CGFY.Text))

            ElseIf CGFY.Text = "-0.000" Then
                CGFY.SelectionStart = 1
            Else
                If isLoading = True Then
                    MD(WhichSegment).LFD(EditWhichLoad).COG(1) = CSng(Val(CGFY.Text))
                    CGFY.Text = Format(Val(MD(WhichSegment).LFD(EditWhichLoad).COG(1)), "0.000")
                    'Adjust the cursor to sit at the right position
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
            End If
        Catch ex As Exception
            modError.report_error("AllHDnF.CGFY_TextChanged", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Same key rules as Fy_KeyPress.
    ''' </summary>
    Private Sub CGFY_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CGFY.KeyPress
        Dim boolIsNumeric As Boolean
        Dim boolEnterBackSpace As Boolean
        Dim boolEnterNegative As Boolean
        Dim boolEnterDot As Boolean

        Try
            'Check if input sequence is numeric
            boolIsNumeric = IsNumeric(e.KeyChar)

            'Check if input is a backspace
            boolEnterBackSpace = (Asc(e.KeyChar) = "08")

            'Check if input is a negative key
            boolEnterNegative = (e.KeyChar.ToString() = "-")

            'Check if input is a dot key
            boolEnterDot = (e.KeyChar.ToString() = ".")

            'Initialisze all variables
            intCursorPositon = 0
            intDotPosition = 0
            boolDot = False
            boolBackSpace = False

            'Get the dot postion and cursor postion of the current string
            intDotPosition = CGFY.Text.IndexOf(".")
            intCursorPositon = CGFY.SelectionStart

            'Start the logic for enter data into textbox
            If boolIsNumeric Then
                'Check if the cursor is at the end of the existing string
                If intCursorPositon = CGFY.Text.Length Then
                    'If at the end of the existing sting, do not allow change
                    e.Handled = True
                ElseIf intCursorPositon = 0 And Val(CGFY.Text) = 0 Then
                    'If string value is 0 and cursor is at beginning, move cursor to the end of the string
                    CGFY.SelectionStart = 1
                ElseIf intCursorPositon = 1 And Val(CGFY.Text) = 0 Then
                    'If string value is only one integer, and cursor is between 0 and "."
                    'Move cursor one digin to the right
                    CGFY.SelectionStart = 2
                End If
            ElseIf boolEnterBackSpace Then
                'If backspace key is pressed while cursor is on the right of ".", disable the
                'action; otherwise, update the string with the result after backspace
                If intCursorPositon = intDotPosition + 1 Then
                    e.Handled = True
                    CGFY.SelectionStart = intCursorPositon - 1
                End If
                boolBackSpace = True
            ElseIf boolEnterDot Then
                'Check if dot key already entered before
                If CGFY.Text.IndexOf(".") >= 0 Then
                    e.Handled = True
                    CGFY.SelectionStart = intDotPosition + 1
                End If
                boolDot = True
            ElseIf boolEnterNegative Then
                If intCursorPositon <> 0 Then
                    e.Handled = True
                Else
                    boolNegative = True
                End If
            Else
                'If input is other than numbers, "-", ".", disable it
                e.Handled = True
            End If
        Catch ex As Exception
            modError.report_error("AllHDnF.CGFY_KeyPress", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same as Fy_TextChanged, but stores COG(2).
    ''' </summary>
    Private Sub CGFZ_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CGFZ.TextChanged
        Try
            If boolNegative Then
                'This indicate the negative buttom has clicked

                boolNegative = False

                'Check if Value is 0
                If CGFZ.Text.StartsWith("--") Then
                    CGFZ.Text = CGFZ.Text.Substring(1)
                ElseIf Val(CGFZ.Text) = 0 Then
                    CGFZ.Text = "-0.000"
                End If

                'Make room for the new value
                MD(WhichSegment).LFD(EditWhichLoad).COG(2) = CSng(Val(CGFZ.Text))

            ElseIf CGFZ.Text = "-0.000" Then
                CGFZ.SelectionStart = 1
            Else
                If isLoading = True Then
                    MD(WhichSegment).LFD(EditWhichLoad).COG(2) = CSng(Val(CGFZ.Text))
                    CGFZ.Text = Format(Val(MD(WhichSegment).LFD(EditWhichLoad).COG(2)), "0.000")
                    'Adjust the cursor to sit at the right position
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
            End If
        Catch ex As Exception
            modError.report_error("AllHDnF.CGFZ_TextChanged", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same key rules as Fy_KeyPress.
    ''' </summary>
    Private Sub CGFZ_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CGFZ.KeyPress
        Dim boolIsNumeric As Boolean
        Dim boolEnterBackSpace As Boolean
        Dim boolEnterNegative As Boolean
        Dim boolEnterDot As Boolean

        Try
            'Check if input sequence is numeric
            boolIsNumeric = IsNumeric(e.KeyChar)

            'Check if input is a backspace
            boolEnterBackSpace = (Asc(e.KeyChar) = "08")

            'Check if input is a negative key
            boolEnterNegative = (e.KeyChar.ToString() = "-")

            'Check if input is a dot key
            boolEnterDot = (e.KeyChar.ToString() = ".")

            'Initialisze all variables
            intCursorPositon = 0
            intDotPosition = 0
            boolDot = False
            boolBackSpace = False

            'Get the dot postion and cursor postion of the current string
            intDotPosition = CGFZ.Text.IndexOf(".")
            intCursorPositon = CGFZ.SelectionStart

            'Start the logic for enter data into textbox
            If boolIsNumeric Then
                'Check if the cursor is at the end of the existing string
                If intCursorPositon = CGFZ.Text.Length Then
                    'If at the end of the existing sting, do not allow change
                    e.Handled = True
                ElseIf intCursorPositon = 0 And Val(CGFZ.Text) = 0 Then
                    'If string value is 0 and cursor is at beginning, move cursor to the end of the string
                    CGFZ.SelectionStart = 1
                ElseIf intCursorPositon = 1 And Val(CGFZ.Text) = 0 Then
                    'If string value is only one integer, and cursor is between 0 and "."
                    'Move cursor one digin to the right
                    CGFZ.SelectionStart = 2
                End If
            ElseIf boolEnterBackSpace Then
                'If backspace key is pressed while cursor is on the right of ".", disable the
                'action; otherwise, update the string with the result after backspace
                If intCursorPositon = intDotPosition + 1 Then
                    e.Handled = True
                    CGFZ.SelectionStart = intCursorPositon - 1
                End If
                boolBackSpace = True
            ElseIf boolEnterDot Then
                'Check if dot key already entered before
                If CGFZ.Text.IndexOf(".") >= 0 Then
                    e.Handled = True
                    CGFZ.SelectionStart = intDotPosition + 1
                End If
                boolDot = True
            ElseIf boolEnterNegative Then
                If intCursorPositon <> 0 Then
                    e.Handled = True
                Else
                    boolNegative = True
                End If
            Else
                'If input is other than numbers, "-", ".", disable it
                e.Handled = True
            End If
        Catch ex As Exception
            modError.report_error("AllHDnF.CGFZ_KeyPress", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    '01/25/2011
    Private Sub _Prevent_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _Prevent_0.CheckedChanged
        Try
            If isLoading Then
                chkIndex = 0
                ' CShort of CheckState stores 0 for unchecked and 1 for checked, at index 0, the
                ' Mx box.
                MD(WhichSegment).LFD(EditWhichLoad).Supported(chkIndex) = CShort(_Prevent_0.CheckState)
            End If
        Catch ex As Exception
            modError.report_error("AllHDnF._Prevent_0_CheckedChanged", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub
    '01/25/2011
    Private Sub _Prevent_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _Prevent_1.CheckedChanged
        Try
            If isLoading Then
                chkIndex = 1
                ' Index 1 is the My box.
                MD(WhichSegment).LFD(EditWhichLoad).Supported(chkIndex) = CShort(_Prevent_1.CheckState)
            End If
        Catch ex As Exception
            modError.report_error("AllHDnF._Prevent_1_CheckedChanged", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub
    '01/25/2011
    Private Sub _Prevent_2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _Prevent_2.CheckedChanged
        Try
            If isLoading Then
                chkIndex = 2
                ' Index 2 is the Mz box.
                MD(WhichSegment).LFD(EditWhichLoad).Supported(chkIndex) = CShort(_Prevent_2.CheckState)
            End If
        Catch ex As Exception
            modError.report_error("AllHDnF._Prevent_2_CheckedChanged", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Records whether the box already had focus when the mouse arrived. MouseClick uses this so
    ''' the first click into the box selects its whole text, and later clicks only place the cursor.
    ''' </summary>
    Private Sub BrDescription_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BrDescription.MouseEnter
        'When entering this form, click anywhere on the form reset textbox contents
        'highlighted for replacement
        Try
            If BrDescription.Focused Then
                boolFocused = True
            Else
                boolFocused = False
            End If
        Catch ex As Exception
            modError.report_error("AllHDnF.BrDescription_MouseEnter", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The SelectionLength check leaves a drag selection alone.
    ''' </summary>
    Private Sub BrDescription_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BrDescription.MouseClick
        'When entering this form, click anywhere on the form reset textbox contents
        'highlighted for replacement
        Try
            'Select all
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
            modError.report_error("AllHDnF.BrDescription_MouseClick", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Clearing this makes the next click back into the box select all again.
    ''' </summary>
    Private Sub BrDescription_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BrDescription.Leave
        Try
            boolFocused = False
        Catch ex As Exception
            modError.report_error("AllHDnF.BrDescription_Leave", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same select-on-first-click scheme as for BrDescription.
    ''' </summary>
    Private Sub Fy_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fy.MouseEnter

        'When entering this form, click anywhere on the form reset textbox contents
        'highlighted for replacement
        Try
            If Fy.Focused Then
                boolFocused = True
            Else
                boolFocused = False
            End If
        Catch ex As Exception
            modError.report_error("AllHDnF.Fy_MouseEnter", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    Private Sub Fy_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Fy.MouseClick
        'When entering this form, click anywhere on the form reset textbox contents
        'highlighted for replacement
        Try
            'Select all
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
            modError.report_error("AllHDnF.Fy_MouseClick", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    Private Sub Fy_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Fy.Leave
        Try
            boolFocused = False
        Catch ex As Exception
            modError.report_error("AllHDnF.Fy_Leave", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    Private Sub Fz_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fz.MouseEnter
        'When entering this form, click anywhere on the form reset textbox contents
        'highlighted for replacement
        Try
            If Fz.Focused Then
                boolFocused = True
            Else
                boolFocused = False
            End If
        Catch ex As Exception
            modError.report_error("AllHDnF.Fz_MouseEnter", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    Private Sub Fz_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Fz.MouseClick
        'When entering this form, click anywhere on the form reset textbox contents
        'highlighted for replacement
        Try
            'Select all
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
            modError.report_error("AllHDnF.Fz_MouseClick", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    Private Sub Fz_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Fz.Leave
        Try
            boolFocused = False
        Catch ex As Exception
            modError.report_error("AllHDnF.Fz_Leave", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    Private Sub Fx_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fx.MouseEnter
        'When entering this form, click anywhere on the form reset textbox contents
        'highlighted for replacement
        Try
            If Fx.Focused Then
                boolFocused = True
            Else
                boolFocused = False
            End If
        Catch ex As Exception
            modError.report_error("AllHDnF.Fx_MouseEnter", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    Private Sub Fx_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Fx.MouseClick
        'When entering this form, click anywhere on the form reset textbox contents
        'highlighted for replacement
        Try
            'Select all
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
            modError.report_error("AllHDnF.Fx_MouseClick", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    Private Sub Fx_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Fx.Leave
        Try
            boolFocused = False
        Catch ex As Exception
            modError.report_error("AllHDnF.Fx_Leave", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    Private Sub CGFX_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CGFX.MouseEnter
        'When entering this form, click anywhere on the form reset textbox contents
        'highlighted for replacement
        Try
            If CGFX.Focused Then
                boolFocused = True
            Else
                boolFocused = False
            End If
        Catch ex As Exception
            modError.report_error("AllHDnF.CGFX_MouseEnter", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    Private Sub CGFX_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles CGFX.MouseClick
        'When entering this form, click anywhere on the form reset textbox contents
        'highlighted for replacement
        Try
            'Select all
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
            modError.report_error("AllHDnF.CGFX_MouseClick", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    Private Sub CGFX_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles CGFX.Leave
        Try
            boolFocused = False
        Catch ex As Exception
            modError.report_error("AllHDnF.CGFX_Leave", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    Private Sub CGFY_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CGFY.MouseEnter
        'When entering this form, click anywhere on the form reset textbox contents
        'highlighted for replacement
        Try
            If CGFY.Focused Then
                boolFocused = True
            Else
                boolFocused = False
            End If
        Catch ex As Exception
            modError.report_error("AllHDnF.CGFY_MouseEnter", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    Private Sub CGFY_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles CGFY.MouseClick
        'When entering this form, click anywhere on the form reset textbox contents
        'highlighted for replacement
        Try
            'Select all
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
            modError.report_error("AllHDnF.CGFY_MouseClick", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    Private Sub CGFY_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles CGFY.Leave
        Try
            boolFocused = False
        Catch ex As Exception
            modError.report_error("AllHDnF.CGFY_Leave", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    Private Sub CGFZ_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CGFZ.MouseEnter
        'When entering this form, click anywhere on the form reset textbox contents
        'highlighted for replacement
        Try
            If CGFZ.Focused Then
                boolFocused = True
            Else
                boolFocused = False
            End If
        Catch ex As Exception
            modError.report_error("AllHDnF.CGFZ_MouseEnter", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    Private Sub CGFZ_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles CGFZ.MouseClick
        'When entering this form, click anywhere on the form reset textbox contents
        'highlighted for replacement
        Try
            'Select all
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
            modError.report_error("AllHDnF.CGFZ_MouseClick", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    Private Sub CGFZ_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles CGFZ.Leave
        Try
            boolFocused = False
        Catch ex As Exception
            modError.report_error("AllHDnF.CGFZ_MouseClick", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' KeyDown fires before KeyPress, and Delete raises no KeyPress, so Delete is handled here.
    ''' boolDelete is cleared on every key, so it reaches TextChanged set only after a Delete
    ''' keystroke.
    ''' </summary>
    Private Sub Fy_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Fy.KeyDown
        Try
            'Initialisze all variables
            intCursorPositon = 0
            intDotPosition = 0
            boolDelete = False

            'Get the dot postion and cursor postion of the current string
            intDotPosition = Fy.Text.IndexOf(".")
            intCursorPositon = Fy.SelectionStart

            'Start the logic for enter data into textbox
            If e.KeyCode = System.Windows.Forms.Keys.Delete Then
                boolBackSpace = False
                boolDot = False
                ' Delete just left of the dot would remove it. Instead the key is swallowed and
                ' the cursor steps past the dot. Example: "12.300" with the cursor at 2 leaves the
                ' text unchanged and moves the cursor to 3.
                If intCursorPositon = intDotPosition Then
                    e.Handled = True
                    Fy.SelectionStart = intCursorPositon + 1
                End If
                boolDelete = True
            End If
        Catch ex As Exception
            modError.report_error("AllHDnF.Fy_KeyDown", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same Delete rule as Fy_KeyDown.
    ''' </summary>
    Private Sub Fz_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Fz.KeyDown
        Try
            'Initialisze all variables
            intCursorPositon = 0
            intDotPosition = 0
            boolDelete = False

            'Get the dot postion and cursor postion of the current string
            intDotPosition = Fz.Text.IndexOf(".")
            intCursorPositon = Fz.SelectionStart

            'Start the logic for enter data into textbox
            If e.KeyCode = System.Windows.Forms.Keys.Delete Then
                boolBackSpace = False
                boolDot = False
                If intCursorPositon = intDotPosition Then
                    e.Handled = True
                    Fz.SelectionStart = intCursorPositon + 1
                End If
                boolDelete = True
            End If
        Catch ex As Exception
            modError.report_error("AllHDnF.Fz_KeyDown", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same Delete rule as Fy_KeyDown.
    ''' </summary>
    Private Sub Fx_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Fx.KeyDown
        Try
            'Initialisze all variables
            intCursorPositon = 0
            intDotPosition = 0
            boolDelete = False

            'Get the dot postion and cursor postion of the current string
            intDotPosition = Fx.Text.IndexOf(".")
            intCursorPositon = Fx.SelectionStart

            'Start the logic for enter data into textbox
            If e.KeyCode = System.Windows.Forms.Keys.Delete Then
                boolBackSpace = False
                boolDot = False
                If intCursorPositon = intDotPosition Then
                    e.Handled = True
                    Fx.SelectionStart = intCursorPositon + 1
                End If
                boolDelete = True
            End If
        Catch ex As Exception
            modError.report_error("AllHDnF.Fx_KeyDown", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same Delete rule as Fy_KeyDown.
    ''' </summary>
    Private Sub CGFX_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CGFX.KeyDown
        Try
            'Initialisze all variables
            intCursorPositon = 0
            intDotPosition = 0
            boolDelete = False

            'Get the dot postion and cursor postion of the current string
            intDotPosition = CGFX.Text.IndexOf(".")
            intCursorPositon = CGFX.SelectionStart

            'Start the logic for enter data into textbox
            If e.KeyCode = System.Windows.Forms.Keys.Delete Then
                boolBackSpace = False
                boolDot = False
                If intCursorPositon = intDotPosition Then
                    e.Handled = True
                    CGFX.SelectionStart = intCursorPositon + 1
                End If
                boolDelete = True
            End If
        Catch ex As Exception
            modError.report_error("AllHDnF.CGFX_KeyDown", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same Delete rule as Fy_KeyDown.
    ''' </summary>
    Private Sub CGFY_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CGFY.KeyDown
        Try
            'Initialisze all variables
            intCursorPositon = 0
            intDotPosition = 0
            boolDelete = False

            'Get the dot postion and cursor postion of the current string
            intDotPosition = CGFY.Text.IndexOf(".")
            intCursorPositon = CGFY.SelectionStart

            'Start the logic for enter data into textbox
            If e.KeyCode = System.Windows.Forms.Keys.Delete Then
                boolBackSpace = False
                boolDot = False
                If intCursorPositon = intDotPosition Then
                    e.Handled = True
                    CGFY.SelectionStart = intCursorPositon + 1
                End If
                boolDelete = True
            End If
        Catch ex As Exception
            modError.report_error("AllHDnF.CGFY_KeyDown", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same Delete rule as Fy_KeyDown.
    ''' </summary>
    Private Sub CGFZ_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CGFZ.KeyDown
        Try
            'Initialisze all variables
            intCursorPositon = 0
            intDotPosition = 0
            boolDelete = False

            'Get the dot postion and cursor postion of the current string
            intDotPosition = CGFZ.Text.IndexOf(".")
            intCursorPositon = CGFZ.SelectionStart

            'Start the logic for enter data into textbox
            If e.KeyCode = System.Windows.Forms.Keys.Delete Then
                boolBackSpace = False
                boolDot = False
                If intCursorPositon = intDotPosition Then
                    e.Handled = True
                    CGFZ.SelectionStart = intCursorPositon + 1
                End If
                boolDelete = True
            End If
        Catch ex As Exception
            modError.report_error("AllHDnF.CGFZ_KeyDown", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Each F1 builds a new HelpProvider and points it at ElectricHelp.chm in the application
    ''' folder. It uses the keyword index, with the form caption as the keyword.
    ''' </summary>
    Private Sub AllHDnF_HelpRequested(ByVal sender As System.Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        Try
            HelpProviderFenlenex = New System.Windows.Forms.HelpProvider

            'Sets the path of the help file
            HelpProviderFenlenex.HelpNamespace = Common.AppPath & "\ElectricHelp.chm"
            ' Sets the keyword to display in the help index.
            Help.ShowHelp(Me, HelpProviderFenlenex.HelpNamespace, System.Windows.Forms.HelpNavigator.KeywordIndex, Me.Text)
            hlpevent.Handled = True
        Catch ex As Exception
            modError.report_error("AllHDnF.AllHDnF_HelpRequested", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The diagram's arrows share the colors of the boxes: red for Z, blue for Y, green for X.
    ''' GetLineColors names the color under the pointer.
    ''' </summary>
    Private Sub ImageF_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ImageF.MouseDoubleClick
        Try
            Dim strColor As String = String.Empty
            strColor = GetLineColors(ImageF, e.X, e.Y)

            'Upper part of the image, row 0, 10, 20, 139
            '189, 55, 100
            '139, 183, 214
            'lower part of the image, row 140, 196, 216, 240
            '300, 254, 280
            '385, 400, 321
            If e.Y <= 139 Then
                'Reset the Fz, Fy, Fx values
                If strColor = "Red" Then
                    ' Rows up to 139 are the upper drawing, whose arrows map to the distance
                    ' boxes.
                    CGFZ.Focus()
                    CGFZ.SelectAll()
                ElseIf strColor = "Blue" Then
                    CGFY.Focus()
                    CGFY.SelectAll()
                ElseIf strColor = "Green" Then
                    CGFX.Focus()
                    CGFX.SelectAll()
                Else
                    ' A double-click off the colored arrows moves focus to the picture, so no box
                    ' is left selected.
                    ImageF.Focus()
                End If
            ElseIf e.Y > 139 Then
                'Reset the GFz, GFy, GFx values
                If strColor = "Red" Then
                    ' Rows below 139 map to the force boxes.
                    Fz.Focus()
                    Fz.SelectAll()
                ElseIf strColor = "Blue" Then
                    Fy.Focus()
                    Fy.SelectAll()
                ElseIf strColor = "Green" Then
                    Fx.Focus()
                    Fx.SelectAll()
                Else
                    ImageF.Focus()
                End If
            End If
        Catch ex As Exception
            modError.report_error("AllHDnF.ImageF_MouseDoubleClick", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub
End Class
