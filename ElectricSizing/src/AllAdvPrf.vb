' Builds and edits a sequence of motions (profile moves, single segments and dwells) and shows it
' both as a list of points and as a chart of velocity against time. The add, edit, insert, delete,
' break-apart, copy and paste actions change the shared MD array and NumberMotions, then call
' LoadProfile. LoadProfile rebuilds PD, the list rows, the chart series, ER.StrokeUsed and the two
' error flags. Selection lives in each motion's SelSegs flag, and list clicks, chart clicks and
' RefreshLines keep that flag, the list rows and the line colours in step. btnNext moves on only
' when LoadProfile raised no flag and the stroke used leaves the required margin.
Option Strict Off
Option Explicit On

Imports System.Windows.Forms
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Friend Class AllAdvPrf
	Inherits System.Windows.Forms.Form
	'This will set the visibilty of the velocity profile generator
	'form proceedures

    Private isloading As Boolean
    ''' <summary>
    ''' Set by LoadProfile when a running position, rounded to three places, falls below zero or
    ''' goes past ER.Stroke. While it or SpFlaggingError is True, btnNext shows a message and stays
    ''' on this form.
    ''' </summary>
    Private FlaggingError As Boolean
    ''' <summary>
    ''' Set by LoadProfile when two consecutive PD points have velocities of opposite sign. It
    ''' blocks btnNext the same way FlaggingError does.
    ''' </summary>
    Private SpFlaggingError As Boolean
    ''' <summary>
    ''' Tells PrData_Click to keep the ChosenItem already set by Profile_SeriesSelected instead of
    ''' taking the list's first selected row.
    ''' </summary>
    Private FromGraph As Boolean
    ''' <summary>
    ''' List row whose text, a PD point number, PrData_Click reads with Val to find the point and so
    ''' the motion it belongs to.
    ''' </summary>
    Private ChosenItem As System.Windows.Forms.ListViewItem
    ''' <summary>
    ''' Set once a row or chart line has been chosen. It is cleared on leaving the list, on a chart
    ''' mouse-up and at the end of most edit actions.
    ''' </summary>
    Private GotOne As Boolean
    ''' <summary>
    ''' True once a copy or cut captured at least one selected motion. btnPasteSegs does nothing
    ''' while it is False, so pasting before any copy has no effect.
    ''' </summary>
    Private CopyData As Boolean
    ''' <summary>
    ''' Snapshot of the whole MD array taken at copy or cut time, with indices as they were then.
    ''' Later edits to MD do not change what gets pasted.
    ''' </summary>
    Private BMD() As MotionData
    ''' <summary>
    ''' One flag per BMD index, marking the motions that were selected when the snapshot was taken.
    ''' Its bounds are the same as BMD's.
    ''' </summary>
    Private SS() As Boolean
    ''' <summary>
    ''' Highest index of BMD and SS, which is NumberMotions at the moment of the copy or cut.
    ''' </summary>
    Private BS As Short
    ''' <summary>
    ''' True after btnCutSegs and False after btnCopySegs, recording which action made the current
    ''' snapshot.
    ''' </summary>
    Private CutMode As Boolean
    ''' <summary>
    ''' Set to 1 by a left and 2 by a right mouse-down on the list, or to 1 by
    ''' Profile_SeriesSelected. PrData_Click acts only when it is 1 and resets it to 0 afterwards.
    ''' </summary>
    Private mouseButtonClicked As Integer
	
	''' <summary>
	''' Closes this form and shows the input form that matches FromWhat. For any other FromWhat
	''' value the form only closes.
	''' </summary>
	Public Sub btnPrevious_Click()
        Try
            Me.Close()
            If FromWhat = TypeOfRecord.RectangularActuator Then
                ElRodless.Show()
            ElseIf FromWhat = TypeOfRecord.RotaryActuator Then
                ElRod.Show()
            End If
        Catch ex As Exception
            report_error("AllAdvPrf.btnPrevious_Click", "Exception", "Exception: " & ex.ToString)
        End Try
	End Sub
	
	
	''' <summary>
	''' Checks the sequence before going on to the options form. There must be at least one motion,
	''' loads on the current segment and no error flags from the last rebuild, and the stroke used
	''' must stay within the stroke less a margin. When only the stroke check fails, the user may
	''' still go on by answering Yes.
	''' </summary>
	Public Sub btnNext_Click()
        Try

            Dim STemp As Single
			Dim Ans As Short

            ' Margin kept between the stroke used and the full stroke: 1 in English units, 25
            ' otherwise. Example in English units: stroke 12 and stroke used 11.5 give 11.5 > 11,
            ' so the Yes/No prompt appears.
            If UserSettings.Units = "English" Then
                STemp = 1
            Else
                STemp = 25
            End If
            ' NumberMotions is the highest MD index, so -1 means no motion has been entered yet.
            If NumberMotions < 0 Then
                Ans = MsgBox(FailedMessages(37))
                Exit Sub
            End If
            'first load up the average speed factor for the actuator, once there is a motion
            ER.AverageSpeedFactor = AvgSpeedFactor()
            ' A negative load count on the WhichSegment motion stops the move with message 62.
            If MD(WhichSegment).NumberLoads < 0 Then
                MsgBox(FailedMessages(62))
                Exit Sub
            ElseIf FlaggingError Or SpFlaggingError Then
                Ans = MsgBox(FailedMessages(38))
                Exit Sub
            ElseIf System.Math.Round(ER.StrokeUsed, 3) > ER.Stroke - STemp Then
                Ans = MsgBox(FailedMessages(39) & Chr(13) & FailedMessages(40) & Chr(13) & FailedMessages(41) & Chr(13) & FailedMessages(42), MsgBoxStyle.YesNo)
                'agree to unclamp and redone
                If Ans = 6 Then
                    ' 6 is the Yes answer of a Yes/No message box. Answering No leaves this form
                    ' open with nothing changed.
                    Me.Close()
                    If FromWhat = TypeOfRecord.RectangularActuator Then
                        ElRodlOp.Show()
                    Else
                        ElRodOp.Show()
                    End If
                End If
            Else
                Me.Close()
                If FromWhat = TypeOfRecord.RectangularActuator Then
                    ElRodlOp.Show()
                Else
                    ElRodOp.Show()
                End If
            End If
        Catch ex As Exception
            report_error("AllAdvPrf.btnNext_Click", "Exception", "Exception: " & ex.ToString)
        End Try
	End Sub
	
	''' <summary>
	''' Opens the dwell dialog in add mode, then rebuilds the profile before dealing with loads, so
	''' the list and chart already include the new motion. With UseExisting set and an earlier
	''' motion present, that motion's loads are copied silently. Otherwise the load dialog opens. A
	''' cancelled dialog skips the load step, and Cancelling is cleared so the next action starts
	''' fresh. The average speed factor is recomputed after the change.
	''' </summary>
	Private Sub AddDwell_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles AddDwell.Click
        Try

            'this sub adds a Dwell time
            'Tells the calling Dialog to go back to DWELL and not Base
            EditMode = False
            AllDwell.ShowDialog()

            LoadProfile()
			If UseExisting And NumberMotions > 0 And Not Cancelling Then
				UsePreviousLoads()
			ElseIf Not Cancelling Then 
				EditPreviousLoads()
			End If
            Cancelling = False

            ER.AverageSpeedFactor = AvgSpeedFactor()
        Catch ex As Exception
            report_error("AllAdvPrf.AddDwell_Click", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same sequence as AddDwell_Click, but with the profile dialog.
    ''' </summary>
    Private Sub AddVel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles AddVel.Click

        Try

            'this sub adds a velocity profile
            EditMode = False
            AllBasPrf.ShowDialog()
            LoadProfile()
            If UseExisting And NumberMotions > 0 And Not Cancelling Then
                UsePreviousLoads()
            ElseIf Not Cancelling Then
                ' Lets pending window messages, such as the repaint after LoadProfile, run before
                ' the modal load dialog opens.
                System.Windows.Forms.Application.DoEvents()
                EditPreviousLoads()
            End If
            Cancelling = False

            ER.AverageSpeedFactor = AvgSpeedFactor()
        Catch ex As Exception
            report_error("AllAdvPrf.AddVel_Click", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same sequence as AddDwell_Click, but with the single-segment dialog.
    ''' </summary>
    Private Sub AddSegment_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles AddSegment.Click
        Try

            'this sub adds a single segment
            EditMode = False
            AllAddSeg.ShowDialog()
            LoadProfile()
            If UseExisting And NumberMotions > 0 And Not Cancelling Then
                UsePreviousLoads()
            ElseIf Not Cancelling Then
                EditPreviousLoads()
            End If
            Cancelling = False

            ER.AverageSpeedFactor = AvgSpeedFactor()
        Catch ex As Exception
            report_error("AllAdvPrf.AddSegment_Click", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the load dialog in edit mode when at least one motion is selected, and shows message
    ''' 43 otherwise. Afterwards it clears EditMode, recomputes the speed factor and reapplies the
    ''' selection colours and rows.
    ''' </summary>
    Private Sub EditLoad_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles EditLoad.Click
        Try

            Dim LoadErr As Boolean
            Dim Ans As Short

            'this sub edits a segment's loads/torques
            'if none are selected give message
            LoadErr = False
            EditMode = True
            ' Needed stops at the first selected index. When no motion is selected it ends at
            ' NumberMotions + 1, which the next test uses to detect an empty selection.
            For Needed = 0 To NumberMotions
                If MD(Needed).SelSegs Then
                    Exit For
                End If
            Next Needed
            If Needed = NumberMotions + 1 Then
                Ans = MsgBox(FailedMessages(43))
                LoadErr = True
            End If
            If Not LoadErr Then
                AllLoading.ShowDialog()
            End If
            EditMode = False

            ER.AverageSpeedFactor = AvgSpeedFactor()
            'this makes the selected segment change into blue color
            RefreshLines()
        Catch ex As Exception
            report_error("AllAdvPrf.EditLoad_Click", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Edits only the first selected motion, choosing the dialog by its kind. Profile motions go to
    ''' the profile dialog, motions with a positive DwellTime go to the dwell dialog, and any other
    ''' motion goes to the segment dialog. EditMode is True only while that dialog is open. With
    ''' nothing selected no dialog opens, but the profile is still rebuilt.
    ''' </summary>
    Private Sub EditMotion_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles EditMotion.Click
        Try

            Dim ii As Short

            'this subroutine allow the user to edit the current velocity profile
            'edit the first selected motion
            EditMode = True

            For ii = 0 To NumberMotions
                If MD(ii).SelSegs Then
                    'If point to the base screen
                    If MD(ii).IsProfile Then
                        AllBasPrf.ShowDialog()
                    Else
                        'If point to the dwell screen
                        If MD(ii).DwellTime > 0 Then
                            AllDwell.ShowDialog()
                        Else
                            AllAddSeg.ShowDialog()
                        End If
                    End If
                    Exit For
                End If
            Next ii
            EditMode = False
            ER.AverageSpeedFactor = AvgSpeedFactor()

            ' Rebuilds so the list, chart, stroke used and error flags reflect the edited motion.
            LoadProfile()

        Catch ex As Exception
            report_error("AllAdvPrf.EditMotion_Click", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' In metric mode with at least one motion, passes every PD velocity and distance from index 0
    ''' to Numpoints through MMtoInch as the form closes.
    ''' </summary>
    Private Sub AllAdvPrf_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try

            Dim Si As Short

            'if form is closed convert positions back into inches
            If UserSettings.Units <> "English" And NumberMotions >= 0 Then
                For Si = 0 To PD.Numpoints
                    PD.Velocitydata(Si) = MMtoInch(PD.Velocitydata(Si))
                    PD.DistanceData(Si) = MMtoInch(PD.DistanceData(Si))
                Next Si
            End If
        Catch ex As Exception
            report_error("AllAdvPrf.AllAdvPrf_FormClosed", "Exception", "Exception: " & ex.ToString)
        End Try
	End Sub
	
	Private Sub PrData_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PrData.Leave
        Try
            ' Leaving the list drops the chosen-row state, so the next chart or list click starts
            ' from scratch.
            GotOne = False
        Catch ex As Exception
            report_error("AllAdvPrf.PrData_Leave", "Exception", "Exception: " & ex.ToString)
        End Try
	End Sub
	
	''' <summary>
	''' A click on empty list space, with no row selected, clears every row, every motion's SelSegs
	''' flag and the line colours, and sets the count to zero. A right click then shows the popup
	''' menu at the mouse position, so a menu opened over empty space works with no selection.
	''' </summary>
	Private Sub PrData_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles PrData.MouseUp
        Try
            ' MouseButtons.Left is &H100000 and Right is &H200000, so integer division gives 1 for
            ' left and 2 for right.
            Dim Button As Short = eventArgs.Button \ &H100000
            Dim X As Single = eventArgs.X
            Dim Y As Single = eventArgs.Y
            Dim Si As Integer
            Dim dd As Integer
            If Button = 2 Then
                If PrData.SelectedItems.Count = 0 Then
                    GotOne = False
                    LineColors()
                    For Si = 0 To PrData.Items.Count - 1
                        PrData.Items.Item(Si).Selected = False
                        PrData.Items(Si).Focused = False
                        ' List row Si shows PD point Si + 1, because PD point 0 is the starting
                        ' origin and has no row.
                        MD(PD.WhatSeries(Si + 1)).SelSegs = False
                    Next Si
                    NoSelSegs = 0
                End If
                PopupMenu.Show(PrData, X, Y)
            ElseIf Button = 1 Then
                If PrData.SelectedItems.Count = 0 Then
                    GotOne = False
                    LineColors()
                    For dd = 0 To PrData.Items.Count - 1
                        PrData.Items(dd).Selected = False
                        PrData.Items(dd).Focused = False
                        MD(PD.WhatSeries(dd + 1)).SelSegs = False
                    Next dd
                    NoSelSegs = 0
                End If
            End If
        Catch ex As Exception
            report_error("AllAdvPrf.PrData_MouseUp", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' A right click on the chart opens the same popup menu as the list. Any button clears GotOne.
    ''' </summary>
    Private Sub Profile_MouseUpEvent(ByVal eventSender As System.Object, ByVal eventArgs As AxMSChart20Lib._DMSChartEvents_MouseUpEvent) Handles Profile.MouseUpEvent
        Try
            Dim X As Single = eventArgs.x
            Dim Y As Single = eventArgs.y
            If eventArgs.button = 2 Then
                PopupMenu.Show(Profile, X, Y)
            End If
            GotOne = False
        Catch ex As Exception
            report_error("AllAdvPrf.Profile_MouseUpEvent", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub


    Private Sub testprofile_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TestProfile.Click
        Try
            ' The test dialog opens only when at least one motion exists, and the list is
            ' repainted after it closes.
            If NumberMotions >= 0 Then
                AllTestPrf.ShowDialog()
                PrData.Refresh()
            End If
        Catch ex As Exception
            report_error("AllAdvPrf.testprofile_Click", "Exception", "Exception: " & ex.ToString)
        End Try
	End Sub
	
	''' <summary>
	''' Sets up the list columns and unit labels and records this screen in ER. It then clears all
	''' selections and either builds the profile or shows an empty chart. Loading stays True during
	''' setup so that RefreshLines does not move focus to the list while the form is still opening.
	''' </summary>
	Private Sub AllAdvPrf_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Try
            Loading = True

            CenterForm(Me)

            ' Labels the chart's Y axis with the user's velocity unit.
            Me.Profile.Plot.Axis(MSChart20Lib.VtChAxisId.VtChAxisIdY).AxisTitle._Text = "Velocity (" & User.Velocity & ")"

            Me.PrData.View = System.Windows.Forms.View.Details

            ' Widths are given in twips and converted to pixels. LoadProfile finds each sub-item
            ' position through these column keys, so the keys must stay as they are.
            PrData.Columns.Add("SegmentNo", "Segment", CInt(VB6.TwipsToPixelsX(900)))
            PrData.Columns.Add("Accel", "Acceleration", CInt(VB6.TwipsToPixelsX(1300)))
            PrData.Columns.Add("Velocity", "Final Velocity", CInt(VB6.TwipsToPixelsX(1300)))
            PrData.Columns.Add("TimeMove", "Move Time", CInt(VB6.TwipsToPixelsX(1100)))
            PrData.Columns.Add("AbsTime", "Total Time", CInt(VB6.TwipsToPixelsX(1000)))
            PrData.Columns.Add("Distance", "This Move", CInt(VB6.TwipsToPixelsX(1100)))
            PrData.Columns.Add("AbsDist", "Abs Distance", CInt(VB6.TwipsToPixelsX(1300)))
            PrData.Columns.Add("SpeedFactor", "Speed Factor", CInt(VB6.TwipsToPixelsX(1000)))
            PrData.Columns.Add("Error", "Error", CInt(VB6.TwipsToPixelsX(1770)))

            ER.CurrentScreen = TypeOfDataGatheringRecord.VelocitySettingScreenRecord
            ' FurthestScreen only moves forward, so coming back to this screen from a later one
            ' does not lower it.
            If ER.FurthestScreen < TypeOfDataGatheringRecord.VelocitySettingScreenRecord Then
                ER.FurthestScreen = TypeOfDataGatheringRecord.VelocitySettingScreenRecord
            End If
            FlaggingError = False
            SpFlaggingError = False
            'Label the No selected motion in velocity profile generator gui
            VelocityUnit.Text = User.Velocity
            AccUnit.Text = User.Accel

            ' Every opening starts with no motion selected, whatever the flags held before.
            For x As Short = 0 To NumberMotions
                MD(x).SelSegs = False
            Next

            WarnMotion.Visible = False

            If NumberMotions >= 0 Then
                LoadProfile()
            Else
                ' With no motions, PD is cut down to a single point at distance 0 and the chart
                ' gets one row of zeros, so it still draws an empty plot.
                PD.Numpoints = 0
                ReDim Preserve PD.DistanceData(0)
                PD.DistanceData(0) = 0
                Profile.RowCount = 1
                Profile.ColumnCount = 1
                Profile.Data = 0
                AccelValue.Text = "0"
                SpeedValue.Text = "0"
                ' One row with a label in column 1 and zeros in columns 2 and 3, the same layout
                ' LoadProfile uses for the first row of its chart data.
                Dim TempArray(0, 3) As Object
                TempArray(0, 1) = "dummy"
                TempArray(0, 2) = 0
                TempArray(0, 3) = 0
                Profile.Plot.UniformAxis = False
                Profile.ChartData = VB6.CopyArray(TempArray)
            End If
            Loading = False
            ElMDIForm.UpdateMenus()
            ChosenItem = Nothing
            ED = Nothing
            GotOne = False
            'This will set the focus on add velocity button when the screen is loaded
            AddVel.Focus()
        Catch ex As Exception
            report_error("AllAdvPrf.AllAdvPrf_Load", "Exception", "Exception: " & ex.ToString)
        End Try
	End Sub
	
	''' <summary>
	''' Rebuilds everything derived from MD: PD's time, velocity, distance, speed factor and
	''' owning-motion arrays, the list rows, the chart data, ER.StrokeUsed, ER.MaxVel, ER.Cycles and
	''' the two error flags. A profile motion adds two or three points: end of acceleration, end of
	''' constant speed when there is one, and end of deceleration. Any other motion adds one point
	''' through SegCalc. Times and distances are running totals, and each motion starts from the
	''' previous motion's final velocity.
	''' </summary>
	Private Sub LoadProfile()

        Try

            Dim ChartData(,) As Object
            Dim ValCheck As Single
            Dim ErrNum As Short
            Dim PcsE As ListViewItem
            Dim Sn As Short

            Dim ThisAccel As Single
            Dim BaseA As Single
            Dim BaseVel As Single
            Dim ll As Short

            Dim BaseTime As Single
            Dim BaseDist As Single
            Dim FinT As Single
            Dim DwT As Single

            Dim ProfS As Single
            Dim ProfD As Single

            Dim TheTime As Single
            Dim TheRatio As Single
            Dim Ratio As Single

            Dim TopAccel As Single
            Dim TopVel As Single

            If UserSettings.Units = "English" Then
                ValCheck = ER.Stroke
            Else
                ValCheck = ER.Stroke
            End If

            'flagging errors false prime error flagging;
            SpFlaggingError = False
            FlaggingError = False
            PrData.Items.Clear()
            ' Rebuilt from zero as the largest absolute running distance reached anywhere in the
            ' sequence.
            ER.StrokeUsed = 0

            Dim baseline As Short = 0

            'the priming values time distance and velocity
            TopAccel = 0
            TopVel = 0
            BaseVel = 0
            Dim AbsTime As Single = 0
            Dim dst As Single = 0
            ProfD = 1
            If NumberMotions >= 0 Then
                ' PD point 0 is the origin, with time 0, velocity 0, distance 0 and speed factor
                ' 1. Every later point is appended with ReDim Preserve.
                ReDim PD.Timedata(0)
                ReDim PD.Velocitydata(0)
                ReDim PD.DistanceData(0)
                ReDim PD.SpeedFactor(0)
                PD.Timedata(0) = 0
                PD.Velocitydata(0) = 0
                PD.DistanceData(0) = 0
                PD.SpeedFactor(0) = 1
                PD.Numpoints = 0
                For ll = 0 To NumberMotions
                    ' The first motion starts from rest, and each later one starts at the FinalVel
                    ' of the motion before it.
                    If ll = 0 Then
                        BaseVel = 0
                    Else
                        BaseVel = MD(ll - 1).FinalVel
                    End If
                    If MD(ll).IsProfile = True Then
                        ProfD = MD(ll).Distance
                        ' By-time profile: Cap is the total move time and Distance the length to
                        ' cover. Method picks the phase times: 1 gives two equal ramps, 0 gives
                        ' equal thirds, and other values use Limiter as each ramp time. Ratio
                        ' becomes the peak velocity that covers the distance in that time.
                        ' Example, Method 1, Distance 10, Cap 4: FinT = DwT = 2, Ratio = 10 / (4 -
                        ' 2) = 5, ThisAccel = 2.5 and, starting from rest, BaseDist = 0.5 * 2.5 *
                        ' 4 = 5.
                        If MD(ll).ByTime = True Then
                            TheTime = MD(ll).Cap
                            TheRatio = ProfD / TheTime
                            If MD(ll).Method = 1 Then
                                'TRIANGLE PROFILE
                                ProfS = 0
                                FinT = TheTime / 2
                                DwT = TheTime / 2
                            ElseIf MD(ll).Method = 0 Then
                                'OPTIMUM PROFILE
                                ProfS = TheTime / 3
                                FinT = TheTime / 3
                                DwT = TheTime / 3
                            Else
                                'TRAPEZOID PROFILE
                                FinT = MD(ll).Limiter
                                DwT = MD(ll).Limiter
                                ProfS = TheTime - 2 * MD(ll).Limiter
                            End If
                            ' A linear ramp averages half its peak speed, so the divisor is the
                            ' total time less half the ramp time. Method 0 with Cap 3 gives thirds
                            ' of 1 s and Ratio = 10 / (3 - 1) = 5.
                            If TheTime - 0.5 * (FinT + DwT) > 0 Then
                                Ratio = ProfD / (TheTime - 0.5 * (FinT + DwT))
                            End If
                            ThisAccel = Ratio / FinT
                            BaseDist = BaseVel * FinT + 0.5 * ThisAccel * FinT ^ 2
                            ' BaseTime holds the constant-speed distance, ProfS seconds at the
                            ' peak speed. With the Method 0 example it is 1 * 5 = 5, and 2.5 + 5 +
                            ' 2.5 gives the full 10.
                            BaseTime = ProfS * Ratio
                            BaseA = BaseDist
                        Else
                            ' By-velocity profile: Cap is the peak velocity, and it takes the sign
                            ' of Distance so a negative move runs at negative speed.
                            Ratio = MD(ll).Cap
                            'make certain to know the direction of the movement
                            If MD(ll).Distance < 0 Then
                                If Ratio > 0 Then
                                    Ratio = -Ratio
                                End If
                            End If

                            TheRatio = Math.Abs(Ratio / 2)
                            'triangle profile
                            If MD(ll).Method = 1 Then
                                ' A triangle averages half its peak speed, so time = 2 * distance
                                ' / peak. Distance 10 at peak 5 gives 4 s, ramps of 2 s covering 5
                                ' each, and an acceleration of 0.5 * 25 / 5 = 2.5.
                                TheTime = 2 * ProfD / Ratio
                                ProfS = 0
                                FinT = TheTime / 2
                                DwT = TheTime / 2
                                BaseDist = 0.5 * FinT * Ratio
                                BaseTime = 0
                                BaseA = BaseDist
                            ElseIf MD(ll).Method = 0 Then
                                ' Two ramps at half speed plus one third of the time at full speed
                                ' give time = 1.5 * distance / peak. Distance 10 at peak 5 gives 3
                                ' s, ramps covering 2.5 each, a constant-speed distance of 5 and
                                ' an acceleration of 5.
                                TheTime = 1.5 * ProfD / Ratio
                                ProfS = TheTime / 3
                                FinT = TheTime / 3
                                DwT = TheTime / 3
                                BaseDist = 0.5 * FinT * Ratio
                                BaseA = BaseDist
                                BaseTime = ProfS * Ratio
                            ElseIf MD(ll).Method = 2 Then
                                ' Limiter is taken as the constant-speed distance, and what is
                                ' left is split between the two ramps. Distance 10, Limiter 6,
                                ' peak 5: ProfS = 1.2 s, each ramp covers 2 in FinT = 0.8 s, and
                                ' the acceleration is 6.25.
                                BaseTime = MD(ll).Limiter
                                ProfS = Math.Abs(BaseTime / Ratio)
                                BaseDist = (ProfD - BaseTime) / 2
                                BaseA = BaseDist
                                FinT = Math.Abs(BaseDist / Ratio * 2)
                                DwT = FinT
                            End If
                            ' Acceleration from v squared = 2 * a * d over one ramp. The sign is
                            ' dropped, and the deceleration row later shows it as negative.
                            ThisAccel = Math.Abs(0.5 * Ratio ^ 2 / BaseDist)
                        End If
                        'increase total nunber by one and redim all the arrays by one
                        PD.Numpoints = PD.Numpoints + 1
                        ReDim Preserve PD.Timedata(PD.Numpoints)
                        ReDim Preserve PD.Velocitydata(PD.Numpoints)
                        ReDim Preserve PD.WhatSeries(PD.Numpoints)
                        ReDim Preserve PD.DistanceData(PD.Numpoints)
                        ReDim Preserve PD.SpeedFactor(PD.Numpoints)
                        dst = dst + BaseDist
                        PD.DistanceData(PD.Numpoints) = dst
                        AbsTime = AbsTime + FinT
                        PD.Timedata(PD.Numpoints) = AbsTime
                        PD.WhatSeries(PD.Numpoints) = ll
                        ' The motion's acceleration is kept on MD so the list rows, TopAccel and
                        ' the segment branch read the same value.
                        MD(PD.WhatSeries(PD.Numpoints)).MaxAccel = Math.Abs(ThisAccel)
                        PD.Velocitydata(PD.Numpoints) = Ratio
                        'calculates the average speed factor
                        If UserSettings.Units = "Metric" Then
                            If Math.Abs(PD.Velocitydata(PD.Numpoints)) <= 508 Then
                                PD.SpeedFactor(PD.Numpoints) = 1
                            Else
                                PD.SpeedFactor(PD.Numpoints) = 0.833 + Math.Abs(PD.Velocitydata(PD.Numpoints)) / 25.4 / 96
                            End If
                        Else
                            If Math.Abs(PD.Velocitydata(PD.Numpoints)) <= 20 Then
                                PD.SpeedFactor(PD.Numpoints) = 1
                            Else
                                PD.SpeedFactor(PD.Numpoints) = 0.833 + Math.Abs(PD.Velocitydata(PD.Numpoints)) / 96
                            End If
                        End If
                        ' Key and text are the PD point number. PrData_Click reads that number
                        ' back with Val, so the text must stay a plain integer.
                        PcsE = PrData.Items.Add("n" & PD.Numpoints, VB6.Format(PD.Numpoints, "0"), "")
                        ' A new row holds only its text sub-item, so the Insert branch runs.
                        ' Adding sub-items in column order places each one under its own column.
                        If PcsE.SubItems.Count > PrData.Columns("Accel").Index Then
                            PcsE.SubItems(PrData.Columns("Accel").Index).Text = VB6.Format(Math.Abs(MD(PD.WhatSeries(PD.Numpoints)).MaxAccel), "0.0# ") & User.Accel
                        Else
                            PcsE.SubItems.Insert(PrData.Columns("Accel").Index, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, VB6.Format(Math.Abs(MD(PD.WhatSeries(PD.Numpoints)).MaxAccel), "0.0# ") & User.Accel))
                        End If
                        If PcsE.SubItems.Count > PrData.Columns("Velocity").Index Then
                            PcsE.SubItems(PrData.Columns("Velocity").Index).Text = VB6.Format(PD.Velocitydata(PD.Numpoints), "0.0# ") & User.Velocity
                        Else
                            PcsE.SubItems.Insert(PrData.Columns("Velocity").Index, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, VB6.Format(PD.Velocitydata(PD.Numpoints), "0.0# ") & User.Velocity))
                        End If
                        If PcsE.SubItems.Count > PrData.Columns("TimeMove").Index Then
                            PcsE.SubItems(PrData.Columns("TimeMove").Index).Text = VB6.Format(PD.Timedata(PD.Numpoints) - PD.Timedata(PD.Numpoints - 1), "0.0# ") & "s"
                        Else
                            PcsE.SubItems.Insert(PrData.Columns("TimeMove").Index, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, VB6.Format(PD.Timedata(PD.Numpoints) - PD.Timedata(PD.Numpoints - 1), "0.0# ") & "s"))
                        End If
                        If PcsE.SubItems.Count > PrData.Columns("AbsTime").Index Then
                            PcsE.SubItems(PrData.Columns("AbsTime").Index).Text = VB6.Format(AbsTime, "0.0# ") & "s"
                        Else
                            PcsE.SubItems.Insert(PrData.Columns("AbsTime").Index, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, VB6.Format(AbsTime, "0.0# ") & "s"))
                        End If
                        If PcsE.SubItems.Count > PrData.Columns("Distance").Index Then
                            PcsE.SubItems(PrData.Columns("Distance").Index).Text = VB6.Format(BaseA, "0.00 ") & User.Length
                        Else
                            PcsE.SubItems.Insert(PrData.Columns("Distance").Index, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, VB6.Format(BaseA, "0.00 ") & User.Length))
                        End If
                        If PcsE.SubItems.Count > PrData.Columns("AbsDist").Index Then
                            PcsE.SubItems(PrData.Columns("AbsDist").Index).Text = VB6.Format(dst, "0.00 ") & User.Length
                        Else
                            PcsE.SubItems.Insert(PrData.Columns("AbsDist").Index, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, VB6.Format(dst, "0.00 ") & User.Length))
                        End If
                        If PcsE.SubItems.Count > PrData.Columns("SpeedFactor").Index Then
                            PcsE.SubItems(PrData.Columns("SpeedFactor").Index).Text = VB6.Format(PD.SpeedFactor(PD.Numpoints), "0.0# ")
                        Else
                            PcsE.SubItems.Insert(PrData.Columns("SpeedFactor").Index, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, VB6.Format(PD.SpeedFactor(PD.Numpoints), "0.0# ")))
                        End If
                        ' Any running position, rounded to three places, past the stroke or below
                        ' zero marks the row with an exclamation mark. Only the first such row in
                        ' a rebuild shows a message, which names the motion index.
                        If System.Math.Round(dst, 3) > ValCheck Or System.Math.Round(dst, 3) < 0 Then
                            If Not FlaggingError Then
                                FlaggingError = True
                                ErrNum = MsgBox(FailedMessages(44) & CStr(ll))
                            End If
                            If PcsE.SubItems.Count > PrData.Columns("Error").Index Then
                                PcsE.SubItems(PrData.Columns("Error").Index).Text = "!"
                            Else
                                PcsE.SubItems.Insert(PrData.Columns("Error").Index, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, "!"))
                            End If
                        End If
                        'give a warning if a speed changes direction
                        If (PD.Velocitydata(PD.Numpoints) > 0 And PD.Velocitydata(PD.Numpoints - 1) < 0) Or (PD.Velocitydata(PD.Numpoints) < 0 And PD.Velocitydata(PD.Numpoints - 1) > 0) Then
                            ' Only the first sign change in a rebuild shows a message, but every
                            ' affected row still gets the mark.
                            If Not SpFlaggingError Then
                                SpFlaggingError = True
                                ErrNum = MsgBox(FailedMessages(45) & CStr(ll))
                            End If
                            If PcsE.SubItems.Count > PrData.Columns("Error").Index Then
                                PcsE.SubItems(PrData.Columns("Error").Index).Text = "!"
                            Else
                                PcsE.SubItems.Insert(PrData.Columns("Error").Index, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, "!"))
                            End If
                        End If
                        ' Middle point, present only when there is a constant-speed phase: same
                        ' velocity, time advanced by ProfS and distance by BaseTime. Triangles,
                        ' with ProfS 0, skip it.
                        If ProfS > 0 Then
                            PD.Numpoints = PD.Numpoints + 1
                            ReDim Preserve PD.Timedata(PD.Numpoints)
                            ReDim Preserve PD.Velocitydata(PD.Numpoints)
                            ReDim Preserve PD.WhatSeries(PD.Numpoints)
                            ReDim Preserve PD.DistanceData(PD.Numpoints)
                            ReDim Preserve PD.SpeedFactor(PD.Numpoints)
                            dst = dst + BaseTime
                            PD.DistanceData(PD.Numpoints) = dst
                            AbsTime = AbsTime + ProfS
                            PD.WhatSeries(PD.Numpoints) = ll
                            PD.Timedata(PD.Numpoints) = AbsTime
                            PD.Velocitydata(PD.Numpoints) = Ratio
                            'calculates the average speed factor
                            If UserSettings.Units = "Metric" Then
                                If Math.Abs(PD.Velocitydata(PD.Numpoints)) <= 508 Then
                                    PD.SpeedFactor(PD.Numpoints) = 1
                                Else
                                    PD.SpeedFactor(PD.Numpoints) = 0.833 + Math.Abs(PD.Velocitydata(PD.Numpoints)) / 25.4 / 96
                                End If
                            Else
                                If Math.Abs(PD.Velocitydata(PD.Numpoints)) <= 20 Then
                                    PD.SpeedFactor(PD.Numpoints) = 1
                                Else
                                    PD.SpeedFactor(PD.Numpoints) = 0.833 + Math.Abs(PD.Velocitydata(PD.Numpoints)) / 96
                                End If
                            End If

                            PcsE = PrData.Items.Add("n" & PD.Numpoints, VB6.Format(PD.Numpoints, "0"), "")
                            If PcsE.SubItems.Count > PrData.Columns("Accel").Index Then
                                ' Constant speed, so this row shows zero acceleration.
                                PcsE.SubItems(PrData.Columns("Accel").Index).Text = VB6.Format(0, "0.0# ") & User.Accel
                            Else
                                PcsE.SubItems.Insert(PrData.Columns("Accel").Index, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, VB6.Format(0, "0.0# ") & User.Accel))
                            End If
                            If PcsE.SubItems.Count > PrData.Columns("Velocity").Index Then
                                PcsE.SubItems(PrData.Columns("Velocity").Index).Text = VB6.Format(PD.Velocitydata(PD.Numpoints), "0.0# ") & User.Velocity
                            Else
                                PcsE.SubItems.Insert(PrData.Columns("Velocity").Index, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, VB6.Format(PD.Velocitydata(PD.Numpoints), "0.0# ") & User.Velocity))
                            End If
                            If PcsE.SubItems.Count > PrData.Columns("TimeMove").Index Then
                                PcsE.SubItems(PrData.Columns("TimeMove").Index).Text = VB6.Format(PD.Timedata(PD.Numpoints) - PD.Timedata(PD.Numpoints - 1), "0.0# ") & "s"
                            Else
                                PcsE.SubItems.Insert(PrData.Columns("TimeMove").Index, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, VB6.Format(PD.Timedata(PD.Numpoints) - PD.Timedata(PD.Numpoints - 1), "0.0# ") & "s"))
                            End If
                            If PcsE.SubItems.Count > PrData.Columns("AbsTime").Index Then
                                PcsE.SubItems(PrData.Columns("AbsTime").Index).Text = VB6.Format(AbsTime, "0.0# ") & "s"
                            Else
                                PcsE.SubItems.Insert(PrData.Columns("AbsTime").Index, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, VB6.Format(AbsTime, "0.0# ") & "s"))
                            End If
                            If PcsE.SubItems.Count > PrData.Columns("Distance").Index Then
                                PcsE.SubItems(PrData.Columns("Distance").Index).Text = VB6.Format(BaseTime, "0.00 ") & User.Length
                            Else
                                PcsE.SubItems.Insert(PrData.Columns("Distance").Index, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, VB6.Format(BaseTime, "0.00 ") & User.Length))
                            End If
                            If PcsE.SubItems.Count > PrData.Columns("AbsDist").Index Then
                                PcsE.SubItems(PrData.Columns("AbsDist").Index).Text = VB6.Format(dst, "0.00 ") & User.Length
                            Else
                                PcsE.SubItems.Insert(PrData.Columns("AbsDist").Index, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, VB6.Format(dst, "0.00 ") & User.Length))
                            End If
                            If PcsE.SubItems.Count > PrData.Columns("SpeedFactor").Index Then
                                PcsE.SubItems(PrData.Columns("SpeedFactor").Index).Text = VB6.Format(PD.SpeedFactor(PD.Numpoints), "0.0# ")
                            Else
                                PcsE.SubItems.Insert(PrData.Columns("SpeedFactor").Index, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, VB6.Format(PD.SpeedFactor(PD.Numpoints), "0.0# ")))
                            End If
                            If System.Math.Round(dst, 3) > ValCheck Or System.Math.Round(dst, 3) < 0 Then
                                If Not FlaggingError Then
                                    FlaggingError = True
                                    ErrNum = MsgBox(FailedMessages(44) & CStr(ll))
                                End If
                                If PcsE.SubItems.Count > PrData.Columns("Error").Index Then
                                    PcsE.SubItems(PrData.Columns("Error").Index).Text = "!"
                                Else
                                    PcsE.SubItems.Insert(PrData.Columns("Error").Index, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, "!"))
                                End If
                            End If
                            'give a warning if a speed changes direction
                            If (PD.Velocitydata(PD.Numpoints) > 0 And PD.Velocitydata(PD.Numpoints - 1) < 0) Or (PD.Velocitydata(PD.Numpoints) < 0 And PD.Velocitydata(PD.Numpoints - 1) > 0) Then
                                If Not SpFlaggingError Then
                                    SpFlaggingError = True
                                    ErrNum = MsgBox(FailedMessages(45) & CStr(ll))
                                End If
                                If PcsE.SubItems.Count > PrData.Columns("Error").Index Then
                                    PcsE.SubItems(PrData.Columns("Error").Index).Text = "!"
                                Else
                                    PcsE.SubItems.Insert(PrData.Columns("Error").Index, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, "!"))
                                End If
                            End If
                        End If
                        If TopVel < Math.Abs(PD.Velocitydata(PD.Numpoints)) Then
                            TopVel = Math.Abs(PD.Velocitydata(PD.Numpoints))
                        End If
                        ' Last point of a profile: the end of deceleration, back at the velocity
                        ' the motion started with. The ramp distance BaseA is added a second time.
                        PD.Numpoints = PD.Numpoints + 1
                        ReDim Preserve PD.Timedata(PD.Numpoints)
                        ReDim Preserve PD.Velocitydata(PD.Numpoints)
                        ReDim Preserve PD.WhatSeries(PD.Numpoints)
                        ReDim Preserve PD.DistanceData(PD.Numpoints)
                        ReDim Preserve PD.SpeedFactor(PD.Numpoints)
                        dst = dst + BaseA
                        PD.DistanceData(PD.Numpoints) = dst
                        AbsTime = AbsTime + DwT
                        PD.WhatSeries(PD.Numpoints) = ll
                        PD.Timedata(PD.Numpoints) = AbsTime
                        PD.Velocitydata(PD.Numpoints) = 0 + BaseVel
                        If UserSettings.Units = "Metric" Then
                            If Ratio <= 508 Then
                                PD.SpeedFactor(PD.Numpoints) = 1
                            Else
                                PD.SpeedFactor(PD.Numpoints) = 0.833 + Ratio / 25.4 / 96
                            End If
                        Else
                            If Ratio <= 20 Then
                                PD.SpeedFactor(PD.Numpoints) = 1
                            Else
                                PD.SpeedFactor(PD.Numpoints) = 0.833 + Ratio / 96
                            End If
                        End If
                        PcsE = PrData.Items.Add("n" & PD.Numpoints, VB6.Format(PD.Numpoints, "0"), "")
                        If PcsE.SubItems.Count > PrData.Columns("Accel").Index Then
                            ' The deceleration row shows the motion's acceleration with a negative
                            ' sign.
                            PcsE.SubItems(PrData.Columns("Accel").Index).Text = VB6.Format(Math.Abs(MD(PD.WhatSeries(PD.Numpoints)).MaxAccel) * -1, "0.0# ") & User.Accel
                        Else
                            PcsE.SubItems.Insert(PrData.Columns("Accel").Index, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, VB6.Format(Math.Abs(MD(PD.WhatSeries(PD.Numpoints)).MaxAccel) * -1, "0.0# ") & User.Accel))
                        End If
                        If PcsE.SubItems.Count > PrData.Columns("Velocity").Index Then
                            PcsE.SubItems(PrData.Columns("Velocity").Index).Text = VB6.Format(PD.Velocitydata(PD.Numpoints), "0.0# ") & User.Velocity
                        Else
                            PcsE.SubItems.Insert(PrData.Columns("Velocity").Index, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, VB6.Format(PD.Velocitydata(PD.Numpoints), "0.0# ") & User.Velocity))
                        End If
                        If PcsE.SubItems.Count > PrData.Columns("TimeMove").Index Then
                            PcsE.SubItems(PrData.Columns("TimeMove").Index).Text = VB6.Format(PD.Timedata(PD.Numpoints) - PD.Timedata(PD.Numpoints - 1), "0.0# ") & "s"
                        Else
                            PcsE.SubItems.Insert(PrData.Columns("TimeMove").Index, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, VB6.Format(PD.Timedata(PD.Numpoints) - PD.Timedata(PD.Numpoints - 1), "0.0# ") & "s"))
                        End If
                        If PcsE.SubItems.Count > PrData.Columns("AbsTime").Index Then
                            PcsE.SubItems(PrData.Columns("AbsTime").Index).Text = VB6.Format(AbsTime, "0.0# ") & "s"
                        Else
                            PcsE.SubItems.Insert(PrData.Columns("AbsTime").Index, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, VB6.Format(AbsTime, "0.0# ") & "s"))
                        End If
                        If PcsE.SubItems.Count > PrData.Columns("Distance").Index Then
                            PcsE.SubItems(PrData.Columns("Distance").Index).Text = VB6.Format(BaseA, "0.00 ") & User.Length
                        Else
                            PcsE.SubItems.Insert(PrData.Columns("Distance").Index, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, VB6.Format(BaseA, "0.00 ") & User.Length))
                        End If
                        If PcsE.SubItems.Count > PrData.Columns("AbsDist").Index Then
                            PcsE.SubItems(PrData.Columns("AbsDist").Index).Text = VB6.Format(dst, "0.00 ") & User.Length
                        Else
                            PcsE.SubItems.Insert(PrData.Columns("AbsDist").Index, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, VB6.Format(dst, "0.00 ") & User.Length))
                        End If
                        If PcsE.SubItems.Count > PrData.Columns("SpeedFactor").Index Then
                            PcsE.SubItems(PrData.Columns("SpeedFactor").Index).Text = VB6.Format(PD.SpeedFactor(PD.Numpoints), "0.0# ")
                        Else
                            PcsE.SubItems.Insert(PrData.Columns("SpeedFactor").Index, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, VB6.Format(PD.SpeedFactor(PD.Numpoints), "0.0# ")))
                        End If
                        If System.Math.Round(dst, 3) > ValCheck Or System.Math.Round(dst, 3) < 0 Then
                            If Not FlaggingError Then
                                FlaggingError = True
                                ErrNum = MsgBox(FailedMessages(44) & CStr(ll))
                            End If
                            If PcsE.SubItems.Count > PrData.Columns("Error").Index Then
                                PcsE.SubItems(PrData.Columns("Error").Index).Text = "!"
                            Else
                                PcsE.SubItems.Insert(PrData.Columns("Error").Index, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, "!"))
                            End If
                        End If
                        'give a warning if a speed changes direction
                        If (PD.Velocitydata(PD.Numpoints) > 0 And PD.Velocitydata(PD.Numpoints - 1) < 0) Or (PD.Velocitydata(PD.Numpoints) < 0 And PD.Velocitydata(PD.Numpoints - 1) > 0) Then
                            If Not SpFlaggingError Then
                                SpFlaggingError = True
                                ErrNum = MsgBox(FailedMessages(45) & CStr(ll))
                            End If
                            If PcsE.SubItems.Count > PrData.Columns("Error").Index Then
                                PcsE.SubItems(PrData.Columns("Error").Index).Text = "!"
                            Else
                                PcsE.SubItems.Insert(PrData.Columns("Error").Index, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, "!"))
                            End If
                        End If
                    Else
                        ' Non-profile motion: the code reads TotalTime, FinalVel and DistTraveled
                        ' right after SegCalc, so that call must leave them current for motion ll
                        ' given the entry velocity.
                        SegCalc(BaseVel, ll)
                        PD.Numpoints = PD.Numpoints + 1
                        ReDim Preserve PD.Timedata(PD.Numpoints)
                        ReDim Preserve PD.Velocitydata(PD.Numpoints)
                        ReDim Preserve PD.WhatSeries(PD.Numpoints)
                        ReDim Preserve PD.DistanceData(PD.Numpoints)
                        ReDim Preserve PD.SpeedFactor(PD.Numpoints)
                        AbsTime = MD(ll).TotalTime + AbsTime
                        PD.Timedata(PD.Numpoints) = AbsTime
                        PD.Velocitydata(PD.Numpoints) = MD(ll).FinalVel
                        PD.WhatSeries(PD.Numpoints) = ll
                        dst = dst + MD(ll).DistTraveled
                        PD.DistanceData(PD.Numpoints) = dst
                        If UserSettings.Units = "Metric" Then
                            If Math.Abs(PD.Velocitydata(PD.Numpoints)) <= 508 Then
                                PD.SpeedFactor(PD.Numpoints) = 1
                            Else
                                PD.SpeedFactor(PD.Numpoints) = 0.833 + Math.Abs(PD.Velocitydata(PD.Numpoints)) / 25.4 / 96
                            End If
                        Else
                            If Math.Abs(PD.Velocitydata(PD.Numpoints)) <= 20 Then
                                PD.SpeedFactor(PD.Numpoints) = 1
                            Else
                                PD.SpeedFactor(PD.Numpoints) = 0.833 + Math.Abs(PD.Velocitydata(PD.Numpoints)) / 96
                            End If
                        End If
                        PcsE = PrData.Items.Add("n" & PD.Numpoints, VB6.Format(PD.Numpoints, "0"), "")
                        If PcsE.SubItems.Count > PrData.Columns("Accel").Index Then
                            PcsE.SubItems(PrData.Columns("Accel").Index).Text = VB6.Format(MD(PD.WhatSeries(PD.Numpoints)).MaxAccel, "0.0# ") & User.Accel
                        Else
                            PcsE.SubItems.Insert(PrData.Columns("Accel").Index, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, VB6.Format(MD(PD.WhatSeries(PD.Numpoints)).MaxAccel, "0.0# ") & User.Accel))
                        End If
                        If PcsE.SubItems.Count > PrData.Columns("Velocity").Index Then
                            PcsE.SubItems(PrData.Columns("Velocity").Index).Text = VB6.Format(PD.Velocitydata(PD.Numpoints), "0.0# ") & User.Velocity
                        Else
                            PcsE.SubItems.Insert(PrData.Columns("Velocity").Index, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, VB6.Format(PD.Velocitydata(PD.Numpoints), "0.0# ") & User.Velocity))
                        End If
                        If PcsE.SubItems.Count > PrData.Columns("TimeMove").Index Then
                            PcsE.SubItems(PrData.Columns("TimeMove").Index).Text = VB6.Format(PD.Timedata(PD.Numpoints) - PD.Timedata(PD.Numpoints - 1), "0.0# ") & "s"
                        Else
                            PcsE.SubItems.Insert(PrData.Columns("TimeMove").Index, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, VB6.Format(PD.Timedata(PD.Numpoints) - PD.Timedata(PD.Numpoints - 1), "0.0# ") & "s"))
                        End If
                        If PcsE.SubItems.Count > PrData.Columns("AbsTime").Index Then
                            PcsE.SubItems(PrData.Columns("AbsTime").Index).Text = VB6.Format(AbsTime, "0.0# ") & "s"
                        Else
                            PcsE.SubItems.Insert(PrData.Columns("AbsTime").Index, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, VB6.Format(AbsTime, "0.0# ") & "s"))
                        End If
                        If PcsE.SubItems.Count > PrData.Columns("Distance").Index Then
                            PcsE.SubItems(PrData.Columns("Distance").Index).Text = VB6.Format(MD(ll).DistTraveled, "0.00 ") & User.Length
                        Else
                            PcsE.SubItems.Insert(PrData.Columns("Distance").Index, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, VB6.Format(MD(ll).DistTraveled, "0.00 ") & User.Length))
                        End If
                        If PcsE.SubItems.Count > PrData.Columns("AbsDist").Index Then
                            PcsE.SubItems(PrData.Columns("AbsDist").Index).Text = VB6.Format(dst, "0.00 ") & User.Length
                        Else
                            PcsE.SubItems.Insert(PrData.Columns("AbsDist").Index, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, VB6.Format(dst, "0.00 ") & User.Length))
                        End If
                        If PcsE.SubItems.Count > PrData.Columns("SpeedFactor").Index Then
                            PcsE.SubItems(PrData.Columns("SpeedFactor").Index).Text = VB6.Format(PD.SpeedFactor(PD.Numpoints), "0.0# ")
                        Else
                            PcsE.SubItems.Insert(PrData.Columns("SpeedFactor").Index, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, VB6.Format(PD.SpeedFactor(PD.Numpoints), "0.0# ")))
                        End If
                        If System.Math.Round(dst, 3) > ValCheck Or System.Math.Round(dst, 3) < 0 Then
                            If Not FlaggingError Then
                                FlaggingError = True
                                ErrNum = MsgBox(FailedMessages(44) & CStr(ll))
                            End If
                            If PcsE.SubItems.Count > PrData.Columns("Error").Index Then
                                PcsE.SubItems(PrData.Columns("Error").Index).Text = "!"
                            Else
                                PcsE.SubItems.Insert(PrData.Columns("Error").Index, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, "!"))
                            End If
                        End If
                        'give a warning if a speed changes direction
                        If (PD.Velocitydata(PD.Numpoints) > 0 And PD.Velocitydata(PD.Numpoints - 1) < 0) Or (PD.Velocitydata(PD.Numpoints) < 0 And PD.Velocitydata(PD.Numpoints - 1) > 0) Then
                            If Not SpFlaggingError Then
                                SpFlaggingError = True
                                ErrNum = MsgBox(FailedMessages(45) & CStr(ll))
                            End If
                            If PcsE.SubItems.Count > PrData.Columns("Error").Index Then
                                PcsE.SubItems(PrData.Columns("Error").Index).Text = "!"
                            Else
                                PcsE.SubItems.Insert(PrData.Columns("Error").Index, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, "!"))
                            End If
                        End If
                    End If
                    ' Keeps the largest distance from the start reached so far, in either
                    ' direction.
                    If Math.Abs(dst) > ER.StrokeUsed Then
                        ER.StrokeUsed = Math.Abs(dst)
                    End If
                    If TopVel < Math.Abs(PD.Velocitydata(PD.Numpoints)) Then
                        TopVel = Math.Abs(PD.Velocitydata(PD.Numpoints))
                    End If
                    If TopAccel < Math.Abs(MD(ll).MaxAccel) Then
                        TopAccel = Math.Abs(MD(ll).MaxAccel)
                    End If
                Next
                ' Chart rows 0 to 3 hold up to four points of one motion. Each motion owns a
                ' column pair: time in 2 + 2 * Sn and velocity in the next column. The rest of the
                ' form addresses motion k as series 2k + 1. Example with two motions: ChartData(3,
                ' 7), with columns 2 and 3 for motion 0 and columns 4 and 5 for motion 1.
                ReDim ChartData(3, (NumberMotions + 2) * 2 + 1)
                For Sn = 0 To NumberMotions
                    ' Motion 0 starts at the origin, written as zeros with a label in column 1.
                    ' Later motions start from the last point of the motion before, so the lines
                    ' join up.
                    If Sn = 0 Then
                        ChartData(0, 1) = "dummy"
                        ChartData(0, 2) = 0
                        ChartData(0, 3) = 0
                        baseline = baseline + 1
                    Else
                        ChartData(0, 2 + Sn * 2) = System.Math.Round(PD.Timedata(baseline - 1), 4)
                        ChartData(0, 2 + Sn * 2 + 1) = System.Math.Round(PD.Velocitydata(baseline - 1), 4)
                    End If
                    ' Row 1 is always the motion's first point. Rows 2 and 3 are filled only while
                    ' the next PD points still belong to the same motion, so a one-point motion
                    ' leaves them empty. baseline always points at the next unused PD point.
                    ChartData(1, 2 + Sn * 2) = System.Math.Round(PD.Timedata(baseline), 4)
                    ChartData(1, 2 + Sn * 2 + 1) = System.Math.Round(PD.Velocitydata(baseline), 4)
                    'make sure next point is end of base line segment
                    baseline = baseline + 1
                    If baseline <= PD.Numpoints Then
                        If PD.WhatSeries(baseline - 1) = PD.WhatSeries(baseline) Then
                            ChartData(2, 2 + Sn * 2) = System.Math.Round(PD.Timedata(baseline), 4)
                            ChartData(2, 2 + Sn * 2 + 1) = System.Math.Round(PD.Velocitydata(baseline), 4)
                            baseline = baseline + 1
                        End If
                    End If
                    If baseline <= PD.Numpoints Then
                        If PD.WhatSeries(baseline - 1) = PD.WhatSeries(baseline) Then
                            ChartData(3, 2 + Sn * 2) = System.Math.Round(PD.Timedata(baseline), 4)
                            ChartData(3, 2 + Sn * 2 + 1) = System.Math.Round(PD.Velocitydata(baseline), 4)
                            baseline = baseline + 1
                        End If
                    End If
                Next Sn
                ' Peak speed and total time of the whole sequence are stored in ER.
                ER.MaxVel = TopVel
                ER.Cycles = AbsTime
                Profile.Plot.UniformAxis = False
                Profile.ChartData = VB6.CopyArray(ChartData)

                ' All lines go back to their unselected colour here, and RefreshLines below
                ' reapplies the selection.
                LineColors()
                'marking the point how many selected segments in velocity data
                NoSelSegs = 0
                AccelValue.Text = VB6.Format(TopAccel, ".0#")
                SpeedValue.Text = VB6.Format(TopVel, ".0")
            Else
                ' With no motions the list is emptied and the chart gets a single zero row.
                PrData.Items.Clear()
                ReDim ChartData(0, 3)
                ChartData(0, 1) = "dummy"
                ChartData(0, 2) = 0
                ChartData(0, 3) = 0
                Profile.ChartData = VB6.CopyArray(ChartData)
            End If

            If NumberMotions >= 0 Then
                RefreshLines()
            End If
            'marking the point how many selected segments in velocity data
            NoSelSegs = 0

            ' Recounts the selected motions from the flags, because RefreshLines has just put the
            ' list rows back to match them.
            For ll = 0 To NumberMotions
                'NoSelSegs = number of selected segments in velocity data
                If MD(ll).SelSegs Then NoSelSegs = NoSelSegs + 1
            Next ll
            'If number of selected segments is more than 1
            'by turning off editing motion, stops bugs
            If NoSelSegs > 1 Then
                ' More than one selected motion disables EditMotion and shows the warning label.
                EditMotion.Enabled = False
                WarnMotion.Visible = True
            Else
                EditMotion.Enabled = True
                WarnMotion.Visible = False

            End If
            'To refresh the motion profile data PrData
            PrData.Refresh()

        Catch ex As Exception
            report_error("AllAdvPrf.LoadProfile", "Exception", "Exception: " & ex.ToString)
        End Try
	End Sub
	
	''' <summary>
	''' Gives the newest motion the previous motion's load array and load count, when there is an
	''' earlier motion. It then opens the load dialog on it through WhichSegment so the user can
	''' change them.
	''' </summary>
	Sub EditPreviousLoads()
        Try

            If NumberMotions > 0 Then
                MD(NumberMotions).LFD = VB6.CopyArray(MD(NumberMotions - 1).LFD)
                MD(NumberMotions).NumberLoads = MD(NumberMotions - 1).NumberLoads
            End If
            WhichSegment = NumberMotions
            AllLoading.ShowDialog()
        Catch ex As Exception
            report_error("AllAdvPrf.EditPreviousLoads", "Exception", "Exception: " & ex.ToString)
        End Try
	End Sub
	
	''' <summary>
	''' Passes the clicked point's series number to the chart's SelectPart call.
	''' </summary>
	Private Sub Profile_PointSelected(ByVal eventSender As System.Object, ByVal eventArgs As AxMSChart20Lib._DMSChartEvents_PointSelectedEvent) Handles Profile.PointSelected

        Try
            Profile.SelectPart(5, eventArgs.series, 0, 0, 0)
        Catch ex As Exception
            report_error("AllAdvPrf.Profile_PointSelected", "Exception", "Exception: " & ex.ToString)
        End Try
	End Sub
	
	''' <summary>
	''' Toggles the motion behind a clicked chart line. Series s belongs to motion (s - 1) / 2, so
	''' series 5 is motion 2. A selected motion goes back to its unselected colour and an unselected
	''' one turns blue. In both cases the first list row of the motion is handed to PrData_Click,
	''' which flips SelSegs and redoes the rows, colours and count.
	''' </summary>
	Private Sub Profile_SeriesSelected(ByVal eventSender As System.Object, ByVal eventArgs As AxMSChart20Lib._DMSChartEvents_SeriesSelectedEvent) Handles Profile.SeriesSelected
        Try

            Dim ii As Short

            If MD((eventArgs.series - 1) / 2).SelSegs Then
                If MD((eventArgs.series - 1) / 2).IsProfile Then
                    Profile.Plot.SeriesCollection().Item(eventArgs.series).Pen.VtColor.Set(255, 0, 0)
                Else
                    Profile.Plot.SeriesCollection().Item(eventArgs.series).Pen.VtColor.Set(0, 255, 0)
                End If
                ' NoSelSegs is adjusted here for the button state, and PrData_Click recounts it
                ' from the flags anyway.
                NoSelSegs = NoSelSegs - 1
                If NoSelSegs > 1 Then
                    EditMotion.Enabled = False
                    WarnMotion.Visible = True
                Else
                    EditMotion.Enabled = True
                    WarnMotion.Visible = False
                End If

                ' FromGraph is True only while PrData_Click runs on behalf of a chart click, so it
                ' keeps the ChosenItem set here.
                FromGraph = True

                ' ii counts PD points while list rows start at 0, so it is lowered by one to index
                ' the row and raised back before Exit For leaves the loop.
                For ii = 1 To PD.Numpoints
                    If PD.WhatSeries(ii) = (eventArgs.series - 1) / 2 Then
                        ii = ii - 1
                        ' The row is deselected first. PrData_Click then sees SelSegs True and
                        ' deselects the rest of the motion's rows.
                        PrData.Items(ii).Selected = False

                        ChosenItem = PrData.Items(ii)
                        ii = ii + 1
                        GotOne = True
                        mouseButtonClicked = 1
                        PrData_Click(PrData, New System.EventArgs())
                        PrData.Focus()
                        Exit For
                    End If
                Next ii
                PrData.Refresh()
                FromGraph = False

            Else
                Profile.Plot.SeriesCollection().Item(eventArgs.series).Pen.VtColor.Set(0, 0, 255)
                ' Else the program is selecting the segments
                ' If 2 motion segment are selected then disabled the motion editing
                NoSelSegs = NoSelSegs + 1
                If NoSelSegs > 1 Then
                    EditMotion.Enabled = False
                    WarnMotion.Visible = True
                Else
                    EditMotion.Enabled = True
                    WarnMotion.Visible = False
                End If

                FromGraph = True
                ' Same lookup as above, but the row is selected before PrData_Click sees SelSegs
                ' False and selects the whole motion.
                For ii = 1 To PD.Numpoints
                    'to get the number of segments
                    If PD.WhatSeries(ii) = (eventArgs.series - 1) / 2 Then

                        ii = ii - 1
                        PrData.Items.Item(ii).Selected = True

                        ChosenItem = PrData.Items(ii)
                        ii = ii + 1
                        GotOne = True
                        mouseButtonClicked = 1
                        PrData_Click(PrData, New System.EventArgs())
                        PrData.Focus()
                        Exit For
                    End If
                Next ii
                PrData.Refresh()
                FromGraph = False

                'in the if condition if the user click a lable the
                'corresponding data in the list will highlighted
                GotOne = True

            End If
        Catch ex As Exception
            report_error("AllAdvPrf.Profile_SeriesSelected", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub
	
	''' <summary>
	''' Resets every motion line to its unselected colour: red for profile motions and green for all
	''' others. Motion k is drawn as series 2k + 1.
	''' </summary>
	Private Sub LineColors()

        Try
            Dim Xx As Short

            For Xx = 1 To NumberMotions * 2 + 1
                'change the color of the selected or not selected segment
                If MD((Xx - 1) / 2).IsProfile Then
                    Profile.Plot.SeriesCollection(Xx).Pen.VtColor.Set(255, 0, 0)
                Else
                    Profile.Plot.SeriesCollection(Xx).Pen.VtColor.Set(0, 255, 0)
                End If
            Next Xx
        Catch ex As Exception
            report_error("AllAdvPrf.LineColors", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub
	
	''' <summary>
	''' Copies the previous motion's load array and count onto the newest motion without opening the
	''' load dialog. With a single motion nothing is copied.
	''' </summary>
	Private Sub UsePreviousLoads()
        Try
            If NumberMotions > 0 Then
                MD(NumberMotions).LFD = VB6.CopyArray(MD(NumberMotions - 1).LFD)
                MD(NumberMotions).NumberLoads = MD(NumberMotions - 1).NumberLoads
            End If
        Catch ex As Exception
            report_error("AllAdvPrf.UsePreviousLoads", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub
	
	''' <summary>
	''' Handles a left click on a row, or a chart click forwarded with FromGraph set. XY is the PD
	''' point number from the row text. If that point's motion is selected, it is deselected,
	''' otherwise selected. Rows of the same motion within two points on either side change with it,
	''' since a motion has at most three points. A pass over the whole list then makes each motion's
	''' flag follow its rows, recolours lines and recounts.
	''' </summary>
	Private Sub PrData_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PrData.Click
        Try
            Dim XY As Short
            Dim ll As Short

            If mouseButtonClicked = 1 Then

                If Not FromGraph Then ChosenItem = PrData.SelectedItems.Item(0)
                GotOne = True

                'starts to do formating and change the colors of selected and non selected elements
                If GotOne Then
                    XY = Val(ChosenItem.Text)
                    'selecting the data in 2-d graph while selecting the data in velocity profile
                    'makes transparent selected element
                    If PrData.FocusedItem IsNot Nothing Then PrData.FocusedItem.Focused = False

                    'by clicking the lists the corresponding line segments will change color
                    If MD(PD.WhatSeries(XY)).SelSegs = True Then
                        MD(PD.WhatSeries(XY)).SelSegs = False
                        ' Walks back from XY to XY - 2 and stops before point 0. The row index is
                        ' the point number less one, so ll is shifted down and back around the row
                        ' access.
                        For ll = XY To XY - 2 Step -1
                            If ll > 0 Then
                                If PD.WhatSeries(ll) = PD.WhatSeries(XY) Then
                                    If MD(PD.WhatSeries(XY)).IsProfile Then
                                        Profile.Plot.SeriesCollection(PD.WhatSeries(XY) * 2 + 1).Pen.VtColor.Set(255, 0, 0)
                                    Else
                                        Profile.Plot.SeriesCollection(PD.WhatSeries(XY) * 2 + 1).Pen.VtColor.Set(0, 255, 0)
                                    End If
                                    ll = ll - 1
                                    PrData.Items(ll).Selected = False
                                    ll = ll + 1
                                End If
                            End If
                        Next ll
                        ' Walks forward up to two points, staying within Numpoints.
                        For ll = XY + 1 To XY + 2
                            If ll <= PD.Numpoints Then
                                If PD.WhatSeries(ll) = PD.WhatSeries(XY) Then
                                    If MD(PD.WhatSeries(XY)).IsProfile Then
                                        Profile.Plot.SeriesCollection(PD.WhatSeries(XY) * 2 + 1).Pen.VtColor.Set(255, 0, 0)
                                    Else
                                        Profile.Plot.SeriesCollection(PD.WhatSeries(XY) * 2 + 1).Pen.VtColor.Set(0, 255, 0)
                                    End If
                                    ll = ll - 1
                                    PrData.Items(ll).Selected = False
                                    ll = ll + 1
                                End If
                            End If
                        Next ll
                    Else
                        MD(PD.WhatSeries(XY)).SelSegs = True
                        For ll = XY To XY - 2 Step -1
                            If ll > 0 Then
                                If PD.WhatSeries(ll) = PD.WhatSeries(XY) Then
                                    Profile.Plot.SeriesCollection(PD.WhatSeries(ll) * 2 + 1).Pen.VtColor.Set(0, 0, 255)
                                    ll = ll - 1
                                    PrData.Items(ll).Selected = True
                                    ll = ll + 1
                                End If
                            End If
                        Next ll
                        For ll = XY + 1 To XY + 2
                            If ll <= PD.Numpoints Then
                                If PD.WhatSeries(ll) = PD.WhatSeries(XY) Then
                                    Profile.Plot.SeriesCollection(PD.WhatSeries(ll) * 2 + 1).Pen.VtColor.Set(0, 0, 255)
                                    ll = ll - 1
                                    PrData.Items(ll).Selected = True
                                    ll = ll + 1
                                End If
                            End If
                        Next ll
                    End If
                    'loop updates which segments are selected in the list
                    For ll = 1 To PD.Numpoints
                        'if item is selected it belongs to a selected motion
                        If PrData.Items(ll - 1).Selected Then
                            ' Rows are visited in order and each one sets its motion's flag, so a
                            ' motion's flag ends up following its last row.
                            Profile.Plot.SeriesCollection(PD.WhatSeries(ll) * 2 + 1).Pen.VtColor.Set(0, 0, 255)
                            MD(PD.WhatSeries(ll)).SelSegs = True
                            'If item is not selected it belongs to a motion not selected
                        Else
                            MD(PD.WhatSeries(ll)).SelSegs = False
                            If MD(PD.WhatSeries(ll)).IsProfile Then
                                Profile.Plot.SeriesCollection(PD.WhatSeries(ll) * 2 + 1).Pen.VtColor.Set(255, 0, 0)
                            Else
                                Profile.Plot.SeriesCollection(PD.WhatSeries(ll) * 2 + 1).Pen.VtColor.Set(0, 255, 0)
                            End If
                        End If
                    Next ll
                    'Marking the number of selected segments in velocity profile
                    NoSelSegs = 0
                    For ll = 0 To NumberMotions
                        If MD(ll).SelSegs Then
                            NoSelSegs = NoSelSegs + 1
                        End If
                    Next ll
                    'checking for the validation before entering move time profile
                    If NoSelSegs > 1 Then
                        EditMotion.Enabled = False
                        WarnMotion.Visible = True
                    Else
                        EditMotion.Enabled = True
                        WarnMotion.Visible = False
                    End If
                    RefreshLines()
                End If
                ' Reset so that a Click not preceded by a fresh left mouse-down is ignored.
                mouseButtonClicked = 0
            End If
        Catch ex As Exception
            report_error("AllAdvPrf.PrData_Click", "Exception", "Exception: " & ex.ToString)
        End Try
	End Sub
	
	''' <summary>
	''' After confirmation, removes NoSelSegs selected motions, one per pass. Each pass shifts every
	''' motion after the first selected one down by one place and drops the last slot. If only the
	''' last motion is selected, the drop alone removes it. Example: motions 0 to 3 with 1 and 3
	''' selected. Pass one leaves 0, 2, 3 and pass two drops 3. The count of passes comes from
	''' NoSelSegs, so it must match the SelSegs flags.
	''' </summary>
	Sub btnDeleteMotion()
        Try

            Dim Ans As Object
            Dim Sx As Object
            Dim Found As Object


            Found = False
            Ans = MsgBox(FailedMessages(46), MsgBoxStyle.OkCancel)

            If Ans = MsgBoxResult.Ok Then

                While NoSelSegs > 0
                    If NoSelSegs > 0 Then
                        Found = False
                        For Sx = 0 To NumberMotions - 1
                            If MD(Sx).SelSegs Then
                                Found = True
                            End If
                            If Found = True Then
                                MD(Sx) = MD(Sx + 1)
                            End If
                        Next Sx
                        NumberMotions = NumberMotions - 1
                        ' With no motions left MD is erased.
                        If NumberMotions < 0 Then
                            Erase MD
                        Else
                            ReDim Preserve MD(NumberMotions)
                        End If
                        NoSelSegs = NoSelSegs - 1
                    End If
                End While
                If NumberMotions < 1 Then
                    GotOne = False
                End If
                LoadProfile()
            End If
            'To reset the velocity profile when the data entered by the user were deleted
            If NumberMotions = -1 Then
                ReDim PD.DistanceData(0)
                PD.Numpoints = 0
            End If

            ' The current segment goes back to index 0, because the old index may now be past the
            ' end.
            WhichSegment = 0
            GotOne = False
        Catch ex As Exception
            report_error("AllAdvPrf.btnDeleteMotion", "Exception", "Exception: " & ex.ToString)
        End Try
	End Sub
	
	''' <summary>
	''' Inserts a new motion before the first selected one. InsertWhat sets EditWhichLoad: 0 opens
	''' the profile dialog, 1 the segment dialog and any other value the dwell dialog, with
	''' InsertMode True while it runs. Unless the dialog was cancelled, the code takes the last MD
	''' slot as the new motion, deals with its loads and moves it into the insert position.
	''' </summary>
	Sub btnInsertMotion()
        Try

            Dim StartNum As Short
            Dim InsPos As Short
            Dim ThisMotion As MotionData
            Dim YY As Short
            Dim MotErr As Boolean

            MotErr = False
            InsPos = -1
            'check to see if one is selected
            For YY = 0 To NumberMotions
                If MD(YY).SelSegs Then
                    MotErr = True
                    Exit For
                End If
                MotErr = False
            Next YY
            'process the segment
            If MotErr Then

                StartNum = MsgBox(FailedMessages(47), MsgBoxStyle.OkCancel)
                If StartNum = MsgBoxResult.Ok Then
                    InsertWhat.ShowDialog()
                    For YY = 0 To NumberMotions
                        If MD(YY).SelSegs Then
                            InsPos = YY
                            Exit For
                        End If
                    Next YY
                    ' With no selected motion, the position would be one past the end.
                    If InsPos = -1 Then InsPos = NumberMotions + 1
                    ReDim Preserve MD(NumberMotions)
                    EditMode = False
                    ' The insert position stays selected while the dialog is open.
                    MD(InsPos).SelSegs = True
                    InsertMode = True

                    If EditWhichLoad = 0 Then
                        AllBasPrf.ShowDialog()
                    ElseIf EditWhichLoad = 1 Then
                        AllAddSeg.ShowDialog()
                    Else
                        AllDwell.ShowDialog()
                    End If
                    InsertMode = False

                    ' A cancelled dialog added no motion, so there is nothing to load or shift.
                    If Not Cancelling Then
                    If UseExisting And NumberMotions > 0 Then
                        'use existing loads
                        UsePreviousLoads()
                    Else
                        EditPreviousLoads()
                    End If

                    ' shift the data down
                    ThisMotion = MD(NumberMotions)
                    ' Example: motions 0 to 4 with motion 2 selected, and the new motion in slot
                    ' 5. Slots 5, 4 and 3 take motions 4, 3 and 2, and the new motion goes into
                    ' slot 2.
                    For StartNum = NumberMotions To InsPos + 1 Step -1
                        MD(StartNum) = MD(StartNum - 1)
                    Next StartNum
                    MD(InsPos) = ThisMotion
                    End If
                    Cancelling = False

                End If
            Else
                StartNum = MsgBox(FailedMessages(43))
            End If


            ' Rebuilt even after a cancel or an empty selection, so the list and chart match MD.
            LoadProfile()
            If PrData.FocusedItem IsNot Nothing Then PrData.FocusedItem.Focused = False
            PrData.Refresh()
            GotOne = False
        Catch ex As Exception
            report_error("AllAdvPrf.btnInsertMotion", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Replaces each selected profile motion with separate segment motions, one per PD point it
    ''' produced: two for a triangle (Method 1) and three otherwise. Each new motion takes its final
    ''' velocity from its point and its time from the gap to the point before. Its acceleration is
    ''' the change in velocity over that time, and its distance is the average velocity times the
    ''' time. Example: a ramp from 0 to 5 over 2 s gives MaxAccel 2.5 and DistTraveled 5.
    ''' </summary>
    Sub btnBreakApart()
        Try

            Dim AnySelected As Boolean
            Dim III As Short
            Dim MoveNo As Short
            Dim Mtion As MotionData
            Dim QQQ As Short
            Dim AddMotion As Short
            Dim Shifted As Short


            ' Checking to see if one is selected to breakapart
            For III = 0 To NumberMotions
                If MD(III).SelSegs Then
                    AnySelected = True
                    Exit For
                End If
                AnySelected = False
            Next III
            If AnySelected Then
                III = MsgBox(FailedMessages(48), MsgBoxStyle.OkCancel)
                If III = MsgBoxResult.Ok Then
                    ' NumberMotions grows as profiles break apart, so the bound is read on every pass.
                    III = 0
                    Do While III <= NumberMotions
                        AddMotion = 0
                        If MD(III).IsProfile And MD(III).SelSegs Then
                            'rearanging the profiles

                            If MD(III).Method = 1 Then
                                'for triangle loop one more motion
                                NumberMotions = NumberMotions + 1
                                ' AddMotion is the number of motions that replace the profile.
                                AddMotion = 2
                            Else
                                'loop two more motions
                                NumberMotions = NumberMotions + 2
                                AddMotion = 3
                            End If
                            ReDim Preserve MD(NumberMotions)
                            ' Moves later motions up by AddMotion - 1 to free slots after III.
                            ' Example: a triangle at 1 with motions 0 to 3. The count becomes 4,
                            ' and slots 4 and 3 take motions 3 and 2, which frees slot 2.
                            For QQQ = NumberMotions To III + AddMotion Step -1
                                MD(QQQ) = MD(QQQ - AddMotion + 1)
                            Next QQQ
                            'keep a copy of the original profile
                            Mtion = MD(III)

                            '--------------create first Segment-----------------------
                            'search for the proper MoveNo for this segmet
                            MoveNo = MoveNo + 1
                            ' Finds the first PD point recorded for motion III. PD still holds the
                            ' indices from before this pass, and the profiles broken apart so far have
                            ' moved it up by Shifted places; the search starts after their points.
                            While PD.WhatSeries(MoveNo) <> III - Shifted
                                MoveNo = MoveNo + 1
                            End While
                            ' Profiles further on find their points after these, so the offset
                            ' grows by the number of added motions.
                            Shifted = Shifted + AddMotion - 1

                            MD(III).Limiter = 2
                            MD(III).IsProfile = False
                            ' The first new segment ends at the profile's first PD point, the end
                            ' of acceleration, and starts from the point before it.
                            MD(III).FinalVel = PD.Velocitydata(MoveNo)
                            MD(III).TotalTime = PD.Timedata(MoveNo) - PD.Timedata(MoveNo - 1)
                            'determination of the acceleration
                            MD(III).MaxAccel = (MD(III).FinalVel - PD.Velocitydata(MoveNo - 1)) / MD(III).TotalTime
                            'determination of the displacement or the distance traveled
                            MD(III).DistTraveled = 0.5 * MD(III).TotalTime * (PD.Velocitydata(MoveNo - 1) + MD(III).FinalVel)
                            ' Each point is relabelled with the index of the new motion made from
                            ' it.
                            PD.WhatSeries(MoveNo) = III
                            MoveNo = MoveNo + 1
                            III = III + 1

                            '-------------------create second segment-----------------
                            MD(III) = Mtion
                            MD(III).Limiter = 2
                            MD(III).IsProfile = False
                            MD(III).FinalVel = PD.Velocitydata(MoveNo)
                            MD(III).TotalTime = PD.Timedata(MoveNo) - PD.Timedata(MoveNo - 1)
                            MD(III).MaxAccel = (MD(III).FinalVel - PD.Velocitydata(MoveNo - 1)) / MD(III).TotalTime
                            MD(III).DistTraveled = 0.5 * MD(III).TotalTime * (PD.Velocitydata(MoveNo - 1) + MD(III).FinalVel)
                            PD.WhatSeries(MoveNo) = III
                            'create third segment
                            If Mtion.Method <> 1 Then

                                MoveNo = MoveNo + 1
                                III = III + 1
                                MD(III) = Mtion
                                MD(III).Limiter = 2
                                MD(III).IsProfile = False
                                MD(III).FinalVel = PD.Velocitydata(MoveNo)
                                MD(III).TotalTime = PD.Timedata(MoveNo) - PD.Timedata(MoveNo - 1)
                                MD(III).MaxAccel = (MD(III).FinalVel - PD.Velocitydata(MoveNo - 1)) / MD(III).TotalTime
                                MD(III).DistTraveled = 0.5 * MD(III).TotalTime * (PD.Velocitydata(MoveNo - 1) + MD(III).FinalVel)
                                PD.WhatSeries(MoveNo) = III
                            End If
                        End If
                        ' Also steps past the last new segment, so the next pass looks at the
                        ' motion that followed the profile.
                        III = III + 1
                    Loop
                    ' Every selection is cleared before the rebuild, so the new segments start
                    ' unselected.
                    If PrData.FocusedItem IsNot Nothing Then PrData.FocusedItem.Focused = False
                    For III = 0 To NumberMotions
                        MD(III).SelSegs = False
                    Next III
                    LoadProfile()
                    PrData.Refresh()
                End If
            Else
                III = MsgBox(FailedMessages(43))
            End If

            GotOne = False
        Catch ex As Exception
            report_error("AllAdvPrf.btnBreakApart", "Exception", "Exception: " & ex.ToString)
        End Try
	End Sub
	
    ''' <summary>
    ''' Takes a snapshot of MD into BMD and records in SS which motions were selected. MD itself is
    ''' not changed until a paste. Copying is refused when NumberMotions is above 100, and without a
    ''' selection the user gets message 43.
    ''' </summary>
    Sub btnCopySegs()
        Try
            Dim Ax As Boolean
            Dim Xz As Short

            'Simply check to see if one segment is selected
            'only motion profiles will be copied, not loads.
            If NumberMotions <= 100 Then
                For Xz = 0 To NumberMotions
                    If MD(Xz).SelSegs Then
                        Ax = True
                        Exit For
                    End If
                    Ax = False
                Next Xz

                'okay ready to copy this section over
                If Ax Then

                    If NumberMotions >= 0 Then

                        CutMode = False

                        ReDim SS(NumberMotions)
                        BS = NumberMotions

                        ReDim BMD(NumberMotions)
                        BMD = VB6.CopyArray(MD)
                        CopyData = False

                        For Xz = 0 To NumberMotions
                            If MD(Xz).SelSegs Then
                                SS(Xz) = True
                                CopyData = True
                            Else
                                SS(Xz) = False
                            End If
                        Next Xz
                    End If
                Else
                    Xz = MsgBox(FailedMessages(43))
                End If
                GotOne = False
            Else
                MsgBox("Cannot exceed 100 motion segments")
            End If
        Catch ex As Exception
            report_error("AllAdvPrf.btnCopySegs", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Takes the same snapshot as btnCopySegs, with CutMode True, but without the selection or size
    ''' checks. MD is not changed here.
    ''' </summary>
    Public Sub btnCutSegs()
        Try

            Dim Yx As Short
            CutMode = True

            ReDim SS(NumberMotions)
            BS = NumberMotions

            ReDim BMD(NumberMotions)
            BMD = VB6.CopyArray(MD)
            CopyData = False

            'determining the position of the data
            For Yx = 0 To NumberMotions
                If MD(Yx).SelSegs Then
                    SS(Yx) = True
                    CopyData = True
                Else
                    SS(Yx) = False
                End If
            Next Yx
        Catch ex As Exception
            report_error("AllAdvPrf.btnCutSegs", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Inserts the copied motions before the first selected motion. With none selected it appends
    ''' them after the last motion, because the search loop then ends at NumberMotions + 1. A paste
    ''' is allowed only when the final velocity before the insert point equals both the velocity the
    ''' copied block started from and its final velocity. That velocity counts as 0 at the start of
    ''' the sequence or when no motion is selected.
    ''' </summary>
    Public Sub btnPasteSegs()
        Try
            Dim BtwS As Single
            Dim Bcl As Single

            Dim FCS As Single
            Dim BcF As Single

            Dim Copied As Short
            Dim ff As Short
            Dim Hh As Short
            Dim Pos As Short


            'CutMode = False means the user is clicking the copy tool
            'CutMode = True means the user is clicking the cut tool
            If CopyData Then
                '---------- setting speed and type conditions for pasting ------------
                BtwS = 0
                Bcl = 0
                FCS = 0
                BcF = 0

                'now we check what the speed and types are going into paste
                If NumberMotions >= 0 Then
                    ' FCS is the final velocity of the snapshot motion just before the first
                    ' copied one, or 0 when the block starts at motion 0.
                    For Hh = 1 To BS
                        If SS(Hh) Then
                            'check the starting speed of the copied section
                            FCS = BMD(Hh - 1).FinalVel
                            Exit For
                        End If
                    Next Hh
                    If SS(0) Then
                        FCS = 0
                    End If

                    ' BcF is the final velocity of the last copied motion.
                    For Hh = BS To 0 Step -1
                        If SS(Hh) Then
                            'check the final speed of the copied section
                            BcF = BMD(Hh).FinalVel
                            Exit For
                        End If
                    Next Hh

                    For Pos = 0 To NumberMotions
                        If MD(Pos).SelSegs Then
                            If Pos <> 0 Then
                                BtwS = MD(Pos - 1).FinalVel
                                Bcl = BtwS
                            End If
                            Exit For
                        End If
                    Next Pos

                    ' Example: a block copied from rest that ends at rest can be pasted only where
                    ' the motion before ends at velocity 0. A block that starts at 5 and ends at 0
                    ' never passes, because one velocity cannot equal both.
                    If BtwS = FCS And Bcl = BcF Then
                        'all is acceptable, it is time to paste information
                        'We need to shift things appropriately for the enlarged MD array
                        'update array
                        Copied = 0

                        ' Copied counts the selected snapshot motions, and NumberMotions grows by
                        ' the same amount.
                        For Hh = 0 To BS
                            If SS(Hh) Then
                                NumberMotions = NumberMotions + 1
                                Copied = Copied + 1
                            End If
                        Next Hh

                        ReDim Preserve MD(NumberMotions)

                        'replace data at existing MD(i) position to MD(i+copied)
                        For ff = NumberMotions To Pos + Copied Step -1
                            MD(ff) = MD(ff - Copied)
                        Next ff

                        'Copy data from BMD to MD at empty(!) spot created above
                        For Hh = 0 To BS
                            If SS(Hh) Then
                                MD(Pos) = BMD(Hh)
                                Pos = Pos + 1
                            End If
                        Next Hh

                        'Make certain to disselect the pasted elements
                        For Hh = 0 To NumberMotions
                            MD(Hh).SelSegs = False
                        Next Hh

                        'finally reload the profile
                        LoadProfile()
                        If PrData.FocusedItem IsNot Nothing Then PrData.FocusedItem.Focused = False
                        PrData.Refresh()
                    Else
                        ff = MsgBox(FailedMessages(49))
                    End If
                End If
                GotOne = False
            End If
        Catch ex As Exception
            report_error("AllAdvPrf.btnPasteSegs", "Exception", "Exception: " & ex.ToString)
        End Try
	End Sub
	
	''' <summary>
	''' Makes each row's selection and its motion's line colour follow SelSegs: blue when selected,
	''' otherwise red for profiles and green for the rest. Row gg - 1 belongs to PD point gg. Focus
	''' moves to the list only when the form is not loading.
	''' </summary>
	Private Sub RefreshLines()

        Try
            Dim gg As Short
            For gg = 1 To PD.Numpoints
                If MD(PD.WhatSeries(gg)).SelSegs Then
                    gg = gg - 1
                    PrData.Items(gg).Selected = True

                    gg = gg + 1
                    Profile.Plot.SeriesCollection(PD.WhatSeries(gg) * 2 + 1).Pen.VtColor.Set(0, 0, 255)
                Else
                    gg = gg - 1
                    PrData.Items(gg).Selected = False

                    gg = gg + 1
                    If MD(PD.WhatSeries(gg)).IsProfile Then
                        Profile.Plot.SeriesCollection(PD.WhatSeries(gg) * 2 + 1).Pen.VtColor.Set(255, 0, 0)
                    Else
                        Profile.Plot.SeriesCollection(PD.WhatSeries(gg) * 2 + 1).Pen.VtColor.Set(0, 255, 0)
                    End If
                End If
            Next gg
            If Not Loading Then PrData.Focus()
            PrData.Refresh()
        Catch ex As Exception
            report_error("AllAdvPrf.RefreshLines", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Lets other forms close this one. FormClosed then runs its metric conversion as on any close.
    ''' </summary>
    Sub RemoteUnload()
        Try
            'simply unload this form for another form
            Me.Close()
        Catch ex As Exception
            report_error("AllAdvPrf.RemoteUnload", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Clears every selection first, so btnPasteSegs appends the copied motions at the end of the
    ''' sequence.
    ''' </summary>
    Sub btnPasteEnd()
        Try

            Dim TT As Short

            For TT = 0 To NumberMotions
                MD(TT).SelSegs = False
            Next TT
            btnPasteSegs()
        Catch ex As Exception
            report_error("AllAdvPrf.btnPasteEnd", "Exception", "Exception: " & ex.ToString)
        End Try
	End Sub

    ''' <summary>
    ''' Dispatches on the menu item's name. Paste After appends at the end, and Paste Before inserts
    ''' before the first selected motion.
    ''' </summary>
    Private Sub PopupMenu_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles PopupMenu.ItemClicked
        Try
            If e.ClickedItem.Name = "contextDelete" Then
                btnDeleteMotion()
            ElseIf e.ClickedItem.Name = "contextInsert" Then
                btnInsertMotion()
            ElseIf e.ClickedItem.Name = "contextBreak" Then
                btnBreakApart()
            ElseIf e.ClickedItem.Name = "contextCopy" Then
                Call btnCopySegs()
            ElseIf e.ClickedItem.Name = "contextPasteAfter" Then
                btnPasteEnd()
            ElseIf e.ClickedItem.Name = "contextPasteBefore" Then
                btnPasteSegs()
            End If
        Catch ex As Exception
            report_error("AllAdvPrf.PopupMenu_ItemClicked", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Opens ElectricHelp.chm from AppPath at its keyword index, using the form caption as the
    ''' keyword, and marks the request handled so no default help runs.
    ''' </summary>
    Private Sub AllAdvPrf_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        Try
            HelpProviderFenlenex = New HelpProvider
            HelpProviderFenlenex.HelpNamespace = AppPath & "\ElectricHelp.chm"
            Help.ShowHelp(Me, HelpProviderFenlenex.HelpNamespace, HelpNavigator.KeywordIndex, Me.Text)
            hlpevent.Handled = True
        Catch ex As Exception
            report_error("AllAdvPrf.AllAdvPrf_HelpRequested", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Records which button went down. The Click event that follows the mouse-down then lets
    ''' PrData_Click ignore right clicks.
    ''' </summary>
    Private Sub PrData_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PrData.MouseDown
        Try
            If e.Button = Windows.Forms.MouseButtons.Left Then
                mouseButtonClicked = 1
            ElseIf e.Button = Windows.Forms.MouseButtons.Right Then
                mouseButtonClicked = 2
            End If
        Catch ex As Exception
            report_error("AllAdvPrf.PrData_MouseDown", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same reset as a click on empty list space in PrData_MouseUp: default line colours, no
    ''' selected rows, no selected motions and a zero count.
    ''' </summary>
    Private Sub RefreshAllListMsChart()
        Try
            Dim ssz As Integer
            'reset line colors and clear every selection in the list
            LineColors()
            For ssz = 0 To PrData.Items.Count - 1
                PrData.Items.Item(ssz).Selected = False
                PrData.Items(ssz).Focused = False
                MD(PD.WhatSeries(ssz + 1)).SelSegs = False
            Next ssz
            NoSelSegs = 0
        Catch ex As Exception
            report_error("AllAdvPrf.RefreshAllListMsChart", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub
End Class
