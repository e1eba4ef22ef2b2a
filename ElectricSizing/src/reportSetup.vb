' Lets the user edit the report header fields (engineer, customer, distributor, application
' description), the price display option and the distributor logo. The four text boxes write into
' UserSettings on every change, while Done copies them into ER and the AllReport header only when
' the user answers Yes. The price check box pushes its state to UserSettings and asks AllReport to
' redraw prices at once. A single focus flag, shared by the four text boxes, makes the first click
' into a box select its whole text. Every handler catches its own exceptions and passes them to
' report_error.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Friend Class reportSetup
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Shared by all four text boxes: MouseEnter sets it to whether the box under the mouse already
	''' has focus, MouseClick reads it and then sets it, and Leave clears it.
	''' </summary>
	Private boolFocused As Boolean
	
	Private Sub DisplaythePrice_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles DisplaythePrice.CheckStateChanged
		Try
			' The CheckState is stored as a number (Unchecked 0, Checked 1), and Option Strict Off
			' lets the conversion happen without a cast.
			UserSettings.DisplayPrice = DisplaythePrice.CheckState
			' The setting is stored before the redisplay so that AllReport sees the new value.
			AllReport.ReDisplayPrice()
		Catch ex As Exception
			report_error("RPTSETUP.DisplaythePrice_CheckStateChanged", "Exception", "Exception: " & ex.ToString)
		End Try
	End Sub
	
	Private Sub Done_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Done.Click
		Dim X As Short
		
		Try
			' MsgBox returns 6 (Yes) or 7 (No). Only Yes commits the fields to ER and the open
			' report, but either answer closes the form.
			X = MsgBox(FailedMessages(36), MsgBoxStyle.YesNo)
			If X = 6 Then
				ER.Customer = txtCustomer.Text
				ER.ApplicationDescr = txtDescript.Text
				ER.Distributor = txtDistributor.Text
				ER.Engineer = txtEngineer.Text
				' Each report text box is refreshed right after it is set, so the new header shows
				' without waiting for the next paint.
				AllReport.txtDistrib.Text = ER.Distributor
				AllReport.txtDistrib.Refresh()
				AllReport.txtCustom.Text = ER.Customer
				AllReport.txtCustom.Refresh()
			End If
			Me.Close()
		Catch ex As Exception
			report_error("RPTSETUP.DisplaythePrice_CheckStateChanged", "Exception", "Exception: " & ex.ToString)
		End Try
	End Sub
	
	Private Sub reportSetup_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Try
            ' Each assignment fires that box's TextChanged handler, which writes the same value
            ' back into UserSettings.
            txtEngineer.Text = Common.UserSettings.Engineer
            txtCustomer.Text = Common.UserSettings.Customer
            txtDistributor.Text = Common.UserSettings.Distributor
            txtDescript.Text = Common.UserSettings.AppDescription

            ' Internal builds always show the price option. Other builds show it only when the
            ' stored password passes CheckPassword.
            If forInternalUseOnly Then
                DisplaythePrice.CheckState = Common.UserSettings.DisplayPrice
            Else

                If CheckPassword(Common.UserSettings.Password) <> True Then
                    ' Without a valid password the option is hidden and both the check box and the
                    ' stored setting are forced to 0, so prices stay off in the report.
                    DisplaythePrice.Visible = False
                    DisplaythePrice.CheckState = System.Windows.Forms.CheckState.Unchecked
                    Common.UserSettings.DisplayPrice = 0
                Else
                    DisplaythePrice.CheckState = Common.UserSettings.DisplayPrice
                End If
            End If

            ' If the logo file is missing or unreadable, FromFile throws and the error is
            ' reported. By then the fields and price option above have already been set.
            DistLogo.Image = System.Drawing.Image.FromFile(UserSettings.LogoFile)

            Exit Sub

        Catch ex As Exception
            report_error("RPTSETUP.reportSetup_Load", "Exception", "Exception: " & ex.ToString)
        End Try
	End Sub
	
	Private Sub GetPicture_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles GetPicture.Click
		
		Try
			CommonDialog1Open.Filter = "All Files (*.*)|*.*|Bitmap (*.bmp)|*.bmp|Metafile (*.wmf)|*.wmf|JPEG (*.jpg)|*.jpg|GIF (*.gif)|*.gif"
			' FilterIndex is 1-based, so 2 preselects the Bitmap filter.
			CommonDialog1Open.FilterIndex = 2
			CommonDialog1Open.ShowDialog()
			' If no usable file comes back from the dialog, FromFile throws and the catch logs it,
			' leaving the current logo and LogoFile as they were.
			Dim newLogo As System.Drawing.Image = System.Drawing.Image.FromFile(CommonDialog1Open.FileName)
			Dim oldLogo As System.Drawing.Image = DistLogo.Image
			DistLogo.Image = newLogo
			' The old image is disposed only after the new one is shown, so the PictureBox never
			' points at a disposed image.
			If oldLogo IsNot Nothing Then oldLogo.Dispose()
			' The path is saved only after the image has loaded, so LogoFile never names a file
			' that failed to open.
			UserSettings.LogoFile = CommonDialog1Open.FileName
		Catch ex As Exception
			report_error("RPTSETUP.GetPicture_Click", "Exception, cancel button", "Exception: " & ex.ToString)
		End Try
	End Sub
	
	'UPGRADE_WARNING: Event txtCustomer.TextChanged may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
	Private Sub txtCustomer_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtCustomer.TextChanged
		
		Try
			' Runs on every keystroke, so UserSettings keeps the typed text even if the user later
			' answers No in Done_Click.
			UserSettings.Customer = txtCustomer.Text
		Catch ex As Exception
			report_error("RPTSETUP.txtCustomer_TextChanged", "Exception", "Exception: " & ex.ToString)
		End Try
	End Sub
	
	'UPGRADE_WARNING: Event txtDescript.TextChanged may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
	Private Sub txtDescript_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtDescript.TextChanged
		
		Try
			UserSettings.AppDescription = txtDescript.Text
		Catch ex As Exception
			report_error("RPTSETUP.txtDescript_TextChanged", "Exception", "Exception: " & ex.ToString)
		End Try
	End Sub
	
	'UPGRADE_WARNING: Event txtDistributor.TextChanged may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
	Private Sub txtDistributor_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtDistributor.TextChanged
		
		Try
			UserSettings.Distributor = txtDistributor.Text
		Catch ex As Exception
			report_error("RPTSETUP.txtDistributor_TextChanged", "Exception", "Exception: " & ex.ToString)
		End Try
	End Sub
	
	'UPGRADE_WARNING: Event txtEngineer.TextChanged may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
	Private Sub txtEngineer_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtEngineer.TextChanged
		
		Try
			UserSettings.Engineer = txtEngineer.Text
		Catch ex As Exception
			report_error("RPTSETUP.txtEngineer_TextChanged", "Exception", "Exception: " & ex.ToString)
		End Try
	End Sub


	Private Sub txtCustomer_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCustomer.MouseEnter
		Try
			' Records focus before the click arrives: MouseEnter fires first, so MouseClick can
			' tell a first click into the box from a click inside a box that already has focus.
			If txtCustomer.Focused = True Then
				boolFocused = True
			Else
				boolFocused = False
			End If
		Catch ex As Exception
			report_error("RPTSETUP.txtCustomer_MouseEnter", "Exception", "Exception: " & ex.ToString)
		End Try
	End Sub
	Private Sub txtCustomer_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtCustomer.MouseClick

		Try
			' Example: focus is in txtEngineer and the user clicks txtCustomer, so the flag is
			' False. The text is selected and the flag becomes True, and a second click then only
			' places the caret.
			If boolFocused = False Then
				' A selection the user has already dragged with the mouse is left alone.
				If txtCustomer.SelectionLength = 0 Then
					txtCustomer.Focus()
					txtCustomer.SelectAll()
				End If
				boolFocused = True
			Else
				boolFocused = True
			End If

		Catch ex As Exception
			report_error("RPTSETUP.txtCustomer_MouseClick", "Exception", "Exception: " & ex.ToString)
		End Try
	End Sub
	Private Sub txtCustomer_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCustomer.Leave

		Try
			' Clearing on Leave means the next click after tabbing away and back selects all
			' again, unless MouseEnter finds the box focused.
			boolFocused = False
		Catch ex As Exception
			report_error("RPTSETUP.txtCustomer_Leave", "Exception", "Exception: " & ex.ToString)
		End Try
	End Sub

	Private Sub txtDescript_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDescript.MouseEnter
		Try
			' Same first-click select-all pattern as txtCustomer, using the same shared flag.
			If txtDescript.Focused = True Then
				boolFocused = True
			Else
				boolFocused = False
			End If
		Catch ex As Exception
			report_error("RPTSETUP.txtDescript_MouseEnter", "Exception", "Exception: " & ex.ToString)
		End Try
	End Sub
	Private Sub txtDescript_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtDescript.MouseClick

		Try
			' Select-all happens only when the box was not focused on entry and nothing is
			' selected yet.
			If boolFocused = False Then
				If txtDescript.SelectionLength = 0 Then
					txtDescript.Focus()
					txtDescript.SelectAll()
				End If
				boolFocused = True
			Else
				boolFocused = True
			End If
		Catch ex As Exception
			report_error("RPTSETUP.txtDescript_MouseClick", "Exception", "Exception: " & ex.ToString)
		End Try
	End Sub
	Private Sub txtDescript_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDescript.Leave

		Try
			' Resets the shared flag for whichever text box is entered next.
			boolFocused = False
		Catch ex As Exception
			report_error("RPTSETUP.txtDescript_Leave", "Exception", "Exception: " & ex.ToString)
		End Try
	End Sub

	Private Sub txtDistributor_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDistributor.MouseEnter
		Try
			' Same pattern as the other text boxes; only one box can have focus, so one flag
			' serves all four.
			If txtDistributor.Focused = True Then
				boolFocused = True
			Else
				boolFocused = False
			End If
		Catch ex As Exception
			report_error("RPTSETUP.txtDistributor_MouseEnter", "Exception", "Exception: " & ex.ToString)
		End Try
	End Sub
	Private Sub txtDistributor_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtDistributor.MouseClick

		Try
			If boolFocused = False Then
				' A click-drag selection made on this first click is kept rather than replaced.
				If txtDistributor.SelectionLength = 0 Then
					txtDistributor.Focus()
					txtDistributor.SelectAll()
				End If
				boolFocused = True
			Else
				boolFocused = True
			End If
		Catch ex As Exception
			report_error("RPTSETUP.txtDistributor_MouseClick", "Exception", "Exception: " & ex.ToString)
		End Try
	End Sub
	Private Sub txtDistributor_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDistributor.Leave

		Try
			' Resets the shared flag when focus leaves the distributor box.
			boolFocused = False
		Catch ex As Exception
			report_error("RPTSETUP.txtDistributor_Leave", "Exception", "Exception: " & ex.ToString)
		End Try
	End Sub

	Private Sub txtEngineer_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEngineer.MouseEnter
		Try
			' Same first-click select-all pattern, applied to the engineer box.
			If txtEngineer.Focused = True Then
				boolFocused = True
			Else
				boolFocused = False
			End If
		Catch ex As Exception
			report_error("RPTSETUP.txtEngineer_MouseEnter", "Exception", "Exception: " & ex.ToString)
		End Try
	End Sub
	Private Sub txtEngineer_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtEngineer.MouseClick

		Try
			' Whether the text is selected or not, the flag ends True, so later clicks in the same
			' visit just move the caret.
			If boolFocused = False Then
				If txtEngineer.SelectionLength = 0 Then
					txtEngineer.Focus()
					txtEngineer.SelectAll()
				End If
				boolFocused = True
			Else
				boolFocused = True
			End If
		Catch ex As Exception
			report_error("RPTSETUP.txtEngineer_MouseClick", "Exception", "Exception: " & ex.ToString)
		End Try
	End Sub
	Private Sub txtEngineer_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEngineer.Leave

		Try
			' Resets the shared flag when focus leaves the engineer box.
			boolFocused = False
		Catch ex As Exception
			report_error("RPTSETUP.txtEngineer_Leave", "Exception", "Exception: " & ex.ToString)
		End Try
	End Sub

    Private Sub reportSetup_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        Try
            ' A new HelpProvider is created on each request and pointed at the help file in the
            ' application folder.
            Me.HelpProviderFenlenex = New System.Windows.Forms.HelpProvider
            Me.HelpProviderFenlenex.HelpNamespace = AppPath & "\ElectricHelp.chm"
            ' The form's title text is used as the keyword looked up in the help file's index.
            Help.ShowHelp(Me, Me.HelpProviderFenlenex.HelpNamespace, System.Windows.Forms.HelpNavigator.KeywordIndex, Me.Text.ToString)
            ' Marking the event handled stops the default help handling from also running.
            hlpevent.Handled = True
        Catch ex As Exception
            report_error("RPTSETUP.reportSetup_HelpRequested", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub
End Class
