' Fills a windows-form report of the selected actuator's moments and loads and moves between
' screens. On load it reads shared state (the screen-sequence and printing flags, the selected
' actuator, the worst-loading result and the unit setting) into labels and two charts, each
' pairing an applied value in column 1 with the actuator's figure in column 2. The navigation
' methods close this form and open a neighbouring form in the same MDI parent. Each handler
' reports exceptions through report_error instead of throwing them.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Friend Class ElActuatorSpecs
	Inherits System.Windows.Forms.Form
	
	
	Sub ElActuatorSpecs_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Try
			Me.BringToFront()
			
			Done.Visible = True
			'
			Common.CenterForm(Me)
			'
			If boolNextScreen Then
                ER.CurrentScreen = 110
                Done.Visible = False
                Me.Size = New System.Drawing.Point(713, 642)
				Me.Location = New System.Drawing.Point(162, 0)
                ElMDIForm.UpdateMenus()
            End If

            ED = New ElectricData
            ED = Nothing

            ' InStr gives the match position, and zero counts as False, so "D" found at position 3
            ' hides Others; with no "D", Dual180 is hidden instead.
            If InStr(SelectedEl.Actuator, "D") Then
                Others.Visible = False
            Else
                Dual180.Visible = False
            End If

            ' WorstLoading is shown plus one, so an index of 0 appears as segment "1".
            AtSegment.Text = VB6.Format(ER.WorstLoading + 1, "0")
            WhichActuator.Text = SelectedEl.ConfigString

            If UserSettings.Units = "Metric" Then
                Loads.TitleText = "Loads (N)"
                Moments.TitleText = "Moments (Nm)"
            End If

            ' The chart writes Data and RowLabel to whichever Row and Column were set last, so
            ' each cell's row and column must be set before its value.
            Moments.ColumnCount = 2
            Moments.RowCount = 3
            Moments.Row = 1
            Moments.RowLabel = "Mx"
            Moments.Row = 2
            Moments.RowLabel = "My"
            Moments.Row = 3
            Moments.RowLabel = "Mz"

            Moments.Row = 1
            Moments.Column = 1
            ' Rows Mx, My and Mz take MomentValues(0..2) in column 1 and ActuatorValues(0..2) in
            ' column 2, each rounded to a whole number.
            Moments.Data = Math.Round(SelectedEl.MomentValues(0), 0)
            Moments.Row = 1
            Moments.Column = 2
            Moments.Data = Math.Round(SelectedEl.ActuatorValues(0), 0)
            Moments.Row = 2
            Moments.Column = 1
            Moments.Data = Math.Round(SelectedEl.MomentValues(1), 0)
            Moments.Row = 2
            Moments.Column = 2
            Moments.Data = Math.Round(SelectedEl.ActuatorValues(1), 0)
            Moments.Row = 3
            Moments.Column = 1
            Moments.Data = Math.Round(SelectedEl.MomentValues(2), 0)
            Moments.Row = 3
            Moments.Column = 2
            Moments.Data = Math.Round(SelectedEl.ActuatorValues(2), 0)
            ' The label placement is set on the first series of each chart.
            Loads.Plot.SeriesCollection.Item(1).DataPoints.Item(-1).DataPointLabel.LocationType = MSChart20Lib.VtChLabelLocationType.VtChLabelLocationTypeAbovePoint
            Moments.Plot.SeriesCollection.Item(1).DataPoints.Item(-1).DataPointLabel.LocationType = MSChart20Lib.VtChLabelLocationType.VtChLabelLocationTypeAbovePoint

            ' Fz takes ForceValues(2) against ActuatorValues(4).
            Loads.RowCount = 2
            Loads.Row = 1
            Loads.RowLabel = "Fz"
            With Loads
                .Column = 1
                .Data = Math.Round(SelectedEl.ForceValues(2), 0)
                .Column = 2
                .Row = 1
                .Data = Math.Round(SelectedEl.ActuatorValues(4), 0)
            End With

            ' A zero ActuatorValues(3) drops the Fy row, leaving only Fz; otherwise row 2 gets
            ' ForceValues(1) against ActuatorValues(3).
            If SelectedEl.ActuatorValues(3) = 0 Then
                Loads.RowCount = 1
            Else
                Loads.Row = 2
                Loads.Column = 1
                Loads.Data = Math.Round(SelectedEl.ForceValues(1), 0)
                Loads.Row = 2
                Loads.Column = 2
                Loads.Data = Math.Round(SelectedEl.ActuatorValues(3), 0)
                Loads.Row = 2
                Loads.RowLabel = "Fy"
            End If

            ' When printing, Done is hidden and a header shows the page count and the current date
            ' and time.
            If PrintingIt Then
                Done.Visible = False
            End If
            If PrintingIt Then
                Header.Text = "p. " & HowManyPages & "  " & VB6.Format(Now, "General Date")
            End If
            Me.BringToFront()
            Return
        Catch excep As Exception
            report_error("ElActSpecs.ElActuatorSpecs_Load", "Exception", "Exception: " & excep.ToString)
        End Try
    End Sub
    Private Sub ElActuatorSpecs_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        Try
            ' The help file is looked up in the application folder, and its keyword index opens at
            ' this form's caption. Marking the event handled keeps the request from being handled
            ' again.
            HelpProviderFenlenex = New HelpProvider
            HelpProviderFenlenex.HelpNamespace = AppPath & "\ElectricHelp.chm"
            Help.ShowHelp(Me, HelpProviderFenlenex.HelpNamespace, HelpNavigator.KeywordIndex, Me.Text)
            hlpevent.Handled = True
        Catch excep As System.Exception
            report_error("ElActSpecs.ElActuatorSpecs_HelpRequested", "Exception", "Exception: " & excep.ToString)
        End Try
    End Sub

    Private Sub Done_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Done.Click
        Try
            Me.Close()
        Catch excep As Exception
            report_error("ElActSpecs.Done_Click", "Exception", "Exception: " & excep.ToString)
        End Try
    End Sub

    Public Sub btnPrevious_Click()
        Try
            Dim MainFormPrev As Form
            Dim ThrustSpecsForm As Form

            ' The MDI parent is read before Close so that the new form can be placed in the same
            ' container.
            MainFormPrev = Me.MdiParent
            Me.Close()

            ThrustSpecsForm = New ThrustSpecs
            ThrustSpecsForm.MdiParent = MainFormPrev
            ThrustSpecsForm.Show()
            ThrustSpecsForm.BringToFront()

        Catch excep As System.Exception
            report_error("ElActSpecs.btnPrevious_Click", "Exception", "Exception: " & excep.ToString)
        End Try
    End Sub

    Public Sub RemoteUnload()
        Try
            Me.Close()
        Catch excep As Exception
            report_error("ElActSpecs.RemoteUnload", "Exception", "Exception: " & excep.ToString)
        End Try
    End Sub

    Public Sub btnPrint_Click()
        Try
            ' Setting the shared flag before the print options are shown makes this form's Load
            ' take the sequence layout when it runs again.
            boolNextScreen = True
            ElPrintOptions.Show()
            Me.Show()

        Catch excep As System.Exception
            report_error("ElActSpecs.btnPrint_Click", "Exception", "Exception: " & excep.ToString)
        End Try
    End Sub

    Public Sub btnNext_Click()
        Try
            Dim ScreworBeltSpecsForm As Form
            Dim MainFormNext As Form

            ' The flag is set before the next form is created, so sequence mode is already on when
            ' that form loads.
            boolNextScreen = True
            MainFormNext = Me.MdiParent
            Me.Close()

            ScreworBeltSpecsForm = New ScreworBeltSpecs
            ScreworBeltSpecsForm.MdiParent = MainFormNext
            ScreworBeltSpecsForm.Show()
            ScreworBeltSpecsForm.BringToFront()

        Catch excep As System.Exception
            report_error("ElActSpecs.btnNext_Click", "Exception", "Exception: " & excep.ToString)
        End Try
    End Sub
End Class
