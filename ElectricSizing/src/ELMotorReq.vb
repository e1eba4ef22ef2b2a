' Shows motor speed, inertia ratio and peak and RMS torque for the current selection, and closes
' when Done is clicked. On load, Common.FromWhat picks the data source: Electric.SelectedRod when
' it is 1, Electric.SelectedEl when it is 0. Common.UserSettings.Units then decides whether
' inertia and torque are converted to metric before display. Unit labels come from Common.User,
' and F1 opens a keyword search of ElectricHelp.chm. Each handler passes exceptions to
' modError.report_error.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.Compatibility

Friend Class ELMotorReq
    Inherits System.Windows.Forms.Form

    Private Sub Done_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Done.Click

        Try

            'out of the form
            Me.Close()

        Catch ex As Exception
            modError.report_error("ElMotorReq.Done_Click", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    Private Sub ELMotorReq_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        Try

            'Center the form
            Common.CenterForm(Me)

            ' Any FromWhat value other than 0 or 1 leaves the four value boxes unchanged, but the
            ' unit labels below are still set.
            If Common.FromWhat = 1 Then

                ' Only element 0 of the MaxSpeed, InertiaMatch and MaxTorque arrays is shown.
                ' Speed is formatted as a whole number, so 1799.6 shows as 1800.
                MotorSpeed.Text = VB6.Format(Electric.SelectedRod.MaxSpeed(0), "0")
                If Common.UserSettings.Units = "Metric" Then
                    Ratio.Text = VB6.Format(Common.LbIn2toKgramCm2(Electric.SelectedRod.InertiaMatch(0)), "0.00")
                    'Convert to metric display in NewtonM
                    PeakTorque.Text = VB6.Format(Common.InLbtoNewtonM(System.Math.Abs(Electric.SelectedRod.MaxTorque(0))), "0.00")
                    'Convert to metric display in NewtonM
                    RMSTorque.Text = VB6.Format(Common.InLbtoNewtonM(Electric.SelectedRod.TorqueRMS), "0.00")

                Else
                    Ratio.Text = VB6.Format(Electric.SelectedRod.InertiaMatch(0), "0.00")
                    ' Peak torque is shown as a magnitude, so a MaxTorque(0) of -12.346 displays
                    ' as 12.35.
                    PeakTorque.Text = VB6.Format(System.Math.Abs(Electric.SelectedRod.MaxTorque(0)), "0.00")
                    RMSTorque.Text = VB6.Format(Electric.SelectedRod.TorqueRMS, "0.00")
                End If

            ElseIf Common.FromWhat = 0 Then

                MotorSpeed.Text = VB6.Format(Electric.SelectedEl.MaxSpeed(0), "0")
                If Common.UserSettings.Units = "Metric" Then
                    Ratio.Text = VB6.Format(Common.LbIn2toKgramCm2(Electric.SelectedEl.InertiaMatch(0)), "0.00")
                    'Convert to metric display in NewtonM
                    PeakTorque.Text = VB6.Format(Common.InLbtoNewtonM(System.Math.Abs(Electric.SelectedEl.MaxTorque(0))), "0.00")
                    'Convert to metric display in NewtonM
                    RMSTorque.Text = VB6.Format(Common.InLbtoNewtonM(Electric.SelectedEl.TorqueRMS), "0.00")

                Else
                    Ratio.Text = VB6.Format(Electric.SelectedEl.InertiaMatch(0), "0.00")
                    PeakTorque.Text = VB6.Format(System.Math.Abs(Electric.SelectedEl.MaxTorque(0)), "0.00")
                    RMSTorque.Text = VB6.Format(Electric.SelectedEl.TorqueRMS, "0.00")
                End If
            End If

            ' Unit captions are read from Common.User, not from the Units setting, so both must
            ' agree for the labels to match the converted numbers.
            InertiaUnit.Text = Common.User.Inertia
            MomentUnit(1).Text = Common.User.Moment
            MomentUnit(2).Text = Common.User.Moment

        Catch ex As Exception
            modError.report_error("ElMotorReq.ELMotorReq_Load", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    Private Sub ELMotorReq_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested

        Try

            'Precondition: AppPath must be populated w/ path to directory containing ElectricHelp.chm.
            HelpProviderFenlenex = New HelpProvider
            HelpProviderFenlenex.HelpNamespace = Common.AppPath & "\" & "ElectricHelp.chm"
            Help.ShowHelp(Me, HelpProviderFenlenex.HelpNamespace, HelpNavigator.KeywordIndex, Me.Text)
            ' Setting Handled stops further handling of the help request after ShowHelp has opened
            ' the index at the form's caption.
            hlpevent.Handled = True

        Catch ex As Exception
            modError.report_error("ElMotorReq.ELMotorReq_HelpRequested", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub
End Class
