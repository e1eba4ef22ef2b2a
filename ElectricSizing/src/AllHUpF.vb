' Edits one load entry, MD(WhichSegment).LFD(EditWhichLoad): three Force values, three COG values,
' a description and the Supported flags. The Load handler either copies an existing entry into the
' controls or grows the LFD array and initialises a new entry. After that, the change handlers
' write straight back into that entry, so there is no separate save step and Done only closes the
' form. Each of the six numeric boxes runs a chain per key: KeyDown clears the shared key flags
' and handles Delete, KeyPress filters the character and records caret and dot positions, and
' TextChanged stores the value, reformats it and restores the caret. A shared focus flag makes the
' first click into a box select all of it, and double-clicking ImageF or GSAFH focuses a box
' chosen by the colour under the pointer.
Option Strict Off
Option Explicit On

Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Friend Class AllHUpF
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Set True at the start of Load and never cleared in this class, so every handler that tests
	''' it writes to MD from the moment Load begins, including while Load itself fills the boxes.
	''' </summary>
	Dim isLoading As Boolean
	''' <summary>
	''' Index into Supported used by the check-box handlers; it only carries a constant from its
	''' assignment to the next line.
	''' </summary>
	Dim chkIndex As Short

	'boolean to determine type of key pressed
	Dim intCursorPositon As Integer
	''' <summary>
	''' intCursorPositon and intDotPosition hold the caret position and the index of the '.' as they
	''' were before the current key was applied, with intDotPosition -1 when there is no dot.
	''' TextChanged reads them to place the caret. All six numeric boxes share them, which holds
	''' together because only the focused box receives keys.
	''' </summary>
	Dim intDotPosition As Integer
	''' <summary>
	''' Kind of edit made by the last key. KeyDown clears boolDelete, boolBackSpace and boolDot, and
	''' KeyPress clears the last two again. TextChanged picks its caret rule from whichever one is
	''' set; no flag set means a character was inserted.
	''' </summary>
	Dim boolBackSpace As Boolean
	Dim boolDot As Boolean
	Dim boolDelete As Boolean
	''' <summary>
	''' Set by KeyPress when '-' is accepted at caret 0, and cleared by the first TextChanged that
	''' follows, which then handles the sign instead of doing the usual reformat.
	''' </summary>
	Dim boolNegative As Boolean

	''' <summary>
	''' Whether the box under the pointer already had focus when the mouse entered it. MouseClick
	''' uses it to select all only on the click that brings focus in, and Leave clears it.
	''' </summary>
	Dim boolFocused As Boolean

	''' <summary>
	''' Swallows the double-quote character (code 34): it is turned into Chr(0) and marked handled,
	''' so the key has no effect. Every other character passes through unchanged.
	''' </summary>
	Private Sub AllHUpF_KeyPress(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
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
            ' As in every handler of this form, an exception is passed to report_error tagged with
            ' the handler's name and is not rethrown, so the form stays open.
            report_error("AllHUpF.AllHUpF_KeyPress", "Exception", "Exception: " & ex.ToString)
        End Try
	End Sub

	''' <summary>
	''' Every edit of the description is copied into the entry as it happens, so the entry always
	''' holds the text currently shown.
	''' </summary>
	Private Sub BrDescription_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BrDescription.TextChanged
        Try
            If isLoading Then
                MD(WhichSegment).LFD(EditWhichLoad).Description = BrDescription.Text
            End If

        Catch ex As Exception
            report_error("AllHUpF.BrDescription_TextChanged", "Exception", "Exception: " & ex.ToString)
        End Try
	End Sub

	''' <summary>
	''' Only closes the form; the values were already written to MD by the change handlers as the
	''' user typed.
	''' </summary>
	Private Sub Done_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Done.Click
        Try
            Me.Close()

        Catch ex As Exception
            report_error("AllHUpF.Done_Click", "Exception", "Exception: " & ex.ToString)
        End Try
	End Sub

	''' <summary>
	''' Fills the controls for entry EditWhichLoad of segment WhichSegment, creating that entry
	''' first when it lies beyond NumberLoads.
	''' </summary>
	Private Sub AllHUpF_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim index As Short

        Try

            '******************************************************************************************
            ' Purpose: To get the load parameter and fill the force on the Actuator screen
            ' with the same parameter
            '
            '******************************************************************************************


            isLoading = True

            CenterForm(Me)
            ED = New ElectricData

            ' FromWhat picks the layout. With 1, RodDrawing and GSAFH are shown and the three
            ' force boxes and their unit labels are moved onto that drawing. With 0, ImageF is
            ' shown instead. Any other value leaves visibility and positions as they were.
            If FromWhat = 1 Then
                RodDrawing.Visible = True
                GSAFH.Visible = True
                ImageF.Visible = False

                ' Positions are given in twips and converted to pixels. Each ForceUnit label lands
                ' on the row of one force box, just to its right: ForceUnit(0) with Fx,
                ' ForceUnit(1) with Fy, and ForceUnit(2) with Fz.
                Fz.Left = VB6.TwipsToPixelsX(3255)
                Fz.Top = VB6.TwipsToPixelsY(1410)
                Fy.Left = VB6.TwipsToPixelsX(4320)
                Fy.Top = VB6.TwipsToPixelsY(1785)
                Fx.Left = VB6.TwipsToPixelsX(4375)
                Fx.Top = VB6.TwipsToPixelsY(2715)

                ForceUnit(0).Left = VB6.TwipsToPixelsX(5220)
                ForceUnit(0).Top = VB6.TwipsToPixelsY(2775)
                ForceUnit(1).Left = VB6.TwipsToPixelsX(5190)
                ForceUnit(1).Top = VB6.TwipsToPixelsY(1830)
                ForceUnit(2).Left = VB6.TwipsToPixelsX(4125)
                ForceUnit(2).Top = VB6.TwipsToPixelsY(1410)

            ElseIf FromWhat = 0 Then
                GSAFH.Visible = False
                ImageF.Visible = True
            End If

            Loading = True

            ' The same length unit text from User.Length is shown beside all three axes, and the
            ' loop below does the same for User.Force.
            _LengthUnit_0.Text = User.Length
            _LengthUnit_1.Text = User.Length
            _LengthUnit_2.Text = User.Length

            For index = 0 To 2
                ForceUnit(index).Text = User.Force
            Next index

            'STORE THE LOADINFO IN THE MEMORY
            'LOADS ARE LOADED
            If EditWhichLoad <= MD(WhichSegment).NumberLoads Then

                ' For an existing entry, each value goes through Val and is shown with three
                ' decimals. Because isLoading is already True, each assignment also runs the box's
                ' TextChanged, which stores Val of the shown text back into the entry. A stored
                ' force of 12.3456 is therefore left as 12.346 once the form opens.
                Fx.Text = Format(Val(MD(WhichSegment).LFD(EditWhichLoad).Force(0)), "0.000")
                Fy.Text = Format(Val(MD(WhichSegment).LFD(EditWhichLoad).Force(1)), "0.000")
                Fz.Text = Format(Val(MD(WhichSegment).LFD(EditWhichLoad).Force(2)), "0.000")
                CGFX.Text = Format(Val(MD(WhichSegment).LFD(EditWhichLoad).COG(0)), "0.000")
                CGFY.Text = Format(Val(MD(WhichSegment).LFD(EditWhichLoad).COG(1)), "0.000")
                CGFZ.Text = Format(Val(MD(WhichSegment).LFD(EditWhichLoad).COG(2)), "0.000")
                BrDescription.Text = MD(WhichSegment).LFD(EditWhichLoad).Description
                ' CheckState is filled straight from Supported, so Supported holds CheckState
                ' values: 0 unchecked, 1 checked, 2 indeterminate. Supported(0) drives both
                ' _Prevent_0 and GuidesRod.
                _Prevent_0.CheckState = MD(WhichSegment).LFD(EditWhichLoad).Supported(0)
                _Prevent_1.CheckState = MD(WhichSegment).LFD(EditWhichLoad).Supported(1)
                _Prevent_2.CheckState = MD(WhichSegment).LFD(EditWhichLoad).Supported(2)
                GuidesRod.CheckState = MD(WhichSegment).LFD(EditWhichLoad).Supported(0)

            Else
                'set the number of loads in the database if EditWhichLoad > number loads
                'increment the number of loads
                MD(WhichSegment).NumberLoads = EditWhichLoad
                'redime the load array
                ReDim Preserve MD(WhichSegment).LFD(EditWhichLoad)
                MD(WhichSegment).LFD(EditWhichLoad).Initialize()
                MD(WhichSegment).LFD(EditWhichLoad).IsLoad = False

                ' A new entry starts with every box at zero and every check box cleared.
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

            ' FromWhat 0 hides GuidesRod, and every other value hides GuidesMoments.
            If FromWhat = 0 Then
                GuidesRod.Visible = False
            Else
                GuidesMoments.Visible = False
            End If

            ED = Nothing

            Loading = False

        Catch ex As Exception
            report_error("AllHUpF.AllHUpF_Load", "Exception", "Exception: " & ex.ToString)
        End Try
	End Sub

	''' <summary>
	''' GuidesRod and _Prevent_0 both write Supported(0), so whichever changed last decides the
	''' stored value. The other check box is not updated to match.
	''' </summary>
	Private Sub GuidesRod_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles GuidesRod.CheckStateChanged
        Try
            If isLoading Then
                chkIndex = 0
                MD(WhichSegment).LFD(EditWhichLoad).Supported(chkIndex) = GuidesRod.CheckState
            End If

        Catch ex As Exception
            report_error("AllHUpF.GuidesRod_CheckStateChanged", "Exception", "Exception: " & ex.ToString)
        End Try
	End Sub

	''' <summary>
	''' Runs after every change to Fy's text, whether it comes from a key or from code. There are
	''' three cases: a sign just typed, the "-0.000" text, and the normal case. The normal case
	''' stores Force(1), reformats to three decimals and restores the caret from the flags left by
	''' KeyDown and KeyPress.
	''' </summary>
	Private Sub Fy_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fy.TextChanged
        Try
            If boolNegative = True Then
                boolNegative = False
                ' On a value that is already negative the text now starts with "--" and one sign
                ' is dropped, e.g. "--5.000" back to "-5.000", so typing '-' never turns a
                ' negative value positive. Setting Text re-enters this handler with boolNegative
                ' already False, and that pass takes the normal path.
                If Fy.Text.StartsWith("--") Then
                    Fy.Text = Fy.Text.Substring(1)
                ElseIf Val(Fy.Text) = 0 Then
                    ' A zero value gets "-0.000" so the typed sign stays visible. A nonzero value
                    ' such as "-3.250" keeps the sign as typed.
                    Fy.Text = "-0.000"
                End If
                ' Stores the signed value as it reads now; this pass does not reformat the text.
                MD(WhichSegment).LFD(EditWhichLoad).Force(1) = Val(Fy.Text)
            ElseIf Fy.Text = "-0.000" Then
                ' The "-0.000" text is neither stored nor reformatted here. The caret goes after
                ' the sign, KeyPress then moves a typed digit past the zero, and Val drops that
                ' zero: digit 5 gives "-05.000", stored as -5 and shown as "-5.000".
                Fy.SelectionStart = 1
            ElseIf isLoading = True Then
                ' Val reads the number up to the first character it cannot use, and the stored
                ' value is shown again with three decimals. Setting Text re-enters this handler,
                ' but the second pass computes the same text and caret. Example: "12.500" with 3
                ' typed at caret 1 becomes "132.500", stored as 132.5, with the caret at 2.
                MD(WhichSegment).LFD(EditWhichLoad).Force(1) = Val(Fy.Text)
                Fy.Text = Format(Val(MD(WhichSegment).LFD(EditWhichLoad).Force(1)), "0.000")

                ' Caret rules by the last key: a backspace goes one left of the old position but
                ' not below 0, a dot goes just after the old dot, and Delete keeps the old
                ' position. An inserted character moves one right, so 7 typed at caret 3 of
                ' "12.500" gives "12.7500", shown as "12.750" with the caret at 4.
                If boolBackSpace = True Then
                    If intCursorPositon = 0 Then
                        Fy.SelectionStart = intCursorPositon
                    Else
                        Fy.SelectionStart = intCursorPositon - 1
                    End If
                ElseIf boolDot = True Then
                    Fy.SelectionStart = intDotPosition + 1
                ElseIf boolDelete = True Then
                    Fy.SelectionStart = intCursorPositon
                Else
                    Fy.SelectionStart = intCursorPositon + 1
                End If
            End If

        Catch ex As Exception
            report_error("AllHUpF.Fy_TextChanged", "Exception", "Exception: " & ex.ToString)
        End Try
	End Sub

	''' <summary>
	''' Filters each character typed into Fy before the box applies it. Setting e.Handled refuses
	''' the character. Moving SelectionStart here changes where an accepted character is inserted,
	''' because KeyPress runs before the insertion.
	''' </summary>
	Private Sub Fy_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Fy.KeyPress
		Dim digit As Boolean, backspace As Boolean, dot As Boolean, negative As Boolean
        Try
            'assign cursor position
            digit = IsNumeric(e.KeyChar)
            ' Backspace is character code 8; with Option Strict Off the string "08" is converted
            ' to the number 8 for this comparison. IsNumeric is True for the digit characters 0 to
            ' 9.
            backspace = (Asc(e.KeyChar) = "08")
            negative = (e.KeyChar.ToString = "-")
            dot = (e.KeyChar.ToString = ".")

            ' boolDelete is not cleared here because KeyDown, which runs first for the same key,
            ' has already cleared it.
            intCursorPositon = 0
            intDotPosition = 0
            boolDot = False
            boolBackSpace = False

            'get dot position to restrict user from typing more than one dot
            intDotPosition = Fy.Text.IndexOf(".")

            intCursorPositon = Fy.SelectionStart

            If digit Then
                ' The shown text always ends with three decimals, so a digit at the very end is
                ' refused to keep the decimals from growing. On a zero value the caret is moved
                ' past the leading character. A digit at caret 0 of "0.000" is inserted at 1,
                ' giving "05.000", which TextChanged stores as 5 and shows as "5.000" with the
                ' caret at 1.
                If intCursorPositon = Fy.Text.Length Then
                    e.Handled = True
                ElseIf intCursorPositon = 0 And Val(Fy.Text) = 0 Then
                    ' With the caret at 1 on "0.000" the digit goes after the dot instead: 4 gives
                    ' "0.4000", shown as "0.400" with the caret at 2.
                    Fy.SelectionStart = 1
                ElseIf intCursorPositon = 1 And Val(Fy.Text) = 0 Then
                    Fy.SelectionStart = 2
                End If

            ElseIf backspace Then
                'if cursor is same place as the dot has to maintain the text
                If intCursorPositon = intDotPosition + 1 Then
                    ' A backspace right after the dot would delete it. Instead the key is refused
                    ' and the caret steps over the dot, so on "12.500" the caret moves from 3 to 2
                    ' and the text is unchanged.
                    e.Handled = True
                    Fy.SelectionStart = intCursorPositon - 1
                End If
                ' Set even when the key was refused. In that case the text does not change, so no
                ' TextChanged follows.
                boolBackSpace = True
            ElseIf dot = True Then
                ' A second dot is refused and the caret jumps
                ' to just after the existing dot. Example: "12.500" with caret 1 moves to 3.
                If Fy.Text.IndexOf(".") >= 0 Then
                    e.Handled = True
                    Fy.SelectionStart = intDotPosition + 1
                End If
                ' When the text has no dot, the dot is inserted, and TextChanged puts the caret at
                ' intDotPosition + 1, which is 0 because IndexOf returned -1.
                boolDot = True
            ElseIf negative = True Then
                'Check if negative is only being typed in the begining
                If intCursorPositon <> 0 Then
                    ' A minus anywhere but caret 0 is refused, and boolNegative stays False.
                    e.Handled = True
                Else
                    boolNegative = True
                End If
            Else
                ' Every other character, letters and spaces included, is refused.
                e.Handled = True
            End If

        Catch ex As Exception
            report_error("AllHUpF.Fy_KeyPress", "Exception", "Exception: " & ex.ToString)
        End Try
	End Sub

	''' <summary>
	''' Writes Force(2) from Fz by the same three cases as Fy. Sign case example: "3.250" with '-'
	''' typed at caret 0 becomes "-3.250", and Force(2) is set to -3.25 without reformatting.
	''' </summary>
	Private Sub Fz_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fz.TextChanged
        Try
            If boolNegative = True Then
                boolNegative = False
                If Fz.Text.StartsWith("--") Then
                    Fz.Text = Fz.Text.Substring(1)
                ElseIf Val(Fz.Text) = 0 Then
                    Fz.Text = "-0.000"
                End If
                MD(WhichSegment).LFD(EditWhichLoad).Force(2) = Val(Fz.Text)
            ElseIf Fz.Text = "-0.000" Then
                Fz.SelectionStart = 1
            ElseIf isLoading = True Then

                ' Example: a backspace at caret 2 of "45.125" removes the 5, giving "4.125",
                ' stored as 4.125, and the rule below returns the caret to 1.
                MD(WhichSegment).LFD(EditWhichLoad).Force(2) = Val(Fz.Text)
                Fz.Text = Format(Val(MD(WhichSegment).LFD(EditWhichLoad).Force(2)), "0.000")

                If boolBackSpace = True Then
                    If intCursorPositon = 0 Then
                        Fz.SelectionStart = intCursorPositon
                    Else
                        Fz.SelectionStart = intCursorPositon - 1
                    End If
                ElseIf boolDot = True Then
                    Fz.SelectionStart = intDotPosition + 1
                ElseIf boolDelete = True Then
                    Fz.SelectionStart = intCursorPositon
                Else
                    Fz.SelectionStart = intCursorPositon + 1
                End If
            End If

        Catch ex As Exception
            report_error("AllHUpF.Fz_TextChanged", "Exception", "Exception: " & ex.ToString)
        End Try
	End Sub

	''' <summary>
	''' Same filter as Fy's KeyPress, applied to Fz; the positions and flags it sets are read by
	''' Fz_TextChanged.
	''' </summary>
	Private Sub Fz_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Fz.KeyPress
		Dim digit As Boolean, backspace As Boolean, dot As Boolean, negative As Boolean
        Try
            'assign cursor position
            digit = IsNumeric(e.KeyChar)
            backspace = (Asc(e.KeyChar) = "08")
            negative = (e.KeyChar.ToString = "-")
            dot = (e.KeyChar.ToString = ".")

            intCursorPositon = 0
            intDotPosition = 0
            boolDot = False
            boolBackSpace = False

            'get dot position to restrict user from typing more than one dot
            intDotPosition = Fz.Text.IndexOf(".")

            intCursorPositon = Fz.SelectionStart

            If digit Then
                ' Example: on "7.250" (length 5) a digit typed at caret 5 is refused, while 9
                ' typed at caret 4 gives "7.2590", which is stored and shown as 7.259.
                If intCursorPositon = Fz.Text.Length Then
                    e.Handled = True
                ElseIf intCursorPositon = 0 And Val(Fz.Text) = 0 Then
                    Fz.SelectionStart = 1
                ElseIf intCursorPositon = 1 And Val(Fz.Text) = 0 Then
                    Fz.SelectionStart = 2
                End If

            ElseIf backspace Then

                'if cursor is same place as the dot has to maintain the text
                If intCursorPositon = intDotPosition + 1 Then

                    ' Refusing the backspace keeps the dot. With the caret moved to the left of
                    ' the dot, the next backspace deletes the digit before it.
                    e.Handled = True

                    Fz.SelectionStart = intCursorPositon - 1
                End If
                boolBackSpace = True
            ElseIf dot = True Then

                If Fz.Text.IndexOf(".") >= 0 Then
                    e.Handled = True
                    Fz.SelectionStart = intDotPosition + 1

                End If
                boolDot = True
            ElseIf negative = True Then

                'Check if negative is only being typed in the begining
                If intCursorPositon <> 0 Then
                    ' A refused minus leaves boolNegative False, so the next text change takes the
                    ' normal path.
                    e.Handled = True
                Else
                    boolNegative = True
                End If
            Else
                e.Handled = True
            End If

        Catch ex As Exception
            report_error("AllHUpF.Fz_KeyPress", "Exception", "Exception: " & ex.ToString)
        End Try
	End Sub

	''' <summary>
	''' Writes Force(0) from Fx by the same rules as Fy. Insert example: "1.000" with 2 typed at
	''' caret 0 (the value is not zero, so KeyPress does not move the caret) gives "21.000", stored
	''' as 21, with the caret at 1.
	''' </summary>
	Private Sub Fx_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fx.TextChanged
        Try

            If boolNegative = True Then
                boolNegative = False
                If Fx.Text.StartsWith("--") Then
                    Fx.Text = Fx.Text.Substring(1)
                ElseIf Val(Fx.Text) = 0 Then
                    Fx.Text = "-0.000"
                End If
                MD(WhichSegment).LFD(EditWhichLoad).Force(0) = Val(Fx.Text)
            ElseIf Fx.Text = "-0.000" Then
                Fx.SelectionStart = 1
            ElseIf isLoading = True Then

                ' The text is read again after being stored, so what the box shows is always the
                ' stored number with three decimals.
                MD(WhichSegment).LFD(EditWhichLoad).Force(0) = Val(Fx.Text)
                Fx.Text = Format(Val(MD(WhichSegment).LFD(EditWhichLoad).Force(0)), "0.000")


                If boolBackSpace = True Then
                    If intCursorPositon = 0 Then
                        Fx.SelectionStart = intCursorPositon
                    Else
                        Fx.SelectionStart = intCursorPositon - 1
                    End If
                ElseIf boolDot = True Then
                    ' When a key caused the change, this branch is reached only for a dot that was
                    ' inserted, which happens only when the text had no dot before.
                    Fx.SelectionStart = intDotPosition + 1
                ElseIf boolDelete = True Then
                    Fx.SelectionStart = intCursorPositon
                Else
                    Fx.SelectionStart = intCursorPositon + 1
                End If
            End If

        Catch ex As Exception
            report_error("AllHUpF.Fx_TextChanged", "Exception", "Exception: " & ex.ToString)
        End Try
	End Sub

	''' <summary>
	''' Same filter as Fy's KeyPress, applied to Fx.
	''' </summary>
	Private Sub Fx_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Fx.KeyPress
		Dim digit As Boolean, backspace As Boolean, dot As Boolean, negative As Boolean
        Try
            'assign cursor position
            digit = IsNumeric(e.KeyChar)
            backspace = (Asc(e.KeyChar) = "08")
            negative = (e.KeyChar.ToString = "-")
            dot = (e.KeyChar.ToString = ".")

            intCursorPositon = 0
            intDotPosition = 0
            boolDot = False
            boolBackSpace = False

            'get dot position to restrict user from typing more than one dot
            intDotPosition = Fx.Text.IndexOf(".")

            ' SelectionStart is read before any caret move below, so TextChanged works from the
            ' position the user actually typed at.
            intCursorPositon = Fx.SelectionStart

            If digit Then
                If intCursorPositon = Fx.Text.Length Then
                    e.Handled = True
                ElseIf intCursorPositon = 0 And Val(Fx.Text) = 0 Then
                    Fx.SelectionStart = 1
                ElseIf intCursorPositon = 1 And Val(Fx.Text) = 0 Then
                    Fx.SelectionStart = 2
                End If

            ElseIf backspace Then
                'if cursor is same place as the dot has to maintain the text
                If intCursorPositon = intDotPosition + 1 Then
                    ' The text stays unchanged, so only the caret moves, from just after the dot
                    ' to just before it.
                    e.Handled = True
                    Fx.SelectionStart = intCursorPositon - 1
                End If
                boolBackSpace = True
            ElseIf dot = True Then

                If Fx.Text.IndexOf(".") >= 0 Then
                    e.Handled = True
                    Fx.SelectionStart = intDotPosition + 1
                End If
                boolDot = True
            ElseIf negative = True Then
                'Check if negative is only being typed in the begining
                If intCursorPositon <> 0 Then
                    ' Only caret 0 can take a sign, so the text holds at most one leading '-'
                    ' after TextChanged strips a doubled one.
                    e.Handled = True
                Else
                    boolNegative = True
                End If
            Else
                e.Handled = True
            End If

        Catch ex As Exception
            report_error("AllHUpF.Fx_KeyPress", "Exception", "Exception: " & ex.ToString)
        End Try
	End Sub

	''' <summary>
	''' Stores COG(0) from CGFX by the same three cases as the force boxes.
	''' </summary>
	Private Sub CGFX_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CGFX.TextChanged
        Try
            If boolNegative = True Then
                boolNegative = False
                If CGFX.Text.StartsWith("--") Then
                    CGFX.Text = CGFX.Text.Substring(1)
                ElseIf Val(CGFX.Text) = 0 Then
                    CGFX.Text = "-0.000"
                End If
                MD(WhichSegment).LFD(EditWhichLoad).COG(0) = Val(CGFX.Text)
            ElseIf CGFX.Text = "-0.000" Then
                CGFX.SelectionStart = 1
            ElseIf isLoading = True Then

                ' Val stops at the first character it cannot read, so text such as "2.5mm" is
                ' stored as 2.5 and shown as "2.500".
                MD(WhichSegment).LFD(EditWhichLoad).COG(0) = Val(CGFX.Text)
                CGFX.Text = Format(Val(MD(WhichSegment).LFD(EditWhichLoad).COG(0)), "0.000")

                ' The caret positions come from CGFX's own KeyDown and KeyPress, which ran just
                ' before this change.
                If boolBackSpace = True Then
                    If intCursorPositon = 0 Then
                        CGFX.SelectionStart = intCursorPositon
                    Else
                        CGFX.SelectionStart = intCursorPositon - 1
                    End If

                ElseIf boolDot = True Then
                    CGFX.SelectionStart = intDotPosition + 1
                ElseIf boolDelete = True Then
                    CGFX.SelectionStart = intCursorPositon
                Else
                    CGFX.SelectionStart = intCursorPositon + 1
                End If
            End If

        Catch ex As Exception
            report_error("AllHUpF.CGFX_TextChanged", "Exception", "Exception: " & ex.ToString)
        End Try
	End Sub

	''' <summary>
	''' Same filter as the force boxes, applied to CGFX; the positions it records feed
	''' CGFX_TextChanged.
	''' </summary>
	Private Sub CGFX_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CGFX.KeyPress
		Dim digit As Boolean, backspace As Boolean, dot As Boolean, negative As Boolean
        Try
            'assign cursor position
            digit = IsNumeric(e.KeyChar)
            backspace = (Asc(e.KeyChar) = "08")
            negative = (e.KeyChar.ToString = "-")
            dot = (e.KeyChar.ToString = ".")

            intCursorPositon = 0
            intDotPosition = 0
            boolDot = False
            boolBackSpace = False

            'get dot position to restrict user from typing more than one dot
            intDotPosition = CGFX.Text.IndexOf(".")

            intCursorPositon = CGFX.SelectionStart

            If digit Then
                ' Example: on "0.000" a digit at caret 0 is moved to caret 1, so 8 gives "08.000",
                ' stored as 8 and shown as "8.000".
                If intCursorPositon = CGFX.Text.Length Then
                    e.Handled = True
                ElseIf intCursorPositon = 0 And Val(CGFX.Text) = 0 Then
                    CGFX.SelectionStart = 1
                ElseIf intCursorPositon = 1 And Val(CGFX.Text) = 0 Then
                    CGFX.SelectionStart = 2
                End If

            ElseIf backspace Then
                'if cursor is same place as the dot has to maintain the text
                If intCursorPositon = intDotPosition + 1 Then
                    e.Handled = True
                    CGFX.SelectionStart = intCursorPositon - 1
                End If
                boolBackSpace = True
            ElseIf dot = True Then

                ' The dot index is read a second time here, and it equals intDotPosition captured
                ' above.
                If CGFX.Text.IndexOf(".") >= 0 Then
                    e.Handled = True
                    CGFX.SelectionStart = intDotPosition + 1
                End If
                boolDot = True

            ElseIf negative = True Then
                'Check if negative is only being typed in the begining
                If intCursorPositon <> 0 Then
                    e.Handled = True
                Else
                    boolNegative = True
                End If
            Else
                e.Handled = True
            End If

        Catch ex As Exception
            report_error("AllHUpF.CGFX_KeyPress", "Exception", "Exception: " & ex.ToString)
        End Try
	End Sub

	''' <summary>
	''' Stores COG(1) from CGFY by the same three cases as the force boxes.
	''' </summary>
	Private Sub CGFY_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CGFY.TextChanged
        Try
            If boolNegative = True Then
                boolNegative = False
                If CGFY.Text.StartsWith("--") Then
                    CGFY.Text = CGFY.Text.Substring(1)
                ElseIf Val(CGFY.Text) = 0 Then
                    CGFY.Text = "-0.000"
                End If
                MD(WhichSegment).LFD(EditWhichLoad).COG(1) = Val(CGFY.Text)
            ElseIf CGFY.Text = "-0.000" Then
                CGFY.SelectionStart = 1
            ElseIf isLoading = True Then


                ' Example: Delete at caret 3 of "1.250" removes the 5, giving "1.20", which is
                ' reformatted to "1.200" with the caret kept at 3.
                MD(WhichSegment).LFD(EditWhichLoad).COG(1) = Val(CGFY.Text)
                CGFY.Text = Format(Val(MD(WhichSegment).LFD(EditWhichLoad).COG(1)), "0.000")

                If boolBackSpace = True Then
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
            report_error("AllHUpF.CGFY_TextChanged", "Exception", "Exception: " & ex.ToString)
        End Try
	End Sub

	''' <summary>
	''' Same filter as the force boxes, applied to CGFY.
	''' </summary>
	Private Sub CGFY_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CGFY.KeyPress
		Dim digit As Boolean, backspace As Boolean, dot As Boolean, negative As Boolean
        Try
            'assign cursor position
            digit = IsNumeric(e.KeyChar)
            backspace = (Asc(e.KeyChar) = "08")
            negative = (e.KeyChar.ToString = "-")
            dot = (e.KeyChar.ToString = ".")

            intCursorPositon = 0
            intDotPosition = 0
            boolDot = False
            boolBackSpace = False

            'get dot position to restrict user from typing more than one dot
            intDotPosition = CGFY.Text.IndexOf(".")

            intCursorPositon = CGFY.SelectionStart

            If digit Then
                If intCursorPositon = CGFY.Text.Length Then
                    ' Refusing a digit at the end keeps three decimals. To change the last
                    ' decimal, type before it and let the reformat drop the extra digit.
                    e.Handled = True
                ElseIf intCursorPositon = 0 And Val(CGFY.Text) = 0 Then
                    CGFY.SelectionStart = 1
                ElseIf intCursorPositon = 1 And Val(CGFY.Text) = 0 Then
                    CGFY.SelectionStart = 2

                End If

            ElseIf backspace Then
                'if cursor is same place as the dot has to maintain the text
                If intCursorPositon = intDotPosition + 1 Then
                    e.Handled = True
                    CGFY.SelectionStart = intCursorPositon - 1
                End If
                boolBackSpace = True
            ElseIf dot = True Then

                If CGFY.Text.IndexOf(".") >= 0 Then
                    e.Handled = True
                    CGFY.SelectionStart = intDotPosition + 1
                End If
                boolDot = True
            ElseIf negative = True Then

                'Check if negative is only being typed in the begining
                If intCursorPositon <> 0 Then
                    e.Handled = True
                Else
                    boolNegative = True
                End If
            Else
                e.Handled = True
            End If

        Catch ex As Exception
            report_error("AllHUpF.CGFY_KeyPress", "Exception", "Exception: " & ex.ToString)
        End Try
	End Sub

	''' <summary>
	''' Stores COG(2) from CGFZ by the same three cases as the force boxes.
	''' </summary>
	Private Sub CGFZ_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CGFZ.TextChanged
        Try
            If boolNegative = True Then
                boolNegative = False
                If CGFZ.Text.StartsWith("--") Then
                    CGFZ.Text = CGFZ.Text.Substring(1)
                ElseIf Val(CGFZ.Text) = 0 Then
                    CGFZ.Text = "-0.000"
                End If
                MD(WhichSegment).LFD(EditWhichLoad).COG(2) = Val(CGFZ.Text)


            ElseIf CGFZ.Text = "-0.000" Then
                CGFZ.SelectionStart = 1
            ElseIf isLoading = True Then
                ' Example of rounding on reformat: 9 typed at caret 3 of "12.599" gives "12.9599",
                ' which is stored as 12.9599 and then shown and stored again as 12.960.
                MD(WhichSegment).LFD(EditWhichLoad).COG(2) = Val(CGFZ.Text)
                CGFZ.Text = Format(Val(MD(WhichSegment).LFD(EditWhichLoad).COG(2)), "0.000")
                If boolBackSpace = True Then
                    If intCursorPositon = 0 Then
                        CGFZ.SelectionStart = intCursorPositon
                    Else
                        CGFZ.SelectionStart = intCursorPositon - 1
                    End If

                ElseIf boolDot = True Then
                    CGFZ.SelectionStart = intDotPosition + 1
                ElseIf boolDelete = True Then

                    CGFZ.SelectionStart = intCursorPositon

                Else
                    CGFZ.SelectionStart = intCursorPositon + 1
                End If
            End If

        Catch ex As Exception
            report_error("AllHUpF.CGFZ_TextChanged", "Exception", "Exception: " & ex.ToString)
        End Try
	End Sub

	''' <summary>
	''' Same filter as the force boxes, applied to CGFZ.
	''' </summary>
	Private Sub CGFZ_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CGFZ.KeyPress
		Dim digit As Boolean, backspace As Boolean, dot As Boolean, negative As Boolean
        Try
            'assign cursor position
            digit = IsNumeric(e.KeyChar)
            backspace = (Asc(e.KeyChar) = "08")
            negative = (e.KeyChar.ToString = "-")
            dot = (e.KeyChar.ToString = ".")

            intCursorPositon = 0
            intDotPosition = 0
            boolDot = False
            boolBackSpace = False


            'get dot position to restrict user from typing more than one dot
            intDotPosition = CGFZ.Text.IndexOf(".")

            intCursorPositon = CGFZ.SelectionStart

            If digit Then
                If intCursorPositon = CGFZ.Text.Length Then
                    e.Handled = True
                ElseIf intCursorPositon = 0 And Val(CGFZ.Text) = 0 Then
                    CGFZ.SelectionStart = 1
                ElseIf intCursorPositon = 1 And Val(CGFZ.Text) = 0 Then
                    CGFZ.SelectionStart = 2
                End If

            ElseIf backspace Then
                'if cursor is same place as the dot has to maintain the text
                If intCursorPositon = intDotPosition + 1 Then
                    ' As with the force boxes, a backspace after the dot only moves the caret left
                    ' and never deletes the dot.
                    e.Handled = True
                    CGFZ.SelectionStart = intCursorPositon - 1
                End If
                boolBackSpace = True
            ElseIf dot = True Then

                If CGFZ.Text.IndexOf(".") >= 0 Then
                    e.Handled = True
                    CGFZ.SelectionStart = intDotPosition + 1

                End If
                boolDot = True
            ElseIf negative = True Then
                'Check if negative is only being typed in the begining
                If intCursorPositon <> 0 Then
                    e.Handled = True
                Else

                    boolNegative = True
                End If
            Else
                e.Handled = True
            End If

        Catch ex As Exception
            report_error("AllHUpF.CGFZ_KeyPress", "Exception", "Exception: " & ex.ToString)
        End Try
	End Sub

	''' <summary>
	''' _Prevent_0 shares Supported(0) with GuidesRod, so checking either one sets the same flag.
	''' </summary>
	Private Sub _Prevent_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _Prevent_0.CheckedChanged
        Try
            If isLoading = True Then
                chkIndex = 0
                MD(WhichSegment).LFD(EditWhichLoad).Supported(chkIndex) = _Prevent_0.CheckState
            End If

        Catch ex As Exception
            report_error("AllHUpF._Prevent_0_CheckedChanged", "Exception", "Exception: " & ex.ToString)
        End Try
	End Sub

	''' <summary>
	''' Supported(1) is written only by _Prevent_1 in this form.
	''' </summary>
	Private Sub _Prevent_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _Prevent_1.CheckedChanged
        Try
            If isLoading = True Then
                chkIndex = 1
                MD(WhichSegment).LFD(EditWhichLoad).Supported(chkIndex) = _Prevent_1.CheckState
            End If

        Catch ex As Exception
            report_error("AllHUpF._Prevent_1_CheckedChanged", "Exception", "Exception: " & ex.ToString)
        End Try
	End Sub

	''' <summary>
	''' Supported(2) is written only by _Prevent_2 in this form.
	''' </summary>
	Private Sub _Prevent_2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _Prevent_2.CheckedChanged
        Try
            If isLoading = True Then
                chkIndex = 2
                MD(WhichSegment).LFD(EditWhichLoad).Supported(chkIndex) = _Prevent_2.CheckState
            End If

        Catch ex As Exception
            report_error("AllHUpF._Prevent_2_CheckedChanged", "Exception", "Exception: " & ex.ToString)
        End Try
	End Sub

	''' <summary>
	''' Focus is read when the pointer enters because by the time MouseClick runs, the click has
	''' already focused the box.
	''' </summary>
	Private Sub BrDescription_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles BrDescription.MouseEnter
        Try
            If BrDescription.Focused = True Then
                boolFocused = True
            Else
                boolFocused = False
            End If

        Catch ex As Exception
            report_error("AllHUpF.BrDescription_MouseEnter", "Exception", "Exception: " & ex.ToString)
        End Try
	End Sub

	''' <summary>
	''' The first click after the pointer enters an unfocused box selects the whole text, so typing
	''' replaces it. Later clicks, or a click whose drag already made a selection, leave the caret
	''' or selection as the box set it.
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
            report_error("AllHUpF.BrDescription_MouseClick", "Exception", "Exception: " & ex.ToString)
        End Try
	End Sub

	''' <summary>
	''' Clearing the flag on Leave makes the next click into this box select all again.
	''' </summary>
	Private Sub BrDescription_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BrDescription.Leave
        Try
            boolFocused = False

        Catch ex As Exception
            report_error("AllHUpF.BrDescription_Leave", "Exception", "Exception: " & ex.ToString)
        End Try
	End Sub

	''' <summary>
	''' Same focus check as for BrDescription, feeding Fy_MouseClick.
	''' </summary>
	Private Sub Fy_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Fy.MouseEnter
        Try

            If Fy.Focused = True Then
                boolFocused = True
            Else
                boolFocused = False

            End If

        Catch ex As Exception
            report_error("AllHUpF.Fy_MouseEnter", "Exception", "Exception: " & ex.ToString)
        End Try
	End Sub

	''' <summary>
	''' Select-all on the first click into Fy replaces the whole formatted value when the user
	''' starts typing.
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
            report_error("AllHUpF.Fy_MouseClick", "Exception", "Exception: " & ex.ToString)
        End Try
	End Sub

	Private Sub Fy_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Fy.Leave
        Try
            boolFocused = False

        Catch ex As Exception
            report_error("AllHUpF.Fy_Leave", "Exception", "Exception: " & ex.ToString)
        End Try
	End Sub

	''' <summary>
	''' Same focus check for Fz.
	''' </summary>
	Private Sub Fz_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Fz.MouseEnter
        Try
            If Fz.Focused = True Then
                boolFocused = True
            Else
                boolFocused = False

            End If

        Catch ex As Exception
            report_error("AllHUpF.Fz_MouseEnter", "Exception", "Exception: " & ex.ToString)
        End Try
	End Sub

	''' <summary>
	''' Select-all on the first click into Fz.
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
            report_error("AllHUpF.Fz_MouseClick", "Exception", "Exception: " & ex.ToString)
        End Try
	End Sub

	Private Sub Fz_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Fz.Leave
        Try
            boolFocused = False

        Catch ex As Exception
            report_error("AllHUpF.Fz_Leave", "Exception", "Exception: " & ex.ToString)
        End Try
	End Sub

	''' <summary>
	''' Same focus check for Fx.
	''' </summary>
	Private Sub Fx_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Fx.MouseEnter
        Try
            If Fx.Focused = True Then
                boolFocused = True
            Else
                boolFocused = False

            End If

        Catch ex As Exception
            report_error("AllHUpF.Fx_MouseEnter", "Exception", "Exception: " & ex.ToString)
        End Try
	End Sub

	''' <summary>
	''' Select-all on the first click into Fx.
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
            report_error("AllHUpF.Fx_MouseClick", "Exception", "Exception: " & ex.ToString)
        End Try
	End Sub

	Private Sub Fx_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Fx.Leave
        Try
            boolFocused = False

        Catch ex As Exception
            report_error("AllHUpF.Fx_Leave", "Exception", "Exception: " & ex.ToString)
        End Try
	End Sub

	''' <summary>
	''' Same focus check for CGFX.
	''' </summary>
	Private Sub CGFX_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles CGFX.MouseEnter
        Try
            If CGFX.Focused = True Then
                boolFocused = True
            Else
                boolFocused = False
            End If

        Catch ex As Exception
            report_error("AllHUpF.CGFX_MouseEnter", "Exception", "Exception: " & ex.ToString)
        End Try
	End Sub

	''' <summary>
	''' Select-all on the first click into CGFX.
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
            report_error("AllHUpF.CGFX_MouseClick", "Exception", "Exception: " & ex.ToString)
        End Try
	End Sub

	Private Sub CGFX_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles CGFX.Leave
        Try
            boolFocused = False

        Catch ex As Exception
            report_error("AllHUpF.CGFX_Leave", "Exception", "Exception: " & ex.ToString)
        End Try
	End Sub

	''' <summary>
	''' Same focus check for CGFY.
	''' </summary>
	Private Sub CGFY_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles CGFY.MouseEnter
        Try
            If CGFY.Focused = True Then
                boolFocused = True
            Else
                boolFocused = False
            End If

        Catch ex As Exception
            report_error("AllHUpF.CGFY_MouseEnter", "Exception", "Exception: " & ex.ToString)
        End Try
	End Sub

	''' <summary>
	''' Select-all on the first click into CGFY.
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
            report_error("AllHUpF.CGFY_MouseClick", "Exception", "Exception: " & ex.ToString)
        End Try
	End Sub

	Private Sub CGFY_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles CGFY.Leave
        Try
            boolFocused = False

        Catch ex As Exception
            report_error("AllHUpF.CGFY_Leave", "Exception", "Exception: " & ex.ToString)
        End Try
	End Sub

	''' <summary>
	''' Same focus check for CGFZ.
	''' </summary>
	Private Sub CGFZ_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles CGFZ.MouseEnter
        Try
            If CGFZ.Focused = True Then
                boolFocused = True
            Else
                boolFocused = False
            End If

        Catch ex As Exception
            report_error("AllHUpF.CGFZ_MouseEnter", "Exception", "Exception: " & ex.ToString)
        End Try
	End Sub

	''' <summary>
	''' Select-all on the first click into CGFZ.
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
            report_error("AllHUpF.CGFZ_MouseClick", "Exception", "Exception: " & ex.ToString)
        End Try
	End Sub

	Private Sub CGFZ_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles CGFZ.Leave
        Try
            boolFocused = False

        Catch ex As Exception
            report_error("AllHUpF.CGFZ_Leave", "Exception", "Exception: " & ex.ToString)
        End Try
	End Sub

	'UPGRADE_WARNING: Event Fy.KeyDown may fire when form is initialized.
	Private Sub Fy_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Fy.KeyDown
        ' The Delete key raises KeyDown but no KeyPress, so it is handled here. KeyDown also
        ' resets boolDelete, boolBackSpace and boolDot before every other key.
        Dim delete As Boolean
        Try
            intCursorPositon = 0
            intDotPosition = 0
            boolDelete = False
            boolBackSpace = False
            boolDot = False

            'get dot position to restrict user from typing more than one dot
            intDotPosition = Fy.Text.IndexOf(".")

            intCursorPositon = Fy.SelectionStart

            delete = (e.KeyCode = System.Windows.Forms.Keys.Delete)

            If delete Then
                ' Delete with the caret just before the dot would remove it. The key is marked
                ' handled and the caret moves past the dot, so on "12.500" the caret goes from 2
                ' to 3 and the text is unchanged.
                If intCursorPositon = intDotPosition Then
                    e.Handled = True
                    Fy.SelectionStart = intCursorPositon + 1
                End If
                ' Set even when the Delete was stopped; then no text change follows, and the flag
                ' is cleared at the next KeyDown.
                boolDelete = True
            End If

        Catch ex As Exception
            report_error("AllHUpF.Fy_KeyDown", "Exception", "Exception: " & ex.ToString)
        End Try
	End Sub

	'UPGRADE_WARNING: Event Fz.KeyDown may fire when form is initialized.
	Private Sub Fz_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Fz.KeyDown
        ' Same Delete handling for Fz. It also leaves the cleared flags and fresh positions that
        ' Fz_KeyPress and Fz_TextChanged read.
        Dim delete As Boolean
        Try
            intCursorPositon = 0
            intDotPosition = 0
            boolDelete = False
            boolBackSpace = False
            boolDot = False

            'get dot position to restrict user from typing more than one dot
            intDotPosition = Fz.Text.IndexOf(".")

            intCursorPositon = Fz.SelectionStart

            delete = (e.KeyCode = System.Windows.Forms.Keys.Delete)

            If delete Then
                ' Example: Delete at caret 3 of "45.125" removes the 1, and TextChanged shows
                ' "45.250" with the caret at 3.
                If intCursorPositon = intDotPosition Then
                    e.Handled = True

                    Fz.SelectionStart = intCursorPositon + 1
                End If
                boolDelete = True
            End If

        Catch ex As Exception
            report_error("AllHUpF.Fz_KeyDown", "Exception", "Exception: " & ex.ToString)
        End Try
	End Sub

	'UPGRADE_WARNING: Event Fx.KeyDown may fire when form is initialized.
	Private Sub Fx_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Fx.KeyDown
		' Same Delete handling for Fx.
		Dim delete As Boolean

        Try
            intCursorPositon = 0
            intDotPosition = 0
            boolDelete = False
            boolBackSpace = False
            boolDot = False
            'get dot position to restrict user from typing more than one dot
            intDotPosition = Fx.Text.IndexOf(".")

            intCursorPositon = Fx.SelectionStart

            delete = (e.KeyCode = System.Windows.Forms.Keys.Delete)

            If delete Then
                ' With no dot in the text, intDotPosition is -1, which no caret position equals,
                ' so Delete then always goes through.
                If intCursorPositon = intDotPosition Then
                    e.Handled = True
                    Fx.SelectionStart = intCursorPositon + 1
                End If
                boolDelete = True
            End If

        Catch ex As Exception
            report_error("AllHUpF.Fx_KeyDown", "Exception", "Exception: " & ex.ToString)
        End Try
	End Sub

	'UPGRADE_WARNING: Event CGFX.KeyDown may fire when form is initialized.
	Private Sub CGFX_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CGFX.KeyDown
		' Same Delete handling for CGFX.
		Dim delete As Boolean

        Try
            intCursorPositon = 0
            intDotPosition = 0
            boolDelete = False
            boolBackSpace = False
            boolDot = False

            'get dot position to restrict user from typing more than one dot
            intDotPosition = CGFX.Text.IndexOf(".")

            intCursorPositon = CGFX.SelectionStart

            delete = (e.KeyCode = System.Windows.Forms.Keys.Delete)

            If delete Then
                If intCursorPositon = intDotPosition Then
                    e.Handled = True
                    CGFX.SelectionStart = intCursorPositon + 1

                End If
                boolDelete = True
            End If

        Catch ex As Exception
            report_error("AllHUpF.CGFX_KeyDown", "Exception", "Exception: " & ex.ToString)
        End Try
	End Sub

	'UPGRADE_WARNING: Event CGFY.KeyDown may fire when form is initialized.
	Private Sub CGFY_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CGFY.KeyDown
		' Same Delete handling for CGFY.
		Dim delete As Boolean
        Try
            intCursorPositon = 0
            intDotPosition = 0
            boolDelete = False
            boolBackSpace = False
            boolDot = False

            'get dot position to restrict user from typing more than one dot
            intDotPosition = CGFY.Text.IndexOf(".")

            intCursorPositon = CGFY.SelectionStart

            delete = (e.KeyCode = System.Windows.Forms.Keys.Delete)

            If delete Then
                If intCursorPositon = intDotPosition Then
                    e.Handled = True
                    CGFY.SelectionStart = intCursorPositon + 1
                End If
                boolDelete = True
            End If

        Catch ex As Exception
            report_error("AllHUpF.CGFX_KeyDown", "Exception", "Exception: " & ex.ToString)
        End Try
	End Sub

	'UPGRADE_WARNING: Event CGFZ.KeyDown may fire when form is initialized.
	Private Sub CGFZ_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CGFZ.KeyDown
		' Same Delete handling for CGFZ.
		Dim delete As Boolean
        Try
            intCursorPositon = 0
            intDotPosition = 0
            boolDelete = False
            boolBackSpace = False
            boolDot = False

            'get dot position to restrict user from typing more than one dot
            intDotPosition = CGFZ.Text.IndexOf(".")

            intCursorPositon = CGFZ.SelectionStart

            delete = (e.KeyCode = System.Windows.Forms.Keys.Delete)

            If delete Then
                If intCursorPositon = intDotPosition Then
                    e.Handled = True
                    CGFZ.SelectionStart = intCursorPositon + 1

                End If
                boolDelete = True
            End If

        Catch ex As Exception
            report_error("AllHUpF.CGFZ_KeyDown", "Exception", "Exception: " & ex.ToString)
        End Try
	End Sub

	''' <summary>
	''' Builds a new HelpProvider on each request, points it at ElectricHelp.chm under AppPath, and
	''' opens that file's keyword index at the form's caption. Marking the event handled stops the
	''' request from going further.
	''' </summary>
	Private Sub AllHUpF_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        Try

            HelpProviderFenlenex = New HelpProvider
            HelpProviderFenlenex.HelpNamespace = AppPath & "\ElectricHelp.chm"
            Help.ShowHelp(Me, HelpProviderFenlenex.HelpNamespace, System.Windows.Forms.HelpNavigator.KeywordIndex, Me.Text)
            hlpevent.Handled = True


        Catch ex As Exception
            report_error("AllHUpF.AllHUpF_HelpRequested", "Exception", "Exception: " & ex.ToString)
        End Try
	End Sub

	''' <summary>
	''' GetLineColors gives the colour name under the double-click point. At y 42 or less the force
	''' boxes are focused, and below that the COG boxes, with Red for Z, Blue for Y and Green for X.
	''' Any other colour only focuses ImageF.
	''' </summary>
	Private Sub ImageF_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ImageF.MouseDoubleClick
        Try
            Dim colorName As String = String.Empty
            colorName = GetLineColors(ImageF, e.X, e.Y)

            If e.Y > 42 Then
                If colorName = "Red" Then
                    CGFZ.Focus()
                    CGFZ.SelectAll()
                ElseIf colorName = "Blue" Then
                    CGFY.Focus()
                    CGFY.SelectAll()
                ElseIf colorName = "Green" Then
                    CGFX.Focus()
                    CGFX.SelectAll()

                Else
                    ImageF.Focus()
                End If
            ElseIf e.Y <= 42 Then
                If colorName = "Red" Then
                    Fz.Focus()
                    Fz.SelectAll()
                ElseIf colorName = "Blue" Then
                    Fy.Focus()
                    Fy.SelectAll()
                ElseIf colorName = "Green" Then
                    Fx.Focus()
                    Fx.SelectAll()

                Else
                    ImageF.Focus()
                End If
            End If

        Catch ex As Exception
            report_error("AllHUpF.ImageF_MouseDoubleClick", "Exception", "Exception: " & ex.ToString)
        End Try
	End Sub

	''' <summary>
	''' Inside the area with x above 205 and y below 75, Red and Blue pick Fz or Fy for y up to 56
	''' and the COG box below that, while Green always picks Fx. Elsewhere each colour picks its COG
	''' box. Example: Blue at (210, 60) focuses CGFY, and Blue at (210, 40) focuses Fy.
	''' </summary>
	Private Sub GSAFH_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GSAFH.MouseDoubleClick
        Try
            Dim colorName As String = String.Empty
            colorName = GetLineColors(GSAFH, e.X, e.Y)

            If e.X > 205 And e.Y < 75 Then
                If colorName = "Red" Then
                    If e.Y > 56 Then
                        CGFZ.Focus()
                        CGFZ.SelectAll()
                    Else

                        Fz.Focus()
                        Fz.SelectAll()
                    End If
                ElseIf colorName = "Blue" Then
                    If e.Y > 56 Then
                        CGFY.Focus()
                        CGFY.SelectAll()
                    Else
                        Fy.Focus()
                        Fy.SelectAll()
                    End If
                ElseIf colorName = "Green" Then
                    Fx.Focus()
                    Fx.SelectAll()
                Else
                    ' A colour other than Red, Blue or Green only focuses GSAFH, in this area and
                    ' in the branch below.
                    GSAFH.Focus()
                End If
            Else
                'distance comment
                If colorName = "Red" Then
                    CGFZ.Focus()
                    CGFZ.SelectAll()
                ElseIf colorName = "Blue" Then
                    CGFY.Focus()
                    CGFY.SelectAll()
                ElseIf colorName = "Green" Then
                    CGFX.Focus()
                    CGFX.SelectAll()
                Else
                    GSAFH.Focus()
                End If
            End If

        Catch ex As Exception
            report_error("AllHUpF.GSAFH_MouseDoubleClick", "Exception", "Exception: " & ex.ToString)
        End Try

	End Sub
End Class
