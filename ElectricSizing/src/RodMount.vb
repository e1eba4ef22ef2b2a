' Windows form where the user picks rear, front, bottom and rod-end mounting options for the rod
' in SelectedRod, and each choice is written into ER. On load it disables each option whose Allow
' flag rules it out for the rod's Reduction. It then shows the controls and pictures that suit
' SelectedRod.Family and puts earlier choices from ER back into the check boxes. After that, the
' mount handlers keep the boxes mutually exclusive and copy the chosen position numbers into
' ER.Rear, ER.Front, ER.Bottom and ER.RodEnd. The KeyDown, KeyPress and TextChanged handlers of
' RodExtLength share the private caret fields to keep the extension length in a three-decimal form
' while the user types, and every handler passes its exceptions to report_error.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Friend Class RodMount
	Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Caret index and dot index in RodExtLength, captured by KeyDown and again by KeyPress before
    ''' the text changes. RodExtLength_TextChanged reads them back to put the caret where the user
    ''' expects after it reformats the text.
    ''' </summary>
    Private intCursorPositon As Integer
    Private intDotPosition As Integer
    ''' <summary>
    ''' These flags record which key caused the pending text change: backspace, "." or Delete.
    ''' KeyDown clears all three and KeyPress clears the first two. When all are False, TextChanged
    ''' moves the caret one place right, as after a typed digit.
    ''' </summary>
    Private boolBackSpace As Boolean
    Private boolDot As Boolean
    Private boolDelete As Boolean
    ''' <summary>
    ''' Whether RodExtLength already had focus when the mouse entered it. MouseClick uses it to tell
    ''' a first click from a later one, and Leave clears it.
    ''' </summary>
    Private boolFocused As Boolean

    ''' <summary>
    ''' Fills the form from ER and SelectedRod in a fixed order. First the options the rod does not
    ''' allow are disabled, then the family-specific layout is applied and saved choices are
    ''' restored, and last come the family overrides. Restoring only checks a box that is still
    ''' enabled, so the disabling has to come first.
    ''' </summary>
    Private Sub RodMount_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        Try

            ' Raised for the whole load and cleared only as the last step of the Try block.
            Common.Loading = True
            Common.CenterForm(Me)
            LengthUnit.Text = User.Length
            ' Each check state is read from a number held in ER; the matching CheckStateChanged
            ' handlers below write the same number back.
            StopCollar.CheckState = ER.StopCollar
            Stainless.CheckState = ER.Stainless
            Metric.CheckState = ER.ModelType(1)
            ER.CurrentScreen = 60

            '******************REAR OPTIONS******************************

            If SelectedRod.AllowBackFlange = 0 Or (SelectedRod.AllowBackFlange = 1 And InStr(SelectedRod.Reduction, "RP") > 0) Or (SelectedRod.AllowBackFlange = 2 And InStr(SelectedRod.Reduction, "RP") <= 0) Then
                _Back_1.Enabled = False
            End If

            If SelectedRod.AllowTrunnion = 0 Or (SelectedRod.AllowTrunnion = 1 And InStr(SelectedRod.Reduction, "RP") > 0) Or (SelectedRod.AllowTrunnion = 2 And InStr(SelectedRod.Reduction, "RP") <= 0) Then
                _Back_2.Enabled = False
            End If

            If SelectedRod.AllowEye = 0 Or (SelectedRod.AllowEye = 1 And InStr(SelectedRod.Reduction, "RP") > 0) Or (SelectedRod.AllowEye = 2 And InStr(SelectedRod.Reduction, "RP") <= 0) Then
                _Back_3.Enabled = False
            End If

            If SelectedRod.AllowClevisMount = 0 Or (SelectedRod.AllowClevisMount = 1 And InStr(SelectedRod.Reduction, "RP") > 0) Or (SelectedRod.AllowClevisMount = 2 And InStr(SelectedRod.Reduction, "RP") <= 0) Then
                _Back_4.Enabled = False
            End If

            '******************FRONT OPTIONS******************************

            If SelectedRod.AllowFrontFlange = 0 Or (SelectedRod.AllowFrontFlange = 1 And InStr(SelectedRod.Reduction, "RP") > 0) Or (SelectedRod.AllowFrontFlange = 2 And InStr(SelectedRod.Reduction, "RP") <= 0) Then
                Front.Enabled = False
            End If

            If SelectedRod.AllowFrontTrunnion = 0 Or (SelectedRod.AllowFrontTrunnion = 1 And InStr(SelectedRod.Reduction, "RP") > 0) Or (SelectedRod.AllowFrontTrunnion = 2 And InStr(SelectedRod.Reduction, "RP") <= 0) Then
                FrontTrunnion.Enabled = False
            End If

            ' With ER.ARO set, the front trunnion is removed whatever AllowFrontTrunnion says. A
            ' stored front choice of 2 (the trunnion) falls back to 0.
            If ER.ARO = True Then
                FrontTrunnion.Enabled = False
                FrontTrunnion.Checked = False
                If ER.Front = 2 Then
                    ER.Front = 0
                End If
            End If

            '******************BOTTOM OPTIONS******************************

            If SelectedRod.AllowFM = 0 Or (SelectedRod.AllowFM = 1 And InStr(SelectedRod.Reduction, "RP") > 0) Or (SelectedRod.AllowFM = 2 And InStr(SelectedRod.Reduction, "RP") <= 0) Then
                _Bottom_1.Enabled = False
            End If

            If SelectedRod.AllowMP = 0 Or (SelectedRod.AllowMP = 1 And InStr(SelectedRod.Reduction, "RP") > 0) Or (SelectedRod.AllowMP = 2 And InStr(SelectedRod.Reduction, "RP") <= 0) Then
                _Bottom_2.Enabled = False
            End If

            If SelectedRod.AllowSideMount = 0 Or (SelectedRod.AllowSideMount = 1 And InStr(SelectedRod.Reduction, "RP") > 0) Or (SelectedRod.AllowSideMount = 2 And InStr(SelectedRod.Reduction, "RP") <= 0) Then
                _Bottom_3.Enabled = False
            End If

            '******************ROD END OPTIONS******************************

            If SelectedRod.AllowExtThread = 0 Or (SelectedRod.AllowExtThread = 1 And InStr(SelectedRod.Reduction, "RP") > 0) Or (SelectedRod.AllowExtThread = 2 And InStr(SelectedRod.Reduction, "RP") <= 0) Then
                _RodEnds_1.Enabled = False
            End If

            If SelectedRod.AllowSpherical = 0 Or (SelectedRod.AllowSpherical = 1 And InStr(SelectedRod.Reduction, "RP") > 0) Or (SelectedRod.AllowSpherical = 2 And InStr(SelectedRod.Reduction, "RP") <= 0) Then
                _RodEnds_2.Enabled = False
            End If

            If SelectedRod.AllowClevisRod = 0 Or (SelectedRod.AllowClevisRod = 1 And InStr(SelectedRod.Reduction, "RP") > 0) Or (SelectedRod.AllowClevisRod = 2 And InStr(SelectedRod.Reduction, "RP") <= 0) Then
                _RodEnds_3.Enabled = False
            End If

            If SelectedRod.AllowAlign = 0 Or (SelectedRod.AllowAlign = 1 And InStr(SelectedRod.Reduction, "RP") > 0) Or (SelectedRod.AllowAlign = 2 And InStr(SelectedRod.Reduction, "RP") <= 0) Then
                _RodEnds_4.Enabled = False
            End If

            ' For this family each group is cleared and then the one saved position is checked.
            ' Checking a box raises its CheckedChanged handler, which unchecks the competing boxes
            ' and writes ER, so the restore order below matters.
            If SelectedRod.Family = "RSA" Then
                GSA.Visible = False
                StopCollar.Visible = False
                LineStop.Visible = False
                Stainless.Visible = False
                ER.Stainless = 0
                _Back_1.CheckState = System.Windows.Forms.CheckState.Unchecked
                _Back_2.CheckState = System.Windows.Forms.CheckState.Unchecked
                _Back_3.CheckState = System.Windows.Forms.CheckState.Unchecked
                _Back_4.CheckState = System.Windows.Forms.CheckState.Unchecked

                ' A restored rear box runs its handler, which sets ER.Bottom to 0. The bottom
                ' block further down then finds ER.Bottom = 0 and checks nothing. A saved value
                ' that is out of range, or whose box is disabled, is reset to 0.
                If ER.Rear = 1 And _Back_1.Enabled = True Then
                    _Back_1.CheckState = System.Windows.Forms.CheckState.Checked
                ElseIf ER.Rear = 2 And _Back_2.Enabled = True Then
                    _Back_2.CheckState = System.Windows.Forms.CheckState.Checked
                ElseIf ER.Rear = 3 And _Back_3.Enabled = True Then
                    _Back_3.CheckState = System.Windows.Forms.CheckState.Checked
                ElseIf ER.Rear = 4 And _Back_4.Enabled = True Then
                    _Back_4.CheckState = System.Windows.Forms.CheckState.Checked
                Else
                    ER.Rear = 0
                End If

                ' Checking Front here runs Front_CheckedChanged, which unchecks _Back_2 to _Back_4
                ' and so zeroes ER.Rear through their handlers; a restored _Back_1 stays checked.
                If ER.Front = 1 And Front.Enabled = True Then
                    Front.CheckState = System.Windows.Forms.CheckState.Checked
                ElseIf ER.Front = 2 And FrontTrunnion.Enabled = True Then
                    FrontTrunnion.CheckState = System.Windows.Forms.CheckState.Checked
                Else
                    ER.Front = 0
                End If

                ' Only bottom boxes 1 and 2 are cleared before the restore in this branch.
                _Bottom_1.CheckState = System.Windows.Forms.CheckState.Unchecked
                _Bottom_2.CheckState = System.Windows.Forms.CheckState.Unchecked
                If ER.Bottom = 1 And _Bottom_1.Enabled = True Then
                    _Bottom_1.CheckState = System.Windows.Forms.CheckState.Checked
                ElseIf ER.Bottom = 2 And _Bottom_2.Enabled = True Then
                    _Bottom_2.CheckState = System.Windows.Forms.CheckState.Checked
                ElseIf ER.Bottom = 3 And _Bottom_3.Enabled = True Then
                    _Bottom_3.CheckState = System.Windows.Forms.CheckState.Checked
                Else
                    ER.Bottom = 0
                End If

                ' The rod-end boxes react to Click, not CheckedChanged, so these programmatic
                ' changes run no handler. ER.RodEnd keeps its value, even when the fallback below
                ' checks _RodEnds_0.
                _RodEnds_0.CheckState = System.Windows.Forms.CheckState.Unchecked
                _RodEnds_1.CheckState = System.Windows.Forms.CheckState.Unchecked
                _RodEnds_2.CheckState = System.Windows.Forms.CheckState.Unchecked
                _RodEnds_3.CheckState = System.Windows.Forms.CheckState.Unchecked
                _RodEnds_4.CheckState = System.Windows.Forms.CheckState.Unchecked

                If ER.RodEnd = 0 And _RodEnds_0.Enabled = True Then
                    _RodEnds_0.CheckState = System.Windows.Forms.CheckState.Checked
                ElseIf ER.RodEnd = 1 And _RodEnds_1.Enabled = True Then
                    _RodEnds_1.CheckState = System.Windows.Forms.CheckState.Checked
                ElseIf ER.RodEnd = 2 And _RodEnds_2.Enabled = True Then
                    _RodEnds_2.CheckState = System.Windows.Forms.CheckState.Checked
                ElseIf ER.RodEnd = 3 And _RodEnds_3.Enabled = True Then
                    _RodEnds_3.CheckState = System.Windows.Forms.CheckState.Checked
                ElseIf ER.RodEnd = 4 And _RodEnds_4.Enabled = True Then
                    _RodEnds_4.CheckState = System.Windows.Forms.CheckState.Checked
                Else
                    _RodEnds_0.CheckState = System.Windows.Forms.CheckState.Checked
                End If

                ' The length box is editable only when the stored option is 1 (Checked). Assigning
                ' RodExtOption.CheckState afterwards raises RodExtOption_CheckStateChanged when
                ' the state changes, and that handler applies the same rule again.
                If ER.ShaftExtOpt <> 1 Then
                    RodExtLength.Enabled = False
                End If
                ' Setting the text raises RodExtLength_TextChanged, which stores the parsed value
                ' back into ER.ShaftExt.
                RodExtLength.Text = Format(ER.ShaftExt, "0.000")
                RodExtOption.CheckState = ER.ShaftExtOpt

                ' The extension group stays visible only when ER.Orientation equals 5.
                If ER.Orientation <> 5 Then
                    RodExt.Visible = False
                End If

                ICRGroup.Visible = False

            ElseIf SelectedRod.Family = "ICR" Or SelectedRod.Family = "IMA" Or SelectedRod.Family = "ERD" Then
                LineEnd.Visible = False
                LineFront.Visible = False
                LineRear.Visible = False
                LineSS.Visible = False
                LineStop.Visible = False
                _LineBot_0.Visible = False
                _LineBot_1.Visible = False
                RodExt.Visible = False
                StopCollar.Visible = False
                Metric.Visible = False
                If SelectedRod.Family <> "ERD" Then
                    ' ICR and IMA relabel the first bottom option; ERD keeps the designer text.
                    _Bottom_1.Text = "Tube Clamp"
                End If
                ICRGroup.Visible = False
                _Back_1.CheckState = System.Windows.Forms.CheckState.Unchecked
                _Back_2.CheckState = System.Windows.Forms.CheckState.Unchecked
                _Back_3.CheckState = System.Windows.Forms.CheckState.Unchecked
                _Back_4.CheckState = System.Windows.Forms.CheckState.Unchecked
                If ER.Rear = 1 And _Back_1.Enabled = True Then
                    _Back_1.CheckState = System.Windows.Forms.CheckState.Checked
                ElseIf ER.Rear = 2 And _Back_2.Enabled = True Then
                    _Back_2.CheckState = System.Windows.Forms.CheckState.Checked
                ElseIf ER.Rear = 3 And _Back_3.Enabled = True Then
                    _Back_3.CheckState = System.Windows.Forms.CheckState.Checked
                ElseIf ER.Rear = 4 And _Back_4.Enabled = True Then
                    _Back_4.CheckState = System.Windows.Forms.CheckState.Checked
                Else
                    ER.Rear = 0
                End If
                If ER.Front = 1 And Front.Enabled = True Then
                    Front.CheckState = System.Windows.Forms.CheckState.Checked
                ElseIf ER.Front = 2 And FrontTrunnion.Enabled = True Then
                    FrontTrunnion.CheckState = System.Windows.Forms.CheckState.Checked
                Else
                    ER.Front = 0
                End If
                _Bottom_1.CheckState = System.Windows.Forms.CheckState.Unchecked
                _Bottom_2.CheckState = System.Windows.Forms.CheckState.Unchecked
                _Bottom_3.CheckState = System.Windows.Forms.CheckState.Unchecked
                If ER.Bottom = 1 And _Bottom_1.Enabled = True Then
                    _Bottom_1.CheckState = System.Windows.Forms.CheckState.Checked
                ElseIf ER.Bottom = 2 And _Bottom_2.Enabled = True Then
                    _Bottom_2.CheckState = System.Windows.Forms.CheckState.Checked
                ElseIf ER.Bottom = 3 And _Bottom_3.Enabled = True Then
                    _Bottom_3.CheckState = System.Windows.Forms.CheckState.Checked
                Else
                    ER.Bottom = 0
                End If
                _RodEnds_0.CheckState = System.Windows.Forms.CheckState.Unchecked
                _RodEnds_1.CheckState = System.Windows.Forms.CheckState.Unchecked
                _RodEnds_2.CheckState = System.Windows.Forms.CheckState.Unchecked
                _RodEnds_3.CheckState = System.Windows.Forms.CheckState.Unchecked
                _RodEnds_4.CheckState = System.Windows.Forms.CheckState.Unchecked
                If ER.RodEnd = 0 And _RodEnds_0.Enabled = True Then
                    _RodEnds_0.CheckState = System.Windows.Forms.CheckState.Checked
                ElseIf ER.RodEnd = 1 And _RodEnds_1.Enabled = True Then
                    _RodEnds_1.CheckState = System.Windows.Forms.CheckState.Checked
                ElseIf ER.RodEnd = 2 And _RodEnds_2.Enabled = True Then
                    _RodEnds_2.CheckState = System.Windows.Forms.CheckState.Checked
                ElseIf ER.RodEnd = 3 And _RodEnds_3.Enabled = True Then
                    _RodEnds_3.CheckState = System.Windows.Forms.CheckState.Checked
                ElseIf ER.RodEnd = 4 And _RodEnds_4.Enabled = True Then
                    _RodEnds_4.CheckState = System.Windows.Forms.CheckState.Checked
                Else
                    _RodEnds_0.CheckState = System.Windows.Forms.CheckState.Checked
                End If
                If ER.ShaftExtOpt <> 1 Then
                    RodExtLength.Enabled = False
                End If
                RodExtLength.Text = Format(ER.ShaftExt, "0.000")
                RodExtOption.CheckState = ER.ShaftExtOpt
                If ER.Orientation <> 5 Then
                    RodExt.Visible = False
                End If
            Else
                ' Every other family, GSA included, hides all four option groups. ER.Rear,
                ' ER.Front, ER.Bottom and ER.RodEnd are neither restored nor reset on this path.
                RodExt.Visible = False
                FrontOptions.Visible = False
                RearOptions.Visible = False
                BottomOptions.Visible = False
                RodEndOptions.Visible = False
                RSA.Visible = False
                LineRear.Visible = False
                LineFront.Visible = False
                ICRGroup.Visible = False
                _LineBot_0.Visible = False
                _LineBot_1.Visible = False
                LineEnd.Visible = False

                ' An "LB" bearing removes the stainless option and forces ER.Stainless to 0. The
                ' Stainless box keeps the state it was given above.
                If SelectedRod.Bearing = "LB" Then
                    Stainless.Visible = False
                    LineSS.Visible = False
                    ER.Stainless = 0
                End If
            End If

            ' Exactly one family picture is shown for the five named families. Any other family
            ' leaves the picture controls as the earlier steps left them.
            If SelectedRod.Family = "IMA" Then
                GSA.Visible = False
                RSA.Visible = False
                picIMA.Visible = True
                picICR.Visible = False
                picERD.Visible = False
            ElseIf SelectedRod.Family = "ICR" Then
                GSA.Visible = False
                RSA.Visible = False
                picIMA.Visible = False
                picICR.Visible = True
                picERD.Visible = False
            ElseIf SelectedRod.Family = "RSA" Then
                GSA.Visible = False
                RSA.Visible = True
                picIMA.Visible = False
                picICR.Visible = False
                picERD.Visible = False
            ElseIf SelectedRod.Family = "GSA" Then
                GSA.Visible = True
                RSA.Visible = False
                picIMA.Visible = False
                picICR.Visible = False
                picERD.Visible = False
            ElseIf SelectedRod.Family = "ERD" Then
                GSA.Visible = False
                RSA.Visible = False
                picIMA.Visible = False
                picICR.Visible = False
                picERD.Visible = True
            End If

            If SelectedRod.Family = "IMA" Then
                _Back_4.Text = "Clevis"
            Else
                _Back_4.Text = "Double Clevis"
            End If

            ' Runs after the general restore, so it overrides it. _RodEnds_1 ends up checked and
            ' _RodEnds_0 unchecked and disabled. No Click handler runs here, and ER.RodEnd is set
            ' to 0 directly.
            If SelectedRod.Family = "ERD" Then
                'ERD CAN ONLY HAVE AN EXT. THREAD ROD ENDS
                _RodEnds_1.Checked = True

                'DISABLE THE INT. THREADED ROD ENDS
                _RodEnds_0.Checked = False
                _RodEnds_0.Enabled = False
                ER.RodEnd = 0

                'SAVE SOME TIME FOR THE USER DEFAULT IS SET FOR NO MOTOR MOUNT
                ER.NoMotorMount = 2

                'ONLY THE ERD CAN (CAN COLLAPSE)
                If ER.ERDCan = True Then
                    _Back_2.Enabled = False
                    _Back_2.Checked = False
                    ER.Rear = 0
                End If
            End If

            ' Menus are refreshed only after every ER value touched above has been settled.
            ElMDIForm.UpdateMenus()
            Common.Loading = False

        Catch ex As Exception
            ' An exception skips the remaining steps, so Common.Loading stays True and UpdateMenus
            ' is not called.
            report_error("RodMount.RodMount_Load", "Exception", "Exception: " & ex.ToString)
        End Try

    End Sub
    ''' <summary>
    ''' Closes this form before showing ElSwandOpt; the choices already sit in ER, so nothing is
    ''' handed over.
    ''' </summary>
    Sub btnNext_Click()
        Try
            Me.Close()
            ElectricSizing.ElSwandOpt.Show()
        Catch ex As Exception
            report_error("RodMount.btnNext_Click", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same as btnNext_Click, but it goes back to ElResult.
    ''' </summary>
    Sub btnPrevious_Click()      '--previous button
        Try
            Me.Close()
            ElectricSizing.ElResult.Show()
        Catch ex As Exception
            report_error("RodMount.btnPrevious_Click", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub
	
	''' <summary>
	''' Writes the check state (0, 1 or 2) into element 1 of ER.ModelType, the same element Load
	''' reads.
	''' </summary>
	Private Sub Metric_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Metric.CheckStateChanged
        Try
            ER.ModelType(1) = Metric.CheckState
        Catch ex As Exception
            report_error("RodMount.Metric_CheckStateChanged", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub
	
	''' <summary>
	''' Stores the state as a Short and enables the length box only for Checked (1); Unchecked and
	''' Indeterminate both lock it.
	''' </summary>
	Private Sub RodExtOption_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RodExtOption.CheckStateChanged
        Try
            ER.ShaftExtOpt = CShort(RodExtOption.CheckState)
            If RodExtOption.CheckState = 1 Then
                RodExtLength.Enabled = True
            Else
                RodExtLength.Enabled = False
            End If
        Catch ex As Exception
            report_error("RodMount.RodExtOption_CheckStateChanged", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

	''' <summary>
	''' Stores the raw check-state number, which Load assigns straight back to the box.
	''' </summary>
	Private Sub Stainless_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Stainless.CheckStateChanged
        Try
            ER.Stainless = Stainless.CheckState
        Catch ex As Exception
            report_error("RodMount.Stainless_CheckStateChanged", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub
	
	''' <summary>
	''' Same round trip as Stainless, through ER.StopCollar.
	''' </summary>
	Private Sub StopCollar_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles StopCollar.CheckStateChanged
        Try
            ER.StopCollar = StopCollar.CheckState
        Catch ex As Exception
            report_error("RodMount.StopCollar_CheckStateChanged", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Public entry point that lets other code close this form; errors are reported, not raised.
    ''' </summary>
    Public Sub RemoteUnload()
        Try
            Me.Close()
        Catch ex As Exception
            report_error("RodMount.RemoteUnload", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Parses the text, stores it in ER.ShaftExt and writes it back in "0.000" form. Assigning Text
    ''' raises this handler again, but the second pass formats an already formatted value and gets
    ''' the same string. Val reads only the leading number, so empty or non-numeric text becomes 0
    ''' and shows as "0.000".
    ''' </summary>
    Private Sub RodExtLength_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RodExtLength.TextChanged
        Try
            ER.ShaftExt = Val(RodExtLength.Text)
            RodExtLength.Text = Format(Val(ER.ShaftExt), "0.000")
            ' The caret goes back where the key left it, using the position saved before the edit.
            ' Example for a digit: text "1.250" with the caret at 2, typing 7 gives "1.7250",
            ' which is stored as 1.725 and shows as "1.725", with the caret at 3. After a
            ' backspace the caret steps left, but never below 0.
            If boolBackSpace Then
                If intCursorPositon = 0 Then
                    RodExtLength.SelectionStart = intCursorPositon
                Else
                    RodExtLength.SelectionStart = intCursorPositon - 1
                End If
            ElseIf boolDot Then
                ' After a "." the caret lands just past the dot, into the decimals.
                RodExtLength.SelectionStart = intDotPosition + 1
            ElseIf boolDelete Then
                ' Delete removes the character to the right, so the caret stays where it was.
                RodExtLength.SelectionStart = intCursorPositon
            Else
                RodExtLength.SelectionStart = intCursorPositon + 1
            End If
        Catch ex As Exception
            report_error("RodMount.RodExtLength_TextChanged", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Lets through only digits, backspace and "." and suppresses every other key with e.Handled.
    ''' It also records the caret state that TextChanged needs, and moves the caret where needed so
    ''' the dot cannot be deleted.
    ''' </summary>
    Private Sub RodExtLength_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles RodExtLength.KeyPress
        Try
            Dim boolIsNumber As Boolean = IsNumeric(e.KeyChar)
            ' With Option Strict Off the string "08" is converted to the number 8, so this is True
            ' for the backspace character.
            Dim boolIsBackSpace As Boolean = Asc(e.KeyChar) = "08"
            Dim boolIsNegative As Boolean = e.KeyChar.ToString = "-"
            Dim boolIsDecimal As Boolean = e.KeyChar.ToString = "."

            intCursorPositon = 0
            intDotPosition = 0
            boolDot = False
            boolBackSpace = False

            intDotPosition = RodExtLength.Text.IndexOf(".")
            intCursorPositon = RodExtLength.SelectionStart

            If boolIsNumber Then
                ' The text always has three decimals, so a digit typed at the very end is dropped
                ' instead of adding a fourth decimal.
                If intCursorPositon = RodExtLength.Text.Length Then
                    e.Handled = True
                ElseIf intCursorPositon = 0 And Val(RodExtLength.Text) = 0 Then
                    RodExtLength.SelectionStart = 1
                End If

            ElseIf boolIsBackSpace Then
                ' A backspace just after the dot would delete it, so the key is swallowed and the
                ' caret moves to just before the dot instead.
                If intCursorPositon = intDotPosition + 1 Then
                    e.Handled = True
                    RodExtLength.SelectionStart = intCursorPositon - 1
                End If
                boolBackSpace = True

            ElseIf boolIsDecimal Then
                ' When the text already holds a dot, a "." is not inserted, wherever the caret
                ' is; it moves the caret past the existing dot into the decimals. With no dot in
                ' the text, the "." is inserted.
                If RodExtLength.Text.IndexOf(".") >= 0 Then
                    e.Handled = True
                    RodExtLength.SelectionStart = intDotPosition + 1
                End If
                boolDot = True

            ElseIf boolIsNegative Then
                ' A minus sign is refused, so negative lengths cannot be typed.
                e.Handled = True
            Else
                'KILL ALL OTHER KEYSTROKES
                e.Handled = True
            End If
        Catch ex As Exception
            report_error("RodMount.RodExtLength_KeyPress", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Runs before KeyPress for every key and resets all caret flags. Delete raises no KeyPress, so
    ''' only this handler sees it and sets boolDelete for TextChanged.
    ''' </summary>
    Private Sub RodExtLength_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RodExtLength.KeyDown
        Try
            intCursorPositon = 0
            intDotPosition = 0
            boolDelete = False
            boolBackSpace = False
            boolDot = False

            intDotPosition = RodExtLength.Text.IndexOf(".")
            intCursorPositon = RodExtLength.SelectionStart

            If e.KeyCode = System.Windows.Forms.Keys.Delete Then
                ' Delete with the caret right before the dot would remove it; the caret moves one
                ' place past the dot instead.
                If intCursorPositon = intDotPosition Then
                    e.Handled = True
                    RodExtLength.SelectionStart = intCursorPositon + 1
                End If
                boolDelete = True
            End If
        Catch ex As Exception
            report_error("RodMount.RodExtLength_KeyDown", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Focus is read here because by the time MouseClick runs, the press has already moved focus
    ''' into the box.
    ''' </summary>
    Private Sub RodExtLength_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RodExtLength.MouseEnter
        Try
            If RodExtLength.Focused Then
                boolFocused = True
            Else
                boolFocused = False
            End If
        Catch ex As Exception
            report_error("RodMount.RodExtLength_MouseEnter", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The first click into an unfocused box with no selection selects the whole value, so typing
    ''' replaces it. Later clicks only place the caret.
    ''' </summary>
    Private Sub RodExtLength_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles RodExtLength.MouseClick
        Try
            If Not boolFocused Then
                If RodExtLength.SelectionLength = 0 Then
                    RodExtLength.Focus()
                    RodExtLength.SelectAll()
                End If
                boolFocused = True
            Else
                boolFocused = True
            End If
        Catch ex As Exception
            report_error("RodMount.RodExtLength_MouseClick", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Clearing the flag makes the next click after returning select everything again.
    ''' </summary>
    Private Sub RodExtLength_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RodExtLength.Leave
        Try
            boolFocused = False
        Catch ex As Exception
            report_error("RodMount.RodExtLength_Leave", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Checking Front clears all bottom boxes, the front trunnion and rear boxes 2 to 4, and then
    ''' stores 1 in ER.Front. _Back_1 is not cleared, so it can stay checked alongside Front.
    ''' Unchecking only sets ER.Front to 0.
    ''' </summary>
    Private Sub Front_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Front.CheckedChanged
        Try
            If Front.CheckState = 1 Then
                _Bottom_1.CheckState = System.Windows.Forms.CheckState.Unchecked
                _Bottom_2.CheckState = System.Windows.Forms.CheckState.Unchecked
                _Bottom_3.CheckState = System.Windows.Forms.CheckState.Unchecked
                'UNCHECK THE BACK CHECKBOXES IF A FRONT IS CHECKED
                _Back_2.Checked = False
                _Back_3.Checked = False
                ER.Bottom = 0
                FrontTrunnion.Checked = False
                _Back_4.Checked = False
                ER.Front = 1
            Else
                ER.Front = 0
            End If
        Catch ex As Exception
            report_error("RodMount.Front_CheckedChanged", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Checking the trunnion clears rear boxes 2 to 4, all bottom boxes and Front, and then stores
    ''' 2 in ER.Front. As with Front, _Back_1 is left alone.
    ''' </summary>
    Private Sub FrontTrunnion_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FrontTrunnion.CheckedChanged 'Front trunnion
        Try
            If FrontTrunnion.CheckState = System.Windows.Forms.CheckState.Checked Then
                _Back_2.Checked = False
                _Back_4.Checked = False 'Double Clevis
                _Back_3.Checked = False
                _Bottom_1.Checked = False
                _Bottom_2.Checked = False
                _Bottom_3.Checked = False
                ER.Bottom = 0
                Front.Checked = False
                ER.Front = 2
            Else
                ER.Front = 0
            End If

            'MAKE SURE ON IMO THAT WE HAVE NOT SELECTED AN OPTION THAT WILL MAKE THE ARO HAVE A FRONT TRUNNION
            If ER.ARO = True Then
                ER.Front = 0
                FrontTrunnion.Enabled = False
                FrontTrunnion.Checked = False
            Else
                FrontTrunnion.Enabled = True
            End If

        Catch ex As Exception
            report_error("RodMount.Front_CheckedChanged", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Unchecking the other rear boxes raises their handlers, which set ER.Rear to 0. So ER.Rear
    ''' must be written last: checking _Back_1 while _Back_3 is checked first gives ER.Rear 0 from
    ''' _Back_3's handler, then 1 here. ER.Bottom is cleared explicitly because the bottom handlers
    ''' do nothing on uncheck.
    ''' </summary>
    Private Sub _Back_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _Back_1.CheckedChanged
        Try
            Dim nPosition As Short = 1
            If _Back_1.CheckState = System.Windows.Forms.CheckState.Checked Then
                _Bottom_1.CheckState = System.Windows.Forms.CheckState.Unchecked
                _Bottom_2.CheckState = System.Windows.Forms.CheckState.Unchecked
                _Bottom_3.CheckState = System.Windows.Forms.CheckState.Unchecked
                Front.Checked = False
                FrontTrunnion.Checked = False 'Front Trunnion
                ER.Bottom = 0
                _Back_2.Checked = False
                _Back_3.Checked = False
                _Back_4.Checked = False
                ER.Rear = nPosition
            Else
                ER.Rear = 0
            End If
        Catch ex As Exception
            report_error("RodMount._Back_1_CheckedChanged", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern as _Back_1_CheckedChanged with position 2. Unchecking clears ER.Rear, and
    ''' clearing _Back_4 twice causes no second event.
    ''' </summary>
    Private Sub _Back_2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _Back_2.CheckedChanged
        Try
            Dim nPosition As Short = 2
            If _Back_2.CheckState = System.Windows.Forms.CheckState.Checked Then
                _Bottom_1.CheckState = System.Windows.Forms.CheckState.Unchecked
                _Bottom_2.CheckState = System.Windows.Forms.CheckState.Unchecked
                _Bottom_3.CheckState = System.Windows.Forms.CheckState.Unchecked
                Front.Checked = False
                FrontTrunnion.Checked = False 'Front Trunnion
                ER.Bottom = 0
                _Back_4.Checked = False 'Double Clevis
                _Back_1.Checked = False
                _Back_3.Checked = False
                _Back_4.Checked = False
                ER.Rear = nPosition
            Else
                ER.Rear = 0
            End If
        Catch ex As Exception
            report_error("RodMount._Back_2_CheckedChanged", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern with position 3; ER.Rear is assigned after the cascades from the other boxes.
    ''' </summary>
    Private Sub _Back_3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _Back_3.CheckedChanged
        Try
            Dim nPosition As Short = 3
            If _Back_3.CheckState = System.Windows.Forms.CheckState.Checked Then
                _Bottom_1.CheckState = System.Windows.Forms.CheckState.Unchecked
                _Bottom_2.CheckState = System.Windows.Forms.CheckState.Unchecked
                _Bottom_3.CheckState = System.Windows.Forms.CheckState.Unchecked
                Front.Checked = False
                FrontTrunnion.Checked = False 'Front Trunnion
                ER.Bottom = 0
                _Back_1.Checked = False
                _Back_2.Checked = False
                _Back_4.Checked = False
                ER.Rear = nPosition
            Else
                ER.Rear = 0
            End If
        Catch ex As Exception
            report_error("RodMount._Back_3_CheckedChanged", "Exception", "Exception: " & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Same pattern with position 4. The other rear boxes, Front, the trunnion and all bottom boxes
    ''' are cleared first.
    ''' </summary>
    Private Sub _Back_4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _Back_4.CheckedChanged
        Try
            Dim nPosition As Short = 4
            If _Back_4.CheckState = System.Windows.Forms.CheckState.Checked Then
                _Bottom_1.CheckState = System.Windows.Forms.CheckState.Unchecked
                _Bottom_2.CheckState = System.Windows.Forms.CheckState.Unchecked
                _Bottom_3.CheckState = System.Windows.Forms.CheckState.Unchecked
                ER.Bottom = 0
                _Back_2.Checked = False
                Front.Checked = False
                FrontTrunnion.Checked = False 'Front Trunnion
                _Back_1.Checked = False
                _Back_3.Checked = False
                _Back_2.Checked = False
                ER.Rear = nPosition
            Else
                ER.Rear = 0
            End If
        Catch ex As Exception
            report_error("RodMount._Back_4_CheckedChanged", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Makes the rod-end boxes behave like radio buttons. The clicked box is forced to Checked
    ''' whatever the click toggled it to, and the rest are unchecked. Clicking the selected box
    ''' again therefore keeps it selected, and ER.RodEnd takes the box's position.
    ''' </summary>
    Private Sub _RodEnds_0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _RodEnds_0.Click
        Try
            Dim nPosition As Short = 0
            _RodEnds_0.CheckState = System.Windows.Forms.CheckState.Checked
            _RodEnds_1.CheckState = System.Windows.Forms.CheckState.Unchecked
            _RodEnds_2.CheckState = System.Windows.Forms.CheckState.Unchecked
            _RodEnds_3.CheckState = System.Windows.Forms.CheckState.Unchecked
            _RodEnds_4.CheckState = System.Windows.Forms.CheckState.Unchecked
            If _RodEnds_0.CheckState = System.Windows.Forms.CheckState.Checked Then
                ER.RodEnd = nPosition
            Else
                ER.RodEnd = 0
            End If
        Catch ex As Exception
            report_error("RodMount._RodEnds_0_Click", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same as _RodEnds_0_Click with position 1.
    ''' </summary>
    Private Sub _RodEnds_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _RodEnds_1.Click
        Try
            Dim nPosition As Short = 1
            _RodEnds_0.CheckState = System.Windows.Forms.CheckState.Unchecked
            _RodEnds_1.CheckState = System.Windows.Forms.CheckState.Checked
            _RodEnds_2.CheckState = System.Windows.Forms.CheckState.Unchecked
            _RodEnds_3.CheckState = System.Windows.Forms.CheckState.Unchecked
            _RodEnds_4.CheckState = System.Windows.Forms.CheckState.Unchecked
            If _RodEnds_1.CheckState = System.Windows.Forms.CheckState.Checked Then
                ER.RodEnd = nPosition
            Else
                ER.RodEnd = 0
            End If
        Catch ex As Exception
            report_error("RodMount._RodEnds_1_Click", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same as _RodEnds_0_Click with position 2.
    ''' </summary>
    Private Sub _RodEnds_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _RodEnds_2.Click
        Try
            Dim nPosition As Short = 2
            _RodEnds_0.CheckState = System.Windows.Forms.CheckState.Unchecked
            _RodEnds_1.CheckState = System.Windows.Forms.CheckState.Unchecked
            _RodEnds_2.CheckState = System.Windows.Forms.CheckState.Checked
            _RodEnds_3.CheckState = System.Windows.Forms.CheckState.Unchecked
            _RodEnds_4.CheckState = System.Windows.Forms.CheckState.Unchecked
            If _RodEnds_2.CheckState = System.Windows.Forms.CheckState.Checked Then
                ER.RodEnd = nPosition
            Else
                ER.RodEnd = 0
            End If
        Catch ex As Exception
            report_error("RodMount._RodEnds_2_Click", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same as _RodEnds_0_Click with position 3.
    ''' </summary>
    Private Sub _RodEnds_3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _RodEnds_3.Click
        Try
            Dim nPosition As Short = 3
            _RodEnds_0.CheckState = System.Windows.Forms.CheckState.Unchecked
            _RodEnds_1.CheckState = System.Windows.Forms.CheckState.Unchecked
            _RodEnds_2.CheckState = System.Windows.Forms.CheckState.Unchecked
            _RodEnds_3.CheckState = System.Windows.Forms.CheckState.Checked
            _RodEnds_4.CheckState = System.Windows.Forms.CheckState.Unchecked
            If _RodEnds_3.CheckState = System.Windows.Forms.CheckState.Checked Then
                ER.RodEnd = nPosition
            Else
                ER.RodEnd = 0
            End If
        Catch ex As Exception
            report_error("RodMount._RodEnds_3_Click", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

	''' <summary>
	''' Same as _RodEnds_0_Click with position 4.
	''' </summary>
	Private Sub _RodEnds_4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _RodEnds_4.Click
        Try
            Dim nPosition As Short = 4
            _RodEnds_0.CheckState = System.Windows.Forms.CheckState.Unchecked
            _RodEnds_1.CheckState = System.Windows.Forms.CheckState.Unchecked
            _RodEnds_2.CheckState = System.Windows.Forms.CheckState.Unchecked
            _RodEnds_3.CheckState = System.Windows.Forms.CheckState.Unchecked
            _RodEnds_4.CheckState = System.Windows.Forms.CheckState.Checked
            If _RodEnds_4.CheckState = System.Windows.Forms.CheckState.Checked Then
                ER.RodEnd = nPosition
            Else
                ER.RodEnd = 0
            End If
        Catch ex As Exception
            report_error("RodMount._RodEnds_4_Click", "Exception", "Exception: " & ex.ToString)
        End Try
	End Sub

    ''' <summary>
    ''' Opens ElectricHelp.chm from the application folder at its keyword index, searching for the
    ''' form caption. Marking the event handled stops any further help processing.
    ''' </summary>
    Private Sub RodMount_HelpRequested(ByVal sender As System.Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        Try
            HelpProviderFenlenex = New System.Windows.Forms.HelpProvider
            HelpProviderFenlenex.HelpNamespace = Common.AppPath & "\ElectricHelp.chm"
            Help.ShowHelp(Me, HelpProviderFenlenex.HelpNamespace, System.Windows.Forms.HelpNavigator.KeywordIndex, Me.Text)
            hlpevent.Handled = True
        Catch ex As Exception
            report_error("RodMount.RodMount_HelpRequested", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Bottom handlers act only when a box becomes checked; unchecking leaves ER.Bottom as it was.
    ''' They clear the front and rear boxes, whose own handlers also zero ER.Front and ER.Rear, and
    ''' then clear the other bottom boxes. That last step does not disturb ER.Bottom, which is
    ''' written at the end.
    ''' </summary>
    Private Sub _Bottom_2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _Bottom_2.CheckedChanged
        Try
            Dim nPostion As Short
            nPostion = 2
            If _Bottom_2.CheckState = System.Windows.Forms.CheckState.Checked Then
                Front.CheckState = System.Windows.Forms.CheckState.Unchecked
                FrontTrunnion.CheckState = System.Windows.Forms.CheckState.Unchecked
                _Back_1.CheckState = System.Windows.Forms.CheckState.Unchecked
                _Back_2.CheckState = System.Windows.Forms.CheckState.Unchecked
                _Back_3.CheckState = System.Windows.Forms.CheckState.Unchecked
                _Back_4.CheckState = System.Windows.Forms.CheckState.Unchecked
                _Bottom_1.Checked = False
                _Bottom_3.Checked = False
                ' Zeroed directly as well, since a rear or front box that was already unchecked
                ' raises no handler to do it.
                ER.Rear = 0
                ER.Front = 0
                ER.Bottom = nPostion
            End If
        Catch ex As Exception
            report_error("RodMount._Bottom_2_CheckedChanged", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same as _Bottom_2_CheckedChanged with position 1.
    ''' </summary>
    Private Sub _Bottom_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _Bottom_1.CheckedChanged
        Try
            Dim nPostion As Short
            nPostion = 1
            If _Bottom_1.CheckState = System.Windows.Forms.CheckState.Checked Then
                Front.CheckState = System.Windows.Forms.CheckState.Unchecked
                FrontTrunnion.CheckState = System.Windows.Forms.CheckState.Unchecked
                _Back_1.CheckState = System.Windows.Forms.CheckState.Unchecked
                _Back_2.CheckState = System.Windows.Forms.CheckState.Unchecked
                _Back_3.CheckState = System.Windows.Forms.CheckState.Unchecked
                _Back_4.CheckState = System.Windows.Forms.CheckState.Unchecked
                _Bottom_2.Checked = False
                _Bottom_3.Checked = False
                ER.Rear = 0
                ER.Front = 0
                ER.Bottom = nPostion
            End If
        Catch ex As Exception
            report_error("RodMount._Bottom_1_CheckedChanged", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same as _Bottom_2_CheckedChanged with position 3.
    ''' </summary>
    Private Sub _Bottom_3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _Bottom_3.CheckedChanged
        Try
            Dim nPostion As Short
            nPostion = 3
            If _Bottom_3.CheckState = System.Windows.Forms.CheckState.Checked Then
                Front.CheckState = System.Windows.Forms.CheckState.Unchecked
                FrontTrunnion.CheckState = System.Windows.Forms.CheckState.Unchecked
                _Back_1.CheckState = System.Windows.Forms.CheckState.Unchecked
                _Back_2.CheckState = System.Windows.Forms.CheckState.Unchecked
                _Back_3.CheckState = System.Windows.Forms.CheckState.Unchecked
                _Back_4.CheckState = System.Windows.Forms.CheckState.Unchecked
                _Bottom_1.Checked = False
                _Bottom_2.Checked = False
                ER.Rear = 0
                ER.Front = 0
                ER.Bottom = nPostion
            End If
        Catch ex As Exception
            report_error("RodMount._Bottom_1_CheckedChanged", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors the box's Checked state into the Boolean ER.ICRIP.
    ''' </summary>
    Private Sub ICRIP_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ICRIP.CheckedChanged
        Try
            If ICRIP.Checked Then
                ER.ICRIP = True
            Else
                ER.ICRIP = False
            End If
        Catch ex As Exception
            report_error("RodMount.ICRIP_CheckedChanged", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors the box's Checked state into ER.ICRProg.
    ''' </summary>
    Private Sub ICRProg_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ICRProg.CheckedChanged
        Try
            If ICRProg.Checked Then
                ER.ICRProg = True
            Else
                ER.ICRProg = False
            End If
        Catch ex As Exception
            report_error("RodMount.ICRProg_CheckedChanged", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

End Class
