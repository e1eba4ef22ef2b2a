' Shows the speed limit of the selected screw, belt or rod actuator against the application's peak
' velocity, both as text and as a critical-speed chart. Load sets up the window for either
' step-by-step or standalone use, labels the chart axes in the user's units and then calls
' GraphIt. GraphIt reads the chosen actuator from the Electric module, fetches its graph data, and
' fills MaxSpeed, AppSpeed and the chart. Shared flags in Common (FromWhat, boolNextScreen,
' PrintingIt and the user's units) decide which branch each method takes. Previous, Next and
' Thrust close this form before opening the neighbouring screen, and Previous and Next pass the
' MDI parent along.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Friend Class ScreworBeltSpecs
	Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Appends the number in the MaxSpeed box to a text file under the user's application-data
    ''' folder, so GraphIt must already have filled the box. Val reads only the leading numeric
    ''' part, so an empty or non-numeric box writes 0.
    ''' </summary>
    Private Sub Collectit_Click()

        'This sub collects all of the data that is to be used elsewhere

        Dim mFF As Short

        Try

            mFF = FreeFile()
            ' Append mode creates the file if it is absent and keeps earlier lines, so each call
            ' adds one more value after the existing ones.
            FileOpen(mFF, Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Fenlenex\dataC.Txt", OpenMode.Append )
            WriteLine(mFF, Val(MaxSpeed.Text))
            FileClose(mFF)

        Catch ex As Exception

            report_error("SBSpecs.Collectit_Click", "Exception", "Exception: " & ex.ToString)

        End Try

    End Sub
	Private Sub ScreworBeltSpecs_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        'This sub handles the loading of the form

        Try

            Me.BringToFront()
            Common.CenterForm(Me)

            ' When the form is reached through the Previous/Next sequence, the Done button gives
            ' way to MDI navigation. The form takes a fixed size and position, the menus are
            ' refreshed, and the Next button appears only when a motor is part of the selection.
            If Common.boolNextScreen = True Then
                ElectricStructures.ER.CurrentScreen = 110
                Done.Visible = False
                Me.Size = New System.Drawing.Point(713, 642)
                Me.Location = New System.Drawing.Point(162, 0)
                ElMDIForm.UpdateMenus()
                If ElectricStructures.ER.IncludeMotor = True Then
                    ElMDIForm.btnNext.Visible = True
                Else
                    ElMDIForm.btnNext.Visible = False
                End If
            End If

            ' A belt actuator hides the screw critical-speed panel. Everything else, including any
            ' rod (FromWhat = 1), hides the belt speed panel, so exactly one of the two stays
            ' visible.
            If Electric.SelectedEl.Movement = "Belt" And Common.FromWhat <> 1 Then
                CriticalScrew.Visible = False
            Else
                SpeedBelt.Visible = False
            End If

            ' Both unit labels show the user's velocity unit because GraphIt writes MaxSpeed and
            ' AppSpeed in those units.
            SpeedUnit(0).Text = Common.User.Velocity
            SpeedUnit(1).Text = Common.User.Velocity

            ' Axis titles follow the user's length and velocity units, matching the converted
            ' values GraphIt loads into the chart right after.
            CritSpeed.Plot.Axis(MSChart20Lib.VtChAxisId.VtChAxisIdX).AxisTitle.Text = "Stroke (" & Common.User.Length & ")"
            CritSpeed.Plot.Axis(MSChart20Lib.VtChAxisId.VtChAxisIdY).AxisTitle.Text = "Velocity (" & Common.User.Velocity & ")"
            GraphIt()

            If Common.PrintingIt = True Then
                Done.Visible = False
            End If

            ' When printing, the header carries the running page count and the current date and
            ' time in general-date format.
            If Common.PrintingIt = True Then
                Header.Text = "p. " & CStr(Common.HowManyPages) & "  " & VB6.Format(Now, "General Date")
            End If

            Me.BringToFront()

        Catch ex As Exception

            report_error("SBSpecs.ScreworBeltSpecs_Load", "Exception", "Exception: " & ex.ToString)

        End Try

    End Sub
	''' <summary>
	''' Builds the speed summary and the chart data in one pass. It finds the peak application speed
	''' from Common.PD and takes the allowed top speed from ScrewCriticalSpeed, capped by
	''' GD.MaxSpeed. It then builds a curve of that limit for every whole inch of stroke. GD values
	''' and DistanceBetween are used in inches while ER.Stroke is in the user's units, which is why
	''' metric strokes pass through MMtoInch before each critical-speed call.
	''' </summary>
	Private Sub GraphIt()

        'This subroutine calculates the values and prepares the data for the critical speed graphs

        Dim a(,) As Object
        Dim ns As Short
        Dim I, j As Short
        Dim CritSp, MaxAppSp As Single

        Try

            ' A fresh ElectricData object serves only the GetGraphData calls below and is released
            ' near the end of the method.
            Electric.ED = New ElectricData

            'If additional are being used and actuator is not Rodded then show the remind user
            If Electric.SelectedEl.DistanceBetween > 0 And Common.FromWhat = 0 Then
                AuxCarrierExcuse.Visible = True
            End If

            'If bellows is selected then remind user
            If (InStr(Electric.SelectedEl.Family, "TK") > 0) And ElectricStructures.ER.Bellows And (Common.FromWhat = 0) Then
                BellowsExcuse.Visible = True
            End If

            'Get the max application velocity
            For I = 0 To Common.PD.Numpoints
                ' Absolute values are compared so travel in either direction counts. The loop runs
                ' through Numpoints inclusive, and MaxAppSp starts at 0, so all-zero velocity data
                ' yields 0.
                If Math.Abs(Common.PD.Velocitydata(I)) > MaxAppSp Then MaxAppSp = Math.Abs(Common.PD.Velocitydata(I))
            Next I

            'Display the max application velocity
            If Common.UserSettings.Units = "English" Then
                ' MaxAppSp stays in inch-based units; only the metric display converts it to
                ' millimetres.
                AppSpeed.Text = VB6.Format(MaxAppSp, "0.00")
            Else
                AppSpeed.Text = VB6.Format(Common.InchtoMM(MaxAppSp), "0.00")
            End If


            ' FromWhat 0 takes the actuator from SelectedEl. Any other value takes it from
            ' SelectedRod, which always uses the screw critical-speed path with a carrier spacing
            ' of 0.
            If Common.FromWhat = 0 Then 'ELECTRIC

                'Display the nearest configuration string
                Configer.Text = Electric.SelectedEl.ConfigString

                'Obtain the " Data For This Graph " from the Electric Database and put it in ElectricStructures.GD (GraphData)
                Electric.ED.GetGraphData(Electric.SelectedEl.Actuator, Electric.SelectedEl.ScrewNut)

                'Get the Max Speed for the Belt
                If Electric.SelectedEl.Movement = "Belt" Then 'BELT

                    If Common.UserSettings.Units = "English" Then
                        MaxSpeed.Text = VB6.Format(ElectricStructures.GD.MaxSpeed, "0.00")
                    Else
                        MaxSpeed.Text = VB6.Format(Common.InchtoMM(ElectricStructures.GD.MaxSpeed), "0.00")
                    End If

                Else 'SCREW

                    If Common.UserSettings.Units = "English" Then

                        ' For a TK family with bellows, the stroke passed in is scaled by 1.254
                        ' before the critical speed is computed.
                        If ((InStr(Electric.SelectedEl.Family, "TK") > 0) And ElectricStructures.ER.Bellows) Then
                            CritSp = Electric.ScrewCriticalSpeed(ElectricStructures.GD.Diameter, Electric.SelectedEl.DeadLength, Electric.SelectedEl.Pitch, Electric.SelectedEl.DistanceBetween, ElectricStructures.ER.Stroke * 1.254)
                        Else
                            CritSp = Electric.ScrewCriticalSpeed(ElectricStructures.GD.Diameter, Electric.SelectedEl.DeadLength, Electric.SelectedEl.Pitch, Electric.SelectedEl.DistanceBetween, ElectricStructures.ER.Stroke)
                        End If

                        ' The displayed limit is the smaller of the critical speed and the
                        ' catalogue top speed. For example, a critical speed of 30 against a
                        ' MaxSpeed of 25 shows 25.00, while 18 against 25 shows 18.00.
                        If CritSp > ElectricStructures.GD.MaxSpeed Then
                            MaxSpeed.Text = VB6.Format(ElectricStructures.GD.MaxSpeed, "0.00")
                        Else
                            MaxSpeed.Text = VB6.Format(CritSp, "0.00")
                        End If

                    Else

                        If ((InStr(Electric.SelectedEl.Family, "TK") > 0) And ElectricStructures.ER.Bellows) Then
                            CritSp = Electric.ScrewCriticalSpeed(ElectricStructures.GD.Diameter, Electric.SelectedEl.DeadLength, Electric.SelectedEl.Pitch, Electric.SelectedEl.DistanceBetween, Common.MMtoInch(ElectricStructures.ER.Stroke * 1.254))
                        Else
                            CritSp = Electric.ScrewCriticalSpeed(ElectricStructures.GD.Diameter, Electric.SelectedEl.DeadLength, Electric.SelectedEl.Pitch, Electric.SelectedEl.DistanceBetween, Common.MMtoInch(ElectricStructures.ER.Stroke))
                        End If

                        If CritSp > ElectricStructures.GD.MaxSpeed Then
                            ' Metric values are rounded to one decimal before formatting, so the
                            ' second decimal is always zero. For example, 635.04 becomes 635.0 and
                            ' shows as 635.00.
                            MaxSpeed.Text = VB6.Format(System.Math.Round(Common.InchtoMM(ElectricStructures.GD.MaxSpeed), 1), "0.00")
                        Else
                            MaxSpeed.Text = VB6.Format(System.Math.Round(Common.InchtoMM(CritSp), 1), "0.00")
                        End If

                    End If

                End If

            Else

                'ROD
                'Display the nearest configuration string
                Configer.Text = Electric.SelectedRod.ConfigString
                'Obtain the " Data For This Graph " from the Electric Database and put it in ElectricStructures.GD (GraphData)
                Electric.ED.GetGraphData(Electric.SelectedRod.Actuator, Electric.SelectedRod.ScrewNut)

                If Common.UserSettings.Units = "English" Then

                    ' Rods are computed with a carrier spacing of 0 and without the bellows
                    ' scaling applied to SelectedEl.
                    CritSp = Electric.ScrewCriticalSpeed(ElectricStructures.GD.Diameter, Electric.SelectedRod.DeadLength, Electric.SelectedRod.Pitch, 0, ElectricStructures.ER.Stroke)

                    If CritSp > ElectricStructures.GD.MaxSpeed Then
                        MaxSpeed.Text = VB6.Format(ElectricStructures.GD.MaxSpeed, "0.00")
                    Else
                        MaxSpeed.Text = VB6.Format(CritSp, "0.00")
                    End If

                Else

                    CritSp = Electric.ScrewCriticalSpeed(ElectricStructures.GD.Diameter, Electric.SelectedRod.DeadLength, Electric.SelectedRod.Pitch, 0, Common.MMtoInch(ElectricStructures.ER.Stroke))

                    If CritSp > ElectricStructures.GD.MaxSpeed Then
                        MaxSpeed.Text = VB6.Format(System.Math.Round(Common.InchtoMM(ElectricStructures.GD.MaxSpeed), 1), "0.00")
                    Else
                        MaxSpeed.Text = VB6.Format(System.Math.Round(Common.InchtoMM(CritSp), 1), "0.00")
                    End If


                End If

            End If

            'Set number of series to zero
            ns = 0

            'Set the data array dimension to the nearest whole inch of the stroke
            ReDim a(ElectricStructures.GD.MaxStroke, 7)

            'Populate Critical Speed Data for dummy line
            For I = 0 To ElectricStructures.GD.MaxStroke
                ' Each row is one whole inch of stroke from 0 to GD.MaxStroke. Column 1 is the
                ' series label, column 2 the stroke and column 3 the speed limit at that stroke. A
                ' belt gets a flat line at MaxSpeed, while a screw curve comes from
                ' ScrewCriticalSpeed with spacing 0 and no bellows scaling.
                a(I, 1) = "Dummy"
                a(I, 2) = I
                If Common.FromWhat = 0 Then 'ELECTRIC
                    If Electric.SelectedEl.Movement = "Belt" Then 'BELT
                        a(I, 3) = ElectricStructures.GD.MaxSpeed
                    Else
                        If I = 0 Then
                            ' Row 0 is evaluated at a stroke of 0.001 rather than zero.
                            a(I, 3) = Electric.ScrewCriticalSpeed(ElectricStructures.GD.Diameter, Electric.SelectedEl.DeadLength, Electric.SelectedEl.Pitch, 0, 0.001)
                        Else
                            a(I, 3) = Electric.ScrewCriticalSpeed(ElectricStructures.GD.Diameter, Electric.SelectedEl.DeadLength, Electric.SelectedEl.Pitch, 0, I)
                        End If
                    End If
                Else 'ROD
                    If I = 0 Then
                        a(I, 3) = Electric.ScrewCriticalSpeed(ElectricStructures.GD.Diameter, Electric.SelectedRod.DeadLength, Electric.SelectedRod.Pitch, 0, 0.001)
                    Else
                        a(I, 3) = Electric.ScrewCriticalSpeed(ElectricStructures.GD.Diameter, Electric.SelectedRod.DeadLength, Electric.SelectedRod.Pitch, 0, I)
                    End If
                End If

                'If computed CS > Max Speed, then CS = Max Speed
                If a(I, 3) > ElectricStructures.GD.MaxSpeed Then
                    ' Clamping keeps the curve at or below the catalogue top speed, the same cap
                    ' used when the MaxSpeed box was filled above.
                    a(I, 3) = ElectricStructures.GD.MaxSpeed
                End If

            Next I

            'Store actual stroke and application speed
            If Common.FromWhat = 0 Then 'ELECTRIC
                If Common.UserSettings.Units = "English" Then
                    If (InStr(Electric.SelectedEl.Family, "TK") > 0) And ElectricStructures.ER.Bellows Then
                        ' Only row 0 of columns 4 and 5 is filled, giving a single point for the
                        ' actual stroke and peak application speed. The TK-with-bellows case adds
                        ' the carrier spacing to the scaled stroke.
                        a(0, 4) = System.Math.Round(ElectricStructures.ER.Stroke * 1.254 + Electric.SelectedEl.DistanceBetween, 1)
                    Else
                        a(0, 4) = System.Math.Round(ElectricStructures.ER.Stroke, 1)
                    End If

                    a(0, 5) = System.Math.Round(MaxAppSp, 2)
                Else
                    If (InStr(Electric.SelectedEl.Family, "TK") > 0) And ElectricStructures.ER.Bellows Then
                        ' ER.Stroke is already in millimetres here, so only DistanceBetween, held
                        ' in inches, is converted before being added.
                        a(0, 4) = System.Math.Round(ElectricStructures.ER.Stroke * 1.254 + Common.InchtoMM(Electric.SelectedEl.DistanceBetween), 0)
                    Else
                        a(0, 4) = System.Math.Round(ElectricStructures.ER.Stroke, 0)
                    End If

                    a(0, 5) = System.Math.Round(Common.InchtoMM(MaxAppSp), 1)
                End If
            Else
                If Common.UserSettings.Units = "English" Then
                    a(0, 4) = System.Math.Round(ElectricStructures.ER.Stroke, 1)
                    a(0, 5) = System.Math.Round(MaxAppSp, 2)
                Else
                    a(0, 4) = System.Math.Round(ElectricStructures.ER.Stroke, 0)
                    a(0, 5) = System.Math.Round(Common.InchtoMM(MaxAppSp), 1)
                End If
            End If

            'Set column count to 5
            CritSpeed.ColumnCount = 5

            'Actual Stroke
            CritSpeed.Plot.SeriesCollection(3).ShowLine = False
            ' Series 3 is drawn as markers with no line, so the actual stroke point appears as a
            ' lone dot over the limit curve.
            CritSpeed.Plot.SeriesCollection(3).SeriesMarker.Show = True

            'Max Velocity
            CritSpeed.Plot.SeriesCollection(1).SeriesMarker.Show = False

            ' DataPoints(-1) applies the settings to every point of the series, giving black
            ' circles of size 90.
            With CritSpeed.Plot.SeriesCollection(3)
                .SeriesMarker.Auto = False
                .DataPoints(-1).Marker.Visible = True
                .DataPoints(-1).Marker.Size = 90
                .DataPoints(-1).Marker.Style = MSChart20Lib.VtMarkerStyle.VtMarkerStyleCircle
                .DataPoints(-1).Marker.Pen.VtColor.Red = 0
                .DataPoints(-1).Marker.Pen.VtColor.Blue = 0
                .DataPoints(-1).Marker.Pen.VtColor.Green = 0
            End With

            'Convert Back To English
            If Common.UserSettings.Units <> "English" Then
                For j = 0 To I - 1
                    'convert Lengths
                    a(j, 2) = System.Math.Round(Common.InchtoMM(CSng(a(j, 2))), 1)
                    'convert Vels
                    a(j, 3) = System.Math.Round(Common.InchtoMM(CSng(a(j, 3))), 1)
                Next
            End If

            'Load the Dummy Line into the Graph First
            'Load Zeros Sloppy Method
            a(1, 6) = 0
            ' Columns 6 and 7 get a value only in row 1, which needs GD.MaxStroke of at least 1.
            ' Otherwise the index error is caught and reported and the chart is not loaded.
            a(1, 7) = 0
            CritSpeed.Plot.UniformAxis = False
            ' The chart is loaded only after every conversion, so the curve and the marker point
            ' share the same units.
            CritSpeed.ChartData = VB6.CopyArray(a)

            Electric.ED = Nothing

        Catch ex As Exception

            report_error("SBSpecs.GraphIt", "Exception", "Exception: " & ex.ToString)

        End Try

    End Sub
	''' <summary>
	''' Closes this screen and shows the ThrustSpecs default instance, without setting an MDI parent
	''' or the boolNextScreen flag.
	''' </summary>
	Private Sub Thrust_Click()

        Try

            Me.Close()
            ThrustSpecs.Show()

        Catch ex As Exception

            report_error("SBSpecs.Thrust_Click", "Exception", "Exception: " & ex.ToString)

        End Try

    End Sub
	Private Sub ScreworBeltSpecs_HelpRequested(ByVal sender As System.Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested

        ' Show contents of Help file
        Try

            ' A new HelpProvider is created on every request. The help file opens at its keyword
            ' index with the form's caption as the keyword, and marking the event handled stops
            ' the default help behaviour.
            HelpProviderFenlenex = New System.Windows.Forms.HelpProvider
            HelpProviderFenlenex.HelpNamespace = AppPath & "\ElectricHelp.chm"
            Help.ShowHelp(Me, HelpProviderFenlenex.HelpNamespace, System.Windows.Forms.HelpNavigator.KeywordIndex, Me.Text)
            hlpevent.Handled = True

        Catch ex As Exception

            report_error("SBSpecs.ScreworBeltSpecs_HelpRequested", "Exception", "Exception: " & ex.ToString)

        End Try

    End Sub
	Private Sub Done_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Done.Click

        Try

            Me.Close()

        Catch ex As Exception

            report_error("SBSpecs.Done_Click", "Exception", "Exception: " & ex.ToString)

        End Try

    End Sub
	''' <summary>
	''' Goes back one step. It sets the shared boolNextScreen flag that Load checks, closes this
	''' form, and opens ThrustSpecs when FromWhat is 1 or ElActuatorSpecs otherwise, under the same
	''' MDI parent.
	''' </summary>
	Public Sub btnPrevious_Click()

        Dim nf As System.Windows.Forms.Form
        Dim TheMDIForm As System.Windows.Forms.Form

        Try

            'Set nextscreen flag
            boolNextScreen = True

            'Set flag
            TheMDIForm = Me.MdiParent
            ' The parent is captured before Close so the new screen can be attached to the same
            ' MDI window.
            Me.Close()

            If FromWhat = 1 Then
                nf = New ThrustSpecs
            Else
                nf = New ElActuatorSpecs
            End If

            nf.MdiParent = TheMDIForm
            nf.Show()
            nf.BringToFront()


        Catch ex As Exception

            report_error("SBSpecs.btnPrevious_Click", "Exception", "Exception: " & ex.ToString)

        End Try

    End Sub
	''' <summary>
	''' Public entry point for closing this screen from outside the form.
	''' </summary>
	Public Sub RemoteUnload()

        Try

            Me.Close()

        Catch ex As Exception

            report_error("SBSpecs.RemoteUnload", "Exception", "Exception: " & ex.ToString)

        End Try

    End Sub
	Public Sub btnPrint_Click()

        Try

            ElPrintOptions.Show()

            ' Me.Show keeps this screen visible after the print options form opens.
            Me.Show()

        Catch ex As Exception

            report_error("SBSpecs.btnPrint_Click", "Exception", "Exception: " & ex.ToString)

        End Try

    End Sub
	''' <summary>
	''' Moves forward to MotorGraph in the same MDI parent, setting boolNextScreen and capturing the
	''' parent before Close in the same order as btnPrevious_Click.
	''' </summary>
	Public Sub btnNext_Click()

        Dim nf As System.Windows.Forms.Form
        Dim TheMDIForm As System.Windows.Forms.Form

        Try

            'Set nextscreen flag
            boolNextScreen = True

            'Set flag
            TheMDIForm = Me.MdiParent
            Me.Close()

            nf = New MotorGraph

            nf.MdiParent = TheMDIForm
            nf.Show()
            nf.BringToFront()

        Catch ex As Exception

            report_error("SBSpecs.btnNext_Click", "Exception", "Exception: " & ex.ToString)

        End Try

    End Sub
End Class
