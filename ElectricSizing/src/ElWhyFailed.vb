' Shows why one sizing configuration failed, filling a read-only form from globals that must be
' set before it loads. FromWhat picks the source: 0 shows the SelectedEl record with its moment
' and force table and load-factor verdict, and any other value shows the SelectedRod record's
' failure messages. Errors in each handler go to report_error instead of propagating.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
Friend Class ElWhyFailed
	Inherits System.Windows.Forms.Form
	
	
	Private Sub Done_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Done.Click
		Try
			Me.Close()
		Catch ex As Exception
			Call report_error("ElWhyFailed.Done_Click", "Exception", "Exception: " & ex.ToString())
		End Try
	End Sub
	
	Private Sub ElWhyFailed_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Try
			Call CenterForm(Me)
			
			' FromWhat values other than 0 all take the rod branch, which fills no numeric fields.
			If FromWhat = 0 Then
				LookingAt.Text = SelectedEl.ConfigString
				' Each message takes its own line in a fixed order, so an empty message still
				' leaves a blank line.
				Reasons.Text = SelectedEl.Moment(0) & vbCrLf & SelectedEl.Moment(1) & vbCrLf & SelectedEl.Moment(2) & vbCrLf & SelectedEl.Force(1) & vbCrLf & SelectedEl.Force(2) & vbCrLf & SelectedEl.StrokeLength & vbCrLf & SelectedEl.AuxCarrierError & vbCrLf & SelectedEl.MotorFailure & vbCrLf & SelectedEl.NutFailure & vbCrLf & SelectedEl.ThrustFailure & vbCrLf & SelectedEl.TorqueFailure & vbCrLf & SelectedEl.MarginFailure & vbCrLf & SelectedEl.LoadFactorMessage & vbCrLf & SelectedEl.BrakeFailure
				' ActuatorValues 0 to 2 are the moment limits and 3 to 4 the force limits, so
				' ActuatorValues(3) pairs with ForceValues(1). "0.0" rounds to one decimal, so
				' 12.34 shows as 12.3.
				MxAct.Text = VB6.Format(SelectedEl.MomentValues(0), "0.0")
				MxSpec.Text = VB6.Format(SelectedEl.ActuatorValues(0), "0.0")
				MyAct.Text = VB6.Format(SelectedEl.MomentValues(1), "0.0")
				MySpec.Text = VB6.Format(SelectedEl.ActuatorValues(1), "0.0")
				MzAct.Text = VB6.Format(SelectedEl.MomentValues(2), "0.0")
				MzSpec.Text = VB6.Format(SelectedEl.ActuatorValues(2), "0.0")
				FyAct.Text = VB6.Format(SelectedEl.ForceValues(1), "0.0")
				FySpec.Text = VB6.Format(SelectedEl.ActuatorValues(3), "0.0")
				FzAct.Text = VB6.Format(SelectedEl.ForceValues(2), "0.0")
				FzSpec.Text = VB6.Format(SelectedEl.ActuatorValues(4), "0.0")
				
				' The verdict comes from the text "Failed" in the message, not from LoadFactor
				' itself. InStr returns 0 when the text is absent.
				If InStr(SelectedEl.LoadFactorMessage, "Failed") > 0 Then
					Didit.Text = "Failed"
					sign.Text = ">"
				Else
					Didit.Text = "Passed"
					sign.Text = "<="
				End If
				Factor.Text = VB6.Format(SelectedEl.LoadFactor, "0.0")
			Else
				LookingAt.Text = SelectedRod.ConfigString
				Reasons.Text = SelectedRod.DeflectionFailure & vbCrLf & SelectedRod.BearingFailure & vbCrLf & SelectedRod.StrokeLength & vbCrLf & SelectedRod.MotorFailure & vbCrLf & SelectedRod.NutFailure & vbCrLf & SelectedRod.ThrustFailure & vbCrLf & SelectedRod.TorqueFailure & vbCrLf & SelectedRod.MarginFailure & vbCrLf & SelectedRod.ContFailure
				' Rods have no load-factor check, so that panel is hidden.
				LoadFactor.Visible = False
			End If
		Catch ex As Exception
			Call report_error("ElWhyFailed.ElWhyFailed_Load", "Exception", "Exception: " & ex.ToString())
		End Try
	End Sub
	
	Private Sub ElWhyFailed_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
		Try
			HelpProviderFenlenex = New System.Windows.Forms.HelpProvider
			HelpProviderFenlenex.HelpNamespace = AppPath & "\" & "ElectricHelp.chm"
			
			Help.ShowHelp(Me, HelpProviderFenlenex.HelpNamespace, System.Windows.Forms.HelpNavigator.KeywordIndex, "Why Failed")
			' Marking the event handled stops the default help handling from also running.
			hlpevent.Handled = True
		Catch ex As Exception
			Call report_error("ElWhyFailed.ElWhyFailed_HelpRequested", "Exception", "Exception: " & ex.ToString())
		End Try
	End Sub
End Class
