' Drives the motor-options screen: the load handler copies the shared ER settings into check
' boxes, radio buttons and the torque-margin and inertia-ratio text boxes, then shows, hides,
' enables or relabels controls according to ER.Series, FromWhat and forInternalUseOnly. Two radio
' handlers switch the panels between including a motor and supplying none, and write the choice
' back to ER.IncludeMotor. Each numeric box pairs a KeyPress handler, which filters keys and
' records caret data in form-wide fields, with a TextChanged handler that stores the parsed value
' in ER and rewrites the box as a three-decimal number. The KeyPress-then-TextChanged order
' matters because every box shares those fields to carry the caret position from one handler to
' the other.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class ElMotors
	Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Fills every control from ER, then applies the visibility and enable rules in a fixed order.
    ''' Later blocks can override earlier ones: the Series checks run after the motor-type check
    ''' boxes are set, and they may clear or re-check them.
    ''' </summary>
    Private Sub ElMotors_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        Try


            ' Common.Loading is raised while the controls are filled from ER. It is lowered only
            ' at the end of the Try block.
            Common.Loading = True

            Common.CenterForm(Me)


            ' Marks this as screen 40 and raises FurthestScreen to at least 40. For example, 30
            ' becomes 40, while 55 stays 55, so returning to an earlier screen never lowers the
            ' furthest point reached.
            ER.CurrentScreen = 40
            If ER.FurthestScreen < 40 Then ER.FurthestScreen = 40

            'Torque Requirements for Motors
            LowServoIM.Text = Format$(Val(ER.InertiaMatch(0, 0)), "0.000")
            ' Format$ with "0.000" always shows three decimals. For example, a stored 2.5 appears
            ' as 2.500, the same form the TextChanged handlers write back.
            HighServoIM.Text = Format$(Val(ER.InertiaMatch(0, 1)), "0.000")

            LowStepIM.Text = Format$(Val(ER.InertiaMatch(1, 0)), "0.000")
            HighStepIM.Text = Format$(Val(ER.InertiaMatch(1, 1)), "0.000")

            BrushlessTM.Text = Format$(Val(ER.TorqueMargins(0)), "0.000")
            StepperTM.Text = Format$(Val(ER.TorqueMargins(1)), "0.000")
            BrushTM.Text = Format$(Val(ER.TorqueMargins(2)), "0.000")

            ' MotorVoltage 0 to 3 selects the matching AC drive-voltage box. Any other value
            ' leaves all four unchecked.
            If ER.MotorVoltage = 0 Then
                _DriveVoltage_0.CheckState = System.Windows.Forms.CheckState.Checked
            ElseIf ER.MotorVoltage = 1 Then
                _DriveVoltage_1.CheckState = System.Windows.Forms.CheckState.Checked
            ElseIf ER.MotorVoltage = 2 Then
                _DriveVoltage_2.CheckState = System.Windows.Forms.CheckState.Checked
            ElseIf ER.MotorVoltage = 3 Then
                _DriveVoltage_3.CheckState = System.Windows.Forms.CheckState.Checked
            End If
            ' The DC boxes _DriveVoltage_4 and _DriveVoltage_5 act as a pair: checking one clears
            ' the other.
            If ER.MotorVoltageDC = 0 Then
                _DriveVoltage_4.CheckState = System.Windows.Forms.CheckState.Checked
                _DriveVoltage_5.Checked = False
            ElseIf ER.MotorVoltageDC = 1 Then
                _DriveVoltage_5.CheckState = System.Windows.Forms.CheckState.Checked
                _DriveVoltage_4.Checked = False
            End If

            ' If MotorVoltageDC held neither 0 nor 1, neither DC box is checked. In that case the
            ' first DC option is forced on and ER is corrected to 0, so one DC voltage is always
            ' selected.
            If _DriveVoltage_5.Checked = False And _DriveVoltage_4.Checked = False Then
                _DriveVoltage_4.Checked = True
                ER.MotorVoltageDC = 0
            End If


            ' The chosen radio button also raises its CheckedChanged handler below, which sets
            ' panel visibility for the include or no-motor case.
            If ER.IncludeMotor = True Then
                IncludeMotor.Checked = True
            Else
                NoMotor.Checked = True
            End If

			' NoMotorMount 0, 1 and 2 map to the three non-motor mount options. Other values leave
			' them all unchecked.
			If ER.NoMotorMount = 0 Then
				_NonMotorMount_0.Checked = True
			ElseIf ER.NoMotorMount = 1 Then 
				_NonMotorMount_1.Checked = True
			ElseIf ER.NoMotorMount = 2 Then 
				_NonMotorMount_2.Checked = True
				
			End If
			
			' With Option Strict Off, the integers stored in ER convert directly to CheckState: 0
			' is Unchecked, 1 is Checked, 2 is Indeterminate.
			_MountOption_0.CheckState = ER.MotorAlign(0)
			_MountOption_1.CheckState = ER.MotorAlign(1)
			
			_MotorType_0.CheckState = ER.MotorType(0) 'Brushless
			_MotorType_1.CheckState = ER.MotorType(1) 'Stepper
			_MotorType_2.CheckState = ER.MotorType(2) 'Brush
			
			' When brushless is the only motor type selected, stepper is switched on too, both in
			' ER and on screen. The list then never offers brushless alone.
			If ER.MotorType(0) = 1 And ER.MotorType(1) = 0 And ER.MotorType(2) = 0 Then
                ER.MotorType(1) = 1
				_MotorType_1.CheckState = System.Windows.Forms.CheckState.Checked
				
			End If
			
			' The integrated-motor and the _MotorType_3 options always start checked, whatever ER
			' holds. The Series blocks below may clear and re-check _MotorType_4.
			_MotorType_3.CheckState = System.Windows.Forms.CheckState.Checked
			_MotorType_4.CheckState = System.Windows.Forms.CheckState.Checked
			' The brush motor type, its torque label and its torque-margin box are shown only when
			' forInternalUseOnly is set.
			If forInternalUseOnly = True Then
				_MotorType_2.Visible = True
				tmDC.Visible = True
				BrushTM.Visible = True
			Else
				_MotorType_2.Visible = False
				tmDC.Visible = False
				BrushTM.Visible = False
			End If
			
            If (ER.Series(3) = 1 Or ER.Series(2) = 1) And FromWhat = 1 Then
				
			End If
			
			' Applies only when FromWhat is 1 and Series index 2 is the only one of indices 0 to 3
			' set. The include/no-motor choice and the brushless, stepper and brush types are
			' locked, leaving the integrated type as the only selection. The second mount option
			' is hidden here as well.
			If ER.Series(0) = 0 And ER.Series(1) = 0 And ER.Series(2) = 1 And ER.Series(3) = 0 And FromWhat = 1 Then
                _MountOption_1.Visible = False

				IncludeMotor.Enabled = False 'added so only ICM motor can be chosen
				NoMotor.Enabled = False 'added so only ICM motor can be chosen
				
				'added so only ICM motor can be chosen
				_MotorType_1.Checked = False
				'added so only ICM motor can be chosen
				_MotorType_0.Checked = False
				'added so only ICM motor can be chosen
				_MotorType_0.Enabled = False
				'added so only ICM motor can be chosen
				_MotorType_1.Enabled = False
				'added so only ICM motor can be chosen
				_MotorType_2.Enabled = False
				'added so only ICM motor can be chosen
				_MotorType_4.Checked = False 'added so only ICM motor can be chosen
				
				'added so only ICM motor can be chosen
				_MotorType_4.Checked = True
			ElseIf ER.Series(0) = 0 And ER.Series(1) = 0 And ER.Series(2) = 0 And ER.Series(3) = 1 And FromWhat = 1 Then
                ' Same lock as the branch above, for the case where Series index 3 is the only one
                ' set. This branch keeps the second mount option visible.
                _MountOption_1.Visible = True

				IncludeMotor.Enabled = False 'added so only ICM motor can be chosen
                NoMotor.Enabled = False 'added so only ICM motor can be chosen

				'added so only ICM motor can be chosen
				_MotorType_1.Checked = False

				'added so only ICM motor can be chosen
				_MotorType_0.Checked = False

				'added so only ICM motor can be chosen
				_MotorType_0.Enabled = False
                'added so only ICM motor can be chosen
				_MotorType_1.Enabled = False

                'added so only ICM motor can be chosen
				_MotorType_2.Enabled = False

				'added so only ICM motor can be chosen
				_MotorType_4.Checked = False 'added so only ICM motor can be chosen

				'added so only ICM motor can be chosen
				_MotorType_4.Checked = True
			Else
                ' For every other Series mix, the locked controls are enabled again. The
                ' motor-type check states are not restored here: they keep the values loaded from
                ' ER.
                _MountOption_1.Visible = True

				IncludeMotor.Enabled = True 'added so only ICM motor can be chosen
				NoMotor.Enabled = True 'added so only ICM motor can be chosen

				'added so only ICM motor can be chosen
				_MotorType_0.Enabled = True
				'added so only ICM motor can be chosen
				_MotorType_1.Enabled = True

				'added so only ICM motor can be chosen
				_MotorType_2.Enabled = True

			End If
			
			' This runs for any FromWhat value. When Series index 2 is the only series and the AC
			' voltage is still option 0, the selection moves to option 1 on screen and in ER.
			If ER.Series(2) = 1 And ER.Series(0) = 0 And ER.Series(1) = 0 And ER.Series(3) = 0 And ER.MotorVoltage = 0 Then
				
				'default to 12V if ICM is checked
				_DriveVoltage_0.Checked = False 'default to 12V if ICM is checked
				_DriveVoltage_1.Checked = True
				
				ER.MotorVoltage = 1
			End If
			
			' Only when Series index 2 is set, the brushless-voltage panels stay visible unless
			' both brushless and integrated are unchecked. An Indeterminate state on either box
			' matches no branch and leaves visibility unchanged.
			If _MotorType_0.CheckState = System.Windows.Forms.CheckState.Checked And _MotorType_4.CheckState = System.Windows.Forms.CheckState.Checked And ER.Series(2) = 1 Then 
                BrushlessVoltages.Visible = True
                grpBrushlessVoltages.Visible = True
            ElseIf _MotorType_0.CheckState = System.Windows.Forms.CheckState.Unchecked And _MotorType_4.CheckState = System.Windows.Forms.CheckState.Checked And ER.Series(2) = 1 Then 
                BrushlessVoltages.Visible = True
                grpBrushlessVoltages.Visible = True
            ElseIf _MotorType_0.CheckState = System.Windows.Forms.CheckState.Checked And _MotorType_4.CheckState = System.Windows.Forms.CheckState.Unchecked And ER.Series(2) = 1 Then 
                BrushlessVoltages.Visible = True
                grpBrushlessVoltages.Visible = True
            ElseIf _MotorType_0.CheckState = System.Windows.Forms.CheckState.Unchecked And _MotorType_4.CheckState = System.Windows.Forms.CheckState.Unchecked And ER.Series(2) = 1 Then 
                BrushlessVoltages.Visible = False
                grpBrushlessVoltages.Visible = False
            End If
			
			' The DC voltage group depends on the integrated type. With FromWhat 1 it also
			' requires Series index 3; with FromWhat 0 the integrated box alone decides. Any other
			' FromWhat leaves the group as designed.
			If FromWhat = 1 Then
				
                If _MotorType_4.CheckState = System.Windows.Forms.CheckState.Checked And ER.Series(3) = 1 Then 
                    grpVoltDC.Visible = True
                Else 
                    grpVoltDC.Visible = False
                End If
			ElseIf FromWhat = 0 Then 
                If _MotorType_4.CheckState = System.Windows.Forms.CheckState.Checked Then 
                    grpVoltDC.Visible = True
                Else
                    grpVoltDC.Visible = False
                End If
			End If
            ' When Series index 3 is set without index 2, the brushless-voltage panels are hidden
            ' whatever the integrated box holds. The block above acts only when index 2 is set, so
            ' the two never compete.
            If ER.Series(3) = 1 And ER.Series(2) = 0 And _MotorType_4.Checked = True Then
                BrushlessVoltages.Visible = False
                grpBrushlessVoltages.Visible = False
            ElseIf ER.Series(3) = 1 And ER.Series(2) = 0 And _MotorType_4.Checked = False Then
                BrushlessVoltages.Visible = False
                grpBrushlessVoltages.Visible = False
            End If
			
			' The integrated motor type is labelled "ICM" or "Integrated" in its check box and
			' both labels, depending on FromWhat.
			If FromWhat = 0 Then
				tmICR.Text = "ICM"
				_MotorType_4.Text = "ICM"
				lblICR.Text = "ICM"
			ElseIf FromWhat = 1 Then 
				tmICR.Text = "Integrated"
				_MotorType_4.Text = "Integrated"
				lblICR.Text = "Integrated"
			End If
			
			If FromWhat = 1 And ER.Series(4) = 1 And 0 Then
				NoMotor.Checked = True
				NotOurMotor.Visible = False
                ER.NoMotorMount = 0
				
                IncludeMotor.Enabled = False 'added so only ICM motor can be chosen
                NoMotor.Enabled = False 'added so only ICM motor can be chosen
                
				ERDWarning.Visible = True
				_MountOption_0.Enabled = False
				_MountOption_1.Enabled = False
				_MountOption_1.Checked = False
			End If
			
			' When FromWhat is 1 and Series index 4 is set, the stepper type is relabelled in all
			' three places, and the CAN choice is shown and restored. Any other combination
			' restores the plain "Stepper" text.
			If FromWhat = 1 And ER.Series(4) = 1 Then
				_MotorType_1.Text = "Stepper/ACS"
				tmStepper.Text = "Stepper/ACS"
				lblStepper.Text = "Stepper/ACS"
				
                ' The CAN group is only ever made visible here, when SelSeries index 10 or 11 is
                ' set. It is never hidden on this path.
                If ER.SelSeries(10) = 1 Or ER.SelSeries(11) = 1 Then
                    grpERDCan.Visible = True
                End If
				' One of the two CAN radio buttons is always checked from the boolean ER.ERDCan.
				If ER.ERDCan = True Then
					btnCan.Checked = True
				Else
					btnNoCan.Checked = True
				End If
			Else
				_MotorType_1.Text = "Stepper"
				tmStepper.Text = "Stepper"
				lblStepper.Text = "Stepper"
			End If
			
			' The menus are refreshed after the screen counters above have been updated.
			ElMDIForm.UpdateMenus()
			
			Common.Loading = False
			Exit Sub
			
		Catch ex As Exception
			' Any exception is passed to report_error with this handler's name, and the form stays
			' open.
			report_error("ElMtrop.ElMotors_Load", "Exception", "Exception: " & ex.ToString)
		End Try
	End Sub
	''' <summary>
	''' Acts only when this option becomes checked. The paired option being cleared raises its own
	''' handler, whose guard ignores the unchecked state. ER.Custom.Outcome is reset to 0, and the
	''' torque, inertia and voltage panels are shown in place of the non-motor mount panels.
	''' </summary>
	Private Sub IncludeMotor_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles IncludeMotor.CheckedChanged

        Try

			' eventSender is an Object, so .Checked is resolved at run time under Option Strict
			' Off.
			If eventSender.Checked Then
				ER.IncludeMotor = True
				If ER.IncludeMotor = True Then
					' ER.IncludeMotor has just been set to True, so this branch is the one that
					' runs.
					ER.Custom.Outcome = 0
                    grpBrushlessVoltages.Visible = True
                    BrushlessVoltages.Visible = True
					TorqueMargins.Visible = True
					InertiaRatios.Visible = True
					NotOurMotor.Visible = False 
					FrameType.Visible = False
					MountWarning.Visible = False
					MotorTypeFrame.Visible = True
                    _MountOption_1.Visible = True
				Else
					If ER.NoMotorMount = 2 Then
						MountWarning.Visible = False
						FrameType.Visible = False
						MotorTypeFrame.Visible = False
					Else
						MountWarning.Visible = True
						FrameType.Visible = True
						MotorTypeFrame.Visible = True
					End If
					NotOurMotor.Visible = True
					grpBrushlessVoltages.Visible = False
                    BrushlessVoltages.Visible = False
					TorqueMargins.Visible = False
					InertiaRatios.Visible = False
				End If
			End If
			Exit Sub

		Catch ex As Exception
			report_error("ElMtrop.IncludeMotor_CheckedChanged", "Exception", "Exception: " & ex.ToString)
		End Try
	End Sub
	''' <summary>
	''' Mirror of IncludeMotor_CheckedChanged for the no-motor choice. It records ER.IncludeMotor =
	''' False and hides the torque, inertia and voltage panels. The mount warning stays visible
	''' unless NoMotorMount is 2.
	''' </summary>
	Private Sub NoMotor_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles NoMotor.CheckedChanged

        Try

			If eventSender.Checked Then
				ER.IncludeMotor = False
				If ER.IncludeMotor = True Then
                    grpBrushlessVoltages.Visible = True
                    BrushlessVoltages.Visible = True
					TorqueMargins.Visible = True
					InertiaRatios.Visible = True
					NotOurMotor.Visible = False
					FrameType.Visible = False
					MountWarning.Visible = False
				Else
					' With no motor supplied, the brushless type is forced back on while the
					' motor-type frame is hidden.
					_MotorType_0.CheckState = System.Windows.Forms.CheckState.Checked
					' NoMotorMount 2 hides the mount warning; every other value shows it.
					' FrameType and the motor-type frame are hidden either way.
					If ER.NoMotorMount = 2 Then
						MountWarning.Visible = False
						FrameType.Visible = False
						MotorTypeFrame.Visible = False
					Else
						MountWarning.Visible = True
						FrameType.Visible = False
						MotorTypeFrame.Visible = False
					End If
					NotOurMotor.Visible = True
                    grpBrushlessVoltages.Visible = False
                    BrushlessVoltages.Visible = False
					TorqueMargins.Visible = False
					InertiaRatios.Visible = False
				End If
			End If
			Exit Sub

		Catch ex As Exception
			report_error("ElMtrop.NoMotor_CheckedChanged", "Exception", "Exception: " & ex.ToString)
		End Try
	End Sub
	''' <summary>
	''' Lets other code close this form. A failure in Close is reported instead of being raised to
	''' the caller.
	''' </summary>
	Public Sub RemoteUnload()
        Try
			Me.Close()
			
			
			
		Catch ex As Exception
			report_error("ElMtrop.RemoteUnload", "Exception", "Exception: " & ex.ToString)
		End Try
	End Sub
	''' <summary>
	''' Runs after BrushlessTM_KeyPress. A typed key is parsed into ER.TorqueMargins(0), and the box
	''' is then always redrawn from ER with three decimals. For example, "1.2" followed by "5" at
	''' the end... is blocked by KeyPress, but "1.250" with "7" typed at caret 2 gives "1.7250",
	''' stored as 1.725, shown as "1.725" with the caret at 3.
	''' </summary>
	Private Sub BrushlessTM_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BrushlessTM.TextChanged
		
        Try


            ' boolKeyPressed is cleared before Text is rewritten. Any TextChanged raised by that
            ' rewrite then only reformats from ER and cannot store a second value.
            If boolKeyPressed = True Then
                ER.TorqueMargins(0) = Val(BrushlessTM.Text)
                boolKeyPressed = False
            End If

            ' Reformatting from ER instead of from the typed text keeps the box and
            ' ER.TorqueMargins(0) in step. Text that Val cannot read becomes 0.000.
            BrushlessTM.Text = Format$(Val(ER.TorqueMargins(0)), "0.000")

            ' Restores the caret after the rewrite, using the position KeyPress saved. Backspace
            ' moves it one place left, but never below 0. A dot puts it on the first decimal. When
            ' boolDelete is set it stays put. Any other key moves it one place right, past the new
            ' digit.
            If boolBackSpace = True Then
                If intCursorPositon = 0 Then
                    BrushlessTM.SelectionStart = intCursorPositon
                Else
                    BrushlessTM.SelectionStart = intCursorPositon - 1
                End If
            ElseIf boolDot = True Then 
                BrushlessTM.SelectionStart = intDotPosition + 1
            ElseIf boolDelete = True Then 
                BrushlessTM.SelectionStart = intCursorPositon
            Else
                ' For example, typing "3" at caret 0 of "0.000" leaves "3.000" with the caret at
                ' 1, just after the digit.
                BrushlessTM.SelectionStart = intCursorPositon + 1
            End If
			Exit Sub

		Catch ex As Exception
			report_error("ElMtrop.BrushlessTM_TextChanged", "Exception", "Exception: " & ex.ToString)
		End Try
	End Sub
	''' <summary>
	''' Filters keys for BrushlessTM and saves, in the form-wide fields, the caret and dot positions
	''' that the following TextChanged uses. Only digits, backspace and a dot get through; minus and
	''' every other key are swallowed, so the value can never be negative.
	''' </summary>
	Private Sub BrushlessTM_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles BrushlessTM.KeyPress
		Dim boolIsNumeric As Boolean
		Dim boolIsDot As Boolean
		Dim boolIsBackSpace As Boolean
		Dim boolIsMinus As Boolean
		Try

            boolIsNumeric = IsNumeric(e.KeyChar)
            ' Backspace is character code 8. The string "08" is compared as a number under Option
            ' Strict Off.
            boolIsBackSpace = (Asc(e.KeyChar) = "08")
            boolIsMinus = (e.KeyChar.ToString = "-")
            boolIsDot = (e.KeyChar.ToString = ".")

            ' The shared fields are reset on every key. A flag left over from another box's last
            ' key then cannot steer this box's caret.
            intCursorPositon = 0
            intDotPosition = 0
            boolDot = False
            boolBackSpace = False
            boolKeyPressed = True
            intDotPosition = BrushlessTM.Text.IndexOf(".")
            intCursorPositon = BrushlessTM.SelectionStart
            If boolIsNumeric = True Then
                ' A digit at the very end is swallowed, which keeps the three-decimal form. For
                ' example, with "1.250" and the caret at 5, the key is dropped.
                If intCursorPositon = BrushlessTM.Text.Length Then
                    e.Handled = True
                ElseIf intCursorPositon = 0 And Val(BrushlessTM.Text) = 0 Then
                    BrushlessTM.SelectionStart = 1
                End If
            ElseIf boolIsBackSpace = True Then 
                ' A backspace just after the dot is swallowed and only steps the caret over the
                ' dot. For example, with "1.250" and the caret at 2, the caret moves to 1 and the
                ' dot stays. Elsewhere it deletes normally: removing the 5 from "1.250" gives
                ' "1.20", redrawn as "1.200" with the caret at 3.
                If intCursorPositon = intDotPosition + 1 Then
                    e.Handled = True
                    BrushlessTM.SelectionStart = intCursorPositon - 1
                End If
                boolBackSpace = True
            ElseIf boolIsDot = True Then 
                ' A second dot is swallowed wherever the caret is, and the caret jumps to the first
                ' decimal place. This keeps a single dot, and typing "." simply moves into the
                ' fraction.
                If BrushlessTM.Text.IndexOf(".") >= 0 Then
                    e.Handled = True
                    BrushlessTM.SelectionStart = intDotPosition + 1
                End If
                boolDot = True
            ElseIf boolIsMinus = True Then
                e.Handled = True
            Else
                e.Handled = True
            End If
			
			Exit Sub

		Catch ex As Exception
			report_error("ElMtrop.BrushlessTM_KeyPress", "Exception", "Exception: " & ex.ToString)
		End Try
	End Sub
	''' <summary>
	''' Same scheme as BrushlessTM_TextChanged, storing the parsed value in ER.TorqueMargins(1) and
	''' redrawing it with three decimals.
	''' </summary>
	Private Sub StepperTM_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StepperTM.TextChanged
		
        Try


            If boolKeyPressed = True Then
                ER.TorqueMargins(1) = Val(StepperTM.Text)
                boolKeyPressed = False
            End If

            StepperTM.Text = Format$(Val(ER.TorqueMargins(1)), "0.000")

            If boolBackSpace = True Then
                If intCursorPositon = 0 Then
                    StepperTM.SelectionStart = intCursorPositon
                Else
                    StepperTM.SelectionStart = intCursorPositon - 1
                End If
            ElseIf boolDot = True Then 
                StepperTM.SelectionStart = intDotPosition + 1
            ElseIf boolDelete = True Then 
                StepperTM.SelectionStart = intCursorPositon
            Else
                StepperTM.SelectionStart = intCursorPositon + 1
            End If
			Exit Sub

		Catch ex As Exception
			report_error("ElMtrop.StepperTM_TextChanged", "Exception", "Exception: " & ex.ToString)
		End Try
	End Sub
	''' <summary>
	''' Same key rules as BrushlessTM_KeyPress, applied to StepperTM and writing the same shared
	''' caret fields.
	''' </summary>
	Private Sub StepperTM_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles StepperTM.KeyPress
		Dim boolIsNumeric As Boolean
		Dim boolIsDot As Boolean
		Dim boolIsBackSpace As Boolean
		Dim boolIsMinus As Boolean
		Try

            boolIsNumeric = IsNumeric(e.KeyChar)
            boolIsBackSpace = (Asc(e.KeyChar) = "08")
            boolIsMinus = (e.KeyChar.ToString = "-")
            boolIsDot = (e.KeyChar.ToString = ".")

            intCursorPositon = 0
            intDotPosition = 0
            boolDot = False
            boolBackSpace = False
            boolKeyPressed = True
            intDotPosition = StepperTM.Text.IndexOf(".")
            intCursorPositon = StepperTM.SelectionStart
            If boolIsNumeric = True Then
                If intCursorPositon = StepperTM.Text.Length Then
                    e.Handled = True
                ElseIf intCursorPositon = 0 And Val(StepperTM.Text) = 0 Then
                    StepperTM.SelectionStart = 1
                End If
            ElseIf boolIsBackSpace = True Then 
                If intCursorPositon = intDotPosition + 1 Then
                    e.Handled = True
                    StepperTM.SelectionStart = intCursorPositon - 1
                End If
                boolBackSpace = True
            ElseIf boolIsDot = True Then 
                If StepperTM.Text.IndexOf(".") >= 0 Then
                    e.Handled = True
                    StepperTM.SelectionStart = intDotPosition + 1
                End If
                boolDot = True
            ElseIf boolIsMinus = True Then
                e.Handled = True
            Else
                e.Handled = True
            End If
			
			Exit Sub

		Catch ex As Exception
			report_error("ElMtrop.StepperTM_KeyPress", "Exception", "Exception: " & ex.ToString)
		End Try
	End Sub
	''' <summary>
	''' Same scheme as BrushlessTM_TextChanged, for the brush motor's margin in ER.TorqueMargins(2).
	''' </summary>
	Private Sub BrushTM_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BrushTM.TextChanged
		
        Try


            If boolKeyPressed = True Then
                ER.TorqueMargins(2) = Val(BrushTM.Text)
                boolKeyPressed = False
            End If

            BrushTM.Text = Format$(Val(ER.TorqueMargins(2)), "0.000")

            If boolBackSpace = True Then
                If intCursorPositon = 0 Then
                    BrushTM.SelectionStart = intCursorPositon
                Else
                    BrushTM.SelectionStart = intCursorPositon - 1
                End If
            ElseIf boolDot = True Then 
                BrushTM.SelectionStart = intDotPosition + 1
            ElseIf boolDelete = True Then 
                BrushTM.SelectionStart = intCursorPositon
            Else
                BrushTM.SelectionStart = intCursorPositon + 1
            End If
			Exit Sub

		Catch ex As Exception
			report_error("ElMtrop.BrushTM_TextChanged", "Exception", "Exception: " & ex.ToString)
		End Try
	End Sub
	''' <summary>
	''' Same key rules as BrushlessTM_KeyPress, applied to BrushTM.
	''' </summary>
	Private Sub BrushTM_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles BrushTM.KeyPress
		Dim boolIsNumeric As Boolean
		Dim boolIsDot As Boolean
		Dim boolIsBackSpace As Boolean
		Dim boolIsMinus As Boolean
		Try

            boolIsNumeric = IsNumeric(e.KeyChar)
            boolIsBackSpace = (Asc(e.KeyChar) = "08")
            boolIsMinus = (e.KeyChar.ToString = "-")
            boolIsDot = (e.KeyChar.ToString = ".")

            intCursorPositon = 0
            intDotPosition = 0
            boolDot = False
            boolBackSpace = False
            boolKeyPressed = True
            intDotPosition = BrushTM.Text.IndexOf(".")
            intCursorPositon = BrushTM.SelectionStart
            If boolIsNumeric = True Then
                If intCursorPositon = BrushTM.Text.Length Then
                    e.Handled = True
                ElseIf intCursorPositon = 0 And Val(BrushTM.Text) = 0 Then
                    BrushTM.SelectionStart = 1
                End If
            ElseIf boolIsBackSpace = True Then 
                If intCursorPositon = intDotPosition + 1 Then
                    e.Handled = True
                    BrushTM.SelectionStart = intCursorPositon - 1
                End If
                boolBackSpace = True
            ElseIf boolIsDot = True Then 
                If BrushTM.Text.IndexOf(".") >= 0 Then
                    e.Handled = True
                    BrushTM.SelectionStart = intDotPosition + 1
                End If
                boolDot = True
            ElseIf boolIsMinus = True Then
                e.Handled = True
            Else
                e.Handled = True
            End If
			
			Exit Sub

		Catch ex As Exception
			report_error("ElMtrop.BrushTM_KeyPress", "Exception", "Exception: " & ex.ToString)
		End Try
	End Sub
	''' <summary>
	''' Same scheme as BrushlessTM_TextChanged, for ER.TorqueMargins(3).
	''' </summary>
	Private Sub ICRTM_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ICRTM.TextChanged
		
        Try


            If boolKeyPressed = True Then
                ER.TorqueMargins(3) = Val(ICRTM.Text)
                boolKeyPressed = False
            End If

            ICRTM.Text = Format$(Val(ER.TorqueMargins(3)), "0.000")

            If boolBackSpace = True Then
                If intCursorPositon = 0 Then
                    ICRTM.SelectionStart = intCursorPositon
                Else
                    ICRTM.SelectionStart = intCursorPositon - 1
                End If
            ElseIf boolDot = True Then 
                ICRTM.SelectionStart = intDotPosition + 1
            ElseIf boolDelete = True Then 
                ICRTM.SelectionStart = intCursorPositon
            Else
                ICRTM.SelectionStart = intCursorPositon + 1
            End If
			Exit Sub

		Catch ex As Exception
			report_error("ElMtrop.ICRTM_TextChanged", "Exception", "Exception: " & ex.ToString)
		End Try
	End Sub
	''' <summary>
	''' Same key rules as BrushlessTM_KeyPress, applied to ICRTM.
	''' </summary>
	Private Sub ICRTM_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ICRTM.KeyPress
		Dim boolIsNumeric As Boolean
		Dim boolIsDot As Boolean
		Dim boolIsBackSpace As Boolean
		Dim boolIsMinus As Boolean
		Try

            boolIsNumeric = IsNumeric(e.KeyChar)
            boolIsBackSpace = (Asc(e.KeyChar) = "08")
            boolIsMinus = (e.KeyChar.ToString = "-")
            boolIsDot = (e.KeyChar.ToString = ".")

            intCursorPositon = 0
            intDotPosition = 0
            boolDot = False
            boolBackSpace = False
            boolKeyPressed = True
            intDotPosition = ICRTM.Text.IndexOf(".")
            intCursorPositon = ICRTM.SelectionStart
            If boolIsNumeric = True Then
                If intCursorPositon = ICRTM.Text.Length Then
                    e.Handled = True
                ElseIf intCursorPositon = 0 And Val(ICRTM.Text) = 0 Then
                    ICRTM.SelectionStart = 1
                End If
            ElseIf boolIsBackSpace = True Then 
                If intCursorPositon = intDotPosition + 1 Then
                    e.Handled = True
                    ICRTM.SelectionStart = intCursorPositon - 1
                End If
                boolBackSpace = True
            ElseIf boolIsDot = True Then 
                If ICRTM.Text.IndexOf(".") >= 0 Then
                    e.Handled = True
                    ICRTM.SelectionStart = intDotPosition + 1
                End If
                boolDot = True
            ElseIf boolIsMinus = True Then
                e.Handled = True
            Else
                e.Handled = True
            End If
			
			Exit Sub

		Catch ex As Exception
			report_error("ElMtrop.ICRTM_KeyPress", "Exception", "Exception: " & ex.ToString)
		End Try
	End Sub
	''' <summary>
	''' Same scheme as BrushlessTM_TextChanged, for the low servo inertia ratio stored in
	''' ER.InertiaMatch(0, 0), the first row and first column.
	''' </summary>
	Private Sub LowServoIM_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LowServoIM.TextChanged
		
        Try


            If boolKeyPressed = True Then
                ER.InertiaMatch(0, 0) = Val(LowServoIM.Text)
                boolKeyPressed = False
            End If

            LowServoIM.Text = Format$(Val(ER.InertiaMatch(0, 0)), "0.000")

            If boolBackSpace = True Then
                If intCursorPositon = 0 Then
                    LowServoIM.SelectionStart = intCursorPositon
                Else
                    LowServoIM.SelectionStart = intCursorPositon - 1
                End If
            ElseIf boolDot = True Then 
                LowServoIM.SelectionStart = intDotPosition + 1
            ElseIf boolDelete = True Then 
                LowServoIM.SelectionStart = intCursorPositon
            Else
                LowServoIM.SelectionStart = intCursorPositon + 1
            End If
			
			Exit Sub

		Catch ex As Exception
			report_error("ElMtrop.LowServoIM_TextChanged", "Exception", "Exception: " & ex.ToString)
		End Try
	End Sub
End Class
