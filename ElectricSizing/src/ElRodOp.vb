' Presents and edits one screen of sizing options as a child window of ElMDIForm: English and
' metric model type, sizing by allowed backlash or by screw and nut combinations, the allowed
' backlash and deflection values, nut choices, series check boxes and a brake option. The Load
' handler copies values from ER into the controls and shows, hides or enables controls according
' to the ER.Series flags. Each change handler writes its control back into ER at once. The two
' numeric text boxes share caret and key fields, set in KeyDown and KeyPress and read in
' TextChanged for the same keystroke.
Option Strict Off
Option Explicit On
''' <summary>
''' Every handler catches its own exceptions and passes them to report_error with a tag prefixed
''' ElRdOpt rather than the class name, so errors never propagate to the caller and log searches
''' must use that prefix. Option Strict Off is what lets the late-bound eventSender.Checked and the
''' string comparison in the KeyPress handlers compile.
''' </summary>
Friend Class ElRodOp
	Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Index of the check box whose handler is running; it is set before the at-least-one helper
    ''' runs and read after it. The helper may re-check the same box, and the nested handler then
    ''' sets the same index, so the outer write still targets the right slot.
    ''' </summary>
    Dim chkIndex As Short
    ''' <summary>
    ''' Caret position captured in KeyDown and KeyPress before the key is applied, and used by
    ''' TextChanged to put the caret back after the text is reformatted; shared by both numeric text
    ''' boxes.
    ''' </summary>
    Dim intCursorPositon As Integer
    ''' <summary>
    ''' Index of the decimal point in the text before the key is applied, or -1 when the text has no
    ''' point.
    ''' </summary>
    Dim intDotPosition As Integer
    ''' <summary>
    ''' Set by KeyPress for Backspace so TextChanged moves the caret one place left.
    ''' </summary>
    Dim boolBackSpace As Boolean
    ''' <summary>
    ''' Set by KeyPress for a typed point so TextChanged puts the caret just after the existing
    ''' point.
    ''' </summary>
    Dim boolDot As Boolean
    ''' <summary>
    ''' Set by KeyDown for Delete so TextChanged leaves the caret where it was; only the KeyDown
    ''' handlers reset it, which they do on every key.
    ''' </summary>
    Dim boolDelete As Boolean
    ''' <summary>
    ''' Gate that lets only a text change caused by a key be stored into ER; text set by code (Load,
    ''' or the reformat inside TextChanged) finds it False and is only reformatted.
    ''' </summary>
    Dim boolKeyPressed As Boolean
    ''' <summary>
    ''' Whether the numeric box under the mouse already had focus, so the first click into an
    ''' unfocused box selects its whole value while later clicks place the caret normally.
    ''' </summary>
    Dim boolFocused As Boolean

	''' <summary>
	''' Builds the controls and attaches the form to ElMDIForm, showing that parent too, so this
	''' form is always created as an MDI child.
	''' </summary>
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
        Me.MdiParent = ElMDIForm
        ElMDIForm.Show()
    End Sub

    ''' <summary>
    ''' Closes this screen before showing AllAdvPrf; nothing here is saved on the way out because
    ''' every control has already written its value into ER.
    ''' </summary>
    Public Sub btnPrevious_Click()
        Try
            Me.Close()
            AllAdvPrf.Show()
        Catch ex As Exception
            Call report_error("ElRdOpt.btnPrevious_Click", "Exception", "Exception: " & ex.ToString())
        End Try
    End Sub
    ''' <summary>
    ''' Closes this screen and moves forward to ElMotors; as with going back, ER already holds every
    ''' value entered here.
    ''' </summary>
    Public Sub btnNext_Click()
        Try
            Me.Close()
            ElMotors.Show()
        Catch ex As Exception
            Call report_error("ElRdOpt.btnNext_Click", "Exception", "Exception: " & ex.ToString())
        End Try
    End Sub


	''' <summary>
	''' Stores the numeric CheckState (0 unchecked, 1 checked) in ER.ModelType(0). English and
	''' Metric are separate boxes, so both may be set or both cleared; Load's assignment to English
	''' also runs this handler, writing the same value back.
	''' </summary>
	Private Sub English_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles English.CheckStateChanged
        Try
            ER.ModelType(0) = English.CheckState
        Catch ex As Exception
            Call report_error("ElRdOpt.English_CheckStateChanged", "Exception", "Exception: " & ex.ToString())
        End Try
	End Sub
	
	
	''' <summary>
	''' Fills the form from ER and sets control visibility. Assignments below that change a
	''' control's state also raise its change handler, which writes back into ER and applies the
	''' at-least-one rules, so the order of these steps matters.
	''' </summary>
	Private Sub ElRodOp_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Try
		    ' Loading is raised for the length of this handler and lowered at its end; none of the
		    ' handlers in this class read it, so they still write into ER while the controls are
		    ' being filled.
		    Loading = True
		    CenterForm(Me)
			
            ' Both unit labels show the same length unit taken from User.Length.
            LengthUnit.Item(0).Text = User.Length
            LengthUnit.Item(1).Text = User.Length

		    ' Records this form as screen 30 and only ever raises FurthestScreen, so returning to
		    ' an earlier screen never lowers it.
		    ER.CurrentScreen = 30
            If ER.FurthestScreen < 30 Then ER.FurthestScreen = 30
		
		    'forces controls on form to be populated with current ER structure variables
		    English.CheckState = ER.ModelType(0)
            Metric.CheckState = ER.ModelType(1)
		    ' Format with "0.000" gives three decimals, so 0.5 shows as "0.500". Setting Text
		    ' raises TextChanged, but boolKeyPressed is False, so the value is reformatted and not
		    ' stored again.
		    BackLashAllowed.Text = Format(Val(ER.BackLash), "0.000")
		    Deflect.Text = Format(Val(ER.Deflection), "0.000")
		    ' Nut choices hold CheckState values, so 0, 1 or 2 map straight to Unchecked, Checked
		    ' or Indeterminate. A change here runs the box's handler, which writes the value back
		    ' into ER.NutChoices.
		    _ScrewCombo_0.CheckState = ER.NutChoices(0)
		    _ScrewCombo_1.CheckState = ER.NutChoices(1)
		    _ScrewCombo_2.CheckState = ER.NutChoices(2)
		    _ScrewCombo_3.CheckState = ER.NutChoices(3)
            _ScrewCombo_4.CheckState = ER.NutChoices(4)

            ' if deleted the only checked series (SN nut), then re-initialise default values.
            If (ER.Series(4) = 1 And ER.NutChoices(0) = 0) Then
                ER.NutChoices(0) = 1
                _ScrewCombo_0.CheckState = CheckState.Checked
            End If

            If (ER.Series(0) = 0 And ER.Series(1) = 0 And ER.Series(2) = 0 And ER.Series(3) = 0 And ER.Series(4) = 1 And ER.NutChoices(2) = 1) Then
            End If

		    ' Checking UseBacklash or UseScrewCombo raises its CheckedChanged handler, which sets
		    ' ER.SizeBacklash and the same panel visibility again, so this branch and those
		    ' handlers agree.
		    If ER.SizeBacklash Then
			    BackLash.Visible = True
			    UseBacklash.Checked = True
			    ScrewOptions.Visible = False
		    Else
			    BackLash.Visible = False
			    UseScrewCombo.Checked = True
			    ScrewOptions.Visible = True
		    End If
		
		    'This next series of tests forces the form to be populated with the current series selections
		    If ER.SelSeries(0) Then
			    _chkSeries_0.CheckState = System.Windows.Forms.CheckState.Checked
		    Else
			    _chkSeries_0.CheckState = System.Windows.Forms.CheckState.Unchecked
		    End If
		
		    If ER.SelSeries(1) Then
			    _chkSeries_1.CheckState = System.Windows.Forms.CheckState.Checked
		    Else
			    _chkSeries_1.CheckState = System.Windows.Forms.CheckState.Unchecked
		    End If
		
		    If ER.SelSeries(2) Then
			    _chkSeries_2.CheckState = System.Windows.Forms.CheckState.Checked
		    Else
			    _chkSeries_2.CheckState = System.Windows.Forms.CheckState.Unchecked
		    End If
		
		    If ER.SelSeries(3) Then
			    _chkSeries_3.CheckState = System.Windows.Forms.CheckState.Checked
		    Else
			    _chkSeries_3.CheckState = System.Windows.Forms.CheckState.Unchecked
		    End If
		
		    If ER.SelSeries(4) Then
			    _chkSeries_4.CheckState = System.Windows.Forms.CheckState.Checked
		    Else
			    _chkSeries_4.CheckState = System.Windows.Forms.CheckState.Unchecked
		    End If
		
		    If ER.SelSeries(5) Then
			    _chkSeries_5.CheckState = System.Windows.Forms.CheckState.Checked
		    Else
			    _chkSeries_5.CheckState = System.Windows.Forms.CheckState.Unchecked
		    End If

            If ER.SelSeries(9) Then
                _chkSeries_9.CheckState = System.Windows.Forms.CheckState.Checked
            Else
                _chkSeries_9.CheckState = System.Windows.Forms.CheckState.Unchecked
            End If

            If ER.SelSeries(10) Then
                _chkSeries_10.CheckState = System.Windows.Forms.CheckState.Checked
            Else
                _chkSeries_10.CheckState = System.Windows.Forms.CheckState.Unchecked
            End If

            If ER.SelSeries(11) Then
                _chkSeries_11.CheckState = System.Windows.Forms.CheckState.Checked
            Else
                _chkSeries_11.CheckState = System.Windows.Forms.CheckState.Unchecked
            End If

            If ER.SelSeries(12) Then
                _chkSeries_12.CheckState = System.Windows.Forms.CheckState.Checked
            Else
                _chkSeries_12.CheckState = System.Windows.Forms.CheckState.Unchecked
            End If

            If ER.SelSeries(13) Then
                _chkSeries_13.CheckState = System.Windows.Forms.CheckState.Checked
            Else
                _chkSeries_13.CheckState = System.Windows.Forms.CheckState.Unchecked
            End If

            If ER.SelSeries(14) Then
                _chkSeries_14.CheckState = System.Windows.Forms.CheckState.Checked
            Else
                _chkSeries_14.CheckState = System.Windows.Forms.CheckState.Unchecked
            End If

            ' The deflection panel is shown only when ER.Series(1) is 1; any other value hides it.
            If ER.Series(1) = 1 Then
                DeflectionData.Visible = True
            Else
                DeflectionData.Visible = False
            End If

            ' The box is set from ER.Brake first and ER.Brake is cleared afterwards, so outside
            ' internal use the stored brake value becomes 0 even though the hidden box may still
            ' show the old state.
            BrakeOption.CheckState = ER.Brake

            If Not forInternalUseOnly Then
                ER.Brake = 0
                BrakeOption.Visible = False
            Else
                BrakeOption.Visible = True
            End If

            ' Boxes 0 to 5 form one group, shown when either ER.Series(0) or ER.Series(1) is 1.
            If ER.Series(0) = 1 Or ER.Series(1) = 1 Then
                _chkSeries_0.Visible = True
                _chkSeries_1.Visible = True
                _chkSeries_2.Visible = True
                _chkSeries_3.Visible = True
                _chkSeries_4.Visible = True
                _chkSeries_5.Visible = True
            Else
                _chkSeries_0.Visible = False
                _chkSeries_1.Visible = False
                _chkSeries_2.Visible = False
                _chkSeries_3.Visible = False
                _chkSeries_4.Visible = False
                _chkSeries_5.Visible = False
            End If

            ' Boxes 6, 7 and 13 are checked every time the form loads while ER.Series(2) is 1; box
            ' 12 is shown but keeps its loaded state. Their handlers then write 1 into
            ' ER.SelSeries, overriding the value copied from SelSeries(13) above.
            If ER.Series(2) = 1 Then
                _chkSeries_6.Visible = True
                _chkSeries_7.Visible = True
                _chkSeries_6.Checked = True
                _chkSeries_7.Checked = True

                _chkSeries_12.Visible = True
                _chkSeries_13.Visible = True
                _chkSeries_13.Checked = True

            Else
                _chkSeries_6.Visible = False
                _chkSeries_7.Visible = False

                _chkSeries_12.Visible = False
                _chkSeries_13.Visible = False
            End If

            ' Box 8 follows the same pattern for ER.Series(3): shown and checked, which makes its
            ' handler store 1 in ER.SelSeries(8).
            If ER.Series(3) = 1 Then
                _chkSeries_8.Visible = True
                _chkSeries_8.Checked = True
            Else
                _chkSeries_8.Visible = False
            End If

            ' When only ER.Series(2) is set among the first three flags, backlash sizing and nut
            ' choices 0, 1 and 3 are disabled, leaving choices 2 and 4 usable, and the brake
            ' controls are hidden.
            If ER.Series(0) = 0 And ER.Series(1) = 0 And ER.Series(2) = 1 Then
                UseBacklash.Enabled = False
                _ScrewCombo_0.Enabled = False
                _ScrewCombo_1.Enabled = False
                _ScrewCombo_3.Enabled = False

                BrakeFrame.Visible = False
                BrakeOption.Visible = False
            Else
                ' When ER.Series(0) and ER.Series(1) are 0 and ER.Series(3) is 1, nut choice 4 is
                ' disabled as well, leaving only choice 2 enabled.
                If (ER.Series(0) = 0 And ER.Series(1) = 0 And ER.Series(3) = 1) Then
                    UseBacklash.Enabled = False
                    _ScrewCombo_0.Enabled = False
                    _ScrewCombo_1.Enabled = False
                    _ScrewCombo_3.Enabled = False
                    _ScrewCombo_4.Enabled = False

                    BrakeFrame.Visible = False
                    BrakeOption.Visible = False
                Else
                    UseBacklash.Visible = True
                    ' In every other combination nut choices 0, 1, 3 and 4 are enabled and the
                    ' brake frame is shown; the check below hides it again outside internal use.
                    ' Choice 2 is not disabled in any branch of this handler.
                    _ScrewCombo_0.Enabled = True
                    _ScrewCombo_1.Enabled = True
                    _ScrewCombo_3.Enabled = True
                    _ScrewCombo_4.Enabled = True

                    BrakeFrame.Visible = True
                End If
            End If
		
		    ' Boxes 9, 10, 11 and 14 form the group shown only when ER.Series(4) is 1.
		    If ER.Series(4) = 1 Then
                _chkSeries_9.Visible = True
                _chkSeries_10.Visible = True
                _chkSeries_11.Visible = True
                _chkSeries_14.Visible = True

		    Else
                _chkSeries_9.Visible = False
                _chkSeries_10.Visible = False
                _chkSeries_11.Visible = False
                _chkSeries_14.Visible = False
		    End If
		
            ' Runs last, so outside internal use the brake frame stays hidden whatever the
            ' branches above chose.
            If Not forInternalUseOnly Then
                BrakeFrame.Visible = False
            End If

            ' Called after ER.CurrentScreen and ER.FurthestScreen were updated at the top of this
            ' handler.
            ElMDIForm.UpdateMenus()


            Loading = False
        Catch ex As Exception
            Call report_error("ElRdOpt.ElRodOp_Load", "Exception", "Exception: " & ex.ToString())
        End Try
    End Sub
	
	''' <summary>
	''' Mirrors the English handler for ER.ModelType(1); the value stored is the numeric CheckState.
	''' </summary>
	Private Sub Metric_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Metric.CheckStateChanged
		Try
            ER.ModelType(1) = Metric.CheckState
        Catch ex As Exception
            Call report_error("ElRdOpt.Metric_CheckStateChanged", "Exception", "Exception: " & ex.ToString())
        End Try
	End Sub
	
	
	''' <summary>
	''' Acts only when the control raising the event becomes checked, so the event from the control
	''' being cleared changes nothing. Selecting backlash sizing stores True in ER.SizeBacklash,
	''' shows the backlash panel and hides the screw options.
	''' </summary>
	Private Sub UseBacklash_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles UseBacklash.CheckedChanged
		Try
		    If eventSender.Checked Then
			    If UseBacklash.Checked = True Then
				    ER.SizeBacklash = True
				    BackLash.Visible = True
				    ScrewOptions.Visible = False
			    Else
				    ER.SizeBacklash = False
				    BackLash.Visible = False
				    ScrewOptions.Visible = True
			    End If
		    End If
        Catch ex As Exception
            Call report_error("ElRdOpt.UseBacklash_CheckedChanged", "Exception", "Exception: " & ex.ToString())
        End Try
	End Sub
	
	
	''' <summary>
	''' Same guard as UseBacklash_CheckedChanged; choosing screw combinations stores False in
	''' ER.SizeBacklash, hides the backlash panel and shows the screw options.
	''' </summary>
	Private Sub UseScrewCombo_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles UseScrewCombo.CheckedChanged
		Try
		    If eventSender.Checked Then
			    If UseScrewCombo.Checked = False Then
				    ER.SizeBacklash = True
				    BackLash.Visible = True
				    ScrewOptions.Visible = False
			    Else
				    ER.SizeBacklash = False
				    BackLash.Visible = False
				    ScrewOptions.Visible = True
			    End If
		    End If
        Catch ex As Exception
            Call report_error("ElRdOpt.UseScrewCombo_CheckedChanged", "Exception", "Exception: " & ex.ToString())
        End Try
	End Sub
    ''' <summary>
    ''' Closes the form on request from code outside it, using the same error reporting as the other
    ''' handlers.
    ''' </summary>
    Sub RemoteUnload()
        Try
            Me.Close()
        Catch ex As Exception
            Call report_error("ElRdOpt.RemoteUnload", "Exception", "Exception: " & ex.ToString())
        End Try
    End Sub
    ''' <summary>
    ''' Stores the value only when a key caused the change, then always rewrites the box with three
    ''' decimals and restores the caret from the fields KeyDown and KeyPress set. Example: text
    ''' "1.250", caret 2, typing 5 gives "1.5250"; Val gives 1.525, shown as "1.525", caret 3, so
    ''' digits act as overtype.
    ''' </summary>
    Private Sub Deflect_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Deflect.TextChanged
        Try
            If boolKeyPressed Then
                ER.Deflection = Val(Me.Deflect.Text)
                boolKeyPressed = False
            End If
            ' Rewriting Text may raise this handler again; boolKeyPressed is already False then,
            ' so the nested pass only reformats from ER.Deflection.
            Me.Deflect.Text = Format(Val(ER.Deflection), "0.000")
            ' Backspace at caret 0 keeps the caret at 0 rather than moving to -1; otherwise it
            ' steps back one place, matching the character removed. Example: "12.345" with caret 2
            ' becomes "1.345" with caret 1.
            If boolBackSpace Then
                If intCursorPositon = 0 Then
                    Me.Deflect.SelectionStart = intCursorPositon
                Else
                    Me.Deflect.SelectionStart = intCursorPositon - 1
                End If
            ElseIf boolDot Then
                Me.Deflect.SelectionStart = intDotPosition + 1
            ElseIf boolDelete Then
                Me.Deflect.SelectionStart = intCursorPositon
            Else
                Me.Deflect.SelectionStart = intCursorPositon + 1
            End If
        Catch ex As Exception
            Call report_error("ElRdOpt.Deflect_TextChanged", "Exception", "Exception: " & ex.ToString())
        End Try
    End Sub

    ''' <summary>
    ''' Filters keys for the deflection box: digits, Backspace and the point get special caret
    ''' handling and every other character, including the minus sign, is suppressed, so negative
    ''' values cannot be typed.
    ''' </summary>
    Private Sub Deflect_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Deflect.KeyPress
        Dim IsInteger, IsRemove, IsDash, IsDot As Boolean
        Try
            IsInteger = IsNumeric(e.KeyChar)
            ' Asc returns the character code; with Option Strict Off the string "08" is compared
            ' as the number 8, which is the Backspace code.
            IsRemove = (Asc(e.KeyChar) = "08")
            IsDash = (e.KeyChar.ToString = "-")
            IsDot = (e.KeyChar.ToString = ".")
            ' Resets the shared fields and raises boolKeyPressed, so the TextChanged that follows
            ' a key stores the new value into ER.
            intCursorPositon = 0
            intDotPosition = 0
            boolDot = False
            boolBackSpace = False
            boolKeyPressed = True
            ' IndexOf returns -1 when the text has no point; the Backspace rule below then treats
            ' caret 0 as the position after the point.
            intDotPosition = Me.Deflect.Text.IndexOf(".")
            intCursorPositon = Me.Deflect.SelectionStart
            ' A digit with the caret at the end is suppressed, so no digits can be added past the
            ' last decimal. With caret 0 and value 0 the caret moves to 1 first; "0.000" plus 7
            ' then becomes "07.000", shown as "7.000".
            If IsInteger = True Then
                If intCursorPositon = Me.Deflect.Text.Length Then
                    e.Handled = True
                ElseIf intCursorPositon = 0 And Val(Me.Deflect.Text) = 0 Then
                    Me.Deflect.SelectionStart = 1
                End If
            ElseIf IsRemove = True Then
                If intCursorPositon = intDotPosition + 1 Then
                    e.Handled = True
                    Me.Deflect.SelectionStart = intCursorPositon - 1
                End If
                boolBackSpace = True
            ElseIf IsDot = True Then
                If Me.Deflect.Text.IndexOf(".") >= 0 Then
                    e.Handled = True
                    Me.Deflect.SelectionStart = intDotPosition + 1
                End If
                boolDot = True
            ElseIf IsDash = True Then
                e.Handled = True
            Else
                e.Handled = True
            End If
        Catch ex As Exception
            Call report_error("ElRdOpt.Deflect_KeyPress", "Exception", "Exception: " & ex.ToString())
        End Try

    End Sub

    ''' <summary>
    ''' Same logic as Deflect_TextChanged, storing into ER.BackLash. Example: "0.500" with caret 0,
    ''' typing 2 gives "20.500", stored as 20.5, shown as "20.500" with caret 1.
    ''' </summary>
    Private Sub BackLashAllowed_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackLashAllowed.TextChanged
        Try
            If boolKeyPressed Then
                ER.BackLash = Val(Me.BackLashAllowed.Text)
                boolKeyPressed = False
            End If
            Me.BackLashAllowed.Text = Format(Val(ER.BackLash), "0.000")
            If boolBackSpace Then
                If intCursorPositon = 0 Then
                    Me.BackLashAllowed.SelectionStart = intCursorPositon
                Else
                    Me.BackLashAllowed.SelectionStart = intCursorPositon - 1
                End If
            ElseIf boolDot Then
                Me.BackLashAllowed.SelectionStart = intDotPosition + 1
            ElseIf boolDelete Then
                Me.BackLashAllowed.SelectionStart = intCursorPositon
            Else
                Me.BackLashAllowed.SelectionStart = intCursorPositon + 1
            End If
        Catch ex As Exception
            Call report_error("ElRdOpt.BackLashAllowed_TextChanged", "Exception", "Exception: " & ex.ToString())
        End Try
    End Sub

    ''' <summary>
    ''' Same key filter as Deflect_KeyPress for the backlash box; the two boxes write the same
    ''' shared caret and flag fields.
    ''' </summary>
    Private Sub BackLashAllowed_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles BackLashAllowed.KeyPress
        Dim IsInteger, IsRemove, IsDash, IsDot As Boolean
        Try
            IsInteger = IsNumeric(e.KeyChar)
            IsRemove = (Asc(e.KeyChar) = "08")
            IsDash = (e.KeyChar.ToString = "-")
            IsDot = (e.KeyChar.ToString = ".")
            intCursorPositon = 0
            intDotPosition = 0
            boolDot = False
            boolBackSpace = False
            boolKeyPressed = True
            intDotPosition = BackLashAllowed.Text.IndexOf(".")
            intCursorPositon = Me.BackLashAllowed.SelectionStart
            If IsInteger = True Then
                If intCursorPositon = BackLashAllowed.Text.Length Then
                    e.Handled = True
                ElseIf intCursorPositon = 0 And Val(BackLashAllowed.Text) = 0 Then
                    BackLashAllowed.SelectionStart = 1
                End If
            ElseIf IsRemove = True Then
                If intCursorPositon = intDotPosition + 1 Then
                    e.Handled = True
                    BackLashAllowed.SelectionStart = intCursorPositon - 1
                End If
                boolBackSpace = True
            ElseIf IsDot = True Then
                If BackLashAllowed.Text.IndexOf(".") >= 0 Then
                    e.Handled = True
                    BackLashAllowed.SelectionStart = intDotPosition + 1
                End If
                boolDot = True
            ElseIf IsDash = True Then
                e.Handled = True
            Else
                e.Handled = True
            End If
        Catch ex As Exception
            Call report_error("ElRdOpt.BackLashAllowed_KeyPress", "Exception", "Exception: " & ex.ToString())
        End Try
    End Sub

    ''' <summary>
    ''' Sequence for each nut choice: set chkIndex, enforce that one choice stays checked, then
    ''' store the CheckState. Example: only choice 2 checked and the user clears it; the helper
    ''' re-checks it, the nested run stores 1, and the outer write stores Checked (1) again.
    ''' </summary>
    Private Sub _ScrewCombo_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _ScrewCombo_0.CheckedChanged
        Try
            chkIndex = 0
            CheckedAtleastOneNutOptions(_ScrewCombo_0)
            ER.NutChoices(chkIndex) = _ScrewCombo_0.CheckState
        Catch ex As Exception
            Call report_error("ElRdOpt._ScrewCombo_0_CheckedChanged", "Exception", "Exception: " & ex.ToString())
        End Try

    End Sub

    ''' <summary>
    ''' Same sequence as choice 0, for ER.NutChoices(1).
    ''' </summary>
    Private Sub _ScrewCombo_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _ScrewCombo_1.CheckedChanged
        Try
            chkIndex = 1
            CheckedAtleastOneNutOptions(_ScrewCombo_1)
            ER.NutChoices(chkIndex) = _ScrewCombo_1.CheckState
        Catch ex As Exception
            Call report_error("ElRdOpt._ScrewCombo_1_CheckedChanged", "Exception", "Exception: " & ex.ToString())
        End Try

    End Sub

    Private Sub _ScrewCombo_2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _ScrewCombo_2.CheckedChanged
        Try
            chkIndex = 2
            CheckedAtleastOneNutOptions(_ScrewCombo_2)
            ER.NutChoices(chkIndex) = _ScrewCombo_2.CheckState
        Catch ex As Exception
            Call report_error("ElRdOpt._ScrewCombo_2_CheckedChanged", "Exception", "Exception: " & ex.ToString())
        End Try

    End Sub

    Private Sub _ScrewCombo_3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _ScrewCombo_3.CheckedChanged
        Try
            chkIndex = 3
            CheckedAtleastOneNutOptions(_ScrewCombo_3)
            ER.NutChoices(chkIndex) = _ScrewCombo_3.CheckState
        Catch ex As Exception
            Call report_error("ElRdOpt._ScrewCombo_3_CheckedChanged", "Exception", "Exception: " & ex.ToString())
        End Try

    End Sub
    ''' <summary>
    ''' Same sequence for ER.NutChoices(4), which the Series(3)-only case in Load disables.
    ''' </summary>
    Private Sub _ScrewCombo_4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _ScrewCombo_4.CheckedChanged
        Try
            chkIndex = 4
            CheckedAtleastOneNutOptions(_ScrewCombo_4)
            ER.NutChoices(chkIndex) = _ScrewCombo_4.CheckState
        Catch ex As Exception
            Call report_error("ElRdOpt._ScrewCombo_4_CheckedChanged", "Exception", "Exception: " & ex.ToString())
        End Try

    End Sub

    ''' <summary>
    ''' Series handlers store 1 or 0 rather than the raw CheckState, so an indeterminate box is
    ''' stored as 0. The at-least-one rule runs first, so the state read below already includes any
    ''' forced re-check.
    ''' </summary>
    Private Sub _chkSeries_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _chkSeries_0.CheckedChanged
        Try
            chkIndex = 0
            CheckedAtleastOneSeries(_chkSeries_0)
            If _chkSeries_0.CheckState = CheckState.Checked Then
                ER.SelSeries(chkIndex) = 1
            Else
                ER.SelSeries(chkIndex) = 0
            End If
        Catch ex As Exception
            Call report_error("ElRdOpt._chkSeries_0_CheckedChanged", "Exception", "Exception: " & ex.ToString())
        End Try

    End Sub

    Private Sub _chkSeries_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _chkSeries_1.CheckedChanged
        Try
            chkIndex = 1
            CheckedAtleastOneSeries(_chkSeries_1)
            If _chkSeries_1.CheckState = CheckState.Checked Then
                ER.SelSeries(chkIndex) = 1
            Else
                ER.SelSeries(chkIndex) = 0
            End If
        Catch ex As Exception
            Call report_error("ElRdOpt._chkSeries_1_CheckedChanged", "Exception", "Exception: " & ex.ToString())
        End Try

    End Sub

    Private Sub _chkSeries_2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _chkSeries_2.CheckedChanged
        Try
            chkIndex = 2
            CheckedAtleastOneSeries(_chkSeries_2)
            If _chkSeries_2.CheckState = CheckState.Checked Then
                ER.SelSeries(chkIndex) = 1
            Else
                ER.SelSeries(chkIndex) = 0
            End If
        Catch ex As Exception
            Call report_error("ElRdOpt._chkSeries_2_CheckedChanged", "Exception", "Exception: " & ex.ToString())
        End Try

    End Sub

    Private Sub _chkSeries_3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _chkSeries_3.CheckedChanged
        Try
            chkIndex = 3
            CheckedAtleastOneSeries(_chkSeries_3)
            If _chkSeries_3.CheckState = CheckState.Checked Then
                ER.SelSeries(chkIndex) = 1
            Else
                ER.SelSeries(chkIndex) = 0
            End If
        Catch ex As Exception
            Call report_error("ElRdOpt._chkSeries_3_CheckedChanged", "Exception", "Exception: " & ex.ToString())
        End Try
    End Sub

    Private Sub _chkSeries_4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _chkSeries_4.CheckedChanged
        Try
            chkIndex = 4
            CheckedAtleastOneSeries(_chkSeries_4)
            If _chkSeries_4.CheckState = CheckState.Checked Then
                ER.SelSeries(chkIndex) = 1
            Else
                ER.SelSeries(chkIndex) = 0
            End If
        Catch ex As Exception
            Call report_error("ElRdOpt._chkSeries_4_CheckedChanged", "Exception", "Exception: " & ex.ToString())
        End Try
    End Sub

    Private Sub _chkSeries_5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _chkSeries_5.CheckedChanged
        Try
            chkIndex = 5
            CheckedAtleastOneSeries(_chkSeries_5)
            If _chkSeries_5.CheckState = CheckState.Checked Then
                ER.SelSeries(chkIndex) = 1
            Else
                ER.SelSeries(chkIndex) = 0
            End If
        Catch ex As Exception
            Call report_error("ElRdOpt._chkSeries_5_CheckedChanged", "Exception", "Exception: " & ex.ToString())
        End Try
    End Sub

    ''' <summary>
    ''' Box 6 is shown only when ER.Series(2) is 1, and Load checks it, which runs this handler and
    ''' stores 1.
    ''' </summary>
    Private Sub _chkSeries_6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _chkSeries_6.CheckedChanged
        Try
            chkIndex = 6
            CheckedAtleastOneSeries(_chkSeries_6)
            If _chkSeries_6.CheckState = CheckState.Checked Then
                ER.SelSeries(chkIndex) = 1
            Else
                ER.SelSeries(chkIndex) = 0
            End If
        Catch ex As Exception
            Call report_error("ElRdOpt._chkSeries_6_CheckedChanged", "Exception", "Exception: " & ex.ToString())
        End Try

    End Sub

    Private Sub _chkSeries_7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _chkSeries_7.CheckedChanged
        Try
            chkIndex = 7
            CheckedAtleastOneSeries(_chkSeries_7)
            If _chkSeries_7.CheckState = CheckState.Checked Then
                ER.SelSeries(chkIndex) = 1
            Else
                ER.SelSeries(chkIndex) = 0
            End If
        Catch ex As Exception
            Call report_error("ElRdOpt._chkSeries_7_CheckedChanged", "Exception", "Exception: " & ex.ToString())
        End Try

    End Sub

    ''' <summary>
    ''' Box 8 is shown and checked by Load only when ER.Series(3) is 1, so this handler stores 1 on
    ''' every such load.
    ''' </summary>
    Private Sub _chkSeries_8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _chkSeries_8.CheckedChanged
        Try
            chkIndex = 8
            CheckedAtleastOneSeries(_chkSeries_8)
            If _chkSeries_8.CheckState = CheckState.Checked Then
                ER.SelSeries(chkIndex) = 1
            Else
                ER.SelSeries(chkIndex) = 0
            End If
        Catch ex As Exception
            Call report_error("ElRdOpt._chkSeries_8_CheckedChanged", "Exception", "Exception: " & ex.ToString())
        End Try

    End Sub

    Private Sub _chkSeries_9_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _chkSeries_9.CheckedChanged
        Try
            chkIndex = 9
            CheckedAtleastOneSeries(_chkSeries_9)
            If _chkSeries_9.CheckState = CheckState.Checked Then
                ER.SelSeries(chkIndex) = 1
            Else
                ER.SelSeries(chkIndex) = 0
            End If
        Catch ex As Exception
            Call report_error("ElRdOpt._chkSeries_9_CheckedChanged", "Exception", "Exception: " & ex.ToString())
        End Try

    End Sub

    Private Sub _chkSeries_10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _chkSeries_10.CheckedChanged
        Try
            chkIndex = 10
            CheckedAtleastOneSeries(_chkSeries_10)
            If _chkSeries_10.CheckState = CheckState.Checked Then
                ER.SelSeries(chkIndex) = 1
            Else
                ER.SelSeries(chkIndex) = 0
            End If
        Catch ex As Exception
            Call report_error("ElRdOpt._chkSeries_10_CheckedChanged", "Exception", "Exception: " & ex.ToString())
        End Try

    End Sub

    Private Sub _chkSeries_11_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _chkSeries_11.CheckedChanged
        Try
            chkIndex = 11
            CheckedAtleastOneSeries(_chkSeries_11)
            If _chkSeries_11.CheckState = CheckState.Checked Then
                ER.SelSeries(chkIndex) = 1
            Else
                ER.SelSeries(chkIndex) = 0
            End If
        Catch ex As Exception
            Call report_error("ElRdOpt._chkSeries_11_CheckedChanged", "Exception", "Exception: " & ex.ToString())
        End Try

    End Sub

    Private Sub _chkSeries_12_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _chkSeries_12.CheckedChanged
        Try
            chkIndex = 12
            CheckedAtleastOneSeries(_chkSeries_12)
            If _chkSeries_12.CheckState = CheckState.Checked Then
                ER.SelSeries(chkIndex) = 1
            Else
                ER.SelSeries(chkIndex) = 0
            End If
        Catch ex As Exception
            Call report_error("ElRdOpt._chkSeries_12_CheckedChanged", "Exception", "Exception: " & ex.ToString())
        End Try

    End Sub

    Private Sub _chkSeries_13_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _chkSeries_13.CheckedChanged
        Try
            chkIndex = 13
            CheckedAtleastOneSeries(_chkSeries_13)
            If _chkSeries_13.CheckState = CheckState.Checked Then
                ER.SelSeries(chkIndex) = 1
            Else
                ER.SelSeries(chkIndex) = 0
            End If
        Catch ex As Exception
            Call report_error("ElRdOpt._chkSeries_13_CheckedChanged", "Exception", "Exception: " & ex.ToString())
        End Try

    End Sub

    ''' <summary>
    ''' Last series handler; box 14 belongs to the group shown when ER.Series(4) is 1.
    ''' </summary>
    Private Sub _chkSeries_14_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _chkSeries_14.CheckedChanged
        Try
            chkIndex = 14
            CheckedAtleastOneSeries(_chkSeries_14)
            If _chkSeries_14.CheckState = CheckState.Checked Then
                ER.SelSeries(chkIndex) = 1
            Else
                ER.SelSeries(chkIndex) = 0
            End If
        Catch ex As Exception
            Call report_error("ElRdOpt._chkSeries_14_CheckedChanged", "Exception", "Exception: " & ex.ToString())
        End Try

    End Sub

    ''' <summary>
    ''' Stores the brake box's numeric CheckState; outside internal use Load hides the box and
    ''' clears ER.Brake.
    ''' </summary>
    Private Sub BrakeOption_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BrakeOption.CheckedChanged
        Try
            ER.Brake = BrakeOption.CheckState
        Catch ex As Exception
            Call report_error("ElRdOpt.BrakeOption_CheckedChanged", "Exception", "Exception: " & ex.ToString())
        End Try
    End Sub

    ''' <summary>
    ''' Re-checks the given box when no nut choice remains checked, so at least one choice is always
    ''' set. The box passed in is the one whose handler is running, so only a box just cleared is
    ''' ever turned back on.
    ''' </summary>
    Private Sub CheckedAtleastOneNutOptions(ByVal objCheckBox As CheckBox)
        Try
            Dim cnt As Integer
            cnt = 0
            ' The ElseIf chain stops at the first checked box, so cnt ends as 0 or 1; only the
            ' zero case is used.
            If _ScrewCombo_0.Checked Then
                cnt += 1
            ElseIf _ScrewCombo_1.Checked Then
                cnt += 1
            ElseIf _ScrewCombo_2.Checked Then
                cnt += 1
            ElseIf _ScrewCombo_3.Checked Then
                cnt += 1
            ElseIf _ScrewCombo_4.Checked Then
                cnt += 1
            End If

            ' Setting Checked raises that box's CheckedChanged again; the nested run finds one box
            ' checked and stores 1 before the outer handler continues.
            If cnt = 0 Then
                objCheckBox.Checked = True
            End If
        Catch ex As Exception
            Call report_error("ElRdOpt.CheckedAtleastOneNutOptions", "Exception", "Exception: " & ex.ToString())
        End Try
    End Sub

    ''' <summary>
    ''' Same rule for the fifteen series boxes. Visibility is not consulted, so a hidden box that is
    ''' still checked also counts and allows the last visible box to be cleared.
    ''' </summary>
    Private Sub CheckedAtleastOneSeries(ByVal objCheckBox As CheckBox)

        Try
            Dim cnt As Integer
            cnt = 0
            If _chkSeries_0.Checked Then
                cnt = cnt + 1
            ElseIf _chkSeries_1.Checked Then
                cnt = cnt + 1
            ElseIf _chkSeries_2.Checked Then
                cnt = cnt + 1
            ElseIf _chkSeries_3.Checked Then
                cnt = cnt + 1
            ElseIf _chkSeries_4.Checked Then
                cnt = cnt + 1
            ElseIf _chkSeries_5.Checked Then
                cnt = cnt + 1
            ElseIf _chkSeries_6.Checked Then
                cnt = cnt + 1
            ElseIf _chkSeries_7.Checked Then
                cnt = cnt + 1
            ElseIf _chkSeries_8.Checked Then
                cnt = cnt + 1
            ElseIf _chkSeries_9.Checked Then
                cnt = cnt + 1
            ElseIf _chkSeries_10.Checked Then
                cnt = cnt + 1
            ElseIf _chkSeries_11.Checked Then
                cnt = cnt + 1
            ElseIf _chkSeries_12.Checked Then
                cnt = cnt + 1
            ElseIf _chkSeries_13.Checked Then
                cnt = cnt + 1
            ElseIf _chkSeries_14.Checked Then
                cnt = cnt + 1
            End If
            ' Re-checking runs the sender's handler again, which finds a checked box and stores 1
            ' in ER.SelSeries before the outer handler stores the same value.
            If cnt = 0 Then
                objCheckBox.Checked = True
            End If
        Catch ex As Exception
            Call report_error("ElRdOpt.CheckedAtleastOneSeries", "Exception", "Exception: " & ex.ToString())
        End Try

    End Sub

    ''' <summary>
    ''' Records whether the box already had focus when the mouse arrived, for the click handler
    ''' below.
    ''' </summary>
    Private Sub BackLashAllowed_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles BackLashAllowed.MouseEnter
        Try
            If (Me.BackLashAllowed.Focused = True) Then
                boolFocused = True
            Else
                boolFocused = False
            End If
        Catch ex As Exception
            Call report_error("ElRdOpt.BackLashAllowed_MouseEnter", "Exception", "Exception: " & ex.ToString())
        End Try

    End Sub

    ''' <summary>
    ''' First click into an unfocused box with nothing selected focuses it and selects the whole
    ''' value, so typing replaces it; later clicks only place the caret. Either way the box is then
    ''' marked focused.
    ''' </summary>
    Private Sub BackLashAllowed_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BackLashAllowed.MouseClick
        Try
            If Not boolFocused Then
                If Me.BackLashAllowed.SelectionLength = 0 Then
                    Me.BackLashAllowed.Focus()
                    Me.BackLashAllowed.SelectAll()
                End If
                boolFocused = True
            Else
                boolFocused = True
            End If
        Catch ex As Exception
            Call report_error("ElRdOpt.BackLashAllowed_MouseClick", "Exception", "Exception: " & ex.ToString())
        End Try

    End Sub

    ''' <summary>
    ''' Clearing the flag on leaving makes the next click into the box select all again.
    ''' </summary>
    Private Sub BackLashAllowed_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BackLashAllowed.Leave
        Try
            boolFocused = False
        Catch ex As Exception
            Call report_error("ElRdOpt.BackLashAllowed_Leave", "Exception", "Exception: " & ex.ToString())
        End Try

    End Sub

    ''' <summary>
    ''' Runs before KeyPress and resets all shared caret fields and flags. For Delete with the caret
    ''' just before the point, the caret is moved past the point instead; any other Delete raises
    ''' boolKeyPressed so TextChanged stores the result and keeps the caret in place.
    ''' </summary>
    Private Sub BackLashAllowed_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BackLashAllowed.KeyDown
        Try
            intCursorPositon = 0
            intDotPosition = 0
            boolDelete = False
            boolBackSpace = False
            boolDot = False
            intDotPosition = Me.BackLashAllowed.Text.IndexOf(".")
            intCursorPositon = Me.BackLashAllowed.SelectionStart
            ' Delete never reaches KeyPress, so this is the only place that records it.
            If e.KeyCode = Keys.Delete Then
                If intCursorPositon = intDotPosition Then
                    e.Handled = True
                    Me.BackLashAllowed.SelectionStart = intCursorPositon + 1
                Else
                    boolKeyPressed = True
                End If
                boolDelete = True
            End If
        Catch ex As Exception
            Call report_error("ElRdOpt.BackLashAllowed_KeyDown", "Exception", "Exception: " & ex.ToString())
        End Try

    End Sub

    ''' <summary>
    ''' Same Delete handling as BackLashAllowed_KeyDown, for the deflection box. Example: "1.234"
    ''' with caret 1 (just before the point) only moves the caret to 2.
    ''' </summary>
    Private Sub Deflect_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Deflect.KeyDown
        Try
            intCursorPositon = 0
            intDotPosition = 0
            boolDelete = False
            boolBackSpace = False
            boolDot = False
            intDotPosition = Me.Deflect.Text.IndexOf(".")
            intCursorPositon = Me.Deflect.SelectionStart
            If e.KeyCode = Keys.Delete Then
                If intCursorPositon = intDotPosition Then
                    e.Handled = True
                    Me.Deflect.SelectionStart = intCursorPositon + 1
                Else
                    boolKeyPressed = True
                End If
                boolDelete = True
            End If
        Catch ex As Exception
            Call report_error("ElRdOpt.Deflect_KeyDown", "Exception", "Exception: " & ex.ToString())
        End Try

    End Sub

    ''' <summary>
    ''' Same focus tracking as the backlash box, using the shared boolFocused.
    ''' </summary>
    Private Sub Deflect_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Deflect.MouseEnter
        Try
            If (Me.Deflect.Focused = True) Then
                boolFocused = True
            Else
                boolFocused = False
            End If
        Catch ex As Exception
            Call report_error("ElRdOpt.Deflect_MouseEnter", "Exception", "Exception: " & ex.ToString())
        End Try

    End Sub

    ''' <summary>
    ''' Same first-click select-all behaviour as BackLashAllowed_MouseClick.
    ''' </summary>
    Private Sub Deflect_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Deflect.MouseClick
        Try
            If Not boolFocused Then
                If Me.Deflect.SelectionLength = 0 Then
                    Me.Deflect.Focus()
                    Me.Deflect.SelectAll()
                End If
                boolFocused = True
            Else
                boolFocused = True
            End If
        Catch ex As Exception
            Call report_error("ElRdOpt.Deflect_MouseClick", "Exception", "Exception: " & ex.ToString())
        End Try

    End Sub

    ''' <summary>
    ''' Clearing the flag on leaving makes the next click select the whole value again.
    ''' </summary>
    Private Sub Deflect_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Deflect.Leave
        Try
            boolFocused = False
        Catch ex As Exception
            Call report_error("ElRdOpt.Deflect_Leave", "Exception", "Exception: " & ex.ToString())
        End Try

    End Sub

    ''' <summary>
    ''' Opens ElectricHelp.chm from AppPath at its keyword index, using the form caption as the
    ''' keyword to look up.
    ''' </summary>
    Private Sub ElRodOp_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        Try
            ' A new HelpProvider is created on each request and assigned to the shared
            ' HelpProviderFenlenex; only its HelpNamespace is used here.
            HelpProviderFenlenex = New HelpProvider
            HelpProviderFenlenex.HelpNamespace = AppPath & "\ElectricHelp.chm"
            Help.ShowHelp(Me, HelpProviderFenlenex.HelpNamespace, HelpNavigator.KeywordIndex, Me.Text)
            ' Marking the event handled stops the help request from being passed on to parent
            ' controls.
            hlpevent.Handled = True
        Catch ex As Exception
            Call report_error("ElRdOpt.ElRodOp_HelpRequested", "Exception", "Exception: " & ex.ToString())
        End Try
    End Sub
End Class
