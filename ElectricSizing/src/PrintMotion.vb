' Builds one report page for a motion profile: a chart of velocity against time and a per-segment
' table, with buttons that step to the neighbouring report pages. The form's Load handler fills
' the chart straight from PD.Timedata and PD.Velocitydata, fills Headers, and then calls
' FillTableMotion, which needs those header captions to be set first. The Load handler then grows
' the table and its picture box to fit long profiles.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Imports Microsoft.Office.Interop
Friend Class PrintMotion
	Inherits System.Windows.Forms.Form
	Dim Headers(9) As String
    Private Sub PrintMotion_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Try
            Me.BringToFront()
            ' Column 1 holds a constant label and columns 2 and 3 hold time and velocity rounded
            ' to 4 places; column 0 is never filled.
            Dim ProfileData(PD.Numpoints, 3) As Object
            Loading = True
            CenterForm(Me)
            ER.CurrentScreen = 100
            For I As Short = 0 To PD.Numpoints
                ProfileData(I, 1) = "Dummy"
                ProfileData(I, 2) = System.Math.Round(PD.Timedata(I), 4)
                ProfileData(I, 3) = System.Math.Round(PD.Velocitydata(I), 4)
            Next I
            With Profile
                .Plot.UniformAxis = False
                .ChartData = VB6.CopyArray(ProfileData)
                CType(.Plot.Axis(MSChart20Lib.VtChAxisId.VtChAxisIdX).ValueScale, MSChart20Lib.IVcValueScale).Auto = True
            End With
            ' Only slots 0 through 6 are used, one per table column, and they must be filled
            ' before FillTableMotion reads them.
            Headers(0) = "Segment Number"
            Headers(1) = "Acceleration"
            Headers(2) = "Ending Velocity"
            Headers(3) = "Time"
            Headers(4) = "Distance Moved"
            Headers(5) = "Absolute Distance"
            Headers(6) = "Absolute Time"
            FillTableMotion()
            ' Adds a page number and the current date only when the page is being printed.
            If PrintingIt Then
                Header.Text = "p. " & HowManyPages & "  " & VB6.Format(Now, "General Date")
            End If
            ElMDIForm.UpdateMenus()
            Loading = False
            ' Each point beyond 33 adds 230 twips to both the picture box and the table. For
            ' example, 43 points add 2300 twips. The growth is skipped entirely if the picture box
            ' would reach 80000 twips.
            If PD.Numpoints > 33 Then
                If VB6.PixelsToTwipsY(Picture1.Height) + (230 * (PD.Numpoints - 33)) < 80000 Then
                    Picture1.Height = System.Math.Round(VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(Picture1.Height) + (230 * (PD.Numpoints - 33))))
                    Tabled.Height = System.Math.Round(VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(Tabled.Height) + (230 * (PD.Numpoints - 33))))
                End If
            End If
            Me.BringToFront()
        Catch ex As Exception
            report_error("PrintMotion.PrintMotion_Load", "Exception", "Exception: " & ex.ToString())
        End Try
    End Sub
    ''' <summary>
    ''' Fills the grid by moving its Row and Col cursor and then setting Text, so each Text
    ''' assignment goes to the cell chosen just before it. Each row describes the segment from the
    ''' previous point to point I, with the start taken as velocity 0 at time 0. For example,
    ''' velocity 10 at time 0.5 gives acceleration (10-0)/0.5 = 20, time 0.5 and distance
    ''' 0.5*0.5*(0+10) = 2.5.
    ''' </summary>
    Private Sub FillTableMotion()
        Try
            Dim I, j As Short
            Dim LastVel As Single
            Dim Time, AbsDis As Single
            Tabled.Rows = 1
            Tabled.Cols = 7
            Tabled.FixedCols = 6
            Tabled.Clear()
            Tabled.Row = 0
            Tabled.Col = 0
            Tabled.ColWidth(0) = 900
            Tabled.RowHeight(0) = 500
            Tabled.ColAlignment(0) = 4
            Tabled.Text = Headers(0)
            Tabled.Col = 1
            ' Only the exact string "English" gives inch units; any other value gives mm captions
            ' and InchtoMM-converted values.
            If UserSettings.Units = "English" Then
                Tabled.Text = Headers(1) & "        (in/s^2)"
            Else
                Tabled.Text = Headers(1) & "        (mm/s^2)"
            End If
            Tabled.ColWidth(1) = 1140
            Tabled.ColAlignment(1) = 4
            Tabled.Col = 2
            If UserSettings.Units = "English" Then
                Tabled.Text = Headers(2) & " (in/s)"
            Else
                Tabled.Text = Headers(2) & " (mm/s)"
            End If
            Tabled.ColWidth(2) = 1200
            Tabled.ColAlignment(2) = 4
            Tabled.Col = 3
            Tabled.Text = Headers(3) & "         (s)"
            Tabled.ColWidth(3) = 1140
            Tabled.ColAlignment(3) = 4
            Tabled.Col = 4
            If UserSettings.Units = "English" Then
                Tabled.Text = Headers(4) & " (in)"
            Else
                Tabled.Text = Headers(4) & " (mm)"
            End If
            Tabled.ColWidth(4) = 1140
            Tabled.ColAlignment(4) = 4
            Tabled.Col = 5
            If UserSettings.Units = "English" Then
                Tabled.Text = Headers(5) & " (in)"
            Else
                Tabled.Text = Headers(5) & " (mm)"
            End If
            Tabled.ColWidth(5) = 1140
            Tabled.ColAlignment(5) = 4
            Tabled.Col = 6
            Tabled.Text = Headers(6) & " (s)"
            Tabled.ColWidth(6) = 1140
            Tabled.ColAlignment(6) = 4

            j = 0
            LastVel = 0
            Time = 0
            AbsDis = 0
            ' Row 0 is the header, so data rows run from 1 to Numpoints and the grid grows by one
            ' row per segment.
            For I = 1 To PD.Numpoints
                If UserSettings.Units = "English" Then
                    Tabled.Rows = I + 1
                    Tabled.Row = I
                    Tabled.Col = 0
                    Tabled.Text = VB6.Format(I, "0")
                    Tabled.Col = 1
                    Tabled.Text = VB6.Format((PD.Velocitydata(I) - LastVel) / (PD.Timedata(I) - Time), "0.00")
                    Tabled.Col = 2
                    Tabled.Text = VB6.Format(PD.Velocitydata(I), "0.00")
                    Tabled.Col = 3
                    Tabled.Text = VB6.Format(PD.Timedata(I) - Time, "0.0#")
                    Tabled.Col = 4
                    Tabled.Text = VB6.Format(0.5 * (PD.Timedata(I) - Time) * (LastVel + PD.Velocitydata(I)), "0.0#")
                    Tabled.Col = 5
                    ' AbsDis always accumulates the unconverted inch-based distance; the metric
                    ' branch converts only the displayed value, so the running sum never mixes
                    ' units.
                    AbsDis = AbsDis + 0.5 * (PD.Timedata(I) - Time) * (LastVel + PD.Velocitydata(I))
                    Tabled.Text = VB6.Format(AbsDis, "0.00")
                    Tabled.Col = 6
                    Tabled.Text = VB6.Format(PD.Timedata(I), "0.00")
                Else
                    Tabled.Rows = I + 1
                    Tabled.Row = I
                    Tabled.Col = 0
                    Tabled.Text = VB6.Format(I, "0")
                    Tabled.Col = 1
                    ' Time values in columns 3 and 6 are never converted; only the length-based
                    ' quantities pass through InchtoMM.
                    Tabled.Text = VB6.Format(InchtoMM((PD.Velocitydata(I) - LastVel) / (PD.Timedata(I) - Time)), "0.00")
                    Tabled.Col = 2
                    Tabled.Text = VB6.Format(InchtoMM((PD.Velocitydata(I))), "0.00")
                    Tabled.Col = 3
                    Tabled.Text = VB6.Format(PD.Timedata(I) - Time, "0.0#")
                    Tabled.Col = 4
                    Tabled.Text = VB6.Format(InchtoMM(0.5 * (PD.Timedata(I) - Time) * (LastVel + PD.Velocitydata(I))), "0.0#")
                    Tabled.Col = 5
                    AbsDis = AbsDis + 0.5 * (PD.Timedata(I) - Time) * (LastVel + PD.Velocitydata(I))
                    Tabled.Text = VB6.Format(InchtoMM(AbsDis), "0.00")
                    Tabled.Col = 6
                    Tabled.Text = VB6.Format(PD.Timedata(I), "0.00")
                End If
                ' Carries this point forward as the start of the next segment; without this step
                ' every row would be measured from time 0.
                LastVel = PD.Velocitydata(I)
                Time = PD.Timedata(I)
            Next I
            ' The grid has Numpoints+1 rows, so this leaves only the last row non-fixed.
            Tabled.FixedRows = PD.Numpoints
        Catch ex As Exception
            report_error("PrintMotion.FillTableMotion", "Exception", "Exception: " & ex.ToString())
        End Try
    End Sub
    ''' <summary>
    ''' Moves forward in the report sequence by closing this page and opening PrintLoads.
    ''' </summary>
    Sub btnNext_Click()
        Try
            Me.Close()
            PrintLoads.Show()
        Catch ex As Exception
            report_error("PrintMotion.btnNext_Click", "Exception", "Exception: " & ex.ToString())
        End Try
    End Sub
    ''' <summary>
    ''' Moves back in the report sequence by closing this page and opening AllData.
    ''' </summary>
    Sub btnPrevious_Click()
        Try
            Me.Close()
            AllData.Show()
        Catch ex As Exception
            report_error("PrintMotion.btnPrevious_Click", "Exception", "Exception: " & ex.ToString())
        End Try
    End Sub
    Sub RemoteUnload()
        Try
            Me.Close()
        Catch ex As Exception
            report_error("PrintMotion.RemoteUnload", "Exception", "Exception: " & ex.ToString())
        End Try
    End Sub
    ''' <summary>
    ''' Opens the print options and then shows this form again so that the report page stays
    ''' visible.
    ''' </summary>
    Sub btnPrint_Click()
        Try
            ElPrintOptions.Show()
            Me.Show()
        Catch ex As Exception
            report_error("PrintMotion.btnPrint_Click", "Exception", "Exception: " & ex.ToString())
        End Try
    End Sub

    ''' <summary>
    ''' Opens the compiled help file from AppPath at the "Report Pages" keyword and marks the event
    ''' handled so that default help is suppressed. A new HelpProvider is created on each request.
    ''' </summary>
    Private Sub PrintMotion_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        Try
            HelpProviderFenlenex = New System.Windows.Forms.HelpProvider
            HelpProviderFenlenex.HelpNamespace = AppPath & "\ElectricHelp.chm"
            Help.ShowHelp(Me, HelpProviderFenlenex.HelpNamespace, Windows.Forms.HelpNavigator.KeywordIndex, "Report Pages")
            hlpevent.Handled = True
        Catch ex As Exception
            report_error("PrintMotion.PrintMotion_HelpRequested", "Exception", "Exception: " & ex.ToString())
        End Try
    End Sub
End Class
