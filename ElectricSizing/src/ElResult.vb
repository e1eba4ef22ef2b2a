' Shows the result of an electric actuator sizing run and lets the user pick one configuration to
' carry forward. On load it runs rod or rodless sizing according to FromWhat and rescales prices
' for non-internal users. It then sorts the shared DD array and fills one list of passing
' configurations and one of failing ones, and selects a row. Each row's name carries its Match
' number, which the click handlers pass to ElectricData to fetch the record whose brake, coupler
' and motor details drive the side panels. The Loading and Sizing flags, ER and UserSettings are
' shared with other screens, and the columns must exist before LoadEls runs.
Imports Microsoft.VisualBasic.Compatibility

Friend Class ElResult
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Index of the chosen sort radio button, copied into UserSettings.SortOption by the two sort
	''' handlers.
	''' </summary>
	Dim chkIndex As Short
	''' <summary>
	''' Set to True once in ElResult_Load and not cleared in this form. The sort handlers do nothing
	''' until it is set, so sort radio events raised before the form loads are ignored.
	''' </summary>
	Dim isLoading As Boolean
	
	''' <summary>
	''' Checking this box sets ER.Drive to 2, and DBOnly and MSDOnly do the same; ElResult_Load
	''' checks all three when ER.Drive is already 2. Clearing the box leaves ER.Drive as it was.
	''' eventSender is typed Object, so its Checked property is resolved late-bound at run time.
	''' </summary>
	Private Sub AxiomOnly_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles AxiomOnly.CheckedChanged
		Try
			
			If eventSender.Checked Then
				ER.Drive = 2
			End If
		Catch excep As System.Exception
			report_error("ElResults.AxiomOnly_CheckedChanged", "Exception", "Exception: " & excep.ToString)
		End Try
	End Sub
	
	''' <summary>
	''' Does the same work as ELMatches_Click but takes a single item argument, which is not read:
	''' the row always comes from ELMatches.FocusedItem. A fresh ElectricData is made for the fetch
	''' and released at the end. The panels then read SelectedEl for rodless sizing (FromWhat 0) or
	''' SelectedRod otherwise.
	''' </summary>
	Private Sub ELMatches_ItemClick(ByVal Item As System.Windows.Forms.ListViewItem)
		
		Try
			ED = New ElectricData
			
			
			If FromWhat = 0 Then
				
				If ELMatches.Items.Count > 0 Then 
					' LoadEls names each row "n" followed by the DD Match number, so Mid from
					' position 2 drops the "n" and Val turns the rest into a number: the name
					' "n17" fetches record 17. With an empty list nothing is fetched, and the
					' panels below are filled from whatever SelectedEl already holds.
					ED.FetchSpecfic(Val(Mid(ELMatches.FocusedItem.Name, 2)))
				End If 
				If SelectedEl.BrakeTorque > 0 Then
					BrakeInfo.Visible = True
					If SelectedEl.BackDrive > 0 Then
						' The brake percentage is back-driving torque over brake torque, rounded
						' to a whole number: BackDrive 3 with BrakeTorque 12 gives "25 %". The
						' outer BrakeTorque > 0 test keeps this from dividing by zero. A zero
						' back-drive shows a bare "0" with no percent sign.
						PercentBrake.Text = VB6.Format(SelectedEl.BackDrive / SelectedEl.BrakeTorque * 100, "0") & " %"
					Else
						PercentBrake.Text = "0"
					End If
				Else
					BrakeInfo.Visible = False
				End If
				' InStr returns 0 when "OK" is absent from the Motor text, so the torque caution
				' appears for every combination not marked OK, and for internal users on every
				' row. Internal users see the Motor text appended instead of the contact sentence.
				If InStr(SelectedEl.Motor, "OK") = 0 Or forInternalUseOnly Then
					CouplerWarning.Visible = True
					If Not forInternalUseOnly Then
						CouplerWarning.Text = "Caution: This motor/gearhead combination may be capable of exceeding the torque capabilities of the actuator and/or coupling. Contact Fenlenex for assistance."
					Else
						CouplerWarning.Text = "Caution: This motor/gearhead combination may be capable of exceeding the torque capabilities of the actuator and/or coupling. " & SelectedEl.Motor
					End If
				Else
					CouplerWarning.Visible = False
				End If
				
				Loading = True
				If Not Loading Then ELMatches.Focus()
				
				' The motor-type panels are touched only when a motor is part of the sizing;
				' otherwise they keep their earlier state. The tests run in order and the first
				' substring found wins. A MotorUsed text naming both Brushless and Stepper shows
				' only the Brushless panel, and text matching none of the words hides all three.
				If ER.IncludeMotor Then
					If InStr(SelectedEl.MotorUsed, "Brushless") Then
						Brushless.Visible = True
						Stepper.Visible = False
						Brushed.Visible = False
					ElseIf InStr(SelectedEl.MotorUsed, "Stepper") Then 
						Stepper.Visible = True
						Brushed.Visible = False
						Brushless.Visible = False
					ElseIf InStr(SelectedEl.MotorUsed, "Brushed") Then
						Brushed.Visible = True
						Stepper.Visible = False
						Brushless.Visible = False
					Else
						Brushed.Visible = False
						Stepper.Visible = False
						Brushless.Visible = False
					End If
				End If
			Else
				If ELMatches.Items.Count > 0 Then 
					Console.WriteLine("FetchRod Spot 1")
					
					ED.FetchRod(Val(Mid(ELMatches.FocusedItem.Name, 2)))
					
				End If 
				If SelectedRod.BrakeTorque > 0 Then
					BrakeInfo.Visible = True
					If SelectedRod.BackDrive > 0 Then
						PercentBrake.Text = VB6.Format(SelectedRod.BackDrive / SelectedRod.BrakeTorque * 100, "0") & " %"
					Else
						PercentBrake.Text = "0"
					End If
				Else
					BrakeInfo.Visible = False
				End If
				If InStr(SelectedRod.Motor, "OK") = 0 Or forInternalUseOnly Then
					CouplerWarning.Visible = True
					If Not forInternalUseOnly Then
						CouplerWarning.Text = "Caution: This motor/gearhead combination may be capable of exceeding the torque capabilities of the actuator and/or coupling. Contact Fenlenex for assistance."
					Else
						CouplerWarning.Text = "Caution: This motor/gearhead combination may be capable of exceeding the torque capabilities of the actuator and/or coupling. " & SelectedRod.Motor
					End If
				Else
					CouplerWarning.Visible = False
				End If
				
				Loading = True
				If Not Loading Then ELMatches.Focus()
				
				If ER.IncludeMotor Then
					If InStr(SelectedRod.MotorUsed, "Brushless") Then
						Brushless.Visible = True
						Stepper.Visible = False
						Brushed.Visible = False
					ElseIf InStr(SelectedRod.MotorUsed, "Stepper") Then 
						Stepper.Visible = True
						Brushed.Visible = False
						Brushless.Visible = False
					ElseIf InStr(SelectedRod.MotorUsed, "ICR") Then
						Stepper.Visible = False
						Brushed.Visible = False
						Brushless.Visible = False
					ElseIf InStr(SelectedRod.MotorUsed, "IMA") Then
						Stepper.Visible = False
						Brushed.Visible = False
						Brushless.Visible = False
					ElseIf InStr(SelectedRod.MotorUsed, "Brushed") Then 
						Brushed.Visible = True
						Stepper.Visible = False
						Brushless.Visible = False
					Else
						Brushed.Visible = False
						Stepper.Visible = False
						Brushless.Visible = False
					End If
				End If
				' The power-supply button is offered only for rods whose Family is exactly "ICR".
				If SelectedRod.Family = "ICR" Then
					ViewPS.Visible = True
				Else
					ViewPS.Visible = False
				End If
			End If
			
			' Loading stays True through the selection work above and is cleared here, which lets
			' FillDetails and FillRodDetails activate the form again.
			Loading = False
			ED = Nothing
		Catch excep As System.Exception
			report_error("ElResults.ELMatches_ItemClick", "Exception", "Exception: " & excep.ToString)
		End Try
	End Sub
	
	''' <summary>
	''' Counterpart of ELNonMatches_Click with a single item argument, which is not read. For
	''' rodless sizing the fetch runs only when the failing list has rows; the rod branch has no
	''' count test. The motor-type panels are always hidden at the end.
	''' </summary>
	Private Sub ELNonMatches_ItemClick(ByVal Item As System.Windows.Forms.ListViewItem)
		
		Try
			ED = New ElectricData

			If FromWhat = 0 And ELNonMatches.Items.Count > 0 Then 
				ED.FetchSpecfic(Val(Mid(ELNonMatches.FocusedItem.Name, 2)))
				If SelectedEl.BrakeTorque > 0 Then
					BrakeInfo.Visible = True
					If SelectedEl.BackDrive > 0 Then
						PercentBrake.Text = VB6.Format(SelectedEl.BackDrive / SelectedEl.BrakeTorque * 100, "0") & " %"
					Else
						PercentBrake.Text = "0"
					End If
				Else
					BrakeInfo.Visible = False
				End If
				If InStr(SelectedEl.Motor, "OK") = 0 Or forInternalUseOnly Then
					CouplerWarning.Visible = True
					If Not forInternalUseOnly Then
						CouplerWarning.Text = "Caution: This motor/gearhead combination may be capable of exceeding the torque capabilities of the actuator and/or coupling. Contact Fenlenex for assistance."
					Else
						CouplerWarning.Text = "This motor/gearhead combination may be capable of exceeding the torque capabilities of the actuator and/or coupling. " & SelectedEl.Motor
					End If
				Else
					CouplerWarning.Visible = False
				End If
			ElseIf FromWhat = 1 Then 
				Console.WriteLine("FetchRod Spot 2")

				ED.FetchRod(Val(Mid(ELNonMatches.FocusedItem.Name, 2)))
				Console.WriteLine(Val(Mid(ELNonMatches.FocusedItem.Name, 2)))
				
				If SelectedRod.BrakeTorque > 0 Then
					BrakeInfo.Visible = True
					If SelectedRod.BackDrive > 0 Then
						PercentBrake.Text = VB6.Format(SelectedRod.BackDrive / SelectedRod.BrakeTorque * 100, "0") & " %"
					Else
						PercentBrake.Text = "0"
					End If
				Else
					BrakeInfo.Visible = False
				End If
				If InStr(SelectedRod.Motor, "OK") = 0 Or forInternalUseOnly Then
					CouplerWarning.Visible = True
					If Not forInternalUseOnly Then
						CouplerWarning.Text = "Caution: This motor/gearhead combination may be capable of exceeding the torque capabilities of the actuator and/or coupling. Contact Fenlenex for assistance."
					Else
						CouplerWarning.Text = "Caution: This motor/gearhead combination may be capable of exceeding the torque capabilities of the actuator and/or coupling. " & SelectedRod.Motor
					End If
				Else
					CouplerWarning.Visible = False
				End If
				If SelectedRod.Family = "ICR" Then
					ViewPS.Visible = True
				Else
					ViewPS.Visible = False
				End If
			End If
			
			
			Brushed.Visible = False
			Stepper.Visible = False
			Brushless.Visible = False
			ED = Nothing
		Catch excep As System.Exception
			report_error("ElResults.ELNonMatches_ItemClick", "Exception", "Exception: " & excep.ToString)
		End Try
	End Sub
	
	''' <summary>
	''' boolNextScreen is cleared before each modal dialog this form opens (thrust, screw or belt,
	''' motor, specs, power supply). ShowDialog blocks until the dialog closes.
	''' </summary>
	Private Sub Thrust_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Thrust.Click
		Try
			boolNextScreen = False
			ThrustSpecs.ShowDialog()
		Catch excep As System.Exception
			report_error("ElResults.Thrust_Click", "Exception", "Exception: " & excep.ToString)
		End Try
	End Sub
	
	''' <summary>
	''' Same rule as AxiomOnly: checking the box sets ER.Drive to 2, and clearing it changes
	''' nothing.
	''' </summary>
	Private Sub DBOnly_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles DBOnly.CheckedChanged
		Try
			
			If eventSender.Checked Then
				ER.Drive = 2
			End If
		Catch excep As System.Exception
			report_error("ElResults.DBOnly_CheckedChanged", "Exception", "Exception: " & excep.ToString)
		End Try
	End Sub
	
	''' <summary>
	''' Sets drive option 1 and carries no Handles clause. ElResult_Load leaves every drive box
	''' untouched when ER.Drive is 1.
	''' </summary>
	Private Sub DM_Click()
		Try
			ER.Drive = 1
		Catch excep As System.Exception
			report_error("ElResults.DM_Click", "Exception", "Exception: " & excep.ToString)
		End Try
	End Sub
	
	''' <summary>
	''' Fills the detail panels for the focused row of the passing list. ElResult_Load and
	''' ViewMatching_Click call it directly with new blank EventArgs, besides the list's own Click
	''' event. That is why it reads the row from FocusedItem and never from its arguments.
	''' </summary>
	Private Sub ELMatches_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ELMatches.Click
		
		Try
			ED = New ElectricData
			
			
			If FromWhat = 0 Then
				
				If ELMatches.Items.Count > 0 Then 
					' Mid(name, 2) strips the leading "n" that LoadEls puts on each row name, so
					' "n5" fetches record 5; the panels below then read SelectedEl.
					ED.FetchSpecfic(Val(Mid(ELMatches.FocusedItem.Name, 2)))
				End If 
				If SelectedEl.BrakeTorque > 0 Then
					BrakeInfo.Visible = True
					If SelectedEl.BackDrive > 0 Then
						' This is the same ratio as in the other handlers: BackDrive 6 over
						' BrakeTorque 8 is 75, shown as "75 %". The BrakeTorque test above keeps
						' it from dividing by zero.
						PercentBrake.Text = VB6.Format(SelectedEl.BackDrive / SelectedEl.BrakeTorque * 100, "0") & " %"
					Else
						PercentBrake.Text = "0"
					End If
				Else
					BrakeInfo.Visible = False
				End If
				If InStr(SelectedEl.Motor, "OK") = 0 Or forInternalUseOnly Then
					CouplerWarning.Visible = True
					If Not forInternalUseOnly Then
						CouplerWarning.Text = "Caution: This motor/gearhead combination may be capable of exceeding the torque capabilities of the actuator and/or coupling. Contact Fenlenex for assistance."
					Else
						CouplerWarning.Text = "Caution: This motor/gearhead combination may be capable of exceeding the torque capabilities of the actuator and/or coupling. " & SelectedEl.Motor
					End If
				Else
					CouplerWarning.Visible = False
				End If
				
				Loading = True
				If Not Loading Then ELMatches.Focus()
				
				If ER.IncludeMotor Then
					' The first matching word wins, in the order Brushless, Stepper, Brushed. A
					' name matching none of them hides all three panels.
					If InStr(SelectedEl.MotorUsed, "Brushless") Then
						Brushless.Visible = True
						Stepper.Visible = False
						Brushed.Visible = False
					ElseIf InStr(SelectedEl.MotorUsed, "Stepper") Then 
						Stepper.Visible = True
						Brushed.Visible = False
						Brushless.Visible = False
					ElseIf InStr(SelectedEl.MotorUsed, "Brushed") Then
						Brushed.Visible = True
						Stepper.Visible = False
						Brushless.Visible = False
					Else
						Brushed.Visible = False
						Stepper.Visible = False
						Brushless.Visible = False
					End If
				End If
			Else
				If ELMatches.Items.Count > 0 Then 
					Console.WriteLine("FetchRod Spot 3")
					' Rod records are fetched by the same Match number. The console lines trace
					' which of the five FetchRod sites ran and with which number.
					ED.FetchRod(Val(Mid(ELMatches.FocusedItem.Name, 2)))
					Console.WriteLine(Val(Mid(ELMatches.FocusedItem.Name, 2)))
					
				End If 
				If SelectedRod.BrakeTorque > 0 Then
					BrakeInfo.Visible = True
					If SelectedRod.BackDrive > 0 Then
						PercentBrake.Text = VB6.Format(SelectedRod.BackDrive / SelectedRod.BrakeTorque * 100, "0") & " %"
					Else
						PercentBrake.Text = "0"
					End If
				Else
					BrakeInfo.Visible = False
				End If
				If InStr(SelectedRod.Motor, "OK") = 0 Or forInternalUseOnly Then
					CouplerWarning.Visible = True
					If Not forInternalUseOnly Then
						CouplerWarning.Text = "Caution: This motor/gearhead combination may be capable of exceeding the torque capabilities of the actuator and/or coupling. Contact Fenlenex for assistance."
					Else
						CouplerWarning.Text = "Caution: This motor/gearhead combination may be capable of exceeding the torque capabilities of the actuator and/or coupling. " & SelectedRod.Motor
					End If
				Else
					CouplerWarning.Visible = False
				End If
				
				Loading = True
				If Not Loading Then ELMatches.Focus()
				
				If ER.IncludeMotor Then
					If InStr(SelectedRod.MotorUsed, "Brushless") Then
						Brushless.Visible = True
						Stepper.Visible = False
						Brushed.Visible = False
					ElseIf InStr(SelectedRod.MotorUsed, "Stepper") Then 
						Stepper.Visible = True
						Brushed.Visible = False
						Brushless.Visible = False
					ElseIf InStr(SelectedRod.MotorUsed, "ICR") Then
						' ICR and IMA names hide every motor-type panel, and they are tested
						' before Brushed.
						Stepper.Visible = False
						Brushed.Visible = False
						Brushless.Visible = False
					ElseIf InStr(SelectedRod.MotorUsed, "IMA") Then
						Stepper.Visible = False
						Brushed.Visible = False
						Brushless.Visible = False
					ElseIf InStr(SelectedRod.MotorUsed, "Brushed") Then 
						Brushed.Visible = True
						Stepper.Visible = False
						Brushless.Visible = False
					Else
						Brushed.Visible = False
						Stepper.Visible = False
						Brushless.Visible = False
					End If
				End If
				' The power-supply button follows the fetched rod's Family; only "ICR" shows it.
				If SelectedRod.Family = "ICR" Then
					ViewPS.Visible = True
				Else
					ViewPS.Visible = False
				End If
			End If
			
			' Clearing Loading here ends the guard set at the start of the selection work.
			Loading = False
			ED = Nothing
		Catch excep As System.Exception
			report_error("ElResults.ELMatches_Click", "Exception", "Exception: " & excep.ToString)
		End Try
	End Sub
	
	''' <summary>
	''' Fills the panels for the focused row of the failing list. Rodless fetches need at least one
	''' row. The rod branch has no count test of its own; ElResult_Load and ViewNoMatch_Click call
	''' it only after focusing row 0 of a non-empty list.
	''' </summary>
	Private Sub ELNonMatches_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ELNonMatches.Click
		
		Try
			ED = New ElectricData
			
			
			' The count test sits in the same condition as FromWhat = 0, so an empty list with
			' rodless sizing falls through to the FromWhat = 1 test and does nothing.
			If FromWhat = 0 And ELNonMatches.Items.Count > 0 Then
				ED.FetchSpecfic(Val(Mid(ELNonMatches.FocusedItem.Name, 2)))
				If SelectedEl.BrakeTorque > 0 Then
					BrakeInfo.Visible = True
					If SelectedEl.BackDrive > 0 Then
						PercentBrake.Text = VB6.Format(SelectedEl.BackDrive / SelectedEl.BrakeTorque * 100, "0") & " %"
					Else
						PercentBrake.Text = "0"
					End If
				Else
					BrakeInfo.Visible = False
				End If
				If InStr(SelectedEl.Motor, "OK") = 0 Or forInternalUseOnly Then
					CouplerWarning.Visible = True
					If Not forInternalUseOnly Then
						CouplerWarning.Text = "Caution: This motor/gearhead combination may be capable of exceeding the torque capabilities of the actuator and/or coupling. Contact Fenlenex for assistance."
					Else
						CouplerWarning.Text = "Caution: This motor/gearhead combination may be capable of exceeding the torque capabilities of the actuator and/or coupling. " & SelectedEl.Motor
					End If
				Else
					CouplerWarning.Visible = False
				End If
			ElseIf FromWhat = 1 Then 
				Console.WriteLine("FetchRod Spot 4")
				ED.FetchRod(Val(Mid(ELNonMatches.FocusedItem.Name, 2)))
				Console.WriteLine(Val(Mid(ELNonMatches.FocusedItem.Name, 2)))
				If SelectedRod.BrakeTorque > 0 Then
					BrakeInfo.Visible = True
					If SelectedRod.BackDrive > 0 Then
						PercentBrake.Text = VB6.Format(SelectedRod.BackDrive / SelectedRod.BrakeTorque * 100, "0") & " %"
					Else
						PercentBrake.Text = "0"
					End If
				Else
					BrakeInfo.Visible = False
				End If
				If InStr(SelectedRod.Motor, "OK") = 0 Or forInternalUseOnly Then
					CouplerWarning.Visible = True
					If Not forInternalUseOnly Then
						CouplerWarning.Text = "Caution: This motor/gearhead combination may be capable of exceeding the torque capabilities of the actuator and/or coupling. Contact Fenlenex for assistance."
					Else
						CouplerWarning.Text = "Caution: This motor/gearhead combination may be capable of exceeding the torque capabilities of the actuator and/or coupling. " & SelectedRod.Motor
					End If
				Else
					CouplerWarning.Visible = False
				End If
				If SelectedRod.Family = "ICR" Then
					ViewPS.Visible = True
				Else
					ViewPS.Visible = False
				End If
			End If
			
			
			' The three motor-type panels are hidden for every failing row, whatever record was
			' fetched.
			Brushed.Visible = False
			Stepper.Visible = False
			Brushless.Visible = False
			ED = Nothing
		Catch excep As System.Exception
			report_error("ElResults.ELNonMatches_Click", "Exception", "Exception: " & excep.ToString)
		End Try
	End Sub
	
	''' <summary>
	''' Runs sizing and builds the results screen. The flags are raised and the parent disabled
	''' first, then the columns are built, and sizing runs along one of three paths chosen by
	''' ER.CurrentScreen. After that the prices are rescaled, LoadEls fills the lists and a row is
	''' selected. Finally the drive radios are set and the flags and parent are restored, and the
	''' Catch restores them the same way.
	''' </summary>
	Private Sub ElResult_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		Dim ShutDown, WasSI As Boolean
		Dim Count As Short
		Dim NumPassed As Short
		
		Try
			' ********************************************************************************************
			' Description:  Showing the form activates this code
			'
			' Parameters:   no parameters.
			'
			' Returns:      no returns.
			' ********************************************************************************************
			
			CenterForm(Me)
			Application.DoEvents()
			' Loading stays True across the load, so handlers raised by setting Checked or
			' selecting rows skip their reload work. Sizing and the disabled parent form are
			' undone at the end and in the Catch.
			Sizing = True
			Loading = True
			isLoading = True
			ElMDIForm.Enabled = False
			' When StepSI is False, StepDS is forced True for the duration of the load and WasSI
			' records that, so the tail and the Catch set StepDS back to False. When StepSI is
			' True, StepDS is left as it was.
			If ER.StepSI Then
				WasSI = False
			Else
				
				ER.StepDS = True
				WasSI = True
			End If
			
			ELMatches.View = View.Details
			exitform = False
			
			' Columns are added only for the English setting. LoadEls finds every cell's column by
			' these keys (ScreworBelt, Reduction, Ratio, Motor, Inertia, Torque, Price), so a
			' renamed key must change there too. Widths are given in twips and turned into pixels.
			If UserSettings.Language = "English" Then
				
				ELMatches.Columns.Add("Actuator", "Actuator", CInt(VB6.TwipsToPixelsX(1100))) ' ACTUATOR NO MORE THAN 25 CHARACTERES
				ELMatches.Columns.Add("ScreworBelt", "Screw or Belt", CInt(VB6.TwipsToPixelsX(1250)))
				ELMatches.Columns.Add("Reduction", "Reduction", CInt(VB6.TwipsToPixelsX(1200))) ' REDUCTION NO MORE THAN 10 CHARACTERS
				ELMatches.Columns.Add("Ratio", "Ratio", CInt(VB6.TwipsToPixelsX(600)))
                If ER.IncludeMotor Then
                    ELMatches.Columns.Add("Motor", "Motor/Drive", CInt(VB6.TwipsToPixelsX(1800))) ' MOTOR/DRIVE NAME CAN HAVE LONGER NAMES THEN 30 CHARACTERES
                Else
                    ELMatches.Columns.Add("Motor", "Motor Frame", CInt(VB6.TwipsToPixelsX(1200))) ' FRAME SIZE NO MORE THAN 10 CHARACTERES
                End If
                
				ELMatches.Columns.Add("Inertia", "Inertia Ratio", CInt(VB6.TwipsToPixelsX(1100)))
				
				ELMatches.Columns.Add("Torque", "Torque Margin", CInt(VB6.TwipsToPixelsX(1250)))
				' The Price column holds the raw price for internal users and the percent above
				' the cheapest result for everyone else. This matches the rescaling done further
				' down before LoadEls.
				If forInternalUseOnly Then
					ELMatches.Columns.Add("Price", "Price", CInt(VB6.TwipsToPixelsX(1200)))
				Else
					ELMatches.Columns.Add("Price", "%Difference", CInt(VB6.TwipsToPixelsX(1200)))
				End If
				
				ELNonMatches.View = View.Details
				ELNonMatches.Columns.Add("Actuator", "Actuator", CInt(VB6.TwipsToPixelsX(1100)))
				ELNonMatches.Columns.Add("ScreworBelt", "Screw or Belt", CInt(VB6.TwipsToPixelsX(1250)))
				ELNonMatches.Columns.Add("Reduction", "Reduction", CInt(VB6.TwipsToPixelsX(1200)))
				ELNonMatches.Columns.Add("Ratio", "Ratio", CInt(VB6.TwipsToPixelsX(600)))
                If ER.IncludeMotor Then
                    ELNonMatches.Columns.Add("Motor", "Motor/Drive", CInt(VB6.TwipsToPixelsX(1200)))
                Else
                    ELNonMatches.Columns.Add("Motor", "Motor Frame", CInt(VB6.TwipsToPixelsX(1200)))
                End If
				
				ELNonMatches.Columns.Add("Inertia", "Inertia Ratio", CInt(VB6.TwipsToPixelsX(1100)))
				
				ELNonMatches.Columns.Add("Torque", "Torque Margin", CInt(VB6.TwipsToPixelsX(1250)))
				If forInternalUseOnly Then
					ELNonMatches.Columns.Add("Price", "Price", CInt(VB6.TwipsToPixelsX(1200)))
				Else
					ELNonMatches.Columns.Add("Price", "%Difference", CInt(VB6.TwipsToPixelsX(1200)))
				End If

			End If
           
            
			' Setting Checked raises the sort radio handler. Because Loading is True here, the
			' handler only records the option and does not reload the lists.
			If UserSettings.SortOption = 0 Then
				SortOptions(0).Checked = True
			Else
				SortOptions(1).Checked = True
			End If
			' Without a motor, the button opens the motor requirements dialog (see Motor_Click),
			' and NoMotorMount 2 hides it.
			If Not ER.IncludeMotor Then 'update my motor info button if needed  
				If ER.NoMotorMount = 2 Then
					Motor.Visible = False
				Else
					Motor.Text = "MOTOR REQUIREMENTS"
				End If
			End If
			
			'If no match button
			If ER.CurrentScreen <= 50 Then
				' CurrentScreen at or below 50 is the first arrival at this step. Next and
				' Previous are hidden on the parent while the Waiting window shows and sizing
				' runs, and they are shown again afterwards.
				ElMDIForm.btnNext.Visible = False
				ElMDIForm.btnPrevious.Visible = False
				Application.DoEvents()
				Waiting.Show()
				Application.DoEvents()
				' FromWhat 0 runs rodless sizing and 1 runs rod sizing. DD, MatchedActuators and
				' ER.LowestPrice are read after this call.
				If FromWhat = 0 Then

					Electric.RodlessSizing()
					
					Application.DoEvents()
				ElseIf FromWhat = 1 Then

                    Electric.RodSizing()
					
					' The specs button is hidden for rod results.
					ViewSpecs.Visible = False
					Application.DoEvents()
				End If
				
				Loading = True
				' With ActuatorSelected at -1, the range test in the middle branch fails on a
				' later load until btnNext_Click stores a row.
				ER.ActuatorSelected = -1
				Application.DoEvents()
				Waiting.Close()
				ElMDIForm.btnNext.Visible = True
				ElMDIForm.btnPrevious.Visible = True
				
				If Not forInternalUseOnly Then
					' Each price becomes its percent above the lowest: 1250 with LowestPrice 1000
					' gives 1250 / 1000 * 100 - 100 = 25, and the cheapest becomes 0. This
					' rewrites DD itself once per load, before LoadEls sorts and shows it. A
					' MatchedActuators of -1 skips the loop.
					For Count = 0 To MatchedActuators
						DD(Count).Price = DD(Count).Price / ER.LowestPrice * 100 - 100
					Next Count
				End If
				LoadEls()
				
				' ER.LowestPrice is untouched by the rescale, so ComparePrice receives the raw
				' lowest price.
				ER.ComparePrice = ER.LowestPrice
				
				' With both lists empty, the buttons and lists are hidden or disabled, and
				' ShutDown skips the row selection below. Count only holds the MsgBox result here.
				If ELMatches.Items.Count = 0 And ELNonMatches.Items.Count = 0 Then
					'No successes or failures at all
					Count = MsgBox(FailedMessages(50))
					ViewSpecs.Visible = False
					ScrewBelt.Visible = False
					Motor.Visible = False
					WhyNoGood.Visible = False
					ViewNoMatch.Visible = False
					ViewMatching.Visible = False
					Brushed.Visible = False
					Brushless.Visible = False
					Stepper.Visible = False
					ELMatches.Enabled = False
					ELNonMatches.Enabled = False
					ShutDown = True
					ViewPS.Visible = False
				End If
				
				If Not ShutDown Then
					' With no passing rows, the failing list is shown instead and its first row
					' selected. ShutDown being False means the failing list has at least one row,
					' so Items(0) exists. Calling the click handler fills the panels as a user
					' click would.
					If ELMatches.Items.Count < 1 Then
						
						MsgBox(FailedMessages(51))
						ListNoMatch.Visible = True
						ListMatch.Visible = False
						ViewNoMatch.Visible = False
						ViewMatching.Visible = False
						WhyNoGood.Visible = True
						ELNonMatches.Visible = True
						ELMatches.Visible = False
						ELNonMatches.FocusedItem = ELNonMatches.Items.Item(0)
						ELNonMatches.Items(0).Selected = True
						ELNonMatches_Click(ELNonMatches, New System.EventArgs())
						
					Else
						ViewNoMatch.Visible = True
						ViewMatching.Visible = False
						ListNoMatch.Visible = False
						ListMatch.Visible = True
						WhyNoGood.Visible = False
						ELMatches.Visible = True
						ELNonMatches.Visible = False
						' The first passing row is focused and selected before the handler runs,
						' because the handler reads FocusedItem.
						ELMatches.FocusedItem = ELMatches.Items.Item(0)
						ELMatches.Items(0).Selected = True
						ELMatches_Click(ELMatches, New System.EventArgs())
					End If
					' On first arrival, the motor-type panels set by the handler are hidden again.
					Stepper.Visible = False
					Brushed.Visible = False
					Brushless.Visible = False
				End If
			ElseIf ER.CurrentScreen < 200 Then 
				
				' This branch covers CurrentScreen from 51 to 199. It does the same sizing and
				' rescale, but Next and Previous stay visible.
				If FromWhat <> 0 Then
					ViewSpecs.Visible = False
				End If
				
				Application.DoEvents()
				Waiting.Show()
				Application.DoEvents()
				If FromWhat = 0 Then

                    Electric.RodlessSizing()
					
					Application.DoEvents()
				ElseIf FromWhat = 1 Then

                    Electric.RodSizing()
					
					ViewSpecs.Visible = False
					Application.DoEvents()
				End If
				
				If Not forInternalUseOnly Then
					For Count = 0 To MatchedActuators
						DD(Count).Price = DD(Count).Price / ER.LowestPrice * 100 - 100
					Next Count
				End If
				
				
				Application.DoEvents()
				LoadEls()
				Application.DoEvents()
				ER.ComparePrice = ER.LowestPrice
				Application.DoEvents()
				Waiting.Close()
				
				If ELMatches.Items.Count < 1 Then
					MsgBox(FailedMessages(51))
					ListNoMatch.Visible = True
					ListMatch.Visible = False
					ViewNoMatch.Visible = False
					ViewMatching.Visible = False
					WhyNoGood.Visible = True
					ELNonMatches.Visible = True
					ELMatches.Visible = False
					If ELNonMatches.Items.Count > 0 Then
						ELNonMatches.FocusedItem = ELNonMatches.Items.Item(0)
						ELNonMatches.Items(0).Selected = True
						ELNonMatches_Click(ELNonMatches, New System.EventArgs())
					End If
				Else
					ELMatches.Visible = True
					ELNonMatches.Visible = False
					ViewNoMatch.Visible = True
					ViewMatching.Visible = False
					ListNoMatch.Visible = False
					ListMatch.Visible = True
					WhyNoGood.Visible = False
					NumPassed = 1
					For Count = 0 To MatchedActuators
						If DD(Count).Passed = True Then
							NumPassed = NumPassed + 1
						End If
					Next Count
					
					' After the loop, Count is MatchedActuators + 1, so its test holds. The row
					' stored by btnNext_Click in ActuatorSelected is reselected when it still lies
					' inside the list. Otherwise row 0 is selected and messages 52 and 53 are
					' shown without filling the panels.
					If Count >= 0 And ER.ActuatorSelected >= 0 And ER.ActuatorSelected < ELMatches.Items.Count Then
						ELMatches.FocusedItem = ELMatches.Items.Item(ER.ActuatorSelected)
						ELMatches.Items(ER.ActuatorSelected).Selected = True
						
						ELMatches_Click(ELMatches, New System.EventArgs())
						
					ElseIf ELMatches.Items.Count > 0 Then 
						ELMatches.FocusedItem = ELMatches.Items.Item(0)
						ELMatches.Items(0).Selected = True
						
						Count = MsgBox(FailedMessages(52) & vbCrLf & FailedMessages(53))
					End If
					
					ELMatches.Refresh()
				End If
			ElseIf ER.CurrentScreen = 200 Then 
				' CurrentScreen exactly 200 runs sizing again and then searches for the latest
				' chosen configuration, as described below.
				Application.DoEvents()
				Waiting.Show()
				Application.DoEvents()
				If FromWhat = 0 Then

                    Electric.RodlessSizing()
					Application.DoEvents()
				ElseIf FromWhat = 1 Then

                    Electric.RodSizing()
					
					ViewSpecs.Visible = False
					Application.DoEvents()
				End If
				
				Application.DoEvents()
				Waiting.Close()
				If Not forInternalUseOnly Then
					For Count = 0 To MatchedActuators
						DD(Count).Price = DD(Count).Price / ER.LowestPrice * 100 - 100
					Next Count
				End If
				LoadEls()
				ER.ComparePrice = ER.LowestPrice
				' If OurRods / rodless work to find nonstandard combinations must go to ALL actuators screen if nothing for rodless/robots
				If ELMatches.Items.Count < 1 Then
					MsgBox(FailedMessages(51))
					ListNoMatch.Visible = True
					ListMatch.Visible = False
					ViewNoMatch.Visible = False
					ViewMatching.Visible = False
					WhyNoGood.Visible = True
					ELNonMatches.Visible = True
					ELMatches.Visible = False
					If ELNonMatches.Items.Count > 0 Then
						ELNonMatches.FocusedItem = ELNonMatches.Items.Item(0)
						ELNonMatches.Items(0).Selected = True
						ELNonMatches_Click(ELNonMatches, New System.EventArgs())
					End If
				Else
					ViewNoMatch.Visible = True
					ViewMatching.Visible = False
					ListNoMatch.Visible = False
					ListMatch.Visible = True
					WhyNoGood.Visible = False
					ELMatches.Visible = True
					ELNonMatches.Visible = False
					ELMatches.FocusedItem = ELMatches.Items.Item(0)
					ELMatches.Items(0).Selected = True
					
					ELMatches_Click(ELMatches, New System.EventArgs())
				End If
				' NumPassed ends as the number of Passed = True entries before the DD
				' entry whose ConfigString equals the trimmed ER.LatestAct, and it is the row index in
				' ELMatches. If no entry matches, Count ends at MatchedActuators + 1. When the
				' match sits at a DD index below FirstSoMany, that row is selected, CurrentScreen
				' is set to 80, exitform is set, and AllReport opens.
				NumPassed = 0 ' to find the index of the latest selected
				For Count = 0 To MatchedActuators
					If DD(Count).ConfigString = Trim(ER.LatestAct) And DD(Count).Passed = True Then
						Exit For
					ElseIf DD(Count).Passed = True Then 
						NumPassed = NumPassed + 1
					End If
				Next Count
				' want to not select anything unless needed, go to accuracy if failed, offer extrapolation option
				If Count <= MatchedActuators And Count < UserSettings.FirstSoMany Then ' found the latest choice on excess screen AND on list of possible latests
					'show as selected but not highligted then move to extrap screen
					ELMatches.FocusedItem = ELMatches.Items.Item(NumPassed)
					ELMatches.Items(NumPassed).Selected = True
					ELMatches_Click(ELMatches, New System.EventArgs())
					' skip to extrap screen go direct to report
					ER.CurrentScreen = 80 ' just before report
					exitform = True
					AllReport.Show()
				ElseIf ELMatches.Items.Count > 0 Then 
					ELMatches.FocusedItem = ELMatches.Items.Item(0)
					ELMatches.Items(0).Selected = True
					
					Count = MsgBox(FailedMessages(52) & vbCrLf & FailedMessages(53))
					' if the index is > 0 here that means it was not found in the list of successes
					' if the index is >= lastsomany then set to fewer than the lastsomany
					
				End If
				ELMatches.Refresh()
			End If
			' Under Mono an AutoSize label with no text shrinks to a zero-sized window, and the X11 driver then
			' stacks grbMountingOrientation over the buttons placed on it. One pixel of width avoids that.
			LatestActuator.MinimumSize = New System.Drawing.Size(1, 0)
			' ER.LatestAct is the ConfigString stored by btnNext_Click for the row last taken
			' forward.
			LatestActuator.Text = ER.LatestAct
			Disclaimer.Text = ("The listed actuators are suggested solutions, dependent on the accuracy of the entered data, all other application conditions and the operating environment." & vbCrLf & "It is the responsibility of the system designer to account for these in making a selection." & vbCrLf & "The use of this software implies no Fenlenex warranty beyond that in the Standard Terms and Conditions of Sale.")
			' Setting Checked here raises the matching handlers. For Drive 2 they set Drive to 2
			' again. Otherwise NoneStepper's handler sets Drive to 0 and clears all seven Step
			' flags, StepDS and StepSI included. Drive 1 leaves every box alone.
			If ER.Drive = 2 Then
				AxiomOnly.Checked = True
				MSDOnly.Checked = True
				DBOnly.Checked = True
			ElseIf ER.Drive = 1 Then 
			Else
				NoneBrush.Checked = True
				NoneStepper.Checked = True
			End If
			
			' FailedOnes 0 hides the failing list; LoadEls fills that list only when FailedOnes is
			' 1.
			If UserSettings.FailedOnes = 0 Then
				ELNonMatches.Visible = False
				ViewNoMatch.Visible = False
			End If
			
			ViewPS.Visible = False
			ELMatches.Refresh()
			ELNonMatches.Refresh()
			' The button to view failures is hidden when there are none to view.
			If ELNonMatches.Items.Count = 0 Then
				ViewNoMatch.Visible = False
			End If
			ER.CurrentScreen = 50 ' right after sizing, before moving to mount selection
			' FurthestScreen only grows: values above 50 are kept.
			If ER.FurthestScreen < 50 Then ER.FurthestScreen = 50
			ElMDIForm.UpdateMenus()
			Me.Refresh()
			
			If Not ER.IncludeMotor Then
				DriveOptions.Visible = False
			End If
			Loading = False
			Sizing = False
			
			ElMDIForm.Enabled = True
			If WasSI Then ER.StepDS = False
			
			' This runs after the row selection above, so the button reflects the Family of the
			' last fetched rod; rodless results always hide it.
			If FromWhat = 1 Then
				If SelectedRod.Family = "ICR" Then
					ViewPS.Visible = True
				Else
					ViewPS.Visible = False
				End If
			Else
				ViewPS.Visible = False
			End If
			
		Catch excep As System.Exception
			report_error("ElResults.ElResult_Load", "Exception", "Exception: " & excep.ToString)
			' The window and the flags set at the start are given back, as at the end of the load.
			Waiting.Close()
			Loading = False
			Sizing = False
			ElMDIForm.Enabled = True
			If WasSI Then ER.StepDS = False
		End Try
	End Sub
	
	''' <summary>
	''' Takes the focused passing row forward. Its index saved in ER.ActuatorSelected lets the
	''' middle branch of ElResult_Load reselect it, and its ConfigString saved in ER.LatestAct is
	''' matched by the CurrentScreen 200 branch. RodRodless records which mount screen follows. With
	''' an empty passing list, message 51 shows and nothing changes.
	''' </summary>
	Public Sub btnNext_Click()
		
		Dim counted As Integer
		
		Try
			ED = New ElectricData
			
			For counted = 0 To ER.NumberOptions
				
				' whenever they hit next something new has been selected.
				
			Next counted
			
			
			' NEED DETAILS FOR EITHER MATCH OR NON_MATCHING
			If ELMatches.Items.Count > 0 Then
				' An index of -1 means no focused row, which shows message 54 instead of moving
				' on.
				If ELMatches.FocusedItem.Index > - 1 Then
					ER.ActuatorSelected = ELMatches.FocusedItem.Index
					
					If FromWhat = 0 Then
						' The record is fetched again from the row's Match number so that
						' LatestAct holds this row's ConfigString.
						ED.FetchSpecfic(Val(Mid(ELMatches.FocusedItem.Name, 2)))
						ER.LatestAct = SelectedEl.ConfigString
						' The form closes before the mount screen is shown.
						Me.Close()
						ER.RodRodless = "Rodless"
						ElMount.Show()
					Else
						Console.WriteLine("FetchRod Spot 5")
						ED.FetchRod(Val(Mid(ELMatches.FocusedItem.Name, 2)))
						Console.WriteLine(Val(Mid(ELMatches.FocusedItem.Name, 2)))
						ER.LatestAct = SelectedRod.ConfigString
					
						Me.Close()
						ER.RodRodless = "Rod"
						RodMount.Show()
					End If
				Else
					MsgBox(FailedMessages(54))
				End If
			Else
				MsgBox(FailedMessages(51))
			End If
			ED = Nothing
		Catch excep As System.Exception
			report_error("ElResults.btnNext_Click", "Exception", "Exception: " & excep.ToString)
		End Try
	End Sub
	
	''' <summary>
	''' With a motor included the motor graph opens; otherwise the motor requirements dialog opens.
	''' </summary>
	Private Sub Motor_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Motor.Click
		Try
			boolNextScreen = False
			If ER.IncludeMotor Then
				MotorGraph.ShowDialog()
			Else
				ELMotorReq.ShowDialog()
			End If
		Catch excep As System.Exception
			report_error("ElResults.Motor_Click", "Exception", "Exception: " & excep.ToString)
		End Try
	End Sub
	
	Private Sub MSDOnly_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MSDOnly.CheckedChanged
		
		Try
			If eventSender.Checked Then
				ER.Drive = 2
			End If
		Catch excep As System.Exception
			report_error("ElResults.MSDOnly_CheckedChanged", "Exception", "Exception: " & excep.ToString)
		End Try
	End Sub
	
	''' <summary>
	''' Checking this box sets drive option 0; clearing it changes nothing.
	''' </summary>
	Private Sub NoneBrush_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles NoneBrush.CheckedChanged
		Try
			If eventSender.Checked Then
				ER.Drive = 0
			End If
		Catch excep As System.Exception
			report_error("ElResults.NoneBrush_CheckedChanged", "Exception", "Exception: " & excep.ToString)
		End Try
	End Sub
	
	''' <summary>
	''' Besides setting drive option 0, this clears all seven Step flags. It also runs from
	''' ElResult_Load when ER.Drive is neither 1 nor 2.
	''' </summary>
	Private Sub NoneStepper_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles NoneStepper.CheckedChanged
		
		
		Try
			If eventSender.Checked Then
				ER.Drive = 0
				ER.StepDS = False
				ER.StepSI = False
				ER.StepENC = False
				ER.StepHUB = False
				ER.StepMMI = False
				ER.StepBOB1 = False
				ER.StepBOB2 = False
			End If
		Catch excep As System.Exception
			report_error("ElResults.NoneStepper_CheckedChanged", "Exception", "Exception: " & excep.ToString)
		End Try
	End Sub
	
	''' <summary>
	''' Opens the screw or belt specs as a modal dialog.
	''' </summary>
	Private Sub ScrewBelt_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ScrewBelt.Click
		Try
			boolNextScreen = False
			ScreworBeltSpecs.ShowDialog()
		Catch excep As System.Exception
			report_error("ElResults.ScrewBelt_Click", "Exception", "Exception: " & excep.ToString)
		End Try
	End Sub
	
	''' <summary>
	''' Switches the screen to the passing list. The parent form is reached through an Object, so
	''' EnableDisableButtons is resolved at run time. It receives False here and True in
	''' ViewNoMatch_Click. The panels are then refilled for the focused passing row when the list
	''' has any rows.
	''' </summary>
	Private Sub ViewMatching_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ViewMatching.Click
		
		Dim MainForm As Object
		Try
			ELMatches.Visible = True
			ELNonMatches.Visible = False
			ViewNoMatch.Visible = True
			ViewMatching.Visible = False
			ListMatch.Visible = True
			ListNoMatch.Visible = False
			WhyNoGood.Visible = False
			MainForm = Me.ParentForm
			MainForm.EnableDisableButtons(False)
			If ELMatches.Items.Count > 0 Then ELMatches_Click(ELMatches, New System.EventArgs())
		Catch excep As System.Exception
			report_error("ElResults.ViewMatching_Click", "Exception", "Exception: " & excep.ToString)
		End Try
	End Sub
	
	''' <summary>
	''' Switches the screen to the failing list and hides the motor-type panels. Every row's
	''' selection and focus is cleared first, so row 0 is the only row marked when the click handler
	''' reads FocusedItem.
	''' </summary>
	Private Sub ViewNoMatch_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ViewNoMatch.Click
		
		Dim count As Integer
        Dim MainForm As Object
		Try
			ELMatches.Visible = False
			ELNonMatches.Visible = True
			ViewNoMatch.Visible = False
			ViewMatching.Visible = True
			ListNoMatch.Visible = True
			ListMatch.Visible = False
			WhyNoGood.Visible = True
			Stepper.Visible = False
			Brushed.Visible = False
			Brushless.Visible = False
			MainForm = Me.ParentForm
			MainForm.EnableDisableButtons(True)
			If ELNonMatches.Items.Count > 0 Then
				For count = 0 To ELNonMatches.Items.Count - 1
					ELNonMatches.Items(count).Selected = False
					ELNonMatches.Items(count).Focused = False
				Next count
				
				ELNonMatches.FocusedItem = ELNonMatches.Items(0)
				ELNonMatches.Items(0).Selected = True
				ELNonMatches_Click(ELNonMatches, New System.EventArgs())
			End If
		Catch excep As System.Exception
			report_error("ElResults.ViewNoMatch_Click", "Exception", "Exception: " & excep.ToString)
		End Try
	End Sub
	
	''' <summary>
	''' Steps back to the motor screen after calling EnableDisableButtons(False) on the parent and
	''' closing this form.
	''' </summary>
	Public Sub btnPrevious_Click()
		
        Dim MainForm As Object
		Try
			MainForm = Me.ParentForm
			MainForm.EnableDisableButtons(False)
			
			Me.Close()
			ElMotors.Show()
		Catch excep As System.Exception
			report_error("ElResults.btnPrevious_Click", "Exception", "Exception: " & excep.ToString)
		End Try
	End Sub
	
	''' <summary>
	''' Opens the actuator specs for whichever list is visible. An index of -1 shows message 55, and
	''' with neither list visible nothing opens.
	''' </summary>
	Private Sub ViewSpecs_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ViewSpecs.Click
		Try
			boolNextScreen = False
			If ELMatches.Visible Then
				If ELMatches.FocusedItem.Index > - 1 Then
					ElActuatorSpecs.ShowDialog()
				Else
					MsgBox(FailedMessages(55))
				End If
			ElseIf ELNonMatches.Visible Then 
				If ELNonMatches.FocusedItem.Index > - 1 Then
					ElActuatorSpecs.ShowDialog()
				Else
					MsgBox(FailedMessages(55))
				End If
			End If
		Catch excep As System.Exception
			report_error("ElResults.ViewSpecs_Click", "Exception", "Exception: " & excep.ToString)
		End Try
	End Sub
	
	''' <summary>
	''' The failure explanation opens only while the failing list is visible and has a focused row.
	''' </summary>
	Private Sub WhyNoGood_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles WhyNoGood.Click
		Try
			If ELNonMatches.FocusedItem.Index > - 1 And ELNonMatches.Visible Then
				ElWhyFailed.ShowDialog()
			Else
				MsgBox(FailedMessages(55))
			End If
		Catch excep As System.Exception
			report_error("ElResults.WhyNoGood_Click", "Exception", "Exception: " & excep.ToString)
		End Try
	End Sub
	
	Public Sub btnPrint_Click()
	End Sub

	''' <summary>
	''' Sorts iArray from L to R inclusive, in place, ascending by Price, using a Hoare-style
	''' partition around the middle entry's price. L and R are only read, so passing
	''' MatchedActuators ByRef leaves it unchanged.
	''' </summary>
	Private Sub QuickSortNumbers(ByRef iArray() As DisplayData, ByRef L As Integer, ByRef R As Integer)

        Dim I, J, Middle As Integer
        Dim pivot As Single
        Dim Temp As DisplayData

        Try
            ' The "/" operator divides as floating point, and the Integer assignment rounds half
            ' to even. For example, L 0 and R 3 give 1.5, stored as 2, and L 0 and R 5 give 2.5,
            ' stored as 2.
            Middle = (L + R) / 2
            I = L ' Start at left end of array
            J = R ' End at the right end of array
            pivot = iArray(Middle).Price

            Do While I <= J
                ' The I < R and J > L limits keep both scans inside the range. Entries equal to
                ' the pivot stop both scans and get swapped.
                While iArray(I).Price < pivot And I < R ' Search until you find a value larger than pivot 
                    I = I + 1
                End While

                While pivot < iArray(J).Price And J > L ' Search from right to left until you find a value less than pivot
                    J = J - 1
                End While
                If I <= J Then ' Swap the two values if the searches have stopped
                    Temp = iArray(I)
                    iArray(I) = iArray(J)
                    iArray(J) = Temp
                    I = I + 1
                    J = J - 1 ' mark the next value to search
                End If
            Loop
            If L < J Then QuickSortNumbers(iArray, L, J) ' QuickSort left array
            If I < R Then QuickSortNumbers(iArray, I, R) ' QuickSort right array
        Catch excep As System.Exception
            report_error("ElResults.QuickSortNumbers", "Exception", "Exception: " & excep.ToString)
        End Try
	End Sub
	
	''' <summary>
	''' Rebuilds both lists from DD. It first sorts DD in place, either by price or by the
	''' Difference score, then reorders runs of equal price by screw, reduction and motor, and then
	''' walks DD in that order. ElResult_Load calls it after the price rescale, and the sort
	''' handlers call it again; it depends on the column keys created in ElResult_Load.
	''' </summary>
	Public Sub LoadEls()
		
		Dim Count As Short
		Dim NewItem As System.Windows.Forms.ListViewItem
		Dim counter As Short
		Dim Failedones As Short
		
		Try
			ELMatches.Items.Clear()
			ELNonMatches.Items.Clear()
			
			
			' MatchedActuators is the last used index of DD, so -1 means no results and sorting is
			' skipped.
			If UserSettings.SortOption = 0 And MatchedActuators >= 0 Then
				QuickSortNumbers(DD, 0, MatchedActuators)
				' Each of the three calls reorders whole runs of equal Price by its own key.
				' Quicksort is not stable, so a run ends ordered by the last key applied, with no
				' set order among entries that are equal on it. That key is Motor here and
				' Reduction in the other branch.
				SortScrew()
				SortReduction()
				SortMotors()
            Else
                If MatchedActuators > -1 Then
                    For Count = 0 To MatchedActuators
                        ' This is the ranking score, and lower sorts first. The inertia ratio's
                        ' distance from UserSettings.OptInertia counts twice as much as Price's
                        ' distance from ER.LowestPrice. Example: Inertia 3 with OptInertia 5 gives
                        ' 2 * 0.4 = 0.8, and Price 1100 with LowestPrice 1000 gives 0.1, so
                        ' Difference = 0.9. When not for internal use, ElResult_Load has already
                        ' turned Price into its percent above the lowest (10 here), so that
                        ' percent over 100 is the same distance.
                        If forInternalUseOnly Then
                            DD(Count).Difference = 2 * Math.Abs(1 - DD(Count).Inertia / UserSettings.OptInertia) + Math.Abs(1 - DD(Count).Price / ER.LowestPrice)
                        Else
                            DD(Count).Difference = 2 * Math.Abs(1 - DD(Count).Inertia / UserSettings.OptInertia) + Math.Abs(DD(Count).Price / 100)
                        End If
                    Next Count

                    ' The tie runs are still found by equal Price, not by equal Difference.
                    QuickSortPerform(DD, 0, MatchedActuators)
                    SortScrew()
                    SortMotors()

                    SortReduction()

                End If
            End If
			
			
			' The walk stops once FirstSoMany passing rows are listed or DD runs out. Failing
			' entries met on the way go to the failing list when FailedOnes is 1 and do not count
			' toward the limit. For example, FirstSoMany 2 with Passed T, F, T, F lists entries 0
			' and 2 as matches and entry 1 as a failure, and never reaches entry 3.
			Failedones = -1
			counter = 0
			Count = -1
			
			' real value first
			Do While counter < UserSettings.FirstSoMany And Count < MatchedActuators
				
				Count = Count + 1
				
				If DD(Count).Passed = True Then
					counter = counter + 1
					' The item key, "n" plus the Match number, is what the click handlers and
					' btnNext_Click parse back with Mid. A new item has one subitem, its own text,
					' so each later cell is either set in place or inserted at its column's index.
					' Since the columns were added in order, each insert lands at the end.
					NewItem = ELMatches.Items.Add("n" & DD(Count).Match, DD(Count).Actuator, "")
					If NewItem.SubItems.Count > ELMatches.Columns.Item("ScreworBelt").Index Then
						NewItem.SubItems(ELMatches.Columns.Item("ScreworBelt").Index).Text = DD(Count).ScrewBelt
					Else
						
						NewItem.SubItems.Insert(ELMatches.Columns.Item("ScreworBelt").Index, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, DD(Count).ScrewBelt))
					End If
					If NewItem.SubItems.Count > ELMatches.Columns.Item("Reduction").Index Then
						NewItem.SubItems(ELMatches.Columns.Item("Reduction").Index).Text = DD(Count).Reduction
					Else
						NewItem.SubItems.Insert(ELMatches.Columns.Item("Reduction").Index, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, DD(Count).Reduction))
					End If
					If NewItem.SubItems.Count > ELMatches.Columns.Item("Ratio").Index Then
						NewItem.SubItems(ELMatches.Columns.Item("Ratio").Index).Text = DD(Count).Ratio
					Else
						
						NewItem.SubItems.Insert(ELMatches.Columns.Item("Ratio").Index, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, DD(Count).Ratio))
					End If
					If NewItem.SubItems.Count > ELMatches.Columns.Item("Motor").Index Then
						NewItem.SubItems(ELMatches.Columns.Item("Motor").Index).Text = DD(Count).Motor
					Else
						
						NewItem.SubItems.Insert(ELMatches.Columns.Item("Motor").Index, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, DD(Count).Motor))
					End If
					' Inertia ratio and torque margin are shown to two decimals only when a motor
					' is part of the sizing; otherwise they read N/A.
					If ER.IncludeMotor Then
						If NewItem.SubItems.Count > ELMatches.Columns.Item("Inertia").Index Then
							NewItem.SubItems(ELMatches.Columns.Item("Inertia").Index).Text = VB6.Format(DD(Count).Inertia, "0.00")
						Else
							
							NewItem.SubItems.Insert(ELMatches.Columns.Item("Inertia").Index, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, VB6.Format(DD(Count).Inertia, "0.00")))
						End If
						If NewItem.SubItems.Count > ELMatches.Columns.Item("Torque").Index Then
							NewItem.SubItems(ELMatches.Columns.Item("Torque").Index).Text = VB6.Format(DD(Count).Torque, "0.00")
						Else
							
							NewItem.SubItems.Insert(ELMatches.Columns.Item("Torque").Index, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, VB6.Format(DD(Count).Torque, "0.00")))
						End If
					Else
						If NewItem.SubItems.Count > ELMatches.Columns.Item("Inertia").Index Then
							NewItem.SubItems(ELMatches.Columns.Item("Inertia").Index).Text = "N/A"
						Else
							
							NewItem.SubItems.Insert(ELMatches.Columns.Item("Inertia").Index, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, "N/A"))
						End If
						If NewItem.SubItems.Count > ELMatches.Columns.Item("Torque").Index Then
							NewItem.SubItems(ELMatches.Columns.Item("Torque").Index).Text = "N/A"
						Else
							
							NewItem.SubItems.Insert(ELMatches.Columns.Item("Torque").Index, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, "N/A"))
						End If
					End If
					' The Price cell shows DD's value, which ElResult_Load has already turned into
					' a percent for non-internal users. Both sort options format it the same way,
					' to two decimals.
					If UserSettings.SortOption = 0 Then
						If NewItem.SubItems.Count > ELMatches.Columns.Item("Price").Index Then
							NewItem.SubItems(ELMatches.Columns.Item("Price").Index).Text = VB6.Format(DD(Count).Price, "0.00")
						Else
							
							NewItem.SubItems.Insert(ELMatches.Columns.Item("Price").Index, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, VB6.Format(DD(Count).Price, "0.00")))
						End If
					Else
						If NewItem.SubItems.Count > ELMatches.Columns.Item("Price").Index Then
							NewItem.SubItems(ELMatches.Columns.Item("Price").Index).Text = VB6.Format(DD(Count).Price, "0.00")
						Else
							
							NewItem.SubItems.Insert(ELMatches.Columns.Item("Price").Index, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, VB6.Format(DD(Count).Price, "0.00")))
						End If
					End If
				ElseIf UserSettings.FailedOnes = 1 Then 
					'load in the ones that did not fit the criteria
					Failedones = Failedones + 1
					' Failing rows get the same key and cells as passing ones, looked up by
					' ELNonMatches's own column keys.
					NewItem = ELNonMatches.Items.Add("n" & DD(Count).Match, DD(Count).Actuator, "")
					If NewItem.SubItems.Count > ELNonMatches.Columns.Item("ScreworBelt").Index Then
						NewItem.SubItems(ELNonMatches.Columns.Item("ScreworBelt").Index).Text = DD(Count).ScrewBelt
					Else
						
						NewItem.SubItems.Insert(ELNonMatches.Columns.Item("ScreworBelt").Index, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, DD(Count).ScrewBelt))
					End If
					If NewItem.SubItems.Count > ELNonMatches.Columns.Item("Reduction").Index Then
						NewItem.SubItems(ELNonMatches.Columns.Item("Reduction").Index).Text = DD(Count).Reduction
					Else
						
						NewItem.SubItems.Insert(ELNonMatches.Columns.Item("Reduction").Index, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, DD(Count).Reduction))
					End If
					If NewItem.SubItems.Count > ELNonMatches.Columns.Item("Ratio").Index Then
						NewItem.SubItems(ELNonMatches.Columns.Item("Ratio").Index).Text = DD(Count).Ratio
					Else
						
						NewItem.SubItems.Insert(ELNonMatches.Columns.Item("Ratio").Index, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, DD(Count).Ratio))
					End If
					If NewItem.SubItems.Count > ELNonMatches.Columns.Item("Motor").Index Then
						NewItem.SubItems(ELNonMatches.Columns.Item("Motor").Index).Text = DD(Count).Motor
					Else
						
						NewItem.SubItems.Insert(ELNonMatches.Columns.Item("Motor").Index, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, DD(Count).Motor))
					End If
					If ER.IncludeMotor Then
						If NewItem.SubItems.Count > ELNonMatches.Columns.Item("Inertia").Index Then
							NewItem.SubItems(ELNonMatches.Columns.Item("Inertia").Index).Text = VB6.Format(DD(Count).Inertia, "0.00")
						Else
							
							NewItem.SubItems.Insert(ELNonMatches.Columns.Item("Inertia").Index, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, VB6.Format(DD(Count).Inertia, "0.00")))
						End If
						If NewItem.SubItems.Count > ELNonMatches.Columns.Item("Torque").Index Then
							NewItem.SubItems(ELNonMatches.Columns.Item("Torque").Index).Text = VB6.Format(DD(Count).Torque, "0.00")
						Else
							
							NewItem.SubItems.Insert(ELNonMatches.Columns.Item("Torque").Index, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, VB6.Format(DD(Count).Torque, "0.00")))
						End If
					Else
						If NewItem.SubItems.Count > ELNonMatches.Columns.Item("Inertia").Index Then
							NewItem.SubItems(ELNonMatches.Columns.Item("Inertia").Index).Text = "N/A"
						Else
							
							NewItem.SubItems.Insert(ELNonMatches.Columns.Item("Inertia").Index, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, "N/A"))
						End If
						If NewItem.SubItems.Count > ELNonMatches.Columns.Item("Torque").Index Then
							NewItem.SubItems(ELNonMatches.Columns.Item("Torque").Index).Text = "N/A"
						Else
							
							NewItem.SubItems.Insert(ELNonMatches.Columns.Item("Torque").Index, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, "N/A"))
						End If
					End If
					If UserSettings.SortOption = 0 Then
						If NewItem.SubItems.Count > ELNonMatches.Columns.Item("Price").Index Then
							NewItem.SubItems(ELNonMatches.Columns.Item("Price").Index).Text = VB6.Format(DD(Count).Price, "0.00")
						Else
							
							NewItem.SubItems.Insert(ELNonMatches.Columns.Item("Price").Index, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, VB6.Format(DD(Count).Price, "0.00")))
						End If
					Else
						If NewItem.SubItems.Count > ELNonMatches.Columns.Item("Price").Index Then
							NewItem.SubItems(ELNonMatches.Columns.Item("Price").Index).Text = VB6.Format(DD(Count).Price, "0.00")
						Else
							
							NewItem.SubItems.Insert(ELNonMatches.Columns.Item("Price").Index, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, VB6.Format(DD(Count).Price, "0.00")))
						End If
					End If
				End If
			Loop 
		Catch excep As System.Exception
			report_error("ElResults.LoadEls", "Exception", "Exception: " & excep.ToString)
		End Try
	End Sub
	
	''' <summary>
	''' Brings the form to the front unless Loading is True.
	''' </summary>
	Private Sub FillDetails()
		
		Try
			If Not Loading Then Me.Activate()
		Catch excep As System.Exception
			report_error("ElResults.FillDetails", "Exception", "Exception: " & excep.ToString)
		End Try
	End Sub
	
	''' <summary>
	''' Same rule as FillDetails: the form is activated only while Loading is False.
	''' </summary>
	Private Sub FillRodDetails()
		Try
			If Not Loading Then Me.Activate()
		Catch excep As System.Exception
			report_error("ElResults.FillRodDetails", "Exception", "Exception: " & excep.ToString)
		End Try
	End Sub
	
	
	''' <summary>
	''' Uses the same partition as QuickSortNumbers but orders by the Difference score set in
	''' LoadEls, lowest first. An entry nearest the target inertia and the lowest price therefore
	''' leads.
	''' </summary>
	Private Sub QuickSortPerform(ByRef iArray() As DisplayData, ByRef L As Integer, ByRef R As Integer)
		
		Dim I, J, Middle As Integer
		Dim pivot As Single
		Dim Temp As DisplayData
		
		Try
			Middle = (L + R) / 2
			I = L ' Start at left end of array
			J = R ' End at the right end of array
			pivot = iArray(Middle).Difference
			Do While I <= J
				Do While iArray(I).Difference < pivot And I < R ' Search until you find a value larger than pivot 
					I = I + 1
				Loop 
				Do While pivot < iArray(J).Difference And J > L ' Search from right to left until you find a value less than pivot
					J = J - 1
				Loop 
				If I <= J Then ' Swap the two values if the searches have stopped
					Temp = iArray(I)
					iArray(I) = iArray(J)
					iArray(J) = Temp
					I = I + 1
					J = J - 1 ' mark the next value to search
				End If
			Loop 
			If L < J Then QuickSortPerform(iArray, L, J) ' QuickSort left array
			If I < R Then QuickSortPerform(iArray, I, R) ' QuickSort right array
		Catch excep As System.Exception
			report_error("ElResults.QuickSortPerform", "Exception", "Exception: " & excep.ToString)
		End Try
	End Sub
	
	''' <summary>
	''' Lets other code close this form; any error is reported through report_error rather than
	''' raised.
	''' </summary>
	Public Sub RemoteUnload()
		Try
			Me.Close()
		Catch excep As System.Exception
			report_error("ElResults.RemoteUnload", "Exception", "Exception: " & excep.ToString)
		End Try
	End Sub
	
	''' <summary>
	''' Finds each run of neighbouring DD entries with the same Price and sorts that run by
	''' ScrewBelt. Equal prices must already sit next to each other, which the price or Difference
	''' sort in LoadEls is run first to bring about.
	''' </summary>
	Private Sub SortScrew()
		Dim count As Short
        Dim startindex As Short
        Dim endindex As Short
        Dim adjusted As Boolean
		
		Try
			
			' bubble sort next by actuator (one level per sort)
			For count = 1 To MatchedActuators - 1
				If DD(count).Price = DD(count - 1).Price Then
					' find max and min indices to check
					startindex = count
					endindex = count
					adjusted = True
					' The backward scan stops at index 0: reaching it sets adjusted False so
					' DD(-1) is never read, and startindex is then set to 0. The forward scan
					' stops at MatchedActuators the same way. For example, prices 10, 20, 20, 20,
					' 30 with MatchedActuators 4 give a run from 1 to 3, found at count 2. After
					' sorting, count jumps to 4 and the loop ends.
					Do While DD(startindex - 1).Price = DD(count).Price And adjusted
						startindex = startindex - 1
						If startindex = 0 Then
							adjusted = False
							startindex = 1
						End If
					Loop 
					If Not adjusted Then startindex = 0
					adjusted = True
					Do While DD(endindex + 1).Price = DD(count).Price And adjusted
						endindex = endindex + 1
						If endindex = MatchedActuators Then
							adjusted = False
							endindex = MatchedActuators - 1
						End If
					Loop 
					If Not adjusted Then endindex = MatchedActuators
					QuickSortScrew(DD, startindex, endindex)
					count = endindex + 1
				End If
			Next count
		Catch excep As System.Exception
			report_error("ElResults.SortScrew", "Exception", "Exception: " & excep.ToString)
		End Try
	End Sub
	
	
	''' <summary>
	''' Same partition as QuickSortNumbers, on ScrewBelt text. Strings compare character by
	''' character, so "10" sorts before "9".
	''' </summary>
	Private Sub QuickSortScrew(ByRef iArray() As DisplayData, ByRef L As Integer, ByRef R As Integer)
		
		Dim I, J, Middle As Integer
		Dim pivot As String
		Dim Temp As DisplayData
		
		Try
			Middle = (L + R) / 2
			I = L ' Start at left end of array
			J = R ' End at the right end of array
			pivot = iArray(Middle).ScrewBelt
			Do While I <= J
				Do While iArray(I).ScrewBelt < pivot And I < R ' Search until you find a value larger than pivot 
					I = I + 1
				Loop 
				Do While pivot < iArray(J).ScrewBelt And J > L ' Search from right to left until you find a value less than pivot
					J = J - 1
				Loop 
				If I <= J Then ' Swap the two values if the searches have stopped
					Temp = iArray(I)
					iArray(I) = iArray(J)
					iArray(J) = Temp
					I = I + 1
					J = J - 1 ' mark the next value to search
				End If
			Loop 
			If L < J Then QuickSortScrew(iArray, L, J) ' QuickSort left array
			If I < R Then QuickSortScrew(iArray, I, R) ' QuickSort right array
		Catch excep As System.Exception
			report_error("ElResults.QuickSortScrew", "Exception", "Exception: " & excep.ToString)
		End Try
	End Sub
	
	''' <summary>
	''' Uses the same run search as SortScrew, but sorts each run of equal Price by Motor text.
	''' </summary>
	Private Sub SortMotors()
		
		Dim count As Short
        Dim startindex As Short
        Dim endindex As Short
        Dim adjusted As Boolean
		
		Try
			
			' bubble sort next by motor
			For count = 1 To MatchedActuators - 1
				If DD(count).Price = DD(count - 1).Price Then
					' find max and min indices to check
					startindex = count
					endindex = count
					adjusted = True
					Do While DD(startindex - 1).Price = DD(count).Price And adjusted
						startindex = startindex - 1
						If startindex = 0 Then
							adjusted = False
							startindex = 1
						End If
					Loop 
					If Not adjusted Then startindex = 0
					adjusted = True
					Do While DD(endindex + 1).Price = DD(count).Price And adjusted
						endindex = endindex + 1
						If endindex = MatchedActuators Then
							adjusted = False
							endindex = MatchedActuators - 1
						End If
					Loop 
					If Not adjusted Then endindex = MatchedActuators
					QuickSortMotor(DD, startindex, endindex)
					count = endindex + 1
				End If
			Next count
		Catch excep As System.Exception
			report_error("ElResults.SortMotors", "Exception", "Exception: " & excep.ToString)
		End Try
	End Sub
	
	
	''' <summary>
	''' Same partition, on Motor text compared as strings.
	''' </summary>
	Private Sub QuickSortMotor(ByRef iArray() As DisplayData, ByRef L As Integer, ByRef R As Integer)
		
		Dim I, J, Middle As Integer
		Dim pivot As String
		Dim Temp As DisplayData
		
		Try
			Middle = (L + R) / 2
			I = L ' Start at left end of array
			J = R ' End at the right end of array
			pivot = iArray(Middle).Motor
			Do While I <= J
				Do While iArray(I).Motor < pivot And I < R ' Search until you find a value larger than pivot 
					I = I + 1
				Loop 
				Do While pivot < iArray(J).Motor And J > L ' Search from right to left until you find a value less than pivot
					J = J - 1
				Loop 
				If I <= J Then ' Swap the two values if the searches have stopped
					Temp = iArray(I)
					iArray(I) = iArray(J)
					iArray(J) = Temp
					I = I + 1
					J = J - 1 ' mark the next value to search
				End If
			Loop 
			If L < J Then QuickSortMotor(iArray, L, J) ' QuickSort left array
			If I < R Then QuickSortMotor(iArray, I, R) ' QuickSort right array
		Catch excep As System.Exception
			report_error("ElResults.QuickSortMotor", "Exception", "Exception: " & excep.ToString)
		End Try
	End Sub
	
	''' <summary>
	''' Uses the same run search as SortScrew, but sorts each run of equal Price by Reduction text.
	''' </summary>
	Private Sub SortReduction()
		Dim count As Short
        Dim startindex As Short
        Dim endindex As Short
        Dim adjusted As Boolean
		
		Try
			
			' bubble sort next by actuator (one level per sort)
			For count = 1 To MatchedActuators - 1
				If DD(count).Price = DD(count - 1).Price Then
					' find max and min indices to check
					startindex = count
					endindex = count
					adjusted = True
					Do While DD(startindex - 1).Price = DD(count).Price And adjusted
						startindex = startindex - 1
						If startindex = 0 Then
							adjusted = False
							startindex = 1
						End If
					Loop 
					If Not adjusted Then startindex = 0
					adjusted = True
					Do While DD(endindex + 1).Price = DD(count).Price And adjusted
						endindex = endindex + 1
						If endindex = MatchedActuators Then
							adjusted = False
							endindex = MatchedActuators - 1
						End If
					Loop 
					If Not adjusted Then endindex = MatchedActuators
					QuickSortReduction(DD, startindex, endindex)
					count = endindex + 1
				End If
			Next count
		Catch excep As System.Exception
			report_error("ElResults.SortReduction", "Exception", "Exception: " & excep.ToString)
		End Try
	End Sub
	
	''' <summary>
	''' Same partition, on Reduction text compared as strings, not as numbers.
	''' </summary>
	Private Sub QuickSortReduction(ByRef iArray() As DisplayData, ByRef L As Integer, ByRef R As Integer)
		
		Dim I, J, Middle As Integer
		Dim pivot As String
		Dim Temp As DisplayData
		
		Try
			Middle = (L + R) / 2
			I = L ' Start at left end of array
			J = R ' End at the right end of array
			pivot = iArray(Middle).Reduction
			Do While I <= J
				Do While iArray(I).Reduction < pivot And I < R ' Search until you find a value larger than pivot 
					I = I + 1
				Loop 
				Do While pivot < iArray(J).Reduction And J > L ' Search from right to left until you find a value less than pivot
					J = J - 1
				Loop 
				If I <= J Then ' Swap the two values if the searches have stopped
					Temp = iArray(I)
					iArray(I) = iArray(J)
					iArray(J) = Temp
					I = I + 1
					J = J - 1 ' mark the next value to search
				End If
			Loop 
			If L < J Then QuickSortReduction(iArray, L, J) ' QuickSort left array
			If I < R Then QuickSortReduction(iArray, I, R) ' QuickSort right array
		Catch excep As System.Exception
			report_error("ElResults.QuickSortReduction", "Exception", "Exception: " & excep.ToString)
		End Try
	End Sub
	
	''' <summary>
	''' Selects price order. It acts only after ElResult_Load has set isLoading, and reloads only
	''' when Loading is False, so user clicks reload the lists but the load itself does not. The
	''' price rescale is not repeated, so DD keeps the percentages from the load. Row 0 of each list
	''' is selected without calling the click handlers, so the panels keep the previous row's
	''' values.
	''' </summary>
	Private Sub _SortOptions_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _SortOptions_0.CheckedChanged
		Try
			If isLoading Then
				If _SortOptions_0.Checked Then
					chkIndex = 0
                    UserSettings.SortOption = chkIndex
					If Not Loading Then
						ELMatches.Items.Clear()
						ELNonMatches.Items.Clear()
						LoadEls()
						If ELNonMatches.Items.Count > 0 Then
							ELNonMatches.FocusedItem = ELNonMatches.Items(0)
							ELNonMatches.Items(0).Selected = True
						End If
						If ELMatches.Items.Count > 0 Then
							ELMatches.FocusedItem = ELMatches.Items(0)
							ELMatches.Items(0).Selected = True
						End If
					End If
				End If
			End If
		Catch excep As System.Exception
			report_error("ElResults._SortOptions_0_CheckedChanged", "Exception", "Exception: " & excep.ToString)
		End Try
	End Sub
	
	''' <summary>
	''' Selects ordering by the Difference score, under the same rules as
	''' _SortOptions_0_CheckedChanged.
	''' </summary>
	Private Sub _SortOptions_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _SortOptions_1.CheckedChanged
		Try
			If isLoading Then
				If _SortOptions_1.Checked Then
					chkIndex = 1
                    UserSettings.SortOption = chkIndex
					If Not Loading Then
						ELMatches.Items.Clear()
						ELNonMatches.Items.Clear()
						LoadEls()
						If ELNonMatches.Items.Count > 0 Then
							ELNonMatches.FocusedItem = ELNonMatches.Items(0)
							ELNonMatches.Items(0).Selected = True
						End If
						If ELMatches.Items.Count > 0 Then
							ELMatches.FocusedItem = ELMatches.Items(0)
							ELMatches.Items(0).Selected = True
						End If
					End If
				End If
			End If
		Catch excep As System.Exception
			report_error("ElResults._SortOptions_1_CheckedChanged", "Exception", "Exception: " & excep.ToString)
		End Try
	End Sub
	
	''' <summary>
	''' Opens ElectricHelp.chm under AppPath at the "Rod Mounting" keyword index entry, replacing
	''' the shared HelpProvider each time. Setting Handled stops the default help handling.
	''' </summary>
	Private Sub ElResult_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
		Try
			HelpProviderFenlenex = New HelpProvider()
			HelpProviderFenlenex.HelpNamespace = AppPath & "\ElectricHelp.chm"
			Help.ShowHelp(Me, HelpProviderFenlenex.HelpNamespace, HelpNavigator.KeywordIndex, "Rod Mounting")
			hlpevent.Handled = True
		Catch excep As System.Exception
			report_error("ElResults.ElResult_HelpRequested", "Exception", "Exception: " & excep.ToString)
		End Try
	End Sub
	
	''' <summary>
	''' Opens the power-supply dialog; its button is shown only for ICR-family rods.
	''' </summary>
	Private Sub ViewPS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewPS.Click
		Try
			boolNextScreen = False
			PowerSupply.ShowDialog()
		Catch excep As System.Exception
			report_error("ElResults.ViewPS_Click", "Exception", "Exception: " & excep.ToString)
		End Try
	End Sub
End Class
