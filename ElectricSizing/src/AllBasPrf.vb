' Lets the user add or edit one motion segment in the shared Common.MD array at index
' Common.Needed, either by move time or by maximum speed, using one of three methods picked from
' radio-button arrays. Load either finds the first selected motion to edit or appends a new slot
' and points Common.Needed at it. From then on, each TextChanged handler writes the typed number
' straight into that slot's Distance, Cap or Limiter fields. View and Done validate the inputs;
' CalcProfile turns the slot into velocity points for the Profile chart and the summary labels.
' Done fixes the sign of the stored values from the Forward/Reverse choice, and Cancel puts back
' the snapshot taken at the end of Load. The KeyDown, KeyPress and TextChanged handlers share
' caret and key flags, which keeps every box in a fixed three-decimal format while the user types.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
''' <summary>
''' Dialog form whose controls are bound by hand to Common.MD(Common.Needed); most handlers read or
''' write that one element rather than holding their own copy of the motion.
''' </summary>
Friend Class AllBasPrf
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set True in Load and not cleared anywhere in this class, so the TextChanged handlers copy
    ''' text into Common.MD on every change from the first one raised during Load onward.
    ''' </summary>
    Dim isloading As Boolean
    ''' <summary>
    ''' What Common.MD(Common.Needed) held when Load finished; Cancel_Click assigns it back so edits
    ''' made in the boxes are undone.
    ''' </summary>
    Dim temp As Common.MotionData
    Dim ActualDistance As Single
    ''' <summary>
    ''' Caret position captured on KeyDown or KeyPress in whichever box has focus; the matching
    ''' TextChanged uses it to put the caret back after reformatting the text.
    ''' </summary>
    Dim intCursorPositon As Integer
    ''' <summary>
    ''' Index of the "." in the focused box at key time, or -1 when there is none; used to step the
    ''' caret over the decimal point.
    ''' </summary>
    Dim intDotPosition As Integer
    ''' <summary>
    ''' Set by KeyPress when Backspace was pressed, so TextChanged moves the caret one place left
    ''' instead of right.
    ''' </summary>
    Dim boolBackSpace As Boolean
    ''' <summary>
    ''' Set by KeyPress when "." was typed, so TextChanged puts the caret just after the existing
    ''' decimal point.
    ''' </summary>
    Dim boolDot As Boolean
    ''' <summary>
    ''' Set only by the KeyDown handlers for the Delete key, so TextChanged leaves the caret where
    ''' it was.
    ''' </summary>
    Dim boolDelete As Boolean
    ''' <summary>
    ''' Distance saved by Reverse_Click before it makes it negative; Forward_Click restores it in
    ''' insert or edit mode when it is above zero.
    ''' </summary>
    Dim valMoveDistance As Single = 0.0#
    ''' <summary>
    ''' Whether the box under the mouse already had focus when the pointer entered; shared by all
    ''' five input boxes and used to select all on the first click only.
    ''' </summary>
    Dim boolFocused As Boolean


    ''' <summary>
    ''' Handles the time-method radio array; index 2 is the acc/dec-time method, which is the only
    ''' one that uses the AccDecTime box.
    ''' </summary>
    Private Sub MethodTime_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MethodTime.CheckedChanged
        Try
            ' CheckedChanged fires for the button being cleared as well as the one being set, so
            ' only the newly checked button acts.
            If eventSender.Checked Then
                Dim Index As Short = MethodTime.GetIndex(eventSender)
                ' Method is one field shared by both the time and speed radio arrays, so this
                ' index also picks the speed button when the mode is switched.
                Common.MD(Common.Needed).Method = Index
                If Index = 2 Then
                    AccDecTime.Enabled = True
                    ' Load sets this radio while Common.Loading is True, and focusing a box then
                    ' would move focus during form setup.
                    If Not Common.Loading Then
                        AccDecTime.Focus()
                    End If
                Else
                    AccDecTime.Enabled = False
                End If
            End If
        Catch ex As Exception
            report_error("AllBasPrf.MethodTime_CheckedChanged", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Handles the speed-method radio array; index 2 enables ConstantVel, whose value CalcProfile
    ''' reads from Limiter for that method.
    ''' </summary>
    Private Sub MethodSpeed_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MethodSpeed.CheckedChanged
        Try

            If eventSender.Checked Then
                Dim Index As Short = MethodSpeed.GetIndex(eventSender)

                ' Stores the same Method field the time array uses, so switching modes keeps the
                ' selected method position.
                Common.MD(Common.Needed).Method = Index
                If Index = 2 Then
                    ConstantVel.Enabled = True
                    If Not Common.Loading Then
                        ConstantVel.Focus()
                    End If
                Else
                    ConstantVel.Enabled = False
                End If
            End If
        Catch ex As Exception
            report_error("AllBasPrf.MethodSpeed_CheckedChanged", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Runs the same input checks as Done_Click and, only when all pass, redraws the chart and
    ''' summary labels without closing the form.
    ''' </summary>
    Private Sub View_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles View.Click
        Try

            Dim FailedFlag As Boolean
            Dim response As Short

            FailedFlag = False

            ' Each check sets FailedFlag without stopping, so one click can show several messages
            ' from the FailedMessages table.
            If Val(MoveDistance.Text) = 0 Then 'make sure the move distances are not zero
                response = MsgBox(FailedMessages(56))
                FailedFlag = True

            Else
                ' ByTime on the slot, not the radio button, decides which set of boxes is checked.
                If Common.MD(Common.Needed).ByTime Then
                    If Val(MoveTime.Text) = 0 Then
                        response = MsgBox(FailedMessages(57))
                        FailedFlag = True
                    End If
                    ' For the acc/dec-time method the ramp time must be non-zero and both ramps
                    ' together must be shorter than the move, e.g. MoveTime 3 with AccDecTime 1.5
                    ' gives 3 >= 3 and is rejected, while 1.4 passes.
                    If (MethodTime(2).Checked = True And (Val(AccDecTime.Text) = 0 Or Val(AccDecTime.Text) * 2 >= Val(MoveTime.Text))) Then
                        response = MsgBox(FailedMessages(58))
                        FailedFlag = True
                    End If
                Else
                    If Val(MaxVel.Text) = 0 Then
                        response = MsgBox(FailedMessages(59))
                        FailedFlag = True
                    End If
                    ' For speed method 2 the ConstantVel value must be non-zero and must differ
                    ' from MoveDistance, since CalcProfile subtracts it from the move distance.
                    If (MethodSpeed(2).Checked = True And (Val(ConstantVel.Text) = 0 Or Val(ConstantVel.Text) = Val(MoveDistance.Text))) Then
                        response = MsgBox(FailedMessages(60))
                        FailedFlag = True
                    End If
                End If
            End If

            ' CalcProfile reads the values already written to Common.MD by the TextChanged
            ' handlers, not the text boxes.
            If Not FailedFlag Then
                CalcProfile()
            End If
        Catch ex As Exception
            report_error("AllBasPrf.View_Click", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' In add mode Load incremented Common.NumberMotions, so this takes the count back down and
    ''' sets Cancelling for the caller; the enlarged MD array itself is left as it is.
    ''' </summary>
    Private Sub Cancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Cancel.Click
        Try
            If Not Common.EditMode Then
                Common.NumberMotions = Common.NumberMotions - 1
                Common.Cancelling = True
            End If
            ' Restores the slot from the snapshot in both add and edit mode, undoing values the
            ' TextChanged handlers wrote while the form was open.
            Common.MD(Common.Needed) = temp
            Me.Close()
        Catch ex As Exception
            report_error("AllBasPrf.Cancel_Click", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Validates the same way View_Click does, then records the segment, applies the direction sign
    ''' and closes.
    ''' </summary>
    Private Sub Done_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Done.Click
        Try

            Dim FailedFlag As Boolean
            Dim response As Short

            FailedFlag = False

            If Val(MoveDistance.Text) = 0 Then 'make sure the move distances are not zero
                response = MsgBox(FailedMessages(56))
                FailedFlag = True

            Else
                If Common.MD(Common.Needed).ByTime Then
                    If Val(MoveTime.Text) = 0 Then
                        response = MsgBox(FailedMessages(57))
                        FailedFlag = True
                    End If
                    If (MethodTime(2).Checked = True And (Val(AccDecTime.Text) = 0 Or Val(AccDecTime.Text) * 2 >= Val(MoveTime.Text))) Then
                        response = MsgBox(FailedMessages(58))
                        FailedFlag = True
                    End If
                Else
                    If Val(MaxVel.Text) = 0 Then
                        response = MsgBox(FailedMessages(59))
                        FailedFlag = True
                    End If
                    If (MethodSpeed(2).Checked = True And (Val(ConstantVel.Text) = 0 Or Val(ConstantVel.Text) = Val(MoveDistance.Text))) Then
                        response = MsgBox(FailedMessages(60))
                        FailedFlag = True
                    End If
                End If
            End If


            ' Nothing in Common.MD is touched here when a check failed, and the form stays open.
            If Not FailedFlag Then
                ' Only a new motion records which segment was added and whether UsePrevious was
                ' checked; edit mode leaves both globals unchanged.
                If Not Common.EditMode Then
                    Common.WhichSegment = Common.Needed
                    If UsePrevious.Checked Then
                        Common.UseExisting = True
                    Else
                        Common.UseExisting = False
                    End If
                End If

                ' Reverse is stored as negative values: Distance always, and in speed mode also
                ' Limiter and Cap, since there they hold distance and velocity; in time mode Cap
                ' and Limiter are times and keep their sign.
                If Reverse.Checked Then
                    Common.MD(Common.Needed).Distance = Math.Abs(Common.MD(Common.Needed).Distance) * -1.0#
                    If Not Common.MD(Common.Needed).ByTime Then
                        Common.MD(Common.Needed).Limiter = Math.Abs(Common.MD(Common.Needed).Limiter) * -1.0#
                        Common.MD(Common.Needed).Cap = Math.Abs(Common.MD(Common.Needed).Cap) * -1.0#

                    End If
                Else
                    ' Forward forces Distance and Limiter positive in both modes, and Cap only in
                    ' speed mode.
                    Common.MD(Common.Needed).Distance = Math.Abs(Common.MD(Common.Needed).Distance)
                    Common.MD(Common.Needed).Limiter = Math.Abs(Common.MD(Common.Needed).Limiter)
                    If Not Common.MD(Common.Needed).ByTime Then
                        Common.MD(Common.Needed).Cap = Math.Abs(Common.MD(Common.Needed).Cap)
                    End If
                End If
                ' Tells the caller the form closed through Done rather than Cancel.
                Common.Cancelling = False

                Me.Close()
            End If
        Catch ex As Exception
            report_error("AllBasPrf.Done_Click", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Sets up the form either for editing the selected existing motion or for a new one appended
    ''' to Common.MD. It fills the boxes and finally snapshots the slot into temp.
    ''' </summary>
    Private Sub AllBasPrf_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        Try

            Dim intindex, boolLoop As Integer
            Dim dummy(,) As Object
            Dim Index As Short

            ' Common.Loading stops the radio handlers from moving focus; isloading turns on the
            ' TextChanged write-back, so every Text assignment below also writes into
            ' Common.MD(Common.Needed).
            Common.Loading = True
            isloading = True


            CenterForm(Me)

            TotalTime.Text = "0"
            MaxSpeed.Text = "0"
            MaxAccel.Text = "0"

            TimeFrame.Visible = False
            Reverse.Checked = False
            Forward.Checked = False

            ' Edit mode reuses an existing slot and hides the Loads control.
            If Common.EditMode Then ' if it's in edit mode then there should already be motions
                Loads.Visible = False
                ' Common.Needed is itself the loop variable, so after Exit For it indexes the
                ' first motion with SelSegs set; if none is set, the loop leaves it one past
                ' NumberMotions.
                For Common.Needed = 0 To NumberMotions : If Common.MD(Common.Needed).SelSegs Then Exit For
                Next Common.Needed

                ' This assignment raises MoveDistance_TextChanged, which stores the parsed value
                ' back into Distance.
                MoveDistance.Text = VB.Format(Val(Common.MD(Common.Needed).Distance), "0.000")
                If Common.MD(Common.Needed).ByTime Then
                    ByTime.Checked = True
                    TimeFrame.Visible = True
                    SpeedFrame.Visible = False
                    ' Checking the stored method's button raises MethodTime_CheckedChanged, which
                    ' writes the same Method back and sets AccDecTime's enabled state.
                    MethodTime(Common.MD(Common.Needed).Method).Checked = True
                    ' In time mode Cap holds the move time and Limiter the acc/dec time; in speed
                    ' mode they hold the maximum velocity and the ConstantVel value.
                    MoveTime.Text = VB.Format(Val(Common.MD(Common.Needed).Cap), "0.000")
                    Distance.Text = "0.000"
                    AccDecTime.Text = VB.Format(Val(Common.MD(Common.Needed).Limiter), "0.000")
                    If Common.MD(Common.Needed).ByTime Then
                        AccDecTime.Text = VB.Format(Math.Abs(Val(Common.MD(Common.Needed).Limiter)), "0.000")
                    End If

                    If Common.MD(Common.Needed).Method <> 2 Then
                        AccDecTime.Enabled = False
                    End If

                Else
                    TimeFrame.Visible = False
                    SpeedFrame.Visible = True
                    BySpeed.Checked = True

                    MethodSpeed(Common.MD(Common.Needed).Method).Checked = True
                    MaxVel.Text = VB.Format(Math.Abs(Val(Common.MD(Common.Needed).Cap)), "0.000")
                    Distance.Text = "0.000"
                    ConstantVel.Text = VB.Format(Math.Abs(Val(Common.MD(Common.Needed).Limiter)), "0.000")

                    If Common.MD(Common.Needed).Method <> 2 Then
                        ConstantVel.Enabled = False
                    End If
                End If
                ' Direction comes only from the sign of Distance, and Reverse must be set before
                ' the next line so MoveDistance_TextChanged negates the value again after storing
                ' the absolute text.
                If Common.MD(Common.Needed).Distance < 0.0# Then
                    Reverse.Checked = True
                    Forward.Checked = False
                Else
                    Forward.Checked = True
                    Reverse.Checked = False
                End If
                ' The box always shows a positive distance; the sign lives in the Forward/Reverse
                ' radios and in Common.MD.
                MoveDistance.Text = VB.Format(Math.Abs(Val(Common.MD(Common.Needed).Distance)), "0.000")
                ' The first motion starts from rest; later motions start from the preceding
                ' motion's FinalVel.
                If Common.Needed <= 0 Then
                    PrevVelocity.Text = "0 "
                Else
                    PrevVelocity.Text = VB.Format(Val(Common.MD(Common.Needed - 1).FinalVel), "0.000")
                End If

                ' Draws the chart and fills the summary labels from the slot as loaded.
                CalcProfile()
            Else


                ' One placeholder row so the chart shows a single blank row until a profile is
                ' calculated.
                ReDim dummy(0, 3)
                dummy(0, 1) = "dummy" 'add an empty row so only 1 row will show up when the chart is ever brought up
                dummy(0, 2) = 0
                dummy(0, 3) = 0
                Profile.Plot.UniformAxis = False
                Profile.ChartData = VB6.Support.CopyArray(dummy)
                ' Appends a new motion: the count grows by one and the array is resized with its
                ' existing entries kept, so the new slot is at index NumberMotions.
                Common.NumberMotions = Common.NumberMotions + 1
                Loads.Visible = True

                ConstantVel.Enabled = False
                ' ReDim Preserve keeps the earlier motions, and the new element starts with
                ' default field values.
                ReDim Preserve Common.MD(Common.NumberMotions)
                Common.MD(Common.NumberMotions).NumberLoads = -1

                Common.MD(Common.NumberMotions).IsProfile = True
                Common.MD(Common.NumberMotions).Method = 0
                ' The new motion always starts in speed mode with method 0, so the following If
                ' takes its second branch.
                Common.MD(Common.NumberMotions).ByTime = False

                If Common.MD(Common.NumberMotions).ByTime Then
                    ByTime.Checked = True
                    TimeFrame.Visible = True
                Else
                    BySpeed.Checked = True
                    SpeedFrame.Visible = True
                End If

                ' Shows the ending velocity of the motion before the new one, or zero for the
                ' first.
                If Common.NumberMotions <= 0 Then
                    PrevVelocity.Text = "0.000"
                Else
                    PrevVelocity.Text = VB.Format(Val(Common.MD(Common.NumberMotions - 1).FinalVel), "0.000")
                End If

                ' Must be set before the Text assignments below, because their TextChanged
                ' handlers write into Common.MD(Common.Needed).
                Common.Needed = Common.NumberMotions

                ' In insert mode both the move and the available distance start at the full
                ' ER.Stroke.
                If Common.InsertMode Then
                    MoveDistance.Text = VB.Format(Val(ER.Stroke), "0.000")
                    Distance.Text = VB.Format(Val(ER.Stroke), "0.000")
                ElseIf PD.DistanceData(PD.Numpoints) > 0.0# Then
                    MoveDistance.Text = "0.000"
                    Distance.Text = VB.Format(Val(ER.Stroke - PD.DistanceData(PD.Numpoints)), "0.000")

                    MaxVel.Text = "0.000"
                    MoveTime.Text = "0.000"

                    ' Runs the Forward handler directly to set the direction radios and the
                    ' Distance label as if the user had clicked Forward.
                    Forward_Click(Nothing, Nothing)
                Else
                    MoveDistance.Text = "0.000"
                    Distance.Text = VB.Format(Val(ER.Stroke - PD.DistanceData(PD.Numpoints)), "0.000")

                    MaxVel.Text = "0.000"
                    MoveTime.Text = "0.000"
                    ConstantVel.Text = "0.000"
                    AccDecTime.Text = "0.000"

                    Forward_Click(Nothing, Nothing)

                End If

                ' Method was set to 0 above, so AccDecTime starts disabled for a new motion.
                If Common.MD(Common.Needed).Method <> 2 Then
                    AccDecTime.Enabled = False
                End If
            End If

            ' Three length and three velocity unit labels take the user's unit names.
            For Index = 0 To 2
                LengthUnit(Index).Text = Common.User.Length
                VelocityUnit(Index).Text = Common.User.Velocity
            Next Index
            AccelUnit.Text = Common.User.Accel
            Common.Loading = False
            ' Taken last, so Cancel restores the values written during Load rather than an empty
            ' slot.
            temp = Common.MD(Common.Needed)
        Catch ex As Exception
            report_error("AllBasPrf.AllBasPrf_Load", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Builds a four-segment velocity profile (ramp up, constant, ramp down, dwell) for
    ''' Common.MD(Common.Needed). It plots the profile on Profile and writes TotalTime, MaxAccel and
    ''' FinalVel back to the slot. Accel, Limiter and Distance are the durations of the three motion
    ''' segments; the local Distance hides the form's Distance label inside this method.
    ''' </summary>
    Private Sub CalcProfile()
        Try

            Dim a, Distance, final, area, ConstantV, Accel, Limiter, MaxV, TimeForMove, PreviousVel As Single
            Dim boolLoop, intindex As Integer

            'the profile has at most 4 points
            'uses area under the velocity curve to find the acceleration/deceleration time
            'vo = initial velocity
            'vc = constant velocity
            'vm = max velocity
            'vf = final velocity
            'isa and isd = initial start acc/dec and ending start acc/dec
            'ta and td = acc/dec times
            'x = distance moved constant velocity
            'so = distance moved while accelerating to maximum speed
            'sd = distance moved during deceleration
            'v[] = array of points on velocity curve
            'v[0] = 0,v[1] = vo, v[2] = vm, v[3] = vm, v[4] = vf
            '------ diagram -------------
            '(t=moving away, t' = datapoint)
            '       v2----v3
            '      /      \
            '     /        \
            '    /          \
            '   /             \
            '  /               \
            'v0/t0,v1,t0',v2',v3',v4 \ t4',t5' = 0,vo
            'a{2} = 1 (between t0 v1)
            'a{3} = 0 (between t1' t2')
            'a{4} = -1 (between t2' t3')
            '-------- equations ----------
            'the equations are linear so the accel/decel can be anywhere from nothing
            'to all of the time.  Therefore there are infinite possibilities. (Only
            'infinite when acc/decel lies in between points 0 and 4)
            '     ^v
            '      |  v1^  ...........
            '      | / . .           ^ .
            '      |/  . .           r . \
            '      +---x.z\\\\x\\\\\z.s.-\----->t
            '            0       1 1 0 2 3 4
            'x = area 0 (rectangle)
            'z = area 1 (trapezoid)
            's = area 2 (triangle)
            'r = velocity change in acc/decel
            'r = 1/(s+z) , area = r/2+(v1)(x)
            'time doesn't exactly work out when t ends up negative
            Dim v(13), checkfinal As Single
            ' Local chart table that hides the module-level PD used elsewhere in this form; rows 1
            ' to 5 hold a label, a time and a velocity, and row 0 is left empty.
            Dim PD(5, 3) As Object


            ' For later motions this reads the slot's own FinalVel, which the end of this method
            ' sets to the preceding motion's FinalVel.
            If Common.Needed = 0 Then ' try to find the previous motion's endingvelocity
                PreviousVel = 0.0#
            Else
                PreviousVel = Common.MD(Common.Needed).FinalVel
            End If

            ' Works on the move length without sign; direction only changes the sign of MaxV in
            ' speed mode.
            area = Math.Abs(Common.MD(Common.Needed).Distance)

            ' In time mode Cap is the total move time and the segment times come from the chosen
            ' method.
            If Common.MD(Common.Needed).ByTime Then

                final = Common.MD(Common.Needed).Cap
                ConstantV = area / final

                ' Triangle: half the time ramping up, half down, no constant part; e.g. 10 units
                ' in 2 s gives ramps of 1 s, MaxV = 10 / (2 - 1) = 10 and acceleration 10 / 1 =
                ' 10.
                If Common.MD(Common.Needed).Method = 1 Then 'tri-time
                    Limiter = 0.0#
                    Accel = final / 2.0#
                    Distance = final / 2.0#
                ElseIf Common.MD(Common.Needed).Method = 0 Then ' trap time
                    Limiter = final / 3.0#
                    Accel = final / 3.0#
                    Distance = final / 3.0#
                ElseIf Common.MD(Common.Needed).Method = 2 Then ' ACC/DEC time
                    Accel = Common.MD(Common.Needed).Limiter
                    Distance = Common.MD(Common.Needed).Limiter
                    Limiter = final - 2.0# * Common.MD(Common.Needed).Limiter
                End If


                ' The distance equals MaxV times (total time minus half of both ramp times); when
                ' that time is not positive, MaxV keeps its starting value of 0.
                If final - 0.5 * (Accel + Distance) > 0.0# Then
                    MaxV = area / (final - 0.5 * (Accel + Distance))
                End If
                ' Despite its name, TimeForMove holds peak velocity divided by ramp time, i.e. the
                ' acceleration shown in MaxAccel.
                TimeForMove = MaxV / Accel

            Else 'by speed

                ' In speed mode Cap is the maximum velocity and the segment times are derived from
                ' it and the distance.
                MaxV = Common.MD(Common.Needed).Cap

                ' A reverse move makes MaxV negative, so the derived times come out negative too;
                ' TotalTime.Text later shows their absolute value.
                If Common.MD(Common.Needed).Distance < 0.0# Then
                    If MaxV > 0.0# Then
                        MaxV = -MaxV
                    End If
                End If

                ConstantV = MaxV / 2.0#
                ' Triangle: peak reached halfway; e.g. 10 units at MaxV 5 gives a total of 4 s,
                ' ramps of 2 s each, ramp area 5 and acceleration 0.5 * 25 / 5 = 2.5.
                If Common.MD(Common.Needed).Method = 1 Then ' tri speed
                    'tri-time
                    'so = sd
                    'x = 0
                    'vf = vo
                    final = 2.0# * area / MaxV
                    Limiter = 0.0#
                    Accel = final / 2.0#
                    Distance = final / 2.0#
                    area = 0.5 * Accel * MaxV
                ElseIf Common.MD(Common.Needed).Method = 0 Then
                    final = 1.5 * area / MaxV
                    Limiter = final / 3.0#
                    Accel = final / 3.0#
                    Distance = final / 3.0#
                    area = 0.5 * Accel * MaxV
                ElseIf Common.MD(Common.Needed).Method = 2 Then
                    a = Common.MD(Common.Needed).Limiter 'A&D distance
                    Limiter = a / MaxV
                    area = (area - a) / 2.0#
                    Accel = area
                    Accel = area / MaxV * 2.0#
                    Distance = Accel
                End If
                ' Acceleration from v squared = 2 a s, with area now holding the distance covered
                ' in one ramp.
                TimeForMove = 0.5 * (MaxV ^ 2.0#) / area
            End If

            ' Column 1 gets a label text on every row, and columns 2 and 3 get time and velocity.
            PD(1, 1) = "j" 'This is a hack
            PD(2, 1) = "j" 'This is a hack
            PD(3, 1) = "j" 'This is a hack
            PD(4, 1) = "j" 'This is a hack
            PD(5, 1) = "j" 'This is a hack

            ' Points are start, end of ramp up, end of constant part and end of ramp down; e.g.
            ' the time-mode trapezoid gives (0, prev), (1, 5), (2, 5), (3, prev), with times
            ' rounded to three places.
            PD(1, 2) = 0
            PD(1, 3) = PreviousVel
            PD(2, 2) = Math.Round(Accel, 3)
            PD(2, 3) = MaxV
            PD(3, 2) = Math.Round((Accel + Limiter), 3)
            PD(3, 3) = MaxV
            PD(4, 2) = Math.Round((Accel + Limiter + Distance), 3)
            PD(4, 3) = PreviousVel
            ' The last point adds any dwell time at zero velocity; without dwell it sits at the
            ' same time as the end of the ramp down, giving a vertical drop.
            If Common.MD(Common.Needed).DwellTime > 0.0# Then
                PD(5, 2) = Math.Round((Accel + Limiter + Distance + Common.MD(Common.Needed).DwellTime), 3)
                PD(5, 3) = 0
            Else
                PD(5, 2) = Math.Round((Accel + Limiter + Distance), 3)
                PD(5, 3) = 0
            End If

            Profile.Plot.UniformAxis = False
            ' The chart gets its own copy of the table, so this local array can go out of scope.
            Profile.ChartData = VB6.Support.CopyArray(PD)
            ' Summary labels use the unrounded times; TotalTime includes dwell and shows the
            ' absolute value.
            TotalTime.Text = VB.Format(Math.Abs(Accel + Limiter + Distance + Common.MD(Common.Needed).DwellTime), "0.000")

            MaxSpeed.Text = VB.Format(Val(MaxV), "0.000")
            MaxAccel.Text = VB.Format(Val(TimeForMove), "0.000")
            ' The slot stores the acceleration and total time for use elsewhere; TotalTime here is
            ' the signed sum.
            Common.MD(Common.Needed).MaxAccel = TimeForMove
            Common.MD(Common.Needed).TotalTime = Accel + Limiter + Distance + Common.MD(Common.Needed).DwellTime

            ' This motion's end velocity is the preceding motion's FinalVel, or zero for the first
            ' motion.
            If Common.Needed = 0 Then
                Common.MD(Common.Needed).FinalVel = 0.0#
            Else
                Common.MD(Common.Needed).FinalVel = Common.MD(Common.Needed - 1).FinalVel
            End If
        Catch ex As Exception
            report_error("AllBasPrf.CalcProfile", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Switches the visible input frame and the slot's ByTime flag, choosing the branch from
    ''' ByTime.Checked. When not loading it re-runs the matching TextChanged handler, because Cap
    ''' holds move time in one mode and maximum velocity in the other and must be refreshed from the
    ''' box now shown.
    ''' </summary>
    Private Sub BySpeed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BySpeed.Click
        Try
            If BySpeed.Checked Then
                ' The branch is decided by the ByTime radio, and the slot's ByTime flag is set to
                ' match it.
                If ByTime.Checked Then
                    TimeFrame.Visible = True
                    SpeedFrame.Visible = False
                    Common.MD(Common.Needed).ByTime = True
                    MethodTime(Common.MD(Common.Needed).Method).Checked = True
                    If Not Common.Loading Then
                        ' Calling the handler directly copies MoveTime's text into Cap, replacing
                        ' a velocity left there from speed mode.
                        MoveTime_TextChanged(Nothing, Nothing)
                        MoveTime.Focus()
                    End If
                    MoveTime.Focus()
                    MoveTime.SelectAll()

                Else
                    TimeFrame.Visible = False
                    SpeedFrame.Visible = True
                    Common.MD(Common.Needed).ByTime = False
                    MethodSpeed(Common.MD(Common.Needed).Method).Checked = True
                    If Not Common.Loading Then
                        ' Copies MaxVel's text into Cap, replacing a move time left there from
                        ' time mode.
                        MaxVel_TextChanged(Nothing, Nothing)
                        MaxVel.Focus()
                    End If
                    MaxVel.Focus()
                    MaxVel.SelectAll()


                End If 'bytime
            End If 'checked
        Catch ex As Exception
            report_error("AllBasPrf.BySpeed_Click", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same mode switch as BySpeed_Click, entered from the ByTime radio; the inner test repeats the
    ''' outer one, so only the time-mode branch runs here.
    ''' </summary>
    Private Sub ByTime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ByTime.Click
        Try
            If ByTime.Checked Then
                If ByTime.Checked = True Then
                    TimeFrame.Visible = True
                    SpeedFrame.Visible = False
                    Common.MD(Common.Needed).ByTime = True
                    ' Re-checking the stored method raises MethodTime_CheckedChanged, which sets
                    ' AccDecTime's enabled state for that method.
                    MethodTime(Common.MD(Common.Needed).Method).Checked = True
                    If Not Common.Loading Then
                        MoveTime_TextChanged(Nothing, Nothing)
                        MoveTime.Focus()
                    End If
                    MoveTime.Focus()
                    MoveTime.SelectAll()

                Else
                    TimeFrame.Visible = False
                    SpeedFrame.Visible = True
                    If Not Common.Loading Then
                        MaxVel_TextChanged(Nothing, Nothing)
                        MaxVel.Focus()
                    End If
                    MaxVel.Focus()
                    MaxVel.SelectAll()

                    MethodSpeed(Common.MD(Common.Needed).Method).Checked = True
                    Common.MD(Common.Needed).ByTime = False

                End If 'bytime
            End If 'checked
        Catch ex As Exception
            report_error("AllBasPrf.ByTime_Click", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Copies the typed distance into the slot, reformats it to three decimals and restores the
    ''' caret from the key flags; reverse moves are stored negative.
    ''' </summary>
    Private Sub MoveDistance_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MoveDistance.TextChanged
        Try
            ' Always True after Load starts, so this also runs for Text assignments made in code,
            ' such as those in Load and the KeyUp handlers.
            If isloading Then
                ' Val reads up to the first character that is not numeric and gives 0 for empty
                ' text, so clearing the box stores 0.
                Common.MD(Common.Needed).Distance = CSng(Val(MoveDistance.Text))
                MoveDistance.Text = VB.Format(Val(Common.MD(Common.Needed).Distance), "0.000")

                ' After Backspace the caret goes one place left of where it was, but not below 0.
                If boolBackSpace Then
                    If intCursorPositon = 0 Then
                        MoveDistance.SelectionStart = intCursorPositon
                    Else
                        MoveDistance.SelectionStart = intCursorPositon - 1
                    End If
                Else
                    ' After "." the caret sits just past the existing decimal point, so typing
                    ' continues in the fraction; e.g. "12.000" puts it at index 3.
                    If boolDot Then 'Decimal was pressed
                        MoveDistance.SelectionStart = intDotPosition + 1
                    Else
                        ' Delete leaves the caret in place; any other accepted key was a digit
                        ' inserted at the caret, so the caret moves one place right.
                        If boolDelete Then
                            MoveDistance.SelectionStart = intCursorPositon
                        Else
                            MoveDistance.SelectionStart = intCursorPositon + 1
                        End If
                    End If
                End If
                ' The text is always positive, so the sign is put back here for reverse moves.
                If Reverse.Checked Then
                    Common.MD(Common.Needed).Distance = Math.Abs(Common.MD(Common.Needed).Distance) * -1.0#
                End If
            End If
        Catch ex As Exception
            report_error("AllBasPrf.MoveDistance_TextChanged", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Filters typed characters: digits, Backspace and "." are accepted with caret adjustments, and
    ''' everything else, including "-", is rejected. Direction is chosen only with the
    ''' Forward/Reverse radios.
    ''' </summary>
    Private Sub MoveDistance_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MoveDistance.KeyPress
        Try


            Dim IsNumeric As Boolean = VB.IsNumeric(e.KeyChar)
            ' Option Strict Off turns the string "08" into the number 8, the Backspace character
            ' code.
            Dim BackSpace As Boolean = (Microsoft.VisualBasic.Asc(e.KeyChar) = "08")
            Dim IsMinus As Boolean = (e.KeyChar.ToString = "-")
            Dim IsDecimal As Boolean = (e.KeyChar.ToString = ".")

            ' Clears the flags set by the previous key before this one is classified.
            intCursorPositon = 0
            intDotPosition = 0
            boolDot = False
            boolBackSpace = False

            intDotPosition = MoveDistance.Text.IndexOf(".") 'Check for a dot in the beginning.
            intCursorPositon = MoveDistance.SelectionStart 'Get Cursor Position.

            'Test for numeric input
            If IsNumeric Then
                ' A digit typed at the end would add a fourth decimal, so it is dropped.
                If intCursorPositon = MoveDistance.Text.Length Then 'If Cursor is at the End of the String then
                    e.Handled = True 'Do nothing
                Else
                    ' With a zero value and the caret at the start, the caret moves past the
                    ' leading 0; e.g. typing 5 into "0.000" gives "05.000", which reformats to
                    ' "5.000" rather than "50.000".
                    If intCursorPositon = 0 And Val(MoveDistance.Text) = 0 Then
                        MoveDistance.SelectionStart = 1
                    End If
                End If
                'Test for backspace
            ElseIf BackSpace Then
                ' Backspace just after the decimal point is swallowed and the caret steps in front
                ' of the point, so the point itself is never deleted.
                If intCursorPositon = intDotPosition + 1 Then 'If Cursor is right after the Decimal point then
                    e.Handled = True 'Do nothing
                    MoveDistance.SelectionStart = intCursorPositon - 1
                End If
                boolBackSpace = True
                'Test for decimal input
            ElseIf IsDecimal Then
                ' A second decimal point is refused, and the caret jumps past the existing one
                ' instead.
                If MoveDistance.Text.IndexOf(".") >= 0 Then          'Check that the text already holds a ".".
                    e.Handled = True  'And dont allow it
                    MoveDistance.SelectionStart = intDotPosition + 1
                End If
                boolDot = True
                'Test for minus sign input
            ElseIf IsMinus Then
                e.Handled = True
            Else
                e.Handled = True
            End If
        Catch ex As Exception
            report_error("AllBasPrf.MoveDistance_KeyPress", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Same write-back as MoveDistance_TextChanged, but into Cap, which holds the move time in time
    ''' mode; it is also called directly when switching to time mode.
    ''' </summary>
    Private Sub MoveTime_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MoveTime.TextChanged
        Try
            If isloading Then
                ' Cap is shared with MaxVel, so whichever of the two boxes changed last decides
                ' the stored value.
                Common.MD(Common.Needed).Cap = CSng(Val(MoveTime.Text))
                MoveTime.Text = VB.Format(Val(Common.MD(Common.Needed).Cap), "0.000")

                If boolBackSpace Then
                    If intCursorPositon = 0 Then
                        MoveTime.SelectionStart = intCursorPositon
                    Else
                        MoveTime.SelectionStart = intCursorPositon - 1
                    End If
                Else
                    If boolDot Then 'Decimal was pressed

                        MoveTime.SelectionStart = intDotPosition + 1

                    Else
                        If boolDelete Then
                            MoveTime.SelectionStart = intCursorPositon
                        Else
                            MoveTime.SelectionStart = intCursorPositon + 1
                        End If

                    End If
                End If
            End If
        Catch ex As Exception
            report_error("AllBasPrf.MoveTime_TextChanged", "Exception", "Exception: " & ex.ToString)
        End Try


    End Sub
    ''' <summary>
    ''' Same key filter as MoveDistance_KeyPress, applied to the MoveTime box.
    ''' </summary>
    Private Sub MoveTime_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MoveTime.KeyPress
        Try


            Dim IsNumeric As Boolean = VB.IsNumeric(e.KeyChar)
            Dim BackSpace As Boolean = (Microsoft.VisualBasic.Asc(e.KeyChar) = "08")
            Dim IsMinus As Boolean = (e.KeyChar.ToString = "-")
            Dim IsDecimal As Boolean = (e.KeyChar.ToString = ".")

            intCursorPositon = 0
            intDotPosition = 0
            boolDot = False
            boolBackSpace = False

            intDotPosition = MoveTime.Text.IndexOf(".") 'Check for a dot in the beginning.
            intCursorPositon = MoveTime.SelectionStart 'Get Cursor Position.

            'Test for numeric input
            If IsNumeric Then
                If intCursorPositon = MoveTime.Text.Length Then 'If Cursor is at the End of the String then

                    e.Handled = True 'Do nothing
                Else
                    If intCursorPositon = 0 And Val(MoveTime.Text) = 0 Then
                        MoveTime.SelectionStart = 1
                    End If
                End If
                'Test for backspace
            ElseIf BackSpace Then
                If intCursorPositon = intDotPosition + 1 Then 'If Cursor is right after the Decimal point then
                    e.Handled = True 'Do nothing
                    MoveTime.SelectionStart = intCursorPositon - 1
                End If
                boolBackSpace = True
                'Test for decimal input
            ElseIf IsDecimal Then
                If MoveTime.Text.IndexOf(".") >= 0 Then          'Check that the text already holds a ".".
                    e.Handled = True  'And dont allow it
                    MoveTime.SelectionStart = intDotPosition + 1
                End If
                boolDot = True
                'Test for minus sign input
            ElseIf IsMinus Then
                e.Handled = True
            Else
                e.Handled = True
            End If
        Catch ex As Exception
            report_error("AllBasPrf.MoveTime_KeyPress", "Exception", "Exception: " & ex.ToString)
        End Try


    End Sub
    ''' <summary>
    ''' Writes the acc/dec time into Limiter, the same field ConstantVel uses in speed mode, then
    ''' reformats and restores the caret.
    ''' </summary>
    Private Sub AccDecTime_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AccDecTime.TextChanged
        Try
            If isloading Then
                Common.MD(Common.Needed).Limiter = CSng(Val(AccDecTime.Text))
                AccDecTime.Text = VB.Format(Val(Common.MD(Common.Needed).Limiter), "0.000")

                If boolBackSpace Then
                    If intCursorPositon = 0 Then
                        AccDecTime.SelectionStart = intCursorPositon
                    Else
                        AccDecTime.SelectionStart = intCursorPositon - 1
                    End If
                Else
                    If boolDot Then 'Decimal was pressed
                        AccDecTime.SelectionStart = intDotPosition + 1
                    Else
                        If boolDelete Then
                            AccDecTime.SelectionStart = intCursorPositon
                        Else
                            AccDecTime.SelectionStart = intCursorPositon + 1
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            report_error("AllBasPrf.AccDecTime_TextChanged", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Same key filter as MoveDistance_KeyPress, applied to the AccDecTime box.
    ''' </summary>
    Private Sub AccDecTime_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles AccDecTime.KeyPress
        Try


            Dim IsNumeric As Boolean = VB.IsNumeric(e.KeyChar)
            Dim BackSpace As Boolean = (Microsoft.VisualBasic.Asc(e.KeyChar) = "08")
            Dim IsMinus As Boolean = (e.KeyChar.ToString = "-")
            Dim IsDecimal As Boolean = (e.KeyChar.ToString = ".")

            intCursorPositon = 0
            intDotPosition = 0
            boolDot = False
            boolBackSpace = False

            intDotPosition = AccDecTime.Text.IndexOf(".") 'Check for a dot in the beginning.
            intCursorPositon = AccDecTime.SelectionStart 'Get Cursor Position.

            'Test for numeric input
            If IsNumeric Then
                If intCursorPositon = AccDecTime.Text.Length Then 'If Cursor is at the End of the String then
                    e.Handled = True 'Do nothing
                Else
                    If intCursorPositon = 0 And Val(AccDecTime.Text) = 0 Then
                        AccDecTime.SelectionStart = 1
                    End If
                End If
                'Test for backspace
            ElseIf BackSpace Then

                If intCursorPositon = intDotPosition + 1 Then 'If Cursor is right after the Decimal point then
                    e.Handled = True 'Do nothing
                    AccDecTime.SelectionStart = intCursorPositon - 1
                End If
                boolBackSpace = True
                'Test for decimal input
            ElseIf IsDecimal Then

                If AccDecTime.Text.IndexOf(".") >= 0 Then          'Check that the text already holds a ".".
                    e.Handled = True  'And dont allow it
                    AccDecTime.SelectionStart = intDotPosition + 1
                End If
                boolDot = True
                'Test for minus sign input
            ElseIf IsMinus Then
                e.Handled = True
            Else
                e.Handled = True
            End If
        Catch ex As Exception
            report_error("AllBasPrf.AccDecTime_KeyPress", "Exception", "Exception: " & ex.ToString)
        End Try


    End Sub
    ''' <summary>
    ''' Writes the maximum velocity into Cap, the same field MoveTime uses in time mode; it is also
    ''' called directly when switching to speed mode.
    ''' </summary>
    Private Sub MaxVel_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MaxVel.TextChanged
        Try
            If isloading Then
                Common.MD(Common.Needed).Cap = CSng(Val(MaxVel.Text))
                MaxVel.Text = VB.Format(Val(Common.MD(Common.Needed).Cap), "0.000")

                If boolBackSpace Then
                    If intCursorPositon = 0 Then
                        MaxVel.SelectionStart = intCursorPositon
                    Else
                        MaxVel.SelectionStart = intCursorPositon - 1
                    End If
                Else
                    If boolDot Then 'Decimal was pressed

                        MaxVel.SelectionStart = intDotPosition + 1

                    Else
                        If boolDelete Then
                            MaxVel.SelectionStart = intCursorPositon
                        Else
                            MaxVel.SelectionStart = intCursorPositon + 1
                        End If

                    End If
                End If
            End If
        Catch ex As Exception
            report_error("AllBasPrf.MaxVel_TextChanged", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Same key filter as MoveDistance_KeyPress, applied to the MaxVel box.
    ''' </summary>
    Private Sub MaxVel_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MaxVel.KeyPress
        Try
            Dim IsNumeric As Boolean = VB.IsNumeric(e.KeyChar)
            Dim BackSpace As Boolean = (Microsoft.VisualBasic.Asc(e.KeyChar) = "08")
            Dim IsMinus As Boolean = (e.KeyChar.ToString = "-")
            Dim IsDecimal As Boolean = (e.KeyChar.ToString = ".")

            intCursorPositon = 0
            intDotPosition = 0
            boolDot = False
            boolBackSpace = False

            intDotPosition = MaxVel.Text.IndexOf(".") 'Check for a dot in the beginning.
            intCursorPositon = MaxVel.SelectionStart 'Get Cursor Position.

            'Test for numeric input
            If IsNumeric Then
                If intCursorPositon = MaxVel.Text.Length Then 'If Cursor is at the End of the String then
                    e.Handled = True 'Do nothing
                Else
                    If intCursorPositon = 0 And Val(MaxVel.Text) = 0 Then
                        MaxVel.SelectionStart = 1
                    End If
                End If
                'Test for backspace
            ElseIf BackSpace Then
                If intCursorPositon = intDotPosition + 1 Then 'If Cursor is right after the Decimal point then
                    e.Handled = True 'Do nothing
                    MaxVel.SelectionStart = intCursorPositon - 1
                End If
                boolBackSpace = True
                'Test for decimal input
            ElseIf IsDecimal Then
                If MaxVel.Text.IndexOf(".") >= 0 Then          'Check that the text already holds a ".".
                    e.Handled = True  'And dont allow it
                    MaxVel.SelectionStart = intDotPosition + 1
                End If
                boolDot = True
                'Test for minus sign input
            ElseIf IsMinus Then
                e.Handled = True
            Else
                e.Handled = True
            End If
        Catch ex As Exception
            report_error("AllBasPrf.MaxVel_KeyPress", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Writes the ConstantVel value into Limiter, which CalcProfile uses for speed method 2; the
    ''' field is shared with AccDecTime.
    ''' </summary>
    Private Sub ConstantVel_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConstantVel.TextChanged
        Try
            If isloading Then
                Common.MD(Common.Needed).Limiter = CSng(Val(ConstantVel.Text))
                ConstantVel.Text = VB.Format(Val(Common.MD(Common.Needed).Limiter), "0.000")

                If boolBackSpace Then
                    If intCursorPositon = 0 Then
                        ConstantVel.SelectionStart = intCursorPositon
                    Else
                        ConstantVel.SelectionStart = intCursorPositon - 1
                    End If
                Else
                    If boolDot Then 'Decimal was pressed

                        ConstantVel.SelectionStart = intDotPosition + 1

                    Else
                        If boolDelete Then
                            ConstantVel.SelectionStart = intCursorPositon
                        Else
                            ConstantVel.SelectionStart = intCursorPositon + 1
                        End If

                    End If
                End If
            End If
        Catch ex As Exception
            report_error("AllBasPrf.ConstantVel_TextChanged", "Exception", "Exception: " & ex.ToString)
        End Try


    End Sub
    ''' <summary>
    ''' Same key filter as MoveDistance_KeyPress, applied to the ConstantVel box.
    ''' </summary>
    Private Sub ConstantVel_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ConstantVel.KeyPress
        Try

            Dim IsNumeric As Boolean = VB.IsNumeric(e.KeyChar)
            Dim BackSpace As Boolean = (Microsoft.VisualBasic.Asc(e.KeyChar) = "08")
            Dim IsMinus As Boolean = (e.KeyChar.ToString = "-")
            Dim IsDecimal As Boolean = (e.KeyChar.ToString = ".")

            intCursorPositon = 0
            intDotPosition = 0
            boolDot = False
            boolBackSpace = False

            intDotPosition = ConstantVel.Text.IndexOf(".") 'Check for a dot in the beginning.
            intCursorPositon = ConstantVel.SelectionStart 'Get Cursor Position.

            'Test for numeric input
            If IsNumeric Then
                If intCursorPositon = ConstantVel.Text.Length Then 'If Cursor is at the End of the String then
                    e.Handled = True 'Do nothing
                Else
                    If intCursorPositon = 0 And Val(ConstantVel.Text) = 0 Then
                        ConstantVel.SelectionStart = 1
                    End If
                End If
                'Test for backspace
            ElseIf BackSpace Then
                If intCursorPositon = intDotPosition + 1 Then 'If Cursor is right after the Decimal point then
                    e.Handled = True 'Do nothing
                    ConstantVel.SelectionStart = intCursorPositon - 1
                End If
                boolBackSpace = True
                'Test for decimal input
            ElseIf IsDecimal Then
                If ConstantVel.Text.IndexOf(".") >= 0 Then          'Check that the text already holds a ".".
                    e.Handled = True  'And dont allow it
                    ConstantVel.SelectionStart = intDotPosition + 1
                End If
                boolDot = True
                'Test for minus sign input
            ElseIf IsMinus Then
                e.Handled = True
            Else
                e.Handled = True
            End If
        Catch ex As Exception
            report_error("AllBasPrf.ConstantVel_KeyPress", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Selects forward travel and resets the move distance and the available-travel label; Load
    ''' also calls it for a new motion.
    ''' </summary>
    Private Sub Forward_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Forward.Click
        Try
            Forward.Checked = True
            Reverse.Checked = False


            ' When inserting or editing, the Distance label shows 0 and the move takes back the
            ' positive distance saved by Reverse_Click, if one was saved.
            If Common.InsertMode Or Common.EditMode Then
                ' valMoveDistance starts at 0, so the stored Distance is only replaced after a
                ' Reverse click has saved a positive value.
                If Val(valMoveDistance) > 0 Then
                    Common.MD(Common.Needed).Distance = valMoveDistance
                End If
                MoveDistance.Text = VB.Format(Val(Common.MD(Common.Needed).Distance), "0.000")
                Distance.Text = "0.000"
            Else

                ' Otherwise the label shows the forward travel left, ER.Stroke minus the last
                ' point of PD.DistanceData.
                If PD.DistanceData(PD.Numpoints) > 0.0# Then
                    MoveDistance.Text = "0.000"
                    Distance.Text = VB.Format(Val(ER.Stroke - PD.DistanceData(PD.Numpoints)), "0.000")
                Else
                    Distance.Text = VB.Format(Val(ER.Stroke - PD.DistanceData(PD.Numpoints)), "0.000")
                    ' A move that is zero or longer than the travel left is cleared; e.g. with 60
                    ' left, 75 is reset to 0.000 while 50 is kept.
                    If Val(MoveDistance.Text) = 0 Or Val(MoveDistance.Text) > Val(Distance.Text) Then
                        MoveDistance.Text = "0.000"
                    End If
                End If
            End If
            ' Selecting before focusing lets the next keystroke overwrite the whole value.
            MoveDistance.SelectAll()
            MoveDistance.Focus()


        Catch ex As Exception
            report_error("AllBasPrf.Forward_Click", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Selects reverse travel, sets the travel limit for that direction and makes the stored
    ''' Distance negative, keeping the positive value in valMoveDistance for Forward_Click.
    ''' </summary>
    Private Sub Reverse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Reverse.Click
        Try

            Forward.Checked = False
            Reverse.Checked = True
            If Reverse.Checked Then
                ' In insert or edit mode reverse travel is limited by the full ER.Stroke.
                If Common.InsertMode Or Common.EditMode Then
                    MoveDistance.Text = VB.Format(Val(Common.MD(Common.Needed).Distance), "0.000")
                    Distance.Text = VB.Format(Val(ER.Stroke), "0.000")
                Else
                    ' Otherwise the limit is the last point of PD.DistanceData, the travel
                    ' available back toward the start, and a zero or longer move is cleared.
                    Distance.Text = VB.Format(Val(PD.DistanceData(PD.Numpoints)), "0.000")
                    If Val(MoveDistance.Text) = 0 Or Val(MoveDistance.Text) > Val(Distance.Text) Then
                        MoveDistance.Text = "0.000"
                    End If
                End If
            Else
                If Common.InsertMode Or Common.EditMode Then
                    MoveDistance.Text = VB.Format(Val(Common.MD(Common.Needed).Distance), "0.000")
                    Distance.Text = "0.000"
                Else
                    If PD.DistanceData(PD.Numpoints) > 0.0# Then
                        MoveDistance.Text = VB.Format(Val(Common.MD(Common.Needed).Distance), "0.000")
                        Distance.Text = "0.000"
                    Else
                        Distance.Text = VB.Format(Val(ER.Stroke - PD.DistanceData(PD.Numpoints)), "0.000")
                        If Val(MoveDistance.Text) = 0 Or Val(MoveDistance.Text) > Val(Distance.Text) Then
                            MoveDistance.Text = "0.000"
                        End If
                    End If
                End If

            End If

            ' Reverse.Checked was just set, so this saves the current Distance for Forward_Click
            ' and stores it negative.
            If Reverse.Checked Then
                valMoveDistance = Common.MD(Common.Needed).Distance
                Common.MD(Common.Needed).Distance = Math.Abs(Common.MD(Common.Needed).Distance) * -1.0#
            Else
                Common.MD(Common.Needed).Distance = Math.Abs(Common.MD(Common.Needed).Distance)
            End If
            MoveDistance.SelectAll()
            MoveDistance.Focus()


        Catch ex As Exception
            report_error("AllBasPrf.Reverse_Click", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Runs after the key has changed the text and clears a distance longer than allowed: ER.Stroke
    ''' in edit mode, otherwise the Distance label.
    ''' </summary>
    Private Sub MoveDistance_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MoveDistance.KeyUp
        Try


            ' The limit is compared against the Distance label in add mode, so it changes with the
            ' Forward/Reverse choice.
            If Common.EditMode Then
                If Val(MoveDistance.Text) > Val(ER.Stroke) Then
                    ' Each assignment raises MoveDistance_TextChanged, which stores 0 and shows
                    ' 0.000, so the move is reset rather than left blank.
                    MoveDistance.Text = 0
                    MoveDistance.Text = String.Empty
                End If
            Else
                If Val(MoveDistance.Text) > Val(Distance.Text) Then
                    MoveDistance.Text = 0
                    MoveDistance.Text = String.Empty
                End If
            End If
        Catch ex As Exception
            report_error("AllBasPrf.MoveDistance_KeyUp", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' First event of a keystroke in MoveDistance: it clears all shared key flags and records the
    ''' caret and the decimal-point index before KeyPress and TextChanged use them.
    ''' </summary>
    Private Sub MoveDistance_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MoveDistance.KeyDown
        Try
            ' boolDelete is only cleared here, so every key resets it before KeyPress runs.
            intCursorPositon = 0
            intDotPosition = 0
            boolDelete = False
            boolBackSpace = False
            boolDot = False

            intDotPosition = MoveDistance.Text.IndexOf(".") 'Check for a dot in the beginning.
            intCursorPositon = MoveDistance.SelectionStart 'Get Cursor Position.

            'Test for delete key
            If e.KeyCode = System.Windows.Forms.Keys.Delete Then
                ' Delete just before the decimal point is swallowed and the caret steps past the
                ' point, so the point cannot be removed.
                If intCursorPositon = intDotPosition Then 'If Cursor is directly before decimal point then
                    e.Handled = True 'Do nothing
                    MoveDistance.SelectionStart = intCursorPositon + 1
                End If
                boolDelete = True
            End If
        Catch ex As Exception
            report_error("AllBasPrf.MoveDistance_KeyDown", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Same Delete handling and flag reset as MoveDistance_KeyDown, for MaxVel.
    ''' </summary>
    Private Sub MaxVel_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MaxVel.KeyDown

        Try


            intCursorPositon = 0
            intDotPosition = 0
            boolDelete = False
            boolBackSpace = False
            boolDot = False

            intDotPosition = MaxVel.Text.IndexOf(".") 'Check for a dot in the beginning.
            intCursorPositon = MaxVel.SelectionStart 'Get Cursor Position.

            'Test for delete key
            If e.KeyCode = System.Windows.Forms.Keys.Delete Then
                If intCursorPositon = intDotPosition Then 'If Cursor is directly before decimal point then
                    e.Handled = True 'Do nothing
                    MaxVel.SelectionStart = intCursorPositon + 1
                End If
                boolDelete = True
            End If
        Catch ex As Exception
            report_error("AllBasPrf.MaxVel_KeyDown", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Same Delete handling and flag reset as MoveDistance_KeyDown, for ConstantVel.
    ''' </summary>
    Private Sub ConstantVel_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ConstantVel.KeyDown
        Try

            intCursorPositon = 0
            intDotPosition = 0
            boolDelete = False
            boolBackSpace = False
            boolDot = False

            intDotPosition = ConstantVel.Text.IndexOf(".") 'Check for a dot in the beginning.
            intCursorPositon = ConstantVel.SelectionStart 'Get Cursor Position.

            'Test for delete key
            If e.KeyCode = System.Windows.Forms.Keys.Delete Then
                If intCursorPositon = intDotPosition Then 'If Cursor is directly before decimal point then
                    e.Handled = True 'Do nothing
                    ConstantVel.SelectionStart = intCursorPositon + 1
                End If
                boolDelete = True
            End If
        Catch ex As Exception
            report_error("AllBasPrf.ConstantVel_KeyDown", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Same Delete handling and flag reset as MoveDistance_KeyDown, for MoveTime.
    ''' </summary>
    Private Sub MoveTime_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MoveTime.KeyDown
        Try


            intCursorPositon = 0
            intDotPosition = 0
            boolDelete = False
            boolBackSpace = False
            boolDot = False

            intDotPosition = MoveTime.Text.IndexOf(".") 'Check for a dot in the beginning.
            intCursorPositon = MoveTime.SelectionStart 'Get Cursor Position.

            'Test for delete key
            If e.KeyCode = System.Windows.Forms.Keys.Delete Then
                If intCursorPositon = intDotPosition Then 'If Cursor is directly before decimal point then
                    e.Handled = True 'Do nothing
                    MoveTime.SelectionStart = intCursorPositon + 1
                End If
                boolDelete = True
            End If
        Catch ex As Exception
            report_error("AllBasPrf.MoveTime_KeyDown", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Same Delete handling and flag reset as MoveDistance_KeyDown, for AccDecTime.
    ''' </summary>
    Private Sub AccDecTime_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles AccDecTime.KeyDown

        Try
            intCursorPositon = 0
            intDotPosition = 0
            boolDelete = False
            boolBackSpace = False
            boolDot = False

            intDotPosition = AccDecTime.Text.IndexOf(".") 'Check for a dot in the beginning.
            intCursorPositon = AccDecTime.SelectionStart 'Get Cursor Position.

            'Test for delete key
            If e.KeyCode = System.Windows.Forms.Keys.Delete Then
                If intCursorPositon = intDotPosition Then 'If Cursor is directly before decimal point then
                    e.Handled = True 'Do nothing
                    AccDecTime.SelectionStart = intCursorPositon + 1
                End If
                boolDelete = True
            End If
        Catch ex As Exception
            report_error("AllBasPrf.AccDecTime_KeyDown", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Records whether the box already had focus before the click that usually follows, so
    ''' MouseClick can tell a first click from a later one.
    ''' </summary>
    Private Sub MoveDistance_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MoveDistance.MouseEnter
        Try

            If MoveDistance.Focused Then
                boolFocused = True
            Else
                boolFocused = False
            End If
        Catch ex As Exception
            report_error("AllBasPrf.MoveDistance_MouseEnter", "Exception", "Exception: " & ex.ToString)
        End Try


    End Sub

    ''' <summary>
    ''' The first click into an unfocused box with nothing selected selects the whole value for
    ''' overtyping; later clicks just place the caret.
    ''' </summary>
    Private Sub MoveDistance_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MoveDistance.MouseClick
        Try


            ' boolFocused is set afterwards in both branches, so a second click in the same box is
            ' not treated as the first.
            If Not boolFocused Then
                If MoveDistance.SelectionLength = 0 Then
                    MoveDistance.Focus()
                    MoveDistance.SelectAll()
                End If
                boolFocused = True
            Else
                boolFocused = True
            End If
        Catch ex As Exception
            report_error("AllBasPrf.MoveDistance_MouseClick", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Leaving the box makes the next click into it act as a first click again.
    ''' </summary>
    Private Sub MoveDistance_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MoveDistance.Leave
        Try
            boolFocused = False
        Catch ex As Exception
            report_error("AllBasPrf.MoveDistance_Leave", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same first-click tracking as MoveDistance_MouseEnter, for MaxVel.
    ''' </summary>
    Private Sub MaxVel_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MaxVel.MouseEnter
        Try
            If MaxVel.Focused Then
                boolFocused = True
            Else
                boolFocused = False
            End If
        Catch ex As Exception
            report_error("AllBasPrf.MaxVel_MouseEnter", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same select-all-on-first-click behavior as MoveDistance_MouseClick, for MaxVel.
    ''' </summary>
    Private Sub MaxVel_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MaxVel.MouseClick
        Try
            If Not boolFocused Then
                If MaxVel.SelectionLength = 0 Then
                    MaxVel.Focus()
                    MaxVel.SelectAll()
                End If
                boolFocused = True
            Else
                boolFocused = True
            End If
        Catch ex As Exception
            report_error("AllBasPrf.MaxVel_MouseClick", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    Private Sub MaxVel_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MaxVel.Leave
        Try
            boolFocused = False
        Catch ex As Exception
            report_error("AllBasPrf.MaxVel_Leave", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same first-click tracking as MoveDistance_MouseEnter, for ConstantVel.
    ''' </summary>
    Private Sub ConstantVel_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConstantVel.MouseEnter
        Try
            If ConstantVel.Focused Then
                boolFocused = True
            Else
                boolFocused = False
            End If
        Catch ex As Exception
            report_error("AllBasPrf.ConstantVel_MouseEnter", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same select-all-on-first-click behavior as MoveDistance_MouseClick, for ConstantVel.
    ''' </summary>
    Private Sub ConstantVel_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ConstantVel.MouseClick
        Try
            If Not boolFocused Then
                If ConstantVel.SelectionLength = 0 Then
                    ConstantVel.Focus()
                    ConstantVel.SelectAll()
                End If
                boolFocused = True
            Else
                boolFocused = True
            End If
        Catch ex As Exception
            report_error("AllBasPrf.ConstantVel_MouseClick", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    Private Sub ConstantVel_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConstantVel.Leave
        Try
            boolFocused = False
        Catch ex As Exception
            report_error("AllBasPrf.ConstantVel_Leave", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same first-click tracking as MoveDistance_MouseEnter, for AccDecTime.
    ''' </summary>
    Private Sub AccDecTime_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AccDecTime.MouseEnter
        Try
            If AccDecTime.Focused Then
                boolFocused = True
            Else
                boolFocused = False
            End If
        Catch ex As Exception
            report_error("AllBasPrf.AccDecTime_MouseEnter", "Exception", "Exception: " & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Same select-all-on-first-click behavior as MoveDistance_MouseClick, for AccDecTime.
    ''' </summary>
    Private Sub AccDecTime_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles AccDecTime.MouseClick
        Try
            If Not boolFocused Then
                If AccDecTime.SelectionLength = 0 Then
                    AccDecTime.Focus()
                    AccDecTime.SelectAll()
                End If
                boolFocused = True
            Else
                boolFocused = True
            End If
        Catch ex As Exception
            report_error("AllBasPrf.AccDecTime_MouseClick", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    Private Sub AccDecTime_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AccDecTime.Leave
        Try
            boolFocused = False
        Catch ex As Exception
            report_error("AllBasPrf.AccDecTime_Leave", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same first-click tracking as MoveDistance_MouseEnter, for MoveTime.
    ''' </summary>
    Private Sub MoveTime_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MoveTime.MouseEnter
        Try
            If MoveTime.Focused Then
                boolFocused = True
            Else
                boolFocused = False
            End If
        Catch ex As Exception
            report_error("AllBasPrf.MoveTime_MouseEnter", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same select-all-on-first-click behavior as MoveDistance_MouseClick, for MoveTime.
    ''' </summary>
    Private Sub MoveTime_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MoveTime.MouseClick
        Try
            If Not boolFocused Then
                If MoveTime.SelectionLength = 0 Then
                    MoveTime.Focus()
                    MoveTime.SelectAll()
                End If
                boolFocused = True
            Else
                boolFocused = True
            End If
        Catch ex As Exception
            report_error("AllBasPrf.MoveTime_MouseClick", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    Private Sub MoveTime_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MoveTime.Leave
        Try
            boolFocused = False
        Catch ex As Exception
            report_error("AllBasPrf.MoveTime_Leave", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Opens the application's help file at the keyword index entry for this dialog.
    ''' </summary>
    Private Sub AllBasPrf_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested

        Try
            ' A new HelpProvider is made on each request only to hold the path to the help file
            ' under Common.AppPath.
            HelpProviderFenlenex = New System.Windows.Forms.HelpProvider()
            HelpProviderFenlenex.HelpNamespace = Common.AppPath & "\ElectricHelp.chm"
            Help.ShowHelp(Me, HelpProviderFenlenex.HelpNamespace, HelpNavigator.KeywordIndex, "Add Profile")
            ' Marks the request handled so it does not also go on to the parent.
            hlpevent.Handled = True
        Catch ex As Exception
            report_error("AllBasPrf.AllBasPrf_HelpRequested", "Exception", "Exception: " & ex.ToString)
        End Try


    End Sub
    ''' <summary>
    ''' Clears a ConstantVel value that is equal to or greater than the move distance; the
    ''' assignments go through ConstantVel_TextChanged, which stores 0 in Limiter and shows 0.000.
    ''' </summary>
    Private Sub ConstantVel_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ConstantVel.KeyUp
        Try


            ' The same value compared with MoveDistance is rejected outright by View and Done, so
            ' this catches it while typing.
            If Val(ConstantVel.Text) >= Val(MoveDistance.Text) Then
                ConstantVel.Text = 0
                ConstantVel.Text = String.Empty
                ConstantVel.SelectionStart = 0
            End If
        Catch ex As Exception
            report_error("AllBasPrf.ConstantVel_KeyUp", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Clears an acc/dec time longer than the whole move time; e.g. 4 against a move time of 3
    ''' resets it to 0.000 through AccDecTime_TextChanged.
    ''' </summary>
    Private Sub AccDecTime_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles AccDecTime.KeyUp
        Try

            ' This only rejects values above MoveTime; View and Done also reject values of half
            ' the move time or more.
            If Val(AccDecTime.Text) > Val(MoveTime.Text) Then
                AccDecTime.Text = 0
                AccDecTime.Text = String.Empty
                AccDecTime.SelectionStart = 0
            End If
        Catch ex As Exception
            report_error("AllBasPrf.AccDecTime_KeyUp", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Runs on every activation, so returning to the form always puts focus back in MoveDistance.
    ''' </summary>
    Private Sub AllBasPrf_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Activated
        Try
            Me.Show()
            MoveDistance.Focus()
        Catch ex As Exception
            report_error("AllBasPrf.AllBasPrf_Activated", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub
End Class
