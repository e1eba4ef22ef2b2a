' Shows a thrust-versus-velocity chart for the actuator picked earlier, and fills the
' applied-thrust and maximum-thrust boxes that go with it. Shared globals drive everything:
' FromWhat chooses between the SelectedEl path (0) and the SelectedRod path (otherwise), PD
' supplies the motion profile, and GD supplies the curve limits. Load must call GraphIt before it
' builds the belt bar chart, because GraphIt is what writes AppThrust and MaxThrust. The
' navigation buttons set boolNextScreen so the next form knows how it was reached, then close this
' form and open another.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
Friend Class ThrustSpecs
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Appends the current MaxThrust value to a text file under the user's application-data folder.
    ''' Val turns text that is not numeric into 0. Any failure, such as a missing folder, goes to
    ''' report_error.
    ''' </summary>
    Private Sub Collectit_Click()
        Dim fnum As Short
        Try
            fnum = FreeFile()
            FileOpen(fnum, System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Fenlenex\dataC.Txt", OpenMode.Append)
            WriteLine(fnum, Val(MaxThrust.Text))
            FileClose(fnum)
        Catch ex As Exception
            Call report_error("ThrustSpecs.Collectit_Click", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    Public Sub ThrustSpecs_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Try
            Me.BringToFront()
            Call CenterForm(Me)

            ' Wizard mode means screen 110 with the Done button hidden. In that mode the form is
            ' resized and moved to fit beside the MDI menus, which then show the close and next
            ' buttons.
            If boolNextScreen Then
                ER.CurrentScreen = 110
                Done.Visible = False
                'make the form smaller
                Me.Size = New System.Drawing.Point(713, 642)
                Me.Location = New System.Drawing.Point(162, 0)
                'show the close and next buttons
                ElMDIForm.UpdateMenus()
            End If

            ' Both unit captions and the axis titles use the user's chosen units, so they match
            ' what GraphIt shows after any metric conversion.
            ForceUnit(0).Text = User.Force
            ForceUnit(1).Text = User.Force
            Thrust.Plot.Axis(MSChart20Lib.VtChAxisId.VtChAxisIdX).AxisTitle.Text = "Velocity (" & User.Velocity & ")"
            Thrust.Plot.Axis(MSChart20Lib.VtChAxisId.VtChAxisIdY).AxisTitle.Text = "Thrust (" & User.Force & ")"
            'initialize graph
            GraphIt()

            'hide/show the belt/ball screw graph
            If SelectedEl.Movement = "Belt" And FromWhat = 0 Then
                'namely belt typed
                If ER.Incline > 45 Then
                    ' For belt actuators in an electric selection, the line chart is swapped for a
                    ' two-bar chart. A note is also shown when the incline is above 45.
                    lblVerticalBelt.Visible = True
                End If
                Thrust.Visible = False

                BeltThrust.Visible = True
                'show the point of load
                BeltThrust.Plot.SeriesCollection(1).DataPoints(-1).DataPointLabel.LocationType = MSChart20Lib.VtChLabelLocationType.VtChLabelLocationTypeAbovePoint
                BeltThrust.Plot.SeriesCollection(2).DataPoints(-1).DataPointLabel.LocationType = MSChart20Lib.VtChLabelLocationType.VtChLabelLocationTypeAbovePoint
                BeltThrust.RowCount = 1
                BeltThrust.Row = 1
                BeltThrust.RowLabel = User.Force
                ' Column 1 is the applied thrust and column 2 the maximum thrust. Both are read
                ' back from the text boxes GraphIt filled, so they are already in the user's
                ' units, and they are rounded to whole numbers.
                With BeltThrust
                    .Column = 1
                    .Data = System.Math.Round(Val(AppThrust.Text), 0)
                    .Column = 2
                    .Row = 1
                    .Data = System.Math.Round(Val(MaxThrust.Text), 0)
                End With
            Else
                frmLegend.Visible = False
                BeltThrust.Visible = False
                Thrust.Visible = True
            End If

            ' When printing, Done is hidden and the header shows the page number and the current
            ' date and time.
            If PrintingIt Then
                Done.Visible = False
            End If
            If PrintingIt Then
                Header.Text = "p. " & CStr(HowManyPages) & "  " & VB6.Format(Now, "General Date")
            End If

            Me.BringToFront()
        Catch ex As Exception

            Call report_error("ThrustSpecs.ThrustSpecs_Load", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    Private Sub GraphIt()
        ' Row 0 holds the operating point, with velocity in column 4 and thrust in column 5. Each
        ' later row holds one speed, with the label in column 1, the speed in column 2 and the
        ' thrust limit at that speed in column 3.
        Dim graphData(,) As Object

        Dim speed As Short
        Dim k As Short
        Dim slope As Single
        Dim thr As Single
        Dim corrthr As Single
        Dim sp As Single

        Try
            ED = New ElectricData
            'Get the coords
            If FromWhat = 0 Then
                'from the electric
                'if the velocity at the point of maximum thrust is zero, use the previous point
                If (Math.Abs(PD.Velocitydata(SelectedEl.MaxThrust(1))) = 0) And Not (SelectedEl.MaxThrust(1) = 0) Then
                    corrthr = Math.Abs(PD.Velocitydata(SelectedEl.MaxThrust(1) - 1))
                Else
                    corrthr = Math.Abs(PD.Velocitydata(SelectedEl.MaxThrust(1)))
                End If

                If SelectedEl.MaxThrust(1) <> 0 Then
                    ' This is the velocity change over the time change between the two samples. At
                    ' index 0 it is the velocity divided by the time from the origin.
                    slope = (PD.Velocitydata(SelectedEl.MaxThrust(1)) - PD.Velocitydata(SelectedEl.MaxThrust(1) - 1)) / (PD.Timedata(SelectedEl.MaxThrust(1)) - PD.Timedata(SelectedEl.MaxThrust(1) - 1))
                Else
                    slope = PD.Velocitydata(SelectedEl.MaxThrust(1)) / PD.Timedata(SelectedEl.MaxThrust(1))
                End If
                ' The GD values read below, namely MaxSpeed, MaxThrust and BeltEquation, must
                ' match this actuator and screw or nut, so this call comes before the array is
                ' sized.
                ED.GetGraphData(SelectedEl.Actuator, SelectedEl.ScrewNut)
                'size the array
                ReDim graphData(System.Math.Round(GD.MaxSpeed, 0) + 1, 7)
                Configer.Text = SelectedEl.ConfigString
                ' InStr returns a position, and a nonzero Or result counts as True, so this
                ' matches either word anywhere in the type. For these types the limit is the flat
                ' GD.MaxThrust.
                If InStr(SelectedEl.ScrewBeltType, "Ball") Or InStr(SelectedEl.ScrewBeltType, "Roller") Then
                    AppThrust.Text = VB6.Format(SelectedEl.MaxThrust(0), "0.0")
                    MaxThrust.Text = VB6.Format(GD.MaxThrust, "0.0")
                    graphData(0, 4) = System.Math.Round(System.Math.Abs(PD.Velocitydata(SelectedEl.MaxThrust(1))), 2)
                    graphData(0, 5) = System.Math.Round(SelectedEl.MaxThrust(0), 2)
                ElseIf InStr(SelectedEl.ScrewBeltType, "Acme") Then
                    ' For Acme the limit falls inversely with speed: limit(v) = 0.1 × MaxSpeed / v
                    ' × MaxThrust. With MaxSpeed 20, MaxThrust 500 and sp 4, the limit is 250. A
                    ' zero profile velocity is replaced by 0.1 so the division is defined.
                    If PD.Velocitydata(SelectedEl.PV_Renamed(1)) = 0 Then
                        sp = 0.1
                        thr = SelectedEl.PV_Renamed(0) * GD.MaxThrust / 0.1
                    Else
                        sp = PD.Velocitydata(SelectedEl.PV_Renamed(1))
                        thr = SelectedEl.PV_Renamed(0) * (GD.MaxSpeed / System.Math.Abs(sp)) * GD.MaxThrust
                    End If
                    AppThrust.Text = VB6.Format(thr, "0.0")
                    MaxThrust.Text = VB6.Format(0.1 * (GD.MaxSpeed / System.Math.Abs(sp)) * GD.MaxThrust, "0.0")
                    ' The shown maximum never exceeds GD.MaxThrust. With sp 1 the formula gives
                    ' 1000, so 500 is shown instead.
                    If GD.MaxThrust < System.Math.Abs(0.1 * (GD.MaxSpeed / System.Math.Abs(sp)) * GD.MaxThrust) Then
                        MaxThrust.Text = VB6.Format(GD.MaxThrust, "0.0")
                    End If
                    graphData(0, 4) = System.Math.Round(System.Math.Abs(corrthr), 2)
                    graphData(0, 5) = System.Math.Round(thr, 2)

                Else
                    ' For 3W actuators, the cubic belt equation is evaluated at the slope instead
                    ' of at the velocity.
                    If InStr(SelectedEl.Actuator, "3W") Then
                        corrthr = slope
                    End If


                    AppThrust.Text = VB6.Format(SelectedEl.MaxThrust(0), "0")

                    ' The belt limit is a cubic in speed using coefficients BeltEquation(0) to
                    ' BeltEquation(3), capped at GD.MaxThrust. When it is not capped, it is
                    ' formatted to whole units.
                    If GD.MaxThrust < System.Math.Abs(GD.BeltEquation(0) * (corrthr ^ 3) + GD.BeltEquation(1) * (corrthr ^ 2) + GD.BeltEquation(2) * corrthr + GD.BeltEquation(3)) Then
                        MaxThrust.Text = VB6.Format(GD.MaxThrust, "0.00")
                    Else
                        MaxThrust.Text = VB6.Format(System.Math.Abs(GD.BeltEquation(0) * (corrthr ^ 3) + GD.BeltEquation(1) * (corrthr ^ 2) + GD.BeltEquation(2) * corrthr + GD.BeltEquation(3)), "0")
                    End If
                    graphData(0, 4) = System.Math.Round(System.Math.Abs(corrthr), 2)
                    graphData(0, 5) = System.Math.Round(SelectedEl.MaxThrust(0), 2)
                End If
            Else
                ' The rod path uses the same zero-velocity fallback as the electric path, but it
                ' has no slope case.
                If System.Math.Abs(PD.Velocitydata(SelectedRod.MaxThrust(1))) = 0 And Not (SelectedRod.MaxThrust(1) = 0) Then
                    corrthr = System.Math.Abs(PD.Velocitydata(SelectedRod.MaxThrust(1) - 1))
                Else
                    corrthr = System.Math.Abs(PD.Velocitydata(SelectedRod.MaxThrust(1)))
                End If

                ED.GetGraphData(SelectedRod.Actuator, SelectedRod.ScrewNut)
                'size the array
                ReDim graphData(System.Math.Round(GD.MaxSpeed, 0) + 1, 7)
                Configer.Text = SelectedRod.ConfigString
                'from the rodstyles
                If InStr(SelectedRod.ScrewType, "Ball") Or InStr(SelectedRod.ScrewType, "Roller") Then
                    AppThrust.Text = VB6.Format(SelectedRod.MaxThrust(0), "0.0")
                    MaxThrust.Text = VB6.Format(GD.MaxThrust, "0.0")
                    graphData(0, 4) = System.Math.Round(System.Math.Abs(PD.Velocitydata(SelectedRod.MaxThrust(1))), 2)
                    graphData(0, 5) = System.Math.Round(SelectedRod.MaxThrust(0), 2)
                Else
                    If PD.Velocitydata(SelectedRod.PV_Renamed(1)) = 0 Then
                        sp = 0.1
                        thr = SelectedRod.PV_Renamed(0) * GD.MaxThrust / 0.1
                    Else
                        sp = PD.Velocitydata(SelectedRod.PV_Renamed(1))
                        thr = SelectedRod.PV_Renamed(0) * (GD.MaxSpeed / System.Math.Abs(sp)) * GD.MaxThrust
                    End If
                    AppThrust.Text = VB6.Format(thr, "0.0")
                    MaxThrust.Text = VB6.Format(System.Math.Abs(0.1 * (GD.MaxSpeed / System.Math.Abs(sp)) * GD.MaxThrust), "0.0")
                    If GD.MaxThrust < System.Math.Abs(0.1 * (GD.MaxSpeed / System.Math.Abs(sp)) * GD.MaxThrust) Then
                        MaxThrust.Text = VB6.Format(GD.MaxThrust, "0.0")
                    End If
                    graphData(0, 4) = System.Math.Round(System.Math.Abs(corrthr), 2)
                    graphData(0, 5) = System.Math.Round(thr, 2)
                End If
            End If

            'need to do speed and thrust, up to limit of rod force
            'Now dummy up the rest
            For speed = 0 To System.Math.Round(GD.MaxSpeed, 0)
                ' Column 2 is the integer speed and column 3 is the thrust limit at that speed.
                ' The Acme formula uses speed + 0.1, so speed 0 does not divide by zero. With
                ' MaxSpeed 20 and MaxThrust 500, speed 2 gives about 476.19, while speed 0 gives
                ' 10000, which is capped below.
                graphData(speed + 1, 1) = "Dummy"
                graphData(speed + 1, 2) = speed
                'just fill out for reference
                If FromWhat = 0 Then
                    If InStr(SelectedEl.ScrewBeltType, "Ball") Or InStr(SelectedEl.ScrewBeltType, "Roller") Then
                        graphData(speed + 1, 3) = System.Math.Round(GD.MaxThrust, 3)
                    ElseIf InStr(SelectedEl.ScrewBeltType, "Acme") Then
                        graphData(speed + 1, 3) = System.Math.Round(0.1 * (GD.MaxSpeed / (speed + 0.1)) * GD.MaxThrust, 3)
                    Else
                        graphData(speed + 1, 3) = System.Math.Round(GD.BeltEquation(0) * (speed ^ 3) + GD.BeltEquation(1) * (speed ^ 2) + GD.BeltEquation(2) * speed + GD.BeltEquation(3), 3)
                        If graphData(speed + 1, 3) > GD.MaxThrust Then
                            graphData(speed + 1, 3) = GD.MaxThrust
                        End If
                    End If
                Else
                    If InStr(SelectedRod.ScrewType, "Ball") Or InStr(SelectedRod.ScrewType, "Roller") Then
                        graphData(speed + 1, 3) = GD.MaxThrust
                    Else
                        graphData(speed + 1, 3) = System.Math.Round(0.1 * (GD.MaxSpeed / (speed + 0.1)) * GD.MaxThrust, 3)
                    End If
                End If
                ' The cap applies to every type, so no point on the limit curve rises above
                ' GD.MaxThrust. graphData holds Objects, so this comparison is late-bound.
                If graphData(speed + 1, 3) > GD.MaxThrust Then
                    graphData(speed + 1, 3) = GD.MaxThrust
                End If
                If speed = 1 Then
                    ' When speed is 1, row 1 already holds the speed-0 limit, and that value is
                    ' copied into row 0 column 3.
                    graphData(0, 3) = graphData(1, 3)
                End If
            Next speed

            ' Get all that and put it on the graph
            Thrust.ColumnCount = 5
            ' Series 3 is drawn as markers only: a black circle marks the operating point from row
            ' 0.
            Thrust.Plot.SeriesCollection(3).ShowLine = False
            Thrust.Plot.SeriesCollection(3).SeriesMarker.Show = True
            Thrust.Plot.SeriesCollection(1).SeriesMarker.Show = False
            With Thrust.Plot.SeriesCollection(3)
                .SeriesMarker.Auto = False
                .DataPoints(-1).Marker.Visible = True
                .DataPoints(-1).Marker.Size = 90
                .DataPoints(-1).Marker.Style = MSChart20Lib.VtMarkerStyle.VtMarkerStyleCircle
                .DataPoints(-1).Marker.Pen.VtColor.Red = 0
                .DataPoints(-1).Marker.Pen.VtColor.Blue = 0
                .DataPoints(-1).Marker.Pen.VtColor.Green = 0
            End With

            Thrust.Plot.Axis(MSChart20Lib.VtChAxisId.VtChAxisIdY).ValueScale.Minimum = 0
            'Convert graph data array for metrics
            If UserSettings.Units <> "English" Then
                ' After the For loop, speed is one past its upper bound. For an upper bound of 40
                ' it is 41, so k runs over every row of the array.
                For k = 0 To speed
                    graphData(k, 2) = InchtoMM(graphData(k, 2))
                    graphData(k, 3) = LbftoNewton(graphData(k, 3))
                Next k
                graphData(0, 4) = System.Math.Round(InchtoMM(graphData(0, 4)), 1)
                graphData(0, 5) = System.Math.Round(LbftoNewton(graphData(0, 5)), 1)
                ' The boxes are converted from their already formatted text. The belt case was
                ' rounded to whole pounds-force before conversion.
                AppThrust.Text = VB6.Format(LbftoNewton(Val(AppThrust.Text)), "0.0")
                MaxThrust.Text = VB6.Format(LbftoNewton(Val(MaxThrust.Text)), "0.00")
            End If
            'make the initial point visible
            graphData(1, 2) = 0
            graphData(1, 6) = 0
            graphData(1, 7) = 0
            Thrust.Plot.UniformAxis = False
            ' The chart receives a copy of the array, so later changes to graphData would not
            ' affect it.
            Thrust.ChartData = VB6.CopyArray(graphData)

            'clean up
            ED = Nothing
        Catch ex As Exception

            Call report_error("ThrustSpecs.GraphIt", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Closes this form and returns to the screw or belt specification screen.
    ''' </summary>
    Private Sub ScrewSpeed_Click()
        Try


            Me.Close()
            ScreworBeltSpecs.Show()
        Catch ex As Exception

            Call report_error("ThrustSpecs.ScrewSpeed_Click", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    Private Sub ThrustSpecs_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        Try

            ' The help file is looked up next to AppPath, and its keyword index is searched using
            ' this form's caption. Handled stops the default help handling.
            HelpProviderFenlenex = New HelpProvider
            HelpProviderFenlenex.HelpNamespace = AppPath & "\ElectricHelp.chm"
            Help.ShowHelp(Me, HelpProviderFenlenex.HelpNamespace, HelpNavigator.KeywordIndex, Me.Text)
            hlpevent.Handled = True
        Catch ex As Exception

            Call report_error("ThrustSpecs.ThrustSpecs_HelpRequested", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    Private Sub Done_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Done.Click
        Try


            Me.Close()
        Catch ex As Exception

            Call report_error("ThrustSpecs.Done_Click", "Exception", "Exception: " & ex.ToString)
        End Try

    End Sub

    Public Sub btnPrevious_Click()
        Try
            'let this screen know that you clicked the previous button to come here
            boolNextScreen = False


            'close this form and unload it and open up the EL Custom form
            If Not ER.IncludeMotor And (ER.NoMotorMount = 1 Or ER.NoMotorMount = 0) Then
                Call Me.Close()
                ElCustom.Show()
            Else
                Call Me.Close()
                PrintLoads.Show()
            End If
        Catch ex As Exception

            Call report_error("ThrustSpecs.btnPrevious_Click", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Lets other forms close this screen through its error-reporting wrapper.
    ''' </summary>
    Public Sub RemoteUnload()
        Try
            Me.Close()
        Catch ex As Exception

            Call report_error("ThrustSpecs.RemoteUnload", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    Public Sub btnPrint_Click()
        Try
            ' Opens the print options and then shows this form again.
            ElPrintOptions.Show()
            Me.Show()
        Catch ex As Exception

            Call report_error("ThrustSpecs.btnPrint_Click", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    Public Sub btnNext_Click()
        Try
            'let the next screen know that it was reached with the next button
            boolNextScreen = True

            'the correct place form belongs in the mdi client
            Dim x As System.Windows.Forms.Form
            Dim z As System.Windows.Forms.Form

            'name the correct place
            z = Me.MdiParent
            'destroy the old form
            Me.Close()

            ' FromWhat 1 leads to the screw or belt specification screen, and any other value
            ' leads to the electric actuator specification screen.
            If FromWhat = 1 Then
                x = New ScreworBeltSpecs
            Else
                x = New ElActuatorSpecs
            End If
            'put it inside the mdi client
            x.MdiParent = z
            x.Show()
            x.BringToFront()
        Catch ex As Exception
            Call report_error("ThrustSpecs.btnNext_Click", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

End Class
