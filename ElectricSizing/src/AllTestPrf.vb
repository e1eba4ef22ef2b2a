' Plays a stored motion profile back in real time as a moving actuator picture on this form. Load
' sizes the bars to the stroke and shows the rod or rodless panel according to FromWhat, and Begin
' starts the matching sim. Each sim walks the points in PD one segment at a time, waiting on the
' wall clock while it integrates velocity into a position for the bars and an elapsed time for
' Label2. Stopit sets the shared holdit flag, which a running sim reads only between segments.
' Done resets the rodless bar and closes the form, and closing stops Timer1.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Friend Class AllTestPrf
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Stop request shared by Stopit_Click and both sims; it is cleared at the start of every run
	''' and read only after the DoEvents call at each segment end.
	''' </summary>
	Private holdit As Boolean
	''' <summary>
	''' Copied from ER.Stroke in Load and used only there to size the bars.
	''' </summary>
	Private Stroke As Single
	
	''' <summary>
	''' Drives the Rodless bar from PD, taking position as the area under a velocity trace that
	''' changes linearly between points, and leaves the bar and Label2 on a profile point when it
	''' ends.
	''' </summary>
	Private Sub RodlessSim()
        Try
            Dim j As Short 'The Pass on the Do Loop
            Dim savevelocity As Single, savedistance As Single, savetime As Single 'past values
            Dim presentvelocity As Single, timediff As Single 'present values
            Dim truevtime As Single
            Dim temptime As Single,  tempdis As Single
            Dim basetime As Single 'min ratio used to convert data
            holdit = False
            RodFrame.Visible = False
            Rodless.Refresh()

            savevelocity = 0
            savedistance = 0
            savetime = 0
            temptime = 0 'time on the plot

            ' Timer gives seconds since midnight; truevtime marks when the current segment began
            ' on that clock.
            truevtime = Microsoft.VisualBasic.Timer
            timediff = 0

            ' Point j closes a segment from savetime to Timedata(j), with velocity going from
            ' savevelocity to Velocitydata(j); the times are cumulative, so the length is their
            ' difference.
            For j = 1 To PD.Numpoints

                basetime = PD.Timedata(j) 'set min ratio to the real time of plot
                presentvelocity = PD.Velocitydata(j)

                ' Busy-waits with no message pumping inside, so Label2.Refresh is what makes the
                ' time visible, and a Stop click is not seen until the segment has run out.
                Do While timediff <= basetime - savetime ' reverse loop if necessary
                    timediff = Microsoft.VisualBasic.Timer - truevtime
                    'code for everything after time 0...
                    If presentvelocity >= 0 And savevelocity >= 0 Then
                        ' Both velocities are non-negative: trapezoid area added. Example:
                        ' savevelocity 0, presentvelocity 4, 0.5 s elapsed gives savedistance +
                        ' 0.5*0.5*4 = savedistance + 1.
                        tempdis = savedistance + 0.5 * timediff * (savevelocity + presentvelocity)
                    ElseIf presentvelocity <= 0 And savevelocity >= 0 Then
                        ' Velocity crosses from positive to negative: half the span between the
                        ' two is subtracted. Example: 2 to -2 over 1 s subtracts 0.5*1*4 = 2.
                        tempdis = savedistance - 0.5 * timediff * Math.Abs(savevelocity - presentvelocity)
                    ElseIf presentvelocity <= 0 And savevelocity <= 0 Then
                        tempdis = savedistance - Math.Abs(0.5 * timediff * (savevelocity + presentvelocity))
                    ElseIf savevelocity < 0 And presentvelocity > 0 Then
                        tempdis = savedistance + 0.5 * timediff * Math.Abs(savevelocity - presentvelocity)
                    End If

                    ' The English scale is tenths of an inch, so 1.25 in becomes 12.5, which CInt
                    ' rounds to even as 12.
                    If UserSettings.Units = "English" Then
                        Rodless.Value = CInt((tempdis * 10))
                    Else
                        Rodless.Value = CInt(tempdis)
                    End If
                    temptime = timediff + savetime
                    Label2.Text = VB6.Format(temptime, "0.00") & " s"
                    Label2.Refresh()
                Loop 'while

                ' The segment end is recomputed from the exact segment length rather than the last
                ' measured timediff, so overshoot in the wait loop does not carry into the next
                ' segment. Example: savetime 1, basetime 1.5, both velocities 4 add 0.5*0.5*8 = 2.
                If presentvelocity >= 0 And savevelocity >= 0 Then
                    tempdis = savedistance + 0.5 * (basetime - savetime) * (savevelocity + presentvelocity)
                ElseIf presentvelocity <= 0 And savevelocity >= 0 Then
                    tempdis = savedistance - 0.5 * (basetime - savetime) * Math.Abs(savevelocity - presentvelocity)
                ElseIf presentvelocity < 0 And savevelocity < 0 Then 'velocity always down
                    tempdis = savedistance - Math.Abs(0.5 * (basetime - savetime) * (savevelocity + presentvelocity))
                ElseIf savevelocity < 0 And presentvelocity > 0 Then
                    tempdis = savedistance + 0.5 * (basetime - savetime) * Math.Abs(savevelocity - presentvelocity)
                End If

                ' The clock restarts per segment, so time spent in DoEvents between segments is
                ' not counted against the next one.
                truevtime = Microsoft.VisualBasic.Timer
                timediff = 0
                savevelocity = presentvelocity
                savedistance = tempdis
                savetime = PD.Timedata(j)
                ' This is the only point in a run where clicks, including Stopit, are processed.
                Application.DoEvents()
                If holdit Then

                    Exit For
                End If
            Next j

            ' After a full run j is Numpoints + 1, so j - 1 is the last point; after Exit For, j
            ' is still the segment just played, so the bar snaps to the point before it. With
            ' Numpoints zero the loop never runs and index 0 is read.
            If UserSettings.Units = "English" Then
                Rodless.Value = CInt((PD.DistanceData(j - 1) * 10))
            Else
                Rodless.Value = CInt(PD.DistanceData(j - 1))
            End If
            Label2.Text = VB6.Format(PD.Timedata(j - 1), "0.00") & " s"

           
        Catch ex As Exception
            ' Errors are logged under this method's tag and not rethrown, so the run simply stops
            ' where it failed.
            report_error("AllTstPrf.RodlessSim", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Rod twin of RodlessSim: plays PD on the rod picture, moving the Rod bar and RodSlider
    ''' together, with the elapsed time in Label2.
    ''' </summary>
    Private Sub RodSim()
        Try
            Dim j As Short 'The Pass on the Do Loop
            Dim savevelocity As Single, savedistance As Single, savetime As Single 'past values
            Dim presentvelocity As Single, timediff As Single 'present values
            Dim truevtime As Single
            Dim temptime As Single, tempdis As Single
            Dim basetime As Single 'min ratio used to convert data
            ' Cleared here as well as in Begin_Click, so a Stop pressed before the run cannot end
            ' it at once.
            holdit = False
            ' Hides the rodless panel, so only the rod panel shows.
            RodlessFrame.Visible = False
            RodFrame.Visible = True
            Rod.Refresh()

            savevelocity = 0
            savedistance = 0
            savetime = 0
            temptime = 0 'time on the plot

            truevtime = Microsoft.VisualBasic.Timer
            timediff = 0

            For j = 1 To PD.Numpoints

                basetime = PD.Timedata(j) 'set min ratio to the real time of plot
                presentvelocity = PD.Velocitydata(j)

                ' Busy-waits on the wall clock until this segment's duration has passed, as
                ' RodlessSim does.
                Do While timediff <= basetime - savetime
                    timediff = Microsoft.VisualBasic.Timer - truevtime
                    If presentvelocity >= 0 And savevelocity >= 0 Then
                        tempdis = savedistance + 0.5 * timediff * (savevelocity + presentvelocity)
                    ElseIf presentvelocity <= 0 And savevelocity >= 0 Then
                        tempdis = savedistance - 0.5 * timediff * Math.Abs(savevelocity - presentvelocity)
                    ElseIf presentvelocity <= 0 And savevelocity <= 0 Then
                        tempdis = savedistance - Math.Abs(0.5 * timediff * (savevelocity + presentvelocity))
                    ElseIf savevelocity < 0 And presentvelocity > 0 Then
                        tempdis = savedistance + 0.5 * timediff * Math.Abs(savevelocity - presentvelocity)
                    End If

                    ' Same scale as the rodless slider: tenths of an inch, or whole millimetres.
                    If UserSettings.Units = "English" Then
                        Rod.Value = CInt((tempdis * 10))
                        RodSlider.Value = CInt((tempdis * 10))
                    Else
                        Rod.Value = CInt(tempdis)
                        RodSlider.Value = CInt(tempdis)
                    End If
                    temptime = timediff + savetime
                    Label2.Text = VB6.Format(temptime, "0.00") & " s"
                    Label2.Refresh()
                Loop 'while

                ' Same sign cases and the same exact-length segment end as RodlessSim, including
                ' the zero-velocity case that leaves tempdis unchanged.
                If presentvelocity >= 0 And savevelocity >= 0 Then
                    tempdis = savedistance + 0.5 * (basetime - savetime) * (savevelocity + presentvelocity)
                ElseIf presentvelocity <= 0 And savevelocity >= 0 Then
                    tempdis = savedistance - 0.5 * (basetime - savetime) * Math.Abs(savevelocity - presentvelocity)
                ElseIf presentvelocity < 0 And savevelocity < 0 Then 'velocity always down
                    tempdis = savedistance - Math.Abs(0.5 * (basetime - savetime) * (savevelocity + presentvelocity))
                ElseIf savevelocity < 0 And presentvelocity > 0 Then
                    tempdis = savedistance + 0.5 * (basetime - savetime) * Math.Abs(savevelocity - presentvelocity)
                End If

                truevtime = Microsoft.VisualBasic.Timer
                timediff = 0
                savevelocity = presentvelocity
                savedistance = tempdis
                savetime = PD.Timedata(j)
                Application.DoEvents()
                If holdit Then
                    Exit For
                End If
            Next j

            ' The Rod bar and RodSlider are both moved to the same final point, picked by j - 1 as
            ' in RodlessSim.
            If UserSettings.Units = "English" Then
                Rod.Value = CInt((PD.DistanceData(j - 1) * 10))
                RodSlider.Value = CInt((PD.DistanceData(j - 1) * 10))
            Else
                Rod.Value = CInt(PD.DistanceData(j - 1))
                RodSlider.Value = CInt(PD.DistanceData(j - 1))
            End If
            Label2.Text = VB6.Format(PD.Timedata(j - 1), "0.00") & " s"

        Catch ex As Exception
            report_error("AllTstPrf.RodSim", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Sets the form up for the job: FromWhat 0 (rodless) shows the rodless panel, any other
    ''' value the rod panel. The bar and sliders run from 0 to the stroke on the scale the sims
    ''' use: tenths of an inch for English units, millimetres for Metric.
    ''' </summary>
    Private Sub AllTestPrf_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Try
            Dim StrokeTicks As Integer
            Stroke = ER.Stroke
            If UserSettings.Units = "English" Then
                ' Example: a stroke of 12.5 in gives 125 ticks, and 300 mm gives 300.
                StrokeTicks = CInt(Stroke * 10)
            Else
                StrokeTicks = CInt(Stroke)
            End If

            ' FromWhat is read again in Begin_Click, so the panel shown here and the sim started
            ' there always agree.
            If FromWhat = 0 Then
                RodFrame.Visible = False
                RodlessFrame.Visible = True
                RodDrawing.Visible = False
                Rodless.Min = 0
                Rodless.Max = StrokeTicks
            Else
                RodlessFrame.Visible = False
                RodFrame.Visible = True
                RodDrawing.Visible = True
                Rod.Min = 0
                Rod.Max = StrokeTicks
                Rod.Value = 0
                RodSlider.Min = 0
                RodSlider.Max = StrokeTicks
                RodSlider.Value = 0
            End If
        Catch ex As Exception
            report_error("AllTstPrf.AllTestPrf_Load", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub


    Private Sub Begin_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Begin.Click
        Try
            holdit = False
            ' Focus leaves Begin before the blocking run starts.
            Done.Focus()
            If FromWhat = 0 Then
                RodlessSim()
            Else
                RodSim()
            End If
        Catch ex As Exception
            report_error("AllTstPrf.Begin_Click", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub
    Private Sub Done_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Done.Click
        Try
            ' Only the rodless bar is reset; Rod and RodSlider keep their last values.
            Rodless.Value = 0
            Me.Close()
        Catch ex As Exception
            report_error("AllTstPrf.Done_Click", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub
	
    Private Sub AllTestPrf_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            ' Stops further ticks once the form is gone.
            Timer1.Enabled = False

        Catch ex As Exception
            report_error("AllTstPrf.AllTestPrf_FormClosed", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub
	Private Sub Stopit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Stopit.Click
        Try
            ' A running sim notices this only at its next segment end, after DoEvents.
            holdit = True
        Catch ex As Exception
            report_error("AllTstPrf.Stopit_Click", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub


    Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
        Try
            ' Pumps pending messages on every tick.
            Application.DoEvents()
        Catch ex As Exception
            report_error("AllTstPrf.Timer1_Tick", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub


    Private Sub AllTestPrf_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        Try
            ' A new HelpProvider is built on every request, pointed at ElectricHelp.chm under
            ' AppPath, and opened at its keyword index using the form's caption as the keyword.
            HelpProviderFenlenex = New System.Windows.Forms.HelpProvider
            HelpProviderFenlenex.HelpNamespace = AppPath & "\" & "ElectricHelp.chm"
            Help.ShowHelp(Me, HelpProviderFenlenex.HelpNamespace, Windows.Forms.HelpNavigator.KeywordIndex, Me.Text)
            ' Marks F1 as handled so the default help handling does not also run.
            hlpevent.Handled = True

        Catch ex As Exception
            report_error("AllTstPrf.AllTestPrf_HelpRequested", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

End Class
