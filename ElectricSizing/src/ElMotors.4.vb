' Event handlers for part of the ElMotors form: four numeric text boxes whose values go into cells
' of ER.InertiaMatch, check boxes that record mount and motor-type choices into ER.MotorAlign and
' ER.MotorType and show or enable the controls that depend on them, and one drive-voltage option.
' Each text box works as a pair: its KeyPress handler filters the key, records the caret and dot
' positions in form-level fields and sets boolKeyPressed, then its TextChanged handler stores the
' parsed number, rewrites the text as "0.000" and restores the caret from those fields. The fields
' are shared by every box, so each KeyPress must run before the TextChanged it prepares for. Every
' handler catches exceptions and hands them to report_error.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class ElMotors
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Filters keystrokes for LowServoIM so the box only ever holds an unsigned number with a fixed
	''' number of decimals. It records the caret and dot positions for the matching TextChanged
	''' handler to use after the text is reformatted.
	''' </summary>
	Private Sub LowServoIM_KeyPress(ByVal sender As Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles LowServoIM.KeyPress
		Try
			' These locals shadow the form fields of the same names; the fields are reached
			' through Me further down.
			Dim boolNumber = IsNumeric(eventArgs.KeyChar)
			Dim boolBack = (Asc(eventArgs.KeyChar) = Asc(vbBack))
			Dim boolNeg = (eventArgs.KeyChar.ToString = "-")
			Dim boolDot = (eventArgs.KeyChar.ToString = ".")

			' The shared state is cleared on every key so values left by a previous key or a
			' different box cannot steer the caret.
			intCursorPositon = 0
			intDotPosition = 0
			Me.boolDot = False
			Me.boolBackSpace = False
			' This flag stays set until a TextChanged handler clears it. A swallowed key raises no
			' TextChanged, so the flag carries over to the next text change of any of these boxes.
			Me.boolKeyPressed = True

			' IndexOf returns -1 when there is no dot, so the backspace test below then compares
			' the caret with 0.
			intDotPosition = LowServoIM.Text.IndexOf(".")
			intCursorPositon = LowServoIM.SelectionStart

			If boolNumber Then
				' A digit at the very end is discarded so the text keeps its fixed length. Digits
				' typed inside the text are inserted and the extra decimal is later cut off by the
				' "0.000" format. For example, typing 7 just after the dot in "1.250" gives
				' "1.7250", which is stored as 1.725.
				If intCursorPositon = LowServoIM.Text.Length Then
					eventArgs.Handled = True
				ElseIf intCursorPositon = 0 And Val(LowServoIM.Text) = 0 Then
					LowServoIM.SelectionStart = 1
				End If
			ElseIf boolBack Then
				' Backspace just after the dot would delete the dot. Instead, the key is swallowed
				' and the caret steps back over the dot, so the next backspace removes the last
				' integer digit.
				If intCursorPositon = intDotPosition + 1 Then
					eventArgs.Handled = True
					LowServoIM.SelectionStart = intCursorPositon - 1
				End If
				Me.boolBackSpace = True
			ElseIf boolDot Then
				' When the text holds a dot, a typed dot is never inserted, wherever the caret is;
				' the caret jumps to just after the existing dot so the integer part ends there.
				If LowServoIM.Text.IndexOf(".") >= 0 Then
					eventArgs.Handled = True
					LowServoIM.SelectionStart = intDotPosition + 1
				End If
				Me.boolDot = True
			ElseIf boolNeg Then
				' A minus sign is never accepted, so these values cannot be made negative from the
				' keyboard.
				eventArgs.Handled = True
			Else
				' Every other character, letters and other control keys included, is discarded.
				eventArgs.Handled = True
			End If

		Catch ex As Exception

			' The exception text goes to report_error and the key is left as it was handled up to
			' that point.
			report_error("ElMtrop.LowServoIM_KeyPress", "Exception", "Exception: " + ex.ToString)

		End Try
	End Sub

	''' <summary>
	''' Stores LowStepIM into ER.InertiaMatch(1, 0) and shows the stored value back in "0.000" form.
	''' The caret is then placed using what LowStepIM_KeyPress recorded, because replacing the whole
	''' text would otherwise move it.
	''' </summary>
	Private Sub LowStepIM_TextChanged(ByVal sender As Object, ByVal eventArgs As System.EventArgs) Handles LowStepIM.TextChanged
		Try
			If boolKeyPressed Then
				' Val reads the leading number and stops at the first character it cannot use; an
				' empty text gives 0. The value is written only after a key press, so a change
				' made in code just redisplays the stored value.
				ER.InertiaMatch(1, 0) = CSng(Val(LowStepIM.Text))
				boolKeyPressed = False
			End If

			' Assigning Text here replaces whatever was typed. That is how extra decimals and
			' leading zeros disappear, and any later caret move is measured against this formatted
			' text.
			LowStepIM.Text = VB.Format(Val(ER.InertiaMatch(1, 0)), "0.000")

			' Caret rules, measured from the position before the key. After a backspace it moves
			' one place left, and 0 stays 0. For example, a backspace at 2 in "12.500" gives
			' "1.500" with the caret at 1. After a dot it goes just past the dot. With boolDelete
			' it stays put. Otherwise, after a digit, it moves one place right.
			If boolBackSpace Then
				If intCursorPositon = 0 Then
					LowStepIM.SelectionStart = intCursorPositon
				Else
					LowStepIM.SelectionStart = intCursorPositon - 1
				End If
			ElseIf boolDot Then
				LowStepIM.SelectionStart = intDotPosition + 1
			ElseIf boolDelete Then
				LowStepIM.SelectionStart = intCursorPositon
			Else
				LowStepIM.SelectionStart = intCursorPositon + 1
			End If

		Catch ex As Exception

			report_error("ElMtrop.LowStepIM_TextChanged", "Exception", "Exception: " + ex.ToString)

		End Try
	End Sub

	''' <summary>
	''' Same key filtering as LowServoIM_KeyPress, applied to LowStepIM; LowStepIM_TextChanged
	''' consumes the positions and flags it leaves behind.
	''' </summary>
	Private Sub LowStepIM_KeyPress(ByVal sender As Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles LowStepIM.KeyPress
		Try
			Dim boolNumber = IsNumeric(eventArgs.KeyChar)
			Dim boolBack = (Asc(eventArgs.KeyChar) = Asc(vbBack))
			Dim boolNeg = (eventArgs.KeyChar.ToString = "-")
			Dim boolDot = (eventArgs.KeyChar.ToString = ".")

			intCursorPositon = 0
			intDotPosition = 0
			Me.boolDot = False
			Me.boolBackSpace = False
			Me.boolKeyPressed = True

			intDotPosition = LowStepIM.Text.IndexOf(".")
			intCursorPositon = LowStepIM.SelectionStart

			If boolNumber Then
				If intCursorPositon = LowStepIM.Text.Length Then
					eventArgs.Handled = True
				ElseIf intCursorPositon = 0 And Val(LowStepIM.Text) = 0 Then
					LowStepIM.SelectionStart = 1
				End If
			ElseIf boolBack Then
				If intCursorPositon = intDotPosition + 1 Then
					eventArgs.Handled = True
					LowStepIM.SelectionStart = intCursorPositon - 1
				End If
				Me.boolBackSpace = True
			ElseIf boolDot Then
				' An existing dot makes the typed dot only move the caret past it; with no dot the
				' dot is inserted and the caret still lands after it in TextChanged.
				If LowStepIM.Text.IndexOf(".") >= 0 Then
					eventArgs.Handled = True
					LowStepIM.SelectionStart = intDotPosition + 1
				End If
				Me.boolDot = True
			ElseIf boolNeg Then
				eventArgs.Handled = True
			Else
				eventArgs.Handled = True
			End If

		Catch ex As Exception

			report_error("ElMtrop.LowStepIM_KeyPress", "Exception", "Exception: " + ex.ToString)

		End Try
	End Sub

	''' <summary>
	''' Same store, reformat and caret-restore sequence as LowStepIM_TextChanged, but for HighStepIM
	''' and cell ER.InertiaMatch(1, 1).
	''' </summary>
	Private Sub HighStepIM_TextChanged(ByVal sender As Object, ByVal eventArgs As System.EventArgs) Handles HighStepIM.TextChanged
		Try
			If boolKeyPressed Then
				ER.InertiaMatch(1, 1) = CSng(Val(HighStepIM.Text))
				boolKeyPressed = False
			End If

			HighStepIM.Text = VB.Format(Val(ER.InertiaMatch(1, 1)), "0.000")

			If boolBackSpace Then
				If intCursorPositon = 0 Then
					HighStepIM.SelectionStart = intCursorPositon
				Else
					HighStepIM.SelectionStart = intCursorPositon - 1
				End If
			ElseIf boolDot Then
				HighStepIM.SelectionStart = intDotPosition + 1
			ElseIf boolDelete Then
				HighStepIM.SelectionStart = intCursorPositon
			Else
				HighStepIM.SelectionStart = intCursorPositon + 1
			End If

		Catch ex As Exception

			report_error("ElMtrop.HighStepIM_TextChanged", "Exception", "Exception: " + ex.ToString)

		End Try
	End Sub

	''' <summary>
	''' Same key filtering as the other inertia boxes, for HighStepIM, feeding
	''' HighStepIM_TextChanged.
	''' </summary>
	Private Sub HighStepIM_KeyPress(ByVal sender As Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles HighStepIM.KeyPress
		Try
			Dim boolNumber = IsNumeric(eventArgs.KeyChar)
			Dim boolBack = (Asc(eventArgs.KeyChar) = Asc(vbBack))
			Dim boolNeg = (eventArgs.KeyChar.ToString = "-")
			Dim boolDot = (eventArgs.KeyChar.ToString = ".")

			intCursorPositon = 0
			intDotPosition = 0
			Me.boolDot = False
			Me.boolBackSpace = False
			Me.boolKeyPressed = True

			intDotPosition = HighStepIM.Text.IndexOf(".")
			intCursorPositon = HighStepIM.SelectionStart

			If boolNumber Then
				If intCursorPositon = HighStepIM.Text.Length Then
					eventArgs.Handled = True
				ElseIf intCursorPositon = 0 And Val(HighStepIM.Text) = 0 Then
					HighStepIM.SelectionStart = 1
				End If
			ElseIf boolBack Then
				If intCursorPositon = intDotPosition + 1 Then
					eventArgs.Handled = True
					HighStepIM.SelectionStart = intCursorPositon - 1
				End If
				Me.boolBackSpace = True
			ElseIf boolDot Then
				If HighStepIM.Text.IndexOf(".") >= 0 Then
					eventArgs.Handled = True
					HighStepIM.SelectionStart = intDotPosition + 1
				End If
				Me.boolDot = True
			ElseIf boolNeg Then
				eventArgs.Handled = True
			Else
				eventArgs.Handled = True
			End If

		Catch ex As Exception

			report_error("ElMtrop.HighStepIM_KeyPress", "Exception", "Exception: " + ex.ToString)

		End Try
	End Sub

	''' <summary>
	''' Same sequence for HighServoIM, which is stored in cell ER.InertiaMatch(0, 1).
	''' </summary>
	Private Sub HighServoIM_TextChanged(ByVal sender As Object, ByVal eventArgs As System.EventArgs) Handles HighServoIM.TextChanged
		Try
			If boolKeyPressed Then
				ER.InertiaMatch(0, 1) = CSng(Val(HighServoIM.Text))
				boolKeyPressed = False
			End If

			HighServoIM.Text = VB.Format(Val(ER.InertiaMatch(0, 1)), "0.000")

			If boolBackSpace Then
				If intCursorPositon = 0 Then
					HighServoIM.SelectionStart = intCursorPositon
				Else
					HighServoIM.SelectionStart = intCursorPositon - 1
				End If
			ElseIf boolDot Then
				HighServoIM.SelectionStart = intDotPosition + 1
			ElseIf boolDelete Then
				HighServoIM.SelectionStart = intCursorPositon
			Else
				HighServoIM.SelectionStart = intCursorPositon + 1
			End If

		Catch ex As Exception

			report_error("ElMtrop.HighServoIM_TextChanged", "Exception", "Exception: " + ex.ToString)

		End Try
	End Sub

	''' <summary>
	''' Same key filtering for HighServoIM, feeding HighServoIM_TextChanged.
	''' </summary>
	Private Sub HighServoIM_KeyPress(ByVal sender As Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles HighServoIM.KeyPress
		Try
			Dim boolNumber = IsNumeric(eventArgs.KeyChar)
			' Chr(8) is the backspace character, the same test the other handlers make with
			' vbBack.
			Dim boolBack = (Asc(eventArgs.KeyChar) = Asc(Chr(8)))
			Dim boolNeg = (eventArgs.KeyChar.ToString = "-")
			Dim boolDot = (eventArgs.KeyChar.ToString = ".")

			intCursorPositon = 0
			intDotPosition = 0
			Me.boolDot = False
			Me.boolBackSpace = False
			Me.boolKeyPressed = True

			intDotPosition = HighServoIM.Text.IndexOf(".")
			intCursorPositon = HighServoIM.SelectionStart

			If boolNumber Then
				If intCursorPositon = HighServoIM.Text.Length Then
					eventArgs.Handled = True
				ElseIf intCursorPositon = 0 And Val(HighServoIM.Text) = 0 Then
					HighServoIM.SelectionStart = 1
				End If
			ElseIf boolBack Then
				If intCursorPositon = intDotPosition + 1 Then
					eventArgs.Handled = True
					HighServoIM.SelectionStart = intCursorPositon - 1
				End If
				Me.boolBackSpace = True
			ElseIf boolDot Then
				If HighServoIM.Text.IndexOf(".") >= 0 Then
					eventArgs.Handled = True
					HighServoIM.SelectionStart = intDotPosition + 1
				End If
				Me.boolDot = True
			ElseIf boolNeg Then
				eventArgs.Handled = True
			Else
				eventArgs.Handled = True
			End If

		Catch ex As Exception

			report_error("ElMtrop.HighServoIM_KeyPress", "Exception", "Exception: " + ex.ToString)

		End Try
	End Sub

	''' <summary>
	''' Records the first mount option. chkIndex is set first so the store below writes the element
	''' for this box.
	''' </summary>
	Private Sub _MountOption_0_CheckedChanged(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs) Handles _MountOption_0.CheckedChanged
		Try
			chkIndex = 0
			CheckedAtleastOne(_MountOption_0)
			' With Option Strict Off, the CheckState enum is stored as its number: Unchecked 0,
			' Checked 1, Indeterminate 2.
			ER.MotorAlign(chkIndex) = _MountOption_0.CheckState
		Catch ex As Exception

			report_error("ElMtrop._MountOption_0_CheckedChanged", "Exception", "Exception: " + ex.ToString)

		End Try
	End Sub
	''' <summary>
	''' Records the second mount option in ER.MotorAlign(1), in the same way.
	''' </summary>
	Private Sub _MountOption_1_CheckedChanged(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs) Handles _MountOption_1.CheckedChanged
		Try
			chkIndex = 1
			CheckedAtleastOne(_MountOption_1)
			ER.MotorAlign(chkIndex) = _MountOption_1.CheckState
		Catch ex As Exception

			report_error("ElMtrop._MountOption_1_CheckedChanged", "Exception", "Exception: " + ex.ToString)

		End Try
	End Sub
	''' <summary>
	''' Records motor type 0 and then refreshes the dependent controls from the current state of all
	''' the type boxes, not just this one. The input box for this type also takes focus when it is
	''' checked.
	''' </summary>
	Private Sub _MotorType_0_CheckedChanged(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs) Handles _MotorType_0.CheckedChanged
		Try
			chkIndex = 0
			CheckedAtleastOneMotorType(_MotorType_0)
			ER.MotorType(chkIndex) = _MotorType_0.CheckState

			' This first pass shows the brushless voltage groups only when type 0 is checked. The
			' block further down can override it.
			If _MotorType_0.CheckState = CheckState.Checked Then
				BrushlessVoltages.Visible = True
				grpBrushlessVoltages.Visible = True
			Else
				BrushlessVoltages.Visible = False
				grpBrushlessVoltages.Visible = False
			End If

			If _MotorType_0.CheckState = CheckState.Checked Then

				BrushlessTM.Enabled = True
				BrushlessTM.Focus()
				BrushlessTM.SelectAll()
			Else
				BrushlessTM.Enabled = False
			End If

			If _MotorType_1.CheckState = CheckState.Checked Then
				StepperTM.Enabled = True
			Else
				StepperTM.Enabled = False
			End If

			If _MotorType_2.CheckState = CheckState.Checked Then
				BrushTM.Enabled = True
			Else
				BrushTM.Enabled = False
			End If

			' When ER.Series(2) is 1, the four branches reduce to one rule: show the brushless
			' voltage groups if type 0 or type 4 is checked, and hide them only if both are
			' unchecked. An Indeterminate state matches no branch and leaves the earlier setting.
			If _MotorType_0.CheckState = CheckState.Checked And _MotorType_4.CheckState = CheckState.Checked And ER.Series(2) = 1 Then
				BrushlessVoltages.Visible = True
				grpBrushlessVoltages.Visible = True
			ElseIf _MotorType_0.CheckState = CheckState.Unchecked And _MotorType_4.CheckState = CheckState.Checked And ER.Series(2) = 1 Then
				BrushlessVoltages.Visible = True
				grpBrushlessVoltages.Visible = True
			ElseIf _MotorType_0.CheckState = CheckState.Checked And _MotorType_4.CheckState = CheckState.Unchecked And ER.Series(2) = 1 Then
				BrushlessVoltages.Visible = True
				grpBrushlessVoltages.Visible = True
			ElseIf _MotorType_0.CheckState = CheckState.Unchecked And _MotorType_4.CheckState = CheckState.Unchecked And ER.Series(2) = 1 Then
				BrushlessVoltages.Visible = False
				grpBrushlessVoltages.Visible = False
			End If

		Catch ex As Exception

			report_error("ElMtrop._MotorType_0_CheckedChanged", "Exception", "Exception: " + ex.ToString)

		End Try
	End Sub
	''' <summary>
	''' Records motor type 1, applies the same refresh as the type 0 handler, and moves focus to
	''' StepperTM when type 1 is checked.
	''' </summary>
	Private Sub _MotorType_1_CheckedChanged(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs) Handles _MotorType_1.CheckedChanged
		Try
			chkIndex = 1
			CheckedAtleastOneMotorType(_MotorType_1)
			ER.MotorType(chkIndex) = _MotorType_1.CheckState

			If _MotorType_0.CheckState = CheckState.Checked Then
				BrushlessVoltages.Visible = True
				grpBrushlessVoltages.Visible = True
			Else
				BrushlessVoltages.Visible = False
				grpBrushlessVoltages.Visible = False
			End If

			If _MotorType_0.CheckState = CheckState.Checked Then
				BrushlessTM.Enabled = True
			Else
				BrushlessTM.Enabled = False
			End If

			If _MotorType_1.CheckState = CheckState.Checked Then
				StepperTM.Enabled = True
				StepperTM.Focus()
				StepperTM.SelectAll()
			Else
				StepperTM.Enabled = False
			End If

			If _MotorType_2.CheckState = CheckState.Checked Then
				BrushTM.Enabled = True
			Else
				BrushTM.Enabled = False
			End If

			If _MotorType_0.CheckState = CheckState.Checked And _MotorType_4.CheckState = CheckState.Checked And ER.Series(2) = 1 Then
				BrushlessVoltages.Visible = True
				grpBrushlessVoltages.Visible = True
			ElseIf _MotorType_0.CheckState = CheckState.Unchecked And _MotorType_4.CheckState = CheckState.Checked And ER.Series(2) = 1 Then
				BrushlessVoltages.Visible = True
				grpBrushlessVoltages.Visible = True
			ElseIf _MotorType_0.CheckState = CheckState.Checked And _MotorType_4.CheckState = CheckState.Unchecked And ER.Series(2) = 1 Then
				BrushlessVoltages.Visible = True
				grpBrushlessVoltages.Visible = True
			ElseIf _MotorType_0.CheckState = CheckState.Unchecked And _MotorType_4.CheckState = CheckState.Unchecked And ER.Series(2) = 1 Then
				BrushlessVoltages.Visible = False
				grpBrushlessVoltages.Visible = False
			End If

		Catch ex As Exception

			report_error("ElMtrop._MotorType_1_CheckedChanged", "Exception", "Exception: " + ex.ToString)

		End Try
	End Sub

	''' <summary>
	''' Records motor type 2, applies the same refresh, and moves focus to BrushTM when type 2 is
	''' checked.
	''' </summary>
	Private Sub _MotorType_2_CheckedChanged(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs) Handles _MotorType_2.CheckedChanged
		Try
			chkIndex = 2
			CheckedAtleastOneMotorType(_MotorType_2)
			ER.MotorType(chkIndex) = _MotorType_2.CheckState

			If _MotorType_0.CheckState = CheckState.Checked Then
				BrushlessVoltages.Visible = True
				grpBrushlessVoltages.Visible = True
			Else
				BrushlessVoltages.Visible = False
				grpBrushlessVoltages.Visible = False
			End If

			If _MotorType_0.CheckState = CheckState.Checked Then
				BrushlessTM.Enabled = True
			Else
				BrushlessTM.Enabled = False
			End If

			If _MotorType_1.CheckState = CheckState.Checked Then
				StepperTM.Enabled = True
			Else
				StepperTM.Enabled = False
			End If

			If _MotorType_2.CheckState = CheckState.Checked Then
				BrushTM.Enabled = True
				BrushTM.Focus()
				BrushTM.SelectAll()
			Else
				BrushTM.Enabled = False
			End If

			If _MotorType_0.CheckState = CheckState.Checked And _MotorType_4.CheckState = CheckState.Checked And ER.Series(2) = 1 Then
				BrushlessVoltages.Visible = True
				grpBrushlessVoltages.Visible = True
			ElseIf _MotorType_0.CheckState = CheckState.Unchecked And _MotorType_4.CheckState = CheckState.Checked And ER.Series(2) = 1 Then
				BrushlessVoltages.Visible = True
				grpBrushlessVoltages.Visible = True
			ElseIf _MotorType_0.CheckState = CheckState.Checked And _MotorType_4.CheckState = CheckState.Unchecked And ER.Series(2) = 1 Then
				BrushlessVoltages.Visible = True
				grpBrushlessVoltages.Visible = True
			ElseIf _MotorType_0.CheckState = CheckState.Unchecked And _MotorType_4.CheckState = CheckState.Unchecked And ER.Series(2) = 1 Then
				BrushlessVoltages.Visible = False
				grpBrushlessVoltages.Visible = False
			End If

		Catch ex As Exception

			report_error("ElMtrop._MotorType_2_CheckedChanged", "Exception", "Exception: " + ex.ToString)

		End Try
	End Sub

	''' <summary>
	''' Records motor type 3. Unlike the others, it does not set brushless voltage visibility from
	''' type 0 alone, so that visibility changes here only when ER.Series(2) is 1.
	''' </summary>
	Private Sub _MotorType_3_CheckedChanged(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs) Handles _MotorType_3.CheckedChanged
		Try
			chkIndex = 3
			CheckedAtleastOneMotorType(_MotorType_3)
			ER.MotorType(chkIndex) = _MotorType_3.CheckState

			If _MotorType_0.CheckState = CheckState.Checked Then
				BrushlessTM.Enabled = True
			Else
				BrushlessTM.Enabled = False
			End If

			If _MotorType_1.CheckState = CheckState.Checked Then
				StepperTM.Enabled = True
			Else
				StepperTM.Enabled = False
			End If

			' Focus goes to BrushTM whenever type 2 is checked, even though this handler belongs
			' to type 3.
			If _MotorType_2.CheckState = CheckState.Checked Then
				BrushTM.Enabled = True
				BrushTM.Focus()
				BrushTM.SelectAll()
			Else
				BrushTM.Enabled = False
			End If

			If _MotorType_0.CheckState = CheckState.Checked And _MotorType_4.CheckState = CheckState.Checked And ER.Series(2) = 1 Then
				BrushlessVoltages.Visible = True
				grpBrushlessVoltages.Visible = True
			ElseIf _MotorType_0.CheckState = CheckState.Unchecked And _MotorType_4.CheckState = CheckState.Checked And ER.Series(2) = 1 Then
				BrushlessVoltages.Visible = True
				grpBrushlessVoltages.Visible = True
			ElseIf _MotorType_0.CheckState = CheckState.Checked And _MotorType_4.CheckState = CheckState.Unchecked And ER.Series(2) = 1 Then
				BrushlessVoltages.Visible = True
				grpBrushlessVoltages.Visible = True
			ElseIf _MotorType_0.CheckState = CheckState.Unchecked And _MotorType_4.CheckState = CheckState.Unchecked And ER.Series(2) = 1 Then
				BrushlessVoltages.Visible = False
				grpBrushlessVoltages.Visible = False
			End If

		Catch ex As Exception

			report_error("ElMtrop._MotorType_3_CheckedChanged", "Exception", "Exception: " + ex.ToString)

		End Try
	End Sub

	''' <summary>
	''' Records motor type 4, then refreshes the controls in one of two ways depending on FromWhat.
	''' For any value other than 0 or 1, only ER.MotorType is updated.
	''' </summary>
	Private Sub _MotorType_4_CheckedChanged(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs) Handles _MotorType_4.CheckedChanged
		Try
			chkIndex = 4
			CheckedAtleastOneMotorType(_MotorType_4)
			ER.MotorType(chkIndex) = _MotorType_4.CheckState

			If FromWhat = 1 Then

				' With FromWhat = 1, the brushless groups first follow type 4. The ER.Series
				' checks below then refine that.
				If _MotorType_4.CheckState = CheckState.Checked Then
					BrushlessVoltages.Visible = True
					grpBrushlessVoltages.Visible = True
				Else
					BrushlessVoltages.Visible = False
					grpBrushlessVoltages.Visible = False
				End If

				If _MotorType_0.CheckState = CheckState.Checked Then
					BrushlessTM.Enabled = True
				Else
					BrushlessTM.Enabled = False
				End If

				If _MotorType_1.CheckState = CheckState.Checked Then
					StepperTM.Enabled = True
				Else
					StepperTM.Enabled = False
				End If

				If _MotorType_2.CheckState = CheckState.Checked Then
					BrushTM.Enabled = True
					BrushTM.Focus()
					BrushTM.SelectAll()
				Else
					BrushTM.Enabled = False
				End If

				If _MotorType_4.Checked Then
					ICRTM.Enabled = True
				Else
					ICRTM.Enabled = False
				End If

				' The DC voltage group needs both type 4 checked and ER.Series(3) = 1 on this
				' path.
				If _MotorType_4.Checked And ER.Series(3) = 1 Then
					grpVoltDC.Visible = True
				Else
					grpVoltDC.Visible = False
				End If

				' Same either-type-0-or-type-4 rule as in the other type handlers, applied only
				' when ER.Series(2) is 1.
				If _MotorType_0.CheckState = CheckState.Checked And _MotorType_4.CheckState = CheckState.Checked And ER.Series(2) = 1 Then
					BrushlessVoltages.Visible = True
					grpBrushlessVoltages.Visible = True
				ElseIf _MotorType_0.CheckState = CheckState.Unchecked And _MotorType_4.CheckState = CheckState.Checked And ER.Series(2) = 1 Then
					BrushlessVoltages.Visible = True
					grpBrushlessVoltages.Visible = True
				ElseIf _MotorType_0.CheckState = CheckState.Checked And _MotorType_4.CheckState = CheckState.Unchecked And ER.Series(2) = 1 Then
					BrushlessVoltages.Visible = True
					grpBrushlessVoltages.Visible = True
				ElseIf _MotorType_0.CheckState = CheckState.Unchecked And _MotorType_4.CheckState = CheckState.Unchecked And ER.Series(2) = 1 Then
					BrushlessVoltages.Visible = False
					grpBrushlessVoltages.Visible = False
				End If

				' Both branches hide the groups, so with ER.Series(3) = 1 and ER.Series(2) = 0 the
				' brushless groups are hidden whatever type 4 is. For example, with type 4 checked
				' they are first shown, then hidden here, while grpVoltDC stays visible.
				If ER.Series(3) = 1 And ER.Series(2) = 0 And _MotorType_4.Checked = True Then
					BrushlessVoltages.Visible = False
					grpBrushlessVoltages.Visible = False
				ElseIf ER.Series(3) = 1 And ER.Series(2) = 0 And _MotorType_4.Checked = False Then
					BrushlessVoltages.Visible = False
					grpBrushlessVoltages.Visible = False
				End If

			ElseIf FromWhat = 0 Then

				' With FromWhat = 0, brushless voltage visibility is left unchanged, and the DC
				' group below follows type 4 without any ER.Series check.
				If _MotorType_0.CheckState = CheckState.Checked Then
					BrushlessTM.Enabled = True
				Else
					BrushlessTM.Enabled = False
				End If

				If _MotorType_1.CheckState = CheckState.Checked Then
					StepperTM.Enabled = True
				Else
					StepperTM.Enabled = False
				End If

				If _MotorType_2.CheckState = CheckState.Checked Then
					BrushTM.Enabled = True
					BrushTM.Focus()
					BrushTM.SelectAll()
				Else
					BrushTM.Enabled = False
				End If

				If _MotorType_4.Checked Then
					ICRTM.Enabled = True
				Else
					ICRTM.Enabled = False
				End If

				If _MotorType_4.Checked Then
					grpVoltDC.Visible = True
				Else
					grpVoltDC.Visible = False
				End If

			End If

		Catch ex As Exception

			report_error("ElMtrop._MotorType_4_CheckedChanged", "Exception", "Exception: " + ex.ToString)

		End Try
	End Sub

	''' <summary>
	''' Selects the first drive voltage. ER.MotorVoltage gets index 0, this option is checked and
	''' options 1, 2, 3 and 6 are cleared in code so that only one stays selected.
	''' </summary>
	Private Sub _DriveVoltage_0_Click(ByVal sender As System.Object, ByVal eventArgs As System.EventArgs) Handles _DriveVoltage_0.Click
		Try
			chkIndex = 0
			ER.MotorVoltage = chkIndex
			_DriveVoltage_0.Checked = True
			_DriveVoltage_1.Checked = False
			_DriveVoltage_2.Checked = False
			_DriveVoltage_3.Checked = False
			_DriveVoltage_6.Checked = False
		Catch ex As Exception

			report_error("ElMtrop._DriveVoltage_0_Click", "Exception", "Exception: " + ex.ToString)

		End Try
	End Sub

End Class
