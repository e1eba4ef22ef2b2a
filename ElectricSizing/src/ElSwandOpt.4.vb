' Mirrors the option controls on this form into fields of the shared object ER, one CheckedChanged
' handler per control, so ER always holds the current selection. Some handlers also set other
' controls' Checked or Enabled state, and because WinForms raises CheckedChanged whenever Checked
' actually changes, those writes run the target control's handler in turn. The code keeps these
' cross-field rules: a motor choice stored in ER.IMAMotor as 0 to 4, an encoder choice in
' ER.IMAEncoder as 0 to 2, and at most one of the three ER.IEC flags set. Every handler catches
' any exception and passes the handler name and full exception text to report_error without
' rethrowing.
Option Strict Off
Option Explicit On

Imports Microsoft.Office.Interop

Partial Friend Class ElSwandOpt
	Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Keeps the anti-rotate pair from both being unchecked. Checking this button sets ER.ARO and
    ''' unchecks btnNoAntiRotate, and unchecking it checks btnNoAntiRotate instead.
    ''' </summary>
    Private Sub btnAntiRotate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAntiRotate.CheckedChanged
        Try
            If btnAntiRotate.Checked = True Then
                ER.ARO = True
                btnNoAntiRotate.Checked = False
            Else
                btnNoAntiRotate.Checked = True
            End If
        Catch excep As Exception
            ' The first argument names the handler that failed. Any ER fields written before the
            ' exception keep their new values.
            report_error("ElSwOpt.btnAntiRotate_CheckedChanged", _
                               "Exception", "Exception: " & excep.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Selects motor code 0. Only this choice enables the chkIMACR6 option.
    ''' </summary>
    Private Sub btnIMADT1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIMADT1.CheckedChanged
        Try
            If btnIMADT1.Checked = True Then
                ER.IMAMotor = 0
                chkIMACR6.Enabled = True
            Else
                ' When this motor is deselected, CR6 can no longer be offered, so the option is
                ' disabled and a set CR6 is cleared in ER and on screen.
                chkIMACR6.Enabled = False
                If ER.CR6 = True Then
                    ER.CR6 = False
                    ' Unchecking the box runs chkIMACR6_CheckedChanged, which writes False to
                    ' ER.CR6 again, so ER and the control end up in agreement.
                    chkIMACR6.Checked = False
                End If
            End If
        Catch excep As Exception
            report_error("ElSwOpt.btnIMADT1_CheckedChanged", _
                               "Exception", "Exception: " & excep.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Selects motor code 1, which allows only encoder code 2, so the other two encoder buttons are
    ''' disabled while it is selected.
    ''' </summary>
    Private Sub btnIMADB1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIMADB1.CheckedChanged
        Try
            If btnIMADB1.Checked = True Then
                ER.IMAMotor = 1
                ' The encoder is switched only if it differs from 2. Checking btnIMAA1 runs
                ' btnIMAA1_CheckedChanged, which stores 2 again. For example, with IMAEncoder at
                ' 0, this sets 2 and moves the on-screen choice from btnIMAD1 to btnIMAA1.
                If ER.IMAEncoder <> 2 Then
                    ER.IMAEncoder = 2
                    btnIMAA1.Checked = True
                End If
                btnIMAD1.Enabled = False
                btnIMAR1.Enabled = False
            Else
                ' Leaving this motor re-enables the encoder buttons it had disabled. btnIMAA1 was
                ' never disabled here, so it is not touched.
                btnIMAD1.Enabled = True
                btnIMAR1.Enabled = True
            End If
        Catch excep As Exception
            report_error("ElSwOpt.btnIMADB1_CheckedChanged", _
                               "Exception", "Exception: " & excep.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Selects motor code 2 and puts no limit on encoder or other options.
    ''' </summary>
    Private Sub btnIMADE1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIMADE1.CheckedChanged
        Try
			If btnIMADE1.Checked = True Then ER.IMAMotor = 2
		Catch excep As Exception
            report_error("ElSwOpt.btnIMADE1_CheckedChanged", _
                               "Exception", "Exception: " & excep.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Selects motor code 3, which allows only encoder code 0 and excludes the ICRIP option. While
    ''' it is selected, encoder buttons btnIMAR1 and btnIMAA1 and the ICRIP control are disabled.
    ''' </summary>
    Private Sub btnIMADE2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIMADE2.CheckedChanged
        Try
            If btnIMADE2.Checked = True Then
                ER.IMAMotor = 3
                ' Forces encoder code 0 and checks btnIMAD1, whose handler stores 0 again. With
                ' IMAEncoder at 2, for example, the selection moves from btnIMAA1 to btnIMAD1.
                If ER.IMAEncoder <> 0 Then
                    ER.IMAEncoder = 0
                    btnIMAD1.Checked = True
                End If
                btnIMAR1.Enabled = False
                btnIMAA1.Enabled = False
                ' A set ICRIP is cleared in ER, and ICRNoIP is checked so the screen shows the
                ' alternative.
                If ER.ICRIP = True Then
                    ER.ICRIP = False
                    ICRNoIP.Checked = True
                End If
                ' The control is disabled after its value has been cleared, so it stays unset for
                ' as long as this motor is selected.
                ICRIP.Enabled = False
            Else
                ' Undoes the restrictions set above when another motor is chosen. The encoder and
                ' ICRIP values that were forced are not restored.
                btnIMAR1.Enabled = True
                btnIMAA1.Enabled = True
                ICRIP.Enabled = True
            End If
        Catch excep As Exception
            report_error("ElSwOpt.btnIMADE2_CheckedChanged", _
                               "Exception", "Exception: " & excep.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Selects motor code 4 with no extra restrictions.
    ''' </summary>
    Private Sub btnIMADL1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIMADL1.CheckedChanged
        Try
            If btnIMADL1.Checked = True Then ER.IMAMotor = 4
        Catch excep As Exception
            report_error("ElSwOpt.btnIMADL1_CheckedChanged", _
                               "Exception", "Exception: " & excep.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Encoder buttons map to ER.IMAEncoder codes: btnIMAD1 is 0, btnIMAR1 is 1 and btnIMAA1 is 2.
    ''' Unchecking one writes nothing, so the code changes only when another button becomes checked.
    ''' </summary>
    Private Sub btnIMAD1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIMAD1.CheckedChanged
        Try
            If btnIMAD1.Checked = True Then ER.IMAEncoder = 0
		Catch excep As Exception
            report_error("ElSwOpt.btnIMAD1_CheckedChanged", _
                               "Exception", "Exception: " & excep.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Stores encoder code 1. The btnIMADB1 and btnIMADE2 handlers disable this button.
    ''' </summary>
    Private Sub btnIMAR1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIMAR1.CheckedChanged
        Try
            If btnIMAR1.Checked = True Then ER.IMAEncoder = 1
		Catch excep As Exception
            report_error("ElSwOpt.btnIMAR1_CheckedChanged", _
                               "Exception", "Exception: " & excep.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Stores encoder code 2, the only code btnIMADB1_CheckedChanged allows.
    ''' </summary>
    Private Sub btnIMAA1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIMAA1.CheckedChanged
        Try
            If btnIMAA1.Checked = True Then ER.IMAEncoder = 2
		Catch excep As Exception
            report_error("ElSwOpt.btnIMAA1_CheckedChanged", _
                               "Exception", "Exception: " & excep.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Copies the check state straight into ER.IMABrake.
    ''' </summary>
    Private Sub chkIMABrake_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkIMABrake.CheckedChanged
        Try
            If chkIMABrake.Checked = True Then
                ER.IMABrake = True
            Else
                ER.IMABrake = False
            End If
        Catch excep As Exception
            report_error("ElSwOpt.chkIMABrake_CheckedChanged", _
                               "Exception", "Exception: " & excep.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Also runs when btnIMADT1_CheckedChanged unchecks this box, which writes False to ER.CR6 a
    ''' second time.
    ''' </summary>
    Private Sub chkIMACR6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkIMACR6.CheckedChanged
        Try
            If chkIMACR6.Checked = True Then
                ER.CR6 = True
            Else
                ER.CR6 = False
            End If
        Catch excep As Exception
            report_error("ElSwOpt.chkIMACR6_CheckedChanged", _
                               "Exception", "Exception: " & excep.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Copies the check state straight into ER.ERDGD2.
    ''' </summary>
    Private Sub chkERDGD2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkERDGD2.CheckedChanged
        Try
            If chkERDGD2.Checked = True Then
                ER.ERDGD2 = True
            Else
                ER.ERDGD2 = False
            End If
        Catch excep As Exception
            report_error("ElSwOpt.chkERDGD2_CheckedChanged", _
                               "Exception", "Exception: " & excep.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The three IEC boxes act as a group of at most one: checking one sets its index in ER.IEC and
    ''' clears the other two in ER and on screen. Unchecking a box clears only its own flag, so all
    ''' three can be False.
    ''' </summary>
    Private Sub chkIEC1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkIEC1.CheckedChanged
        Try
            If chkIEC1.Checked = True Then
                ER.IEC(0) = True
                ER.IEC(1) = False
                ER.IEC(2) = False
                ' This box is already checked, so the assignment raises no further event.
                chkIEC1.Checked = True
                ' Unchecking a checked box here runs that box's handler, which clears its ER.IEC
                ' flag again. For example, going from box 2 to box 1 leaves ER.IEC as True, False,
                ' False.
                chkIEC2.Checked = False
                chkIEC3.Checked = False
            Else
                ER.IEC(0) = False
            End If
        Catch excep As Exception
            report_error("ElSwOpt.chkIEC1_CheckedChanged", _
                               "Exception", "Exception: " & excep.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same as chkIEC1_CheckedChanged but for index 1.
    ''' </summary>
    Private Sub chkIEC2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkIEC2.CheckedChanged
        Try
            If chkIEC2.Checked = True Then
                ER.IEC(0) = False
                ER.IEC(1) = True
                ER.IEC(2) = False
                chkIEC1.Checked = False
                chkIEC2.Checked = True
                chkIEC3.Checked = False
            Else
                ER.IEC(1) = False
            End If
		Catch excep As Exception
            report_error("ElSwOpt.chkIEC2_CheckedChanged", _
                               "Exception", "Exception: " & excep.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same as chkIEC1_CheckedChanged but for index 2.
    ''' </summary>
    Private Sub chkIEC3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkIEC3.CheckedChanged
        Try
            If chkIEC3.Checked = True Then
                ER.IEC(0) = False
                ER.IEC(1) = False
                ER.IEC(2) = True
                chkIEC1.Checked = False
                chkIEC2.Checked = False
                chkIEC3.Checked = True
            Else
                ER.IEC(2) = False
            End If
        Catch excep As Exception
            report_error("ElSwOpt.chkIEC2_CheckedChanged", _
                               "Exception", "Exception: " & excep.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The remaining ACS handlers each copy one check state into its own ER field. The 3m and 5m
    ''' boxes of each cable type are not linked, so both may be True together.
    ''' </summary>
    Private Sub chkACSDriveContr_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkACSDriveContr.CheckedChanged
        Try
            If chkACSDriveContr.Checked = True Then
                ER.ACSDriveContr = True
            Else
                ER.ACSDriveContr = False
            End If
        Catch excep As Exception
            report_error("ElSwOpt.chkACSDriveContr_CheckedChanged", _
                               "Exception", "Exception: " & excep.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Motor cable 3m flag. It is independent of the 5m flag.
    ''' </summary>
    Private Sub chkACSMotorCable3m_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkACSMotorCable3m.CheckedChanged
        Try
            If chkACSMotorCable3m.Checked = True Then
                ER.ACSMotorCable3m = True
            Else
                ER.ACSMotorCable3m = False
            End If
        Catch excep As Exception
            report_error("ElSwOpt.chkACSMotorCable3m_CheckedChanged", _
                               "Exception", "Exception: " & excep.ToString)
        End Try
    End Sub

    Private Sub chkACSMotorCable5m_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkACSMotorCable5m.CheckedChanged
        Try
            If chkACSMotorCable5m.Checked = True Then
                ER.ACSMotorCable5m = True
            Else
                ER.ACSMotorCable5m = False
            End If
        Catch excep As Exception
            report_error("ElSwOpt.chkACSMotorCable5m_CheckedChanged", _
                               "Exception", "Exception: " & excep.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Encoder cable 3m flag. It is independent of the 5m flag.
    ''' </summary>
    Private Sub chkACSEncoderCable3m_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkACSEncoderCable3m.CheckedChanged
        Try
            If chkACSEncoderCable3m.Checked = True Then
                ER.ACSEncoderCable3m = True
            Else
                ER.ACSEncoderCable3m = False
            End If
        Catch excep As Exception
            report_error("ElSwOpt.chkACSEncoderCable3m_CheckedChanged", _
                               "Exception", "Exception: " & excep.ToString)
        End Try
    End Sub

    Private Sub chkACSEncoderCable5m_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkACSEncoderCable5m.CheckedChanged
        Try
            If chkACSEncoderCable5m.Checked = True Then
                ER.ACSEncoderCable5m = True
            Else
                ER.ACSEncoderCable5m = False
            End If
        Catch excep As Exception
            report_error("ElSwOpt.chkACSEncoderCable5m_CheckedChanged", _
                               "Exception", "Exception: " & excep.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' IO cable 3m flag. It is independent of the 5m flag.
    ''' </summary>
    Private Sub chkACSIOCable3m_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkACSIOCable3m.CheckedChanged
        Try
            If chkACSIOCable3m.Checked = True Then
                ER.ACSIOCable3m = True
            Else
                ER.ACSIOCable3m = False
            End If
        Catch excep As Exception
            report_error("ElSwOpt.chkACSIOCable3m_CheckedChanged", _
                               "Exception", "Exception: " & excep.ToString)
        End Try
    End Sub

    Private Sub chkACSIOCable5m_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkACSIOCable5m.CheckedChanged
        Try
            If chkACSIOCable5m.Checked = True Then
                ER.ACSIOCable5m = True
            Else
                ER.ACSIOCable5m = False
            End If
        Catch excep As Exception
            report_error("ElSwOpt.chkACSIOCable5m_CheckedChanged", _
                               "Exception", "Exception: " & excep.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Copies the check state straight into ER.ACSStarterKit.
    ''' </summary>
    Private Sub chkACSStarterKit_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkACSStarterKit.CheckedChanged
        Try
            If chkACSStarterKit.Checked = True Then
                ER.ACSStarterKit = True
            Else
                ER.ACSStarterKit = False
            End If
        Catch excep As Exception
            report_error("ElSwOpt.chkACSStarterKit_CheckedChanged", _
                               "Exception", "Exception: " & excep.ToString)
        End Try
    End Sub


End Class
