' On load, the form reads the selected rod's peak and RMS speed and thrust and turns each speed
' into a rotational rate by dividing by 60 times the pitch. It halves that rate for the RP2
' reduction and raises small inputs to a floor. It then evaluates one fitted polynomial for peak
' power and one for RMS power, with coefficients chosen by pitch, and shows speeds, thrusts and
' watts to two decimals. Done closes the form.
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Friend Class PowerSupply
    Inherits System.Windows.Forms.Form

    Private Sub PowerSupply_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim PeakPower As Single = 0
        Dim RMSPower As Single
        Dim PitchDiameter As Single
        Dim MaxSpeed As Single = 0
        Dim SpeedRMS As Single = 0
        Dim MaxThrust As Single = 0
        Dim ThrustRMS As Single = 0
        RMSPower = 0
        PeakPower = 0
        'Which Ball Screw Pitch Diameter
        PitchDiameter = 0
        'Find Pitch
        If Electric.SelectedRod.ScrewNut = "BN02" Then
            PitchDiameter = 2
        ElseIf Electric.SelectedRod.ScrewNut = "BN05" Then
            PitchDiameter = 5
        End If
        ' The rod's Pitch replaces any value set from the screw nut above, so it alone drives the
        ' steps below.
        PitchDiameter = Electric.SelectedRod.Pitch
        MaxThrust = Electric.SelectedRod.MaxThrust(0)
        ThrustRMS = Electric.SelectedRod.ThrustRMS
        'Find Max Velocity rpm
        MaxSpeed = Electric.SelectedRod.MaxSpeed(0) / (60 * PitchDiameter)
        SpeedRMS = Electric.SelectedRod.VelRMS / (60 * PitchDiameter)
        'Find which reduction.
        If Electric.SelectedRod.Reduction = "RP2" Then
            MaxSpeed = MaxSpeed / 2
            SpeedRMS = SpeedRMS / 2
        End If

    'Find Power for both sizes of Screw/Nuts
        If PitchDiameter = 2 Then
            ' Inputs below these floors are raised to them before the fit is evaluated, e.g. a
            ' speed of 1.5 becomes 2 and a thrust of 12 becomes 20.
            If MaxSpeed < 2 Then MaxSpeed = 2
            If SpeedRMS < 2 Then SpeedRMS = 2
            If MaxThrust < 20 Then MaxThrust = 20
            If ThrustRMS < 20 Then ThrustRMS = 20

            'updated equation 5.2.08
            PeakPower = 1.04 * (0.2295699 * MaxSpeed ^ 2 + 0.002957 * MaxThrust ^ 2 - 1.084 * MaxSpeed + 0.3717 * MaxThrust + 0.22179 * MaxSpeed * MaxThrust - 0.00000875 * (MaxSpeed ^ 2) * (MaxThrust ^ 2) + 8.98303)

            'updated equation 6.14.01
            RMSPower = 1.04 * (0.2295699 * SpeedRMS ^ 2 + 0.002957 * ThrustRMS ^ 2 - 1.084 * SpeedRMS + 0.3717 * ThrustRMS + 0.22179 * SpeedRMS * ThrustRMS - 0.00000875 * (SpeedRMS ^ 2) * (ThrustRMS ^ 2) + 8.98303)

        ElseIf PitchDiameter = 5 Then
            ' Pitch 5 uses lower speed floors and higher thrust floors than pitch 2.
            If MaxSpeed < 1 Then MaxSpeed = 1
            If SpeedRMS < 1 Then SpeedRMS = 1
            If MaxThrust < 50 Then MaxThrust = 50
            If ThrustRMS < 50 Then ThrustRMS = 50

            'updated equation 5.2.08
            PeakPower = 1.04 * (0.72127 * MaxSpeed ^ 2 + 0.001399 * MaxThrust ^ 2 - 0.7762 * MaxSpeed - 0.1374 * MaxThrust + 0.227 * MaxSpeed * MaxThrust - 0.000022163 * (MaxSpeed ^ 2) * (MaxThrust ^ 2) + 41)
            'updated equation 6.14.01
            RMSPower = 1.04 * (0.72127 * SpeedRMS ^ 2 + 0.001399 * ThrustRMS ^ 2 - 0.7762 * SpeedRMS - 0.1374 * ThrustRMS + 0.227 * SpeedRMS * ThrustRMS - 0.000022163 * (SpeedRMS ^ 2) * (ThrustRMS ^ 2) + 41)
        End If

        ScrewNut.Text = Electric.SelectedRod.ScrewNut
        'If going to a belt reduction, need to halve max speed values.
        If Electric.SelectedRod.Reduction = "RP2" And Electric.SelectedRod.Family = "ICR" Then
            'High Speed Motor
            Vel.Text = VB6.Format(Electric.SelectedRod.MaxSpeed(0) / (120 * PitchDiameter), "0.00")
            VelRMS.Text = VB6.Format(Electric.SelectedRod.VelRMS / (120 * PitchDiameter), "0.00")
        Else
            'Regular Motor
            Vel.Text = VB6.Format(Electric.SelectedRod.MaxSpeed(0) / (60 * PitchDiameter), "0.00")
            VelRMS.Text = VB6.Format(Electric.SelectedRod.VelRMS / (60 * PitchDiameter), "0.00")
        End If

        ' Thrusts are shown as read from the rod, not with the floors applied above.
        Tor.Text = VB6.Format(Electric.SelectedRod.MaxThrust(0), "0.00")
        TorRMS.Text = VB6.Format(Electric.SelectedRod.ThrustRMS, "0.00")

        'If going to high speed reduction, need to increase peak and RMS watts by 5%
        If Electric.SelectedRod.Reduction = "RP2" And Electric.SelectedRod.Family = "ICR" Then
            'High Speed Motor
            Watt.Text = VB6.Format(PeakPower * 1.05, "0.00")
            WattRMS.Text = VB6.Format(RMSPower * 1.05, "0.00")
        ElseIf Electric.SelectedRod.Reduction = "RP1" And Electric.SelectedRod.Family = "ICR" Then
            Watt.Text = VB6.Format(PeakPower * 1.05, "0.00")
            WattRMS.Text = VB6.Format(RMSPower * 1.05, "0.00")
        Else
            'Regular Motor
            Watt.Text = VB6.Format(PeakPower, "0.00")
            WattRMS.Text = VB6.Format(RMSPower, "0.00")
        End If

    End Sub

    Private Sub Done_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Done.Click
        Try
            Me.Close()
        Catch ex As Exception
            ' Any exception while closing is passed to report_error with this handler's name
            ' rather than propagating.
            report_error("PowerSupply.Done_Click", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

End Class
