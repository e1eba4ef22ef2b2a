' A Windows Forms MDI child screen where the user sets mounting options for the actuator held in
' Electric.SelectedEl: motor mount orientation, float mount, mounting plates, tube supports,
' T-nuts, stub shaft, extended option and grease. ElMount_Load reads the actuator's Allow flags,
' family, movement and reduction to set captions, visibility and enabled state, and seeds each
' control from the matching ER field. The change handlers then write the user's choices back into
' ER. The three numeric boxes TS, MP and TNuts share key-filtering logic and three form-level
' fields: KeyDown and KeyPress flag a user edit and record the caret, and TextChanged commits the
' value to ER and rewrites the box. Navigation closes this form and shows the neighbouring screen.
Option Strict Off
Option Explicit On
Friend Class ElMount
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Shared by TS, MP and TNuts. KeyDown, KeyPress and KeyUp set it and TextChanged clears it.
	''' While it is set, the next TextChanged copies the box into ER; while it is clear, the box is
	''' overwritten from ER instead. A key that changes no text leaves it set until the next
	''' TextChanged of any of the three boxes.
	''' </summary>
	Private boolKeyPressed As Boolean
	''' <summary>
	''' Caret position that TextChanged restores after reformatting a box. KeyDown stores the caret
	''' before the key, and KeyPress then overwrites it with one place further for character keys.
	''' </summary>
	Private intCursorPosition As Integer
	''' <summary>
	''' Whether the numeric box under the mouse already had focus. MouseClick uses it to select the
	''' whole value only on the first click into a box.
	''' </summary>
	Private boolFocused As Boolean
	
	''' <summary>
	''' Makes ElMDIForm the parent window and shows it, so this form opens as a child inside it.
	''' </summary>
	<System.Diagnostics.DebuggerNonUserCode()> _
	Public Sub New()
		MyBase.New()
		InitializeComponent()
		Me.MdiParent = ElMDIForm
		ElMDIForm.Show()
	End Sub
	
	''' <summary>
	''' Closes this form first and then shows the previous screen, ElResult.
	''' </summary>
	Public Sub btnPrevious_Click()
		Try
			Me.Close()
			ElResult.Show()
		Catch ex As Exception
			report_error("ElMount.btnPrevious_Click", "Exception", "Exception: " & ex.ToString)
		End Try
	End Sub
	
	''' <summary>
	''' Closes this form and moves forward to ElSwandOpt.
	''' </summary>
	Public Sub btnNext_Click()
		Try
            Me.Close()
            ElSwandOpt.Show()
		Catch ex As Exception
			report_error("ElMount.btnPrevious_Click", "Exception", "Exception: " & ex.ToString)
		End Try
	End Sub
	
	''' <summary>
	''' Stores the CheckState enum as its numeric value (Unchecked 0, Checked 1, Indeterminate 2).
	''' This handler, Extended, FloatMount, Grease and MPBC all follow the same pattern, and each
	''' also runs when Load or other code sets the CheckState.
	''' </summary>
	Private Sub chkStubShaft_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkStubShaft.CheckStateChanged
		Try
			ER.DualStub = chkStubShaft.CheckState
		Catch ex As Exception
			report_error("ElMount.chkStubShaft_CheckStateChanged", "Exception", "Exception: " & ex.ToString)
		End Try
	End Sub
	
	Private Sub Extended_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Extended.CheckStateChanged
		Try
			ER.Extended = Extended.CheckState
		Catch ex As Exception
			report_error("ElMount.Extended_CheckStateChanged", "Exception", "Exception: " & ex.ToString)
		End Try
	End Sub
	
	Private Sub FloatMount_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles FloatMount.CheckStateChanged
		Try
			ER.FloatMount = FloatMount.CheckState
		Catch ex As Exception
			report_error("ElMount.FloatMount_CheckStateChanged", "Exception", "Exception: " & ex.ToString)
		End Try
	End Sub
	
	''' <summary>
	''' Configures every control for the selected actuator and seeds it from ER. Later blocks can
	''' override earlier ones, so the order of the blocks matters. An exception anywhere is
	''' reported, and the rest of the setup is skipped.
	''' </summary>
	Private Sub ElMount_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Try
			' Set for the duration of setup. Common.Loading is cleared at the end only when no
			' exception occurs.
			Loading = True
			
			'center the form
			CenterForm(Me)
			
			' Gives the radio group a checked member before the stored mount is applied below.
			optMnt(0).Checked = True
			' An AllowFloat value of 2 enables the float option. Any other value forces it
			' unchecked and disabled.
			If Electric.SelectedEl.AllowFloat = 2 Then
				FloatMount.CheckState = ER.FloatMount
			Else
				FloatMount.CheckState = System.Windows.Forms.CheckState.Unchecked
				FloatMount.Enabled = False
			End If
			
			If Electric.SelectedEl.AllowMP = 2 Then
				MP.Text = Format(Val(ER.MP), "0")
				'Only show the little mounting plate square when a BC actuator is selected
				If InStr(Electric.SelectedEl.Actuator, "BC") Then
					Note.Visible = True
					MPBC.Visible = True
					MP.Visible = False
					MPBC.CheckState = ER.MP
				End If
			Else
				MP.Text = "0"
				MP.Enabled = False
				MPlbl.Enabled = False
				Note.Visible = False
			End If
			
			If Electric.SelectedEl.AllowTS = 2 Then
				TS.Text = Format(Val(ER.TubeSupport), "0")
				' Shows the actuator's required number of supports beside the editable count.
				RequiredTS.Text = CStr(Electric.SelectedEl.Supports)
			Else
				TS.Text = "0"
				TS.Enabled = False
				LblRequired.Visible = False
				RequiredTS.Visible = False
				TubeSupports.Enabled = False
			End If
			
			' These four families relabel the tube support caption. The next block, with the same
			' test, hides the T-nut controls for them.
			If Electric.SelectedEl.Family = "MXES" Or Electric.SelectedEl.Family = "MXEP" Or Electric.SelectedEl.Family = "MXBP" Or Electric.SelectedEl.Family = "MXBU" Then
				TubeSupports.Text = "Tube Clamp(s)"
			End If
			If Electric.SelectedEl.Family = "MXES" Or Electric.SelectedEl.Family = "MXEP" Or Electric.SelectedEl.Family = "MXBP" Or Electric.SelectedEl.Family = "MXBU" Then
				TNuts.Visible = False
				TNutslbl.Visible = False
				IncludedTnuts.Visible = False
				LblIncluded.Visible = False
			Else
				TNuts.Visible = True
				TNutslbl.Visible = True
				IncludedTnuts.Visible = True
				LblIncluded.Visible = True
			End If
			
			' These two actuators take no tube supports, so the stored count is forced to 0 as
			' well as hidden.
			If Electric.SelectedEl.Actuator = "MXE16S" Or Electric.SelectedEl.Actuator = "MXE16P" Then
				TS.Visible = False
				TubeSupports.Visible = False
				ER.TubeSupport = 0
				TS.Text = "0"
				LblRequired.Visible = False
				RequiredTS.Visible = False
			End If
			
			' AllowTNuts 0 allows editing and shows the included count, 2 allows editing without
			' it, and any other value disables the box at 0. Because this block runs after the
			' family block, it re-shows the included-count controls even for the families hidden
			' above.
			If Electric.SelectedEl.AllowTNuts = 0 Then
				TNuts.Text = Format(Val(ER.TNuts), "0")
				IncludedTnuts.Visible = True
				IncludedTnuts.Text = CStr(Electric.SelectedEl.TNuts)
				LblIncluded.Visible = True
				IncludedTnuts.Text = CStr(Electric.SelectedEl.TNuts)
			ElseIf Electric.SelectedEl.AllowTNuts = 2 Then
				TNuts.Text = Format(Val(ER.TNuts), "0")
				LblIncluded.Visible = False
				IncludedTnuts.Visible = False
			Else
				TNuts.Text = "0"
				TNuts.Enabled = False
				LblIncluded.Visible = False
				IncludedTnuts.Visible = False
				TNutslbl.Enabled = False
			End If
			
			'if you have clicked on the icon from the actuator icon list
			optMnt(ER.MotorMount).Checked = True
			
			'if you have done no mount click then captured the screen
			'then up top, clicking New and number of actuators will
			'gray all but BC2 and BCS which have no motor mount
			'(and only one location) then come back into this screen
			'the expected behavior is to gray out all the motor mount
			'orientation options.  So, we test if they specified no
			'motor mount, but their choice is graved out.  In this instance
			'reset the choice to only allow left side/top mounting
			If optMnt(0).Visible = False And optMnt(1).Visible = False Then
				' Both left-side buttons are hidden but one of them is checked, so the choice
				' moves to button 2. The handler is called directly so that ER.MotorMount and the
				' picture follow even when no CheckedChanged event fires.
				If optMnt(0).Checked = True Or optMnt(1).Checked = True Then
					optMnt(0).Checked = False
					optMnt(2).Checked = True
					Me.optMnt_CheckedChanged(optMnt.Item(2), New System.EventArgs())
				Else
					Me.optMnt_CheckedChanged(optMnt.Item(ER.MotorMount), New System.EventArgs())
				End If
			Else
				' A direct call is needed because CheckedChanged does not fire when the stored
				' button was already checked. Without it, the picture would not be set.
				Me.optMnt_CheckedChanged(optMnt.Item(ER.MotorMount), New System.EventArgs())
			End If
			
			' For belt units, the reduction decides whether the mount is offered as two sides or
			' four corners.
			If Electric.SelectedEl.Movement = "Belt" Then
				'Otherwise problem with invalid radio group index  from double clicking
				'and thus missing the inner routine for specifying options radio buttons
				'in Gear head package, with second gearhead(L. Handler option and also
				'if no reduction.  When thereis no reduction the inner routine is not set
				'Enter default value for L.H. purposes.  The same problem exists
				'with belt when it just got ordered so changing it to handle DDX too
				If (Electric.SelectedEl.Reduction = "DDX" Or Electric.SelectedEl.Reduction = "SDX") Or InStr(Electric.SelectedEl.Reduction, "GH") Or Electric.SelectedEl.Reduction = "Not Requested" Then
					' MXBP allows only buttons 2 and 3. Every stored value except 3 maps to button
					' 2.
					If Electric.SelectedEl.Family = "MXBP" Then
						optMnt(2).Text = "Bottom"
						optMnt(3).Text = "Top"
						optMnt(0).Enabled = False
						optMnt(1).Enabled = False
						
						' Checking a button raises optMnt_CheckedChanged, which stores its index
						' in ER.MotorMount. For example, an MXBP with ER.MotorMount 0 ends with
						' button 2 checked and ER.MotorMount 2.
						If ER.MotorMount = 0 Then
							optMnt(0).Checked = False
							optMnt(1).Checked = False
							optMnt(3).Checked = False
							optMnt(2).Checked = True
						ElseIf ER.MotorMount = 1 Then 
							optMnt(0).Checked = False
							optMnt(1).Checked = False
							optMnt(3).Checked = False
							optMnt(2).Checked = True
						ElseIf ER.MotorMount = 2 Then 
							optMnt(0).Checked = False
							optMnt(1).Checked = False
							optMnt(3).Checked = False
							optMnt(2).Checked = True
						ElseIf ER.MotorMount = 3 Then 
							optMnt(0).Checked = False
							optMnt(1).Checked = False
							optMnt(2).Checked = False
							optMnt(3).Checked = True
						Else
							optMnt(0).Checked = False
							optMnt(1).Checked = False
							optMnt(3).Checked = False
							optMnt(2).Checked = True
						End If
					ElseIf Electric.SelectedEl.Family = "MXBU" Then 
						optMnt(0).Text = "Left"
						optMnt(1).Text = "Right"
						optMnt(2).Enabled = False
						optMnt(3).Enabled = False
						
						If ER.MotorMount = 0 Then
							optMnt(1).Checked = False
							optMnt(2).Checked = False
							optMnt(3).Checked = False
							optMnt(0).Checked = True
						ElseIf ER.MotorMount = 1 Then 
							optMnt(0).Checked = False
							optMnt(2).Checked = False
							optMnt(3).Checked = False
							optMnt(1).Checked = True
						ElseIf ER.MotorMount = 2 Then 
							optMnt(1).Checked = False
							optMnt(2).Checked = False
							optMnt(3).Checked = False
							optMnt(0).Checked = True
						ElseIf ER.MotorMount = 3 Then 
							optMnt(1).Checked = False
							optMnt(2).Checked = False
							optMnt(3).Checked = False
							optMnt(0).Checked = True
						Else
							optMnt(1).Checked = False
							optMnt(2).Checked = False
							optMnt(3).Checked = False
							optMnt(0).Checked = True
						End If
						
					Else
						
						optMnt(0).Text = "Left"
						optMnt(1).Text = "Right"
						optMnt(2).Enabled = False
						optMnt(3).Enabled = False
						If ER.MotorMount = 0 Then
							optMnt(1).Checked = False
							optMnt(2).Checked = False
							optMnt(3).Checked = False
							optMnt(0).Checked = True
						ElseIf ER.MotorMount = 1 Then 
							optMnt(0).Checked = False
							optMnt(2).Checked = False
							optMnt(3).Checked = False
							optMnt(1).Checked = True
						ElseIf ER.MotorMount = 2 Then 
							optMnt(1).Checked = False
							optMnt(2).Checked = False
							optMnt(3).Checked = False
							optMnt(0).Checked = True
						ElseIf ER.MotorMount = 3 Then 
							optMnt(1).Checked = False
							optMnt(2).Checked = False
							optMnt(3).Checked = False
							optMnt(0).Checked = True
						Else
							optMnt(1).Checked = False
							optMnt(2).Checked = False
							optMnt(3).Checked = False
							optMnt(0).Checked = True
						End If
						
					End If
					
				Else
					' Other belt reductions offer all four corners. A stored value of 0 to 3 is
					' kept, and anything else falls back to button 0.
					optMnt(0).Text = "Top Left"
					optMnt(1).Text = "Top Right"
					optMnt(2).Text = "Bottom Left"
					optMnt(3).Text = "Bottom Right"
					If ER.MotorMount = 0 Then
						optMnt(1).Checked = False
						optMnt(2).Checked = False
						optMnt(3).Checked = False
						optMnt(0).Checked = True
					ElseIf ER.MotorMount = 1 Then 
						optMnt(0).Checked = False
						optMnt(2).Checked = False
						optMnt(3).Checked = False
						optMnt(1).Checked = True
					ElseIf ER.MotorMount = 2 Then 
						optMnt(0).Checked = False
						optMnt(1).Checked = False
						optMnt(3).Checked = False
						optMnt(2).Checked = True
					ElseIf ER.MotorMount = 3 Then 
						optMnt(0).Checked = False
						optMnt(1).Checked = False
						optMnt(2).Checked = False
						optMnt(3).Checked = True
					Else
						optMnt(1).Checked = False
						optMnt(2).Checked = False
						optMnt(3).Checked = False
						optMnt(0).Checked = True
					End If
				End If
				' A dual stub shaft is offered only for these belt families. Other families reset
				' ER.DualStub to 0 so that no hidden choice stays set.
				If Electric.SelectedEl.Family = "B3W" Or Electric.SelectedEl.Family = "MXBP" Or Electric.SelectedEl.Family = "MXBU" Then
					chkStubShaft.Visible = True
					chkStubShaft.Enabled = True
					chkStubShaft.CheckState = ER.DualStub
				Else
					ER.DualStub = 0
					chkStubShaft.Enabled = False
					chkStubShaft.Visible = False
				End If
			ElseIf InStr(Electric.SelectedEl.Reduction, "LM") = 0 And InStr(Electric.SelectedEl.Reduction, "GH") = 0 And Electric.SelectedEl.Reduction <> "Not Requested" Then 
				optMnt(0).Text = "Left"
				optMnt(1).Text = "Right"
				optMnt(2).Text = "Bottom"
				optMnt(3).Text = "Top"
				chkStubShaft.Enabled = False
				chkStubShaft.Visible = False
				chkStubShaft.CheckState = System.Windows.Forms.CheckState.Unchecked
			Else
				' Every remaining case hides the whole motor mount group.
				MotorMounts.Visible = False
				MotorMounts.Enabled = False
			End If
			
			' The extended option appears only when no motor is included, ER.NoMotorMount is 2, no
			' reduction is requested and the movement is not belt.
			If Not ER.IncludeMotor And ElectricStructures.ER.NoMotorMount = 2 And Electric.SelectedEl.Reduction = "Not Requested" And Electric.SelectedEl.Movement <> "Belt" Then
				Extended.Visible = True
				Extended.CheckState = ER.Extended
			Else
				Extended.Visible = False
			End If
			
			Grease.CheckState = ER.Grease 'added on Jan 10, 2006 to observe grease option
			
			' Grease is shown only for TKS and TKB. For other families the stored value is zeroed,
			' while the hidden checkbox keeps the state loaded above.
			If Electric.SelectedEl.Family = "TKS" Or Electric.SelectedEl.Family = "TKB" Then
				Grease.Visible = True
			Else
				ER.Grease = 0 'reset to 0 if grease is not visible
			End If
			
			' Records this screen's code in ER before the MDI parent refreshes its menus from it.
			ER.CurrentScreen = 60
			LblActuatorSelected.Text = ER.LatestAct
			ElMDIForm.UpdateMenus()
			
			Common.Loading = False
			
		Catch ex As Exception
            report_error("ElMount.ElMount_Load", "Exception", "Exception: " & ex.ToString)
		End Try
	End Sub
	
	Private Sub Grease_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Grease.CheckStateChanged
		Try
			ER.Grease = Grease.CheckState
		Catch ex As Exception
			report_error("ElMount.Grease_CheckStateChanged", "Exception", "Exception: " & ex.ToString)
		End Try
	End Sub
	
	Private Sub MPBC_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MPBC.CheckStateChanged
		Try
			ER.MP = MPBC.CheckState
		Catch ex As Exception
			report_error("ElMount.MPBC_CheckStateChanged", "Exception", "Exception: " & ex.ToString)
		End Try
	End Sub
	
	''' <summary>
	''' Every change in the group calls this, both for the button being unchecked and for the one
	''' being checked, and Load also calls it directly. Only the now-checked sender is acted on: its
	''' array index becomes ER.MotorMount and chooses the mounting picture.
	''' </summary>
	Private Sub optMnt_CheckedChanged(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles optMnt.CheckedChanged
		Dim Index As Short
		
		Try
			' eventSender is an Object, so Checked is resolved late-bound under Option Strict Off.
			If eventSender.Checked Then
				
				Index = optMnt.GetIndex(eventSender)
				ER.MotorMount = Index
				' For screw units, a reduction without "RP" always shows image 0. With "RP",
				' indices 0, 1, 2 and 3 map to images 1, 2, 4 and 3.
				If Electric.SelectedEl.Movement = "Screw" Then
					If InStr(Electric.SelectedEl.Reduction, "RP") = 0 Then
						Mountings.Image = MountPictures.Images.Item(0)
					ElseIf Index = 0 Then 
						Mountings.Image = MountPictures.Images.Item(1)
					ElseIf Index = 1 Then 
						Mountings.Image = MountPictures.Images.Item(2)
					ElseIf Index = 2 Then 
						Mountings.Image = MountPictures.Images.Item(4)
					ElseIf Index = 3 Then 
						Mountings.Image = MountPictures.Images.Item(3)
					End If
					
					'If DDx then change images.
				ElseIf InStr(Electric.SelectedEl.Reduction, "SDXX") = 0 And InStr(Electric.SelectedEl.Reduction, "RDXX") = 0 Then 
					
					' Without an SDXX or RDXX reduction, indices 0 to 3 map to images 5, 6, 11 and
					' 12.
					If Index = 0 Then
						Mountings.Image = MountPictures.Images.Item(5)
					ElseIf Index = 1 Then 
						Mountings.Image = MountPictures.Images.Item(6)
					ElseIf Index = 2 Then 
						Mountings.Image = MountPictures.Images.Item(11) 'Changed for DDx
					ElseIf Index = 3 Then 
						Mountings.Image = MountPictures.Images.Item(12) 'Changed for DDx
					End If
				Else
					'If MXBP or MXBU then set different arrangement of images.
					If Index = 0 Then
						' For SDXX and RDXX reductions, MXBP and MXBU use images 14, 16, 13 and 15
						' for indices 0 to 3. Other families use images 7, 8, 9 and 10.
						If Electric.SelectedEl.Family = "MXBP" Or Electric.SelectedEl.Family = "MXBU" Then
							Mountings.Image = MountPictures.Images.Item(14)
						Else
							Mountings.Image = MountPictures.Images.Item(7)
						End If
					ElseIf Index = 1 Then 
						If Electric.SelectedEl.Family = "MXBP" Or Electric.SelectedEl.Family = "MXBU" Then
							Mountings.Image = MountPictures.Images.Item(16)
						Else
							Mountings.Image = MountPictures.Images.Item(8)
						End If
					ElseIf Index = 2 Then 
						If Electric.SelectedEl.Family = "MXBP" Or Electric.SelectedEl.Family = "MXBU" Then
							Mountings.Image = MountPictures.Images.Item(13)
						Else
							Mountings.Image = MountPictures.Images.Item(9)
						End If
					ElseIf Index = 3 Then 
						If Electric.SelectedEl.Family = "MXBP" Or Electric.SelectedEl.Family = "MXBU" Then
							Mountings.Image = MountPictures.Images.Item(15)
						Else
							Mountings.Image = MountPictures.Images.Item(10)
						End If
					End If
				End If
				
			End If
		Catch ex As Exception
			report_error("ElMount.optMnt_CheckedChanged", "Exception", "Exception: " & ex.ToString)
		End Try
	End Sub
	
	''' <summary>
	''' Public so other code can close this screen. Errors are reported rather than raised.
	''' </summary>
	Public Sub RemoteUnload()
		Try
			Me.Close()
		Catch ex As Exception
			report_error("ElMount.RemoteUnload", "Exception", "Exception: " & ex.ToString)
		End Try
	End Sub
	
    ''' <summary>
    ''' Filters keys for the tube support count before the TextBox inserts them. Setting e.Handled
    ''' rejects a key. TextChanged then commits whatever text results.
    ''' </summary>
    Private Sub TS_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TS.KeyPress
        Try

            boolKeyPressed = True

            ' Assumes the key inserts one character, so the caret is restored after it.
            intCursorPosition = TS.SelectionStart + 1

            ' Accepts digits, control keys such as Backspace, and one decimal point. A typed point
            ' is dropped at once, because TextChanged reformats the value as a whole number.
            If Not (Char.IsDigit(e.KeyChar) Or Char.IsControl(e.KeyChar) Or (e.KeyChar = "." And TS.Text.IndexOf(".") < 0)) Then

                e.Handled = True

            End If

            ' Rejects further keys at the end of the text once two digits follow the point. For
            ' example, in "12.34" the point is at 2, and 2 + 3 equals the length 5.
            If TS.SelectionStart > TS.Text.Length - 2 And TS.Text.IndexOf(".") >= 0 Then

                If (TS.Text.IndexOf(".") + 3) = TS.Text.Length Then

                    e.Handled = True

                End If

            End If

            If e.Handled = False Then

                ' On an empty box the character is placed directly. Setting Text raises
                ' TextChanged while the flag is set, so the value is committed.
                If TS.Text.Length = 0 Then

                    TS.Text = e.KeyChar
                    e.Handled = True
                    TS.SelectionStart = 2        'Force the insertion ponter to 2 saves the user a key stroke when they rewrite 0 with their entry
                End If

            End If

            ' A zero value moves the caret past the displayed "0", so the typed digit lands after
            ' it. For example, with text "0" and the key 5, the text becomes "05", and TextChanged
            ' stores and shows "5".
            If Val(TS.Text) = 0 Then

                TS.SelectionStart = TS.SelectionStart + 1

            End If
        Catch ex As Exception
            report_error("ElMount.TS_KeyPress", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same filtering as TS_KeyPress, applied to the mounting plate count.
    ''' </summary>
    Private Sub MP_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MP.KeyPress
        Try

            boolKeyPressed = True

            intCursorPosition = MP.SelectionStart + 1

            If Not (Char.IsDigit(e.KeyChar) Or Char.IsControl(e.KeyChar) Or (e.KeyChar = "." And MP.Text.IndexOf(".") < 0)) Then

                e.Handled = True

            End If

            If MP.SelectionStart > MP.Text.Length - 2 And MP.Text.IndexOf(".") >= 0 Then

                If (MP.Text.IndexOf(".") + 3) = MP.Text.Length Then

                    e.Handled = True

                End If

            End If

            If e.Handled = False Then

                If MP.Text.Length = 0 Then

                    MP.Text = e.KeyChar
                    e.Handled = True
                    MP.SelectionStart = 2        'Force the insertion ponter to 2 saves the user a key stroke when they rewrite 0 with their entry
                End If

            End If

            If Val(MP.Text) = 0 Then

                MP.SelectionStart = MP.SelectionStart + 1

            End If
        Catch ex As Exception
            report_error("ElMount.MP_KeyPress", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Same filtering as TS_KeyPress, applied to the T-nut count.
    ''' </summary>
    Private Sub TNuts_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TNuts.KeyPress
        Try

            boolKeyPressed = True

            intCursorPosition = TNuts.SelectionStart + 1

            If Not (Char.IsDigit(e.KeyChar) Or Char.IsControl(e.KeyChar) Or (e.KeyChar = "." And TNuts.Text.IndexOf(".") < 0)) Then

                e.Handled = True

            End If

            If TNuts.SelectionStart > TNuts.Text.Length - 2 And TNuts.Text.IndexOf(".") >= 0 Then

                If (TNuts.Text.IndexOf(".") + 3) = TNuts.Text.Length Then

                    e.Handled = True

                End If

            End If

            If e.Handled = False Then

                If TNuts.Text.Length = 0 Then

                    TNuts.Text = e.KeyChar
                    e.Handled = True
                    TNuts.SelectionStart = 2        'Force the insertion ponter to 2 saves the user a key stroke when they rewrite 0 with their entry
                End If

            End If

            If Val(TNuts.Text) = 0 Then

                TNuts.SelectionStart = TNuts.SelectionStart + 1

            End If
        Catch ex As Exception
            report_error("ElMount.TNuts_KeyPress", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' ER.TubeSupport is the source of truth. A key edit copies the box into it, rounded to a whole
    ''' number with empty or zero giving 0, and the box is then always rewritten from ER.
    ''' </summary>
    Private Sub TS_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TS.TextChanged
        Try

            If boolKeyPressed = True Then

                ' Or evaluates both sides. Val of an empty string is 0, so both conditions give
                ' the same result.
                If TS.Text = String.Empty Or Val(TS.Text) = 0 Then

                    ER.TubeSupport = 0

                Else

                    ER.TubeSupport = Format(Val(TS.Text), "0")

                End If

                boolKeyPressed = False

            End If

            ' Any nested TextChanged raised by this assignment finds the flag already cleared and
            ' only re-reads ER, so nothing is committed twice. Code that changes the text without
            ' a key is forced back to ER's value.
            TS.Text = Format(Val(ER.TubeSupport), "0")
            TS.SelectionStart = intCursorPosition
        Catch ex As Exception
            report_error("ElMount.TS_TextChanged", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Same commit-and-rewrite cycle as TS_TextChanged, for ER.MP.
    ''' </summary>
    Private Sub MP_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MP.TextChanged
        Try

            If boolKeyPressed = True Then

                If MP.Text = String.Empty Or Val(MP.Text) = 0 Then

                    ER.MP = 0

                Else

                    ER.MP = Format(Val(MP.Text), "0")

                End If

                boolKeyPressed = False

            End If

            MP.Text = Format(Val(ER.MP), "0")
            MP.SelectionStart = intCursorPosition
        Catch ex As Exception
            report_error("ElMount.MP_TextChanged", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Same commit-and-rewrite cycle as TS_TextChanged, for ER.TNuts.
    ''' </summary>
    Private Sub TNuts_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TNuts.TextChanged
        Try

            If boolKeyPressed = True Then

                If TNuts.Text = String.Empty Or Val(TNuts.Text) = 0 Then

                    ER.TNuts = 0

                Else

                    ER.TNuts = Format(Val(TNuts.Text), "0")

                End If

                boolKeyPressed = False

            End If

            TNuts.Text = Format(Val(ER.TNuts), "0")
            TNuts.SelectionStart = intCursorPosition
        Catch ex As Exception
            report_error("ElMount.TNuts_TextChanged", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Notes whether the box already had focus before the mouse arrived, so the next click can tell
    ''' a first click from a later one.
    ''' </summary>
    Private Sub TNuts_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TNuts.MouseEnter
        Try

            If TNuts.Focused = True Then

                boolFocused = True

            Else

                boolFocused = False

            End If
        Catch ex As Exception
            report_error("ElMount.TNuts_MouseEnter", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' On the first click into an unfocused box with no selection, the whole value is selected so
    ''' that typing replaces it. Later clicks only place the caret. MP and TS repeat this logic with
    ''' their own MouseEnter, MouseClick and Leave handlers.
    ''' </summary>
    Private Sub TNuts_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TNuts.MouseClick
        Try

            If boolFocused = False Then

                If TNuts.SelectionLength = 0 Then

                    TNuts.Focus()
                    TNuts.SelectAll()

                End If
                boolFocused = True
            Else

                boolFocused = True

            End If
        Catch ex As Exception
            report_error("ElMount.TNuts_MouseClick", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Resets the shared flag so that the next click into any of the three boxes counts as a first
    ''' click again.
    ''' </summary>
    Private Sub TNuts_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TNuts.Leave
        Try

            boolFocused = False
        Catch ex As Exception
            report_error("ElMount.TNuts_Leave", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    Private Sub MP_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles MP.MouseEnter
        Try

            If MP.Focused = True Then

                boolFocused = True

            Else

                boolFocused = False

            End If
        Catch ex As Exception
            report_error("ElMount.MP_MouseEnter", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub


    Private Sub MP_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MP.MouseClick
        Try

            If boolFocused = False Then

                If MP.SelectionLength = 0 Then

                    MP.Focus()
                    MP.SelectAll()

                End If
                boolFocused = True
            Else

                boolFocused = True

            End If
        Catch ex As Exception
            report_error("ElMount.MP_MouseClick", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    Private Sub MP_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles MP.Leave
        Try

            boolFocused = False
        Catch ex As Exception
            report_error("ElMount.MP_Leave", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    Private Sub TS_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TS.MouseEnter
        Try

            If TS.Focused = True Then

                boolFocused = True

            Else

                boolFocused = False

            End If
        Catch ex As Exception
            report_error("ElMount.TS_MouseEnter", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    Private Sub TS_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TS.MouseClick
        Try

            If boolFocused = False Then

                If TS.SelectionLength = 0 Then

                    TS.Focus()
                    TS.SelectAll()

                End If
                boolFocused = True
            Else

                boolFocused = True

            End If
        Catch ex As Exception
            report_error("ElMount.TS_MouseClick", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    Private Sub TS_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TS.Leave
        Try

            boolFocused = False
        Catch ex As Exception
            report_error("ElMount.TS_Leave", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Runs after the key has changed the text. Any value over 50 is reset. For example, typing 6
    ''' after "5" gives "56", which ends with ER.TubeSupport set to 0 and the box showing "0".
    ''' </summary>
    Private Sub TS_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TS.KeyUp
        Try

            If Val(TS.Text) > 50 Then

                boolKeyPressed = True
                e.Handled = True
                ' Assigning 0 while the flag is set makes TextChanged commit 0 and clear the flag.
                ' Emptying the box afterwards raises TextChanged with the flag clear, which
                ' refills the box with "0" from ER.
                TS.Text = 0
                TS.Text = String.Empty

            End If
        Catch ex As Exception
            report_error("ElMount.TS_KeyUp", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same upper limit of 50 as TS_KeyUp, for the mounting plate count.
    ''' </summary>
    Private Sub MP_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MP.KeyUp
        Try

            If Val(MP.Text) > 50 Then

                boolKeyPressed = True
                e.Handled = True
                MP.Text = 0
                MP.Text = String.Empty

            End If
        Catch ex As Exception
            report_error("ElMount.MP_KeyUp", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same upper limit of 50 as TS_KeyUp, for the T-nut count.
    ''' </summary>
    Private Sub TNuts_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TNuts.KeyUp
        Try

            If Val(TNuts.Text) > 50 Then

                boolKeyPressed = True
                e.Handled = True
                TNuts.Text = 0
                TNuts.Text = String.Empty

            End If
        Catch ex As Exception
            report_error("ElMount.TNuts_KeyUp", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Opens ElectricHelp.chm from AppPath at the "Tube Support Option" keyword index. Marking the
    ''' event handled stops it from being passed further up to parent controls.
    ''' </summary>
    Private Sub ElMount_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        Try

            HelpProviderFenlenex = New System.Windows.Forms.HelpProvider
            HelpProviderFenlenex.HelpNamespace = AppPath & "\ElectricHelp.chm"
            Help.ShowHelp(Me, HelpProviderFenlenex.HelpNamespace, HelpNavigator.KeywordIndex, "Tube Support Option")
            hlpevent.Handled = True

        Catch ex As Exception
            report_error("ElMount.ElMount_HelpRequested", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Runs before KeyPress. For keys that raise no KeyPress, such as Delete, this stored caret is
    ''' the one TextChanged restores.
    ''' </summary>
    Private Sub TS_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TS.KeyDown
        Try

            intCursorPosition = TS.SelectionStart
            Me.boolKeyPressed = True
        Catch ex As Exception
            report_error("ElMount.TS_KeyDown", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same as TS_KeyDown, for MP.
    ''' </summary>
    Private Sub MP_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MP.KeyDown
        Try

            intCursorPosition = MP.SelectionStart
            Me.boolKeyPressed = True
        Catch ex As Exception
            report_error("ElMount.MP_KeyDown", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same as TS_KeyDown, for TNuts.
    ''' </summary>
    Private Sub TNuts_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TNuts.KeyDown
        Try

            intCursorPosition = TNuts.SelectionStart
            Me.boolKeyPressed = True
        Catch ex As Exception
            report_error("ElMount.TNuts_KeyDown", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub
End Class
