' Shows a read-only summary of a customer-supplied motor's mounting dimensions from the shared
' ER.Custom record, and uses its Outcome code to pick the mount message and whether the coupler
' appears. On load it also records this page as the current screen and refreshes the MDI menus.
' The previous button goes back to PrintLoads and the next button opens ThrustSpecs, each first
' setting boolNextScreen to mark the direction. Every handler catches exceptions and passes them
' to report_error instead of letting them propagate.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Friend Class ElCustom
    Inherits System.Windows.Forms.Form
    Private Sub ElCustom_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        Try
            Me.BringToFront()
            ' The coupler labels start hidden so that only outcomes 1 and 2 reveal them.
            lblC.Visible = False
            lblCoupler.Visible = False
            lblPilotD.Text = CStr(ER.Custom.PilotDia)
            lblBC.Text = CStr(ER.Custom.BoltCircle)
            lblShaftD.Text = CStr(ER.Custom.ShaftDia)
            lblShaftL.Text = CStr(ER.Custom.ShaftLength)
            lblPilotH.Text = CStr(ER.Custom.PilotHeight)

            ' Outcomes 1 and 2 differ only in the message; any other value, including 0, keeps the
            ' coupler hidden and shows the contact message.
            If ER.Custom.Outcome = 1 Then
                lblBoltHole.Text = ER.Custom.BoltHole
                lblMountMsg.Text = "Standard Mount for a " & ER.CustomMotor_Renamed
                lblCoupler.Visible = True
                lblC.Visible = True
                lblCoupler.Text = ER.Custom.Coupler

            ElseIf ER.Custom.Outcome = 2 Then
                lblBoltHole.Text = ER.Custom.BoltHole
                lblMountMsg.Text = "Mount available for flat fee"
                lblCoupler.Visible = True
                lblC.Visible = True
                lblCoupler.Text = ER.Custom.Coupler
            Else
                lblBoltHole.Text = ER.Custom.BoltHole
                lblMountMsg.Text = "Contact Technical Sales for options at 1-800-555-0100"
            End If

            lblCustomerMotor.Text = ER.Custom.Mfg & " " & ER.Custom.Model

            ' The current screen is set before UpdateMenus so the menus are rebuilt for this page.
            ER.CurrentScreen = Screens.PageIDs.ecCustom
            ElMDIForm.UpdateMenus()

            Common.CenterForm(Me)

            If ER.Custom.EnglishUnits = True Then
                lblDims.Text = "Units in inches with possible exception mounting bolt"
            Else
                lblDims.Text = "Units in mm with possible exception mounting bolt"

            End If
            Me.BringToFront()
        Catch ex As Exception
            report_error("ElCustom.ElCustom_Load", "Exception", "Exception: " & ex.ToString())
        End Try
    End Sub
    Sub btnPrevious_Click()

        Try
            boolNextScreen = False
            PrintLoads.Show()
            Close()

        Catch ex As Exception
            report_error("ElCustom.btnPrevious_Click", "Exception", "Exception: " & ex.ToString())
        End Try
    End Sub

    ''' <summary>
    ''' Lets other code close this form while keeping the same error reporting.
    ''' </summary>
    Public Sub RemoteUnload()

        Try
            Close()
        Catch ex As Exception
            report_error("ElCustom.RemoteUnload", "Exception", "Exception: " & ex.ToString())
        End Try
    End Sub
    Sub btnNext_Click()

        Try
            boolNextScreen = True
            ' The parent is read before Close so the new screen can join the same MDI container.
            Dim tmpParentForm As Form = Me.MdiParent
            Close()
            Dim NextScreen As System.Windows.Forms.Form = New ThrustSpecs
            NextScreen.MdiParent = tmpParentForm
            NextScreen.Show()
            NextScreen.BringToFront()
        Catch ex As Exception
            report_error("ElCustom.btnNext_Click", "Exception", "Exception: " & ex.ToString())
        End Try
    End Sub

    Private Sub ElCustom_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        Try

            ' A new HelpProvider is made on each request, pointing at the help file in the
            ' application folder, and the form title is used as the index keyword.
            HelpProviderFenlenex = New HelpProvider()
            HelpProviderFenlenex.HelpNamespace = Common.AppPath & "\ElectricHelp.chm"
            Help.ShowHelp(Me, HelpProviderFenlenex.HelpNamespace, HelpNavigator.KeywordIndex, Text)
            ' Marking the event handled stops the default help behaviour.
            hlpevent.Handled = True
        Catch ex As Exception
            report_error("ElCustom.ElCustom_HelpRequested", "Exception", "Exception: " & ex.ToString())
        End Try
    End Sub

End Class
