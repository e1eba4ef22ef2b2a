' Presents an options form and keeps its controls in step with values stored in ER. ElRodlOp_Load
' copies those values into check boxes, radio buttons and two numeric text boxes, and decides from
' ER.Series which groups are visible. Each control's change handler then writes its new state back
' into ER. Helper routines re-check the box just changed whenever its group would otherwise have
' none checked. BackLashAllowed and GantryInertia share one set of fields: KeyDown and KeyPress
' record the caret, the point position and the kind of key, and TextChanged stores the value,
' reformats it to three decimals and restores the caret. Every method catches any exception and
' hands its name and text to report_error instead of letting it propagate.
Option Strict Off
Option Explicit On
Friend Class ElRodlOp
	Inherits System.Windows.Forms.Form
	
	Private anyother As Boolean
	''' <summary>
	''' Set by each series and nut-option handler just before it indexes ER, so it holds the index
	''' of the last such handler that ran.
	''' </summary>
	Dim chkIndex As Short

    'Variables used to display text properly in backlash and gantry inertia textbox
    Dim intCursorPositon As Integer
    ''' <summary>
    ''' These fields are shared by the BackLashAllowed and GantryInertia handlers. KeyDown runs
    ''' before KeyPress for each key, and both record the caret (intCursorPositon) and the index of
    ''' the point (intDotPosition, -1 when there is none). The TextChanged handler then reads these
    ''' after reformatting the text. Because there is only one set, the values always describe the
    ''' most recent key in either box.
    ''' </summary>
    Dim intDotPosition As Integer
    Dim boolBackSpace As Boolean
    Dim boolDot As Boolean
    Dim boolDelete As Boolean
    ''' <summary>
    ''' Set only by GantryInertia_KeyPress when "-" is typed with the caret at 0.
    ''' GantryInertia_TextChanged clears it on its next run.
    ''' </summary>
    Dim boolNegative As Boolean
    ''' <summary>
    ''' Set by every KeyPress, including keys that are then rejected, and by a Delete that is not
    ''' blocked. The TextChanged handlers copy the box into ER only while it is set, and clear it
    ''' when they do. When it is clear, a text change made in code is replaced by the value already
    ''' in ER.
    ''' </summary>
    Dim boolKeyPressed As Boolean
    ''' <summary>
    ''' Records whether the text box under the pointer already had focus. The MouseClick handlers
    ''' use it so that only the first click into an unfocused box selects its whole text.
    ''' </summary>
    Dim boolFocused As Boolean

    'Used when the user clicks back button
	Public Sub btnPrevious_Click()
		' Close runs before the next form is shown. If either call throws, the exception is
		' reported and the handler simply returns.
		Try 
			Me.Close()
			AllAdvPrf.Show()
		Catch excep As Exception
			report_error("ElRdlOpt.btnPrevious_Click", "Exception", "Exception: " & excep.ToString)
		End Try
	End Sub

    'Used when the user clicks next button
    Public Sub btnNext_Click()
        Try
            Me.Close()
            My.Forms.ElMotors.Show()
        Catch excep As Exception
            report_error("ElRdlOpt.btnNext_Click", "Exception", "Exception: " & excep.ToString)
        End Try
    End Sub

    'Following event is generated when the value of CheckBox Bellows is changed
    Private Sub Bellows_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Bellows.CheckStateChanged
        Try 
            ' CInt of the check state gives 0 for Unchecked and 1 for Checked. This handler also
            ' fires when Load or other code sets Bellows.CheckState, so those assignments reach
            ' ER.Bellows as well.
            ER.Bellows = CInt(Bellows.CheckState)
        Catch excep As Exception
            report_error("ElRdlOpt.Bellows_CheckStateChanged", "Exception", "Exception: " & excep.ToString)
        End Try
	End Sub
	
	Private Sub ElRodlOp_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Try
            ' Loading is raised for the whole body and lowered only on the normal path. If an
            ' exception is caught during load, it stays True.
            Loading = True
            CenterForm(Me) 'Center the form
            InertiaUnit.Text = User.Inertia
            ' FurthestScreen only ever grows here. A stored 20 becomes 30, while a stored 40 stays
            ' 40.
            ER.CurrentScreen = 30

            If ER.FurthestScreen < 30 Then ER.FurthestScreen = 30
            LengthUnit.Text = User.Length

            'Check the stored value of the unit and place a check on the appropriate radio button
            If ER.ModelType(0) = 1 Then
                English.Checked = True
                Metric.Checked = False 'English is checked
            Else
                English.Checked = False
                Metric.Checked = True
            End If

            ' This block runs after the one above, so its outcome sets the buttons: ModelType(1) =
            ' 1 gives Metric, and any other value gives English. Each change in Checked also runs
            ' English_CheckedChanged or Metric_CheckedChanged, which rewrite ModelType as a pair
            ' between the two blocks.
            If ER.ModelType(1) = 1 Then
                Metric.Checked = True
                English.Checked = False
            Else
                Metric.Checked = False
                English.Checked = True
            End If

            'Get the stored value of the actuator
            Belt.CheckState = ER.Style(1)

            'Code for gantry
            If forInternalUseOnly Then GantryOptions.Visible = True

            Gantry.CheckState = ER.Gantry(0)
            ' Val turns a non-numeric stored value into 0, and the "0.000" format shows three
            ' decimals. For example, 2.5 shows as "2.500".
            GantryInertia.Text = Format(Val(ER.Gantry(5)), "0.000")

            'Get the stored value of the series
            _chkSeries_0.CheckState = ER.SelSeries(0)
            ' Assigning CheckState raises each series box's CheckedChanged handler. That handler
            ' writes the value back to ER.SelSeries, and if no series box is checked at that
            ' moment it checks the box again.
            _chkSeries_1.CheckState = ER.SelSeries(1)
            _chkSeries_2.CheckState = ER.SelSeries(2)
            _chkSeries_3.CheckState = ER.SelSeries(3)
            _chkSeries_4.CheckState = ER.SelSeries(4)
            _chkSeries_5.CheckState = ER.SelSeries(5)
            _chkSeries_6.CheckState = ER.SelSeries(6)
            _chkSeries_7.CheckState = ER.SelSeries(7)
            _chkSeries_8.CheckState = ER.SelSeries(8)
            _chkSeries_9.CheckState = ER.SelSeries(9)

            'Set the screw combo
            Screw.CheckState = ER.Style(0)

            ' With Option Strict Off, each ER.Series value in the Or chain acts as true when
            ' nonzero. So one nonzero entry among 0–3, 5 and 6 is enough to show NutOptions.
            If Screw.CheckState = System.Windows.Forms.CheckState.Checked Then
                If ER.Series(0) Or ER.Series(1) Or ER.Series(2) Or ER.Series(3) Or ER.Series(5) Or ER.Series(6) Then NutOptions.Visible = True

                ' When Series(4) is set and neither TKNut entry is on, TKNut(0) defaults to 1.
                ' When Series(4) is clear, both entries are zeroed, so stored TKNut values only
                ' survive while Series(4) is set.
                If ER.Series(4) Then
                    TKFrame.Visible = True
                    If ER.TKNut(0) = 0 And ER.TKNut(1) = 0 Then ER.TKNut(0) = 1
                Else : ER.TKNut(0) = 0 : ER.TKNut(1) = 0
                End If
            Else : TKFrame.Visible = False : NutOptions.Visible = False
            End If

            BackLashAllowed.Text = Format(Val(ER.BackLash), "0.000")
            _ScrewCombo_0.CheckState = ER.NutChoices(0)
            _ScrewCombo_1.CheckState = ER.NutChoices(1)
            _ScrewCombo_2.CheckState = ER.NutChoices(2)
            _ScrewCombo_3.CheckState = ER.NutChoices(3)

            ' SizeBacklash chooses between the two panels: the backlash entry is shown and the
            ' screw options hidden, or the other way round. It also selects the matching option
            ' button.
            If ER.SizeBacklash Then
                BackLash.Visible = True : UseBacklash.Checked = True : ScrewOptions.Visible = False
            Else : BackLash.Visible = False : UseScrewNut.Checked = True : ScrewOptions.Visible = True
            End If

            ' When Series(4) is clear, Bellows and BrakeOption are unchecked, and their change
            ' handlers pass those states into ER.Bellows and ER.Brake. Outside internal use
            ' ER.Brake is also forced to 0, so the later BrakeOption assignment leaves the box
            ' unchecked.
            If ER.Series(4) = 1 Then
                _TKScrewCombo_0.CheckState = ER.TKNut(0)
                _TKScrewCombo_1.CheckState = ER.TKNut(1)
                TKSeries.Item(0).Visible = True
                TKSeries.Item(1).Visible = True
                TKSeries.Item(2).Visible = True
                BrakeOption.Visible = True
                _chkSeries_3.Visible = True
                TKFrame.Visible = True
                Bellows.Visible = True
            Else
                Bellows.CheckState = System.Windows.Forms.CheckState.Unchecked
                BrakeOption.CheckState = System.Windows.Forms.CheckState.Unchecked
                BrakeFrame.Visible = False

                If Not forInternalUseOnly Then ER.Brake = 0
                BrakeOption.Visible = False
            End If

            ' These run after both branches above, so the boxes end up showing whatever ER.Bellows
            ' and ER.Brake hold at this point, including values just written by the change
            ' handlers.
            Bellows.CheckState = ER.Bellows
            BrakeOption.CheckState = ER.Brake
            If forInternalUseOnly = True Then BrakeOption.Visible = True


            'Set the backlash allowed default value according to unit

            If UserSettings.Units = "Metric" Then
                ' Unless a keystroke has left boolKeyPressed set, BackLashAllowed_TextChanged
                ' answers this assignment by rewriting the box from ER.BackLash in "0.000" format.
                ' These unit defaults are therefore not copied into ER.BackLash.
                BackLashAllowed.Text = 0.0507
            Else
                BackLashAllowed.Text = 0.0019
            End If

            ' A value of 1 in any of Series(5), (6) or (7) shows series boxes 4 to 9 and checks
            ' those whose SelSeries entry is 1. Otherwise they are hidden and unchecked.
            If ER.Series(5) = 1 Or ER.Series(6) = 1 Or ER.Series(7) = 1 Then
                _chkSeries_4.Visible = True
                _chkSeries_5.Visible = True
                _chkSeries_6.Visible = True
                _chkSeries_7.Visible = True
                _chkSeries_8.Visible = True
                _chkSeries_9.Visible = True

                If ER.SelSeries(5) = 1 Then _chkSeries_5.Checked = True
                If ER.SelSeries(6) = 1 Then _chkSeries_6.Checked = True
                If ER.SelSeries(7) = 1 Then _chkSeries_7.Checked = True
                If ER.SelSeries(8) = 1 Then _chkSeries_8.Checked = True
                If ER.SelSeries(9) = 1 Then _chkSeries_9.Checked = True
                If ER.SelSeries(4) = 1 Then _chkSeries_4.Checked = True
            Else
                _chkSeries_4.Visible = False
                _chkSeries_5.Visible = False
                _chkSeries_6.Visible = False
                _chkSeries_7.Visible = False
                _chkSeries_8.Visible = False
                _chkSeries_9.Visible = False

                ' Each uncheck that changes a box runs its series handler and writes 0 to
                ' SelSeries. If that leaves no series box checked, the helper checks the box
                ' again. Hidden boxes still count, because Checked does not depend on Visible.
                _chkSeries_4.Checked = False
                _chkSeries_5.Checked = False
                _chkSeries_6.Checked = False
                _chkSeries_7.Checked = False
                _chkSeries_8.Checked = False
                _chkSeries_9.Checked = False
            End If


            ' With none of Series(0) to (4) set, boxes 0 to 3 and the second nut option are hidden
            ' and cleared. The actuator choice then depends on the other series.
            If ER.Series(0) = 0 And ER.Series(1) = 0 And ER.Series(2) = 0 And ER.Series(3) = 0 And ER.Series(4) = 0 Then
                _chkSeries_0.Visible = False
                _chkSeries_1.Visible = False
                _chkSeries_2.Visible = False
                _chkSeries_3.Visible = False

                _chkSeries_0.CheckState = System.Windows.Forms.CheckState.Unchecked
                _chkSeries_1.CheckState = System.Windows.Forms.CheckState.Unchecked
                _chkSeries_2.CheckState = System.Windows.Forms.CheckState.Unchecked
                _chkSeries_3.CheckState = System.Windows.Forms.CheckState.Unchecked

                _ScrewCombo_1.Visible = False
                _ScrewCombo_1.Checked = False
                ' The first condition reduces to Series(5) = 1, which leaves the actuator type
                ' open. Series(7) = 1 alone, with 5 and 6 clear, forces Belt; every other case
                ' forces Screw. Setting Checked in code does not raise the Click handlers, so
                ' ER.Style is not rewritten by these lines.
                If (ER.Series(5) = 1 And ER.Series(7) = 1) Or (ER.Series(5) = 1) Then
                    ActType.Visible = True
                ElseIf (ER.Series(5) = 0 And ER.Series(7) = 1 And ER.Series(6) = 0) Then
                    ActType.Visible = False
                    Belt.Checked = True
                    Screw.Checked = False
                Else
                    ActType.Visible = False
                    Screw.Checked = True
                    Belt.Checked = False
                End If
            Else
                ' When some of Series(0) to (3) are set but not Series(4), only boxes 0 to 2 are
                ' shown. Box 3 keeps the visibility it had before.
                If ER.Series(4) = 1 Then
                    _chkSeries_0.Visible = True
                    _chkSeries_1.Visible = True
                    _chkSeries_2.Visible = True
                    _chkSeries_3.Visible = True
                Else
                    _chkSeries_0.Visible = True
                    _chkSeries_1.Visible = True
                    _chkSeries_2.Visible = True
                End If
            End If

            ' Last of the three passes over the unit buttons, so UserSettings.Units decides the
            ' final state: "English" checks English, and any other value checks Metric. Through
            ' their handlers this also sets ER.ModelType when the state changes.
            If UserSettings.Units = "English" Then
                English.Checked = True
            Else
                Metric.Checked = True
            End If

            ElMDIForm.UpdateMenus()

            ' Reached only when no exception was thrown above.
            Loading = False
        Catch excep As Exception
            report_error("ElRdlOpt.ElRodlOp_Load", "Exception", "Exception: " & excep.ToString)
        End Try
    End Sub
	
	Private Sub Gantry_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Gantry.CheckStateChanged
        Try
            ' Checking Gantry also sets DualStub to 1. Unchecking it leaves DualStub as it was.
            ER.Gantry(0) = Gantry.CheckState
            If ER.Gantry(0) = 1 Then ER.DualStub = 1
        Catch excep As Exception
            report_error("ElRdlOpt.Gantry_CheckStateChanged", "Exception", "Exception: " & excep.ToString)
        End Try
	End Sub
	
	Private Sub GetInertia_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles GetInertia.Click
        Try
            ' ShowDialog blocks until the dialog closes. The box is then refilled from
            ' ER.Gantry(5), so any value stored there during the dialog is shown with three
            ' decimals.
            InertiaForm.ShowDialog()
            GantryInertia.Text = Format(Val(ER.Gantry(5)), "0.000")
        Catch excep As Exception
            report_error("ElRdlOpt.GetInertia_Click", "Exception", "Exception: " & excep.ToString)
        End Try
	End Sub
	
	Private Sub UseBacklash_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles UseBacklash.CheckedChanged
		Try 
			' CheckedChanged fires both when the button gains its check and when it loses it. This
			' acts only on the gain. It then focuses BackLashAllowed and selects all of its text,
			' so the first keystroke replaces the whole value.
			If eventSender.Checked Then
				If UseBacklash.Checked Then
					ER.SizeBacklash = True
					BackLash.Visible = True
					ScrewOptions.Visible = False
				Else
					ER.SizeBacklash = False
					BackLash.Visible = False
					ScrewOptions.Visible = True
				End If
				BackLashAllowed.Focus()
				BackLashAllowed.SelectAll()
			End If 
		Catch excep As Exception
			report_error("ElRdlOpt.UseBacklash_CheckedChanged", "Exception", "Exception: " & excep.ToString)
		End Try
	End Sub

    'This procedure us used to unload the form from ElMDIform
    Public Sub RemoteUnload()
        Try
            Me.Close()
        Catch excep As Exception
            report_error("ElRdlOpt.RemoteUnload", "Exception", "Exception: " & excep.ToString)
        End Try
    End Sub


    Private Sub UseScrewNut_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles UseScrewNut.CheckedChanged
        Try
            ' Acts only when UseScrewNut gains its check. The panels and SizeBacklash follow
            ' UseBacklash.Checked, so with UseBacklash clear the screw options come back and
            ' SizeBacklash becomes False.
            If eventSender.Checked Then

                If UseBacklash.Checked Then
                    ER.SizeBacklash = True
                    BackLash.Visible = True
                    ScrewOptions.Visible = False
                Else
                    ER.SizeBacklash = False
                    BackLash.Visible = False
                    ScrewOptions.Visible = True
                End If
            End If
        Catch excep As Exception
            report_error("ElRdlOpt.UseScrewNut_CheckedChanged", "Exception", "Exception: " & excep.ToString)
        End Try
    End Sub

    Private Sub English_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles English.CheckedChanged
        Try
            ' The helper runs first, so if neither unit button is checked the one just changed is
            ' checked again. ModelType always ends as a complementary pair: English checked gives
            ' (1, 0), and otherwise (0, 1).
            CheckedAtleastOneModelType(English)
            If English.Checked = True Then
                ER.ModelType(0) = 1
                ER.ModelType(1) = 0
            Else
                ER.ModelType(0) = 0
                ER.ModelType(1) = 1
            End If
        Catch excep As Exception
            report_error("ElRdlOpt.English_CheckedChanged", "Exception", "Exception: " & excep.ToString)
        End Try
    End Sub

    Private Sub Metric_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Metric.CheckedChanged
        Try
            CheckedAtleastOneModelType(Metric)
            If Metric.Checked Then
                ER.ModelType(1) = 1
                ER.ModelType(0) = 0
            Else
                ER.ModelType(1) = 0
                ER.ModelType(0) = 1
            End If
        Catch excep As Exception
            report_error("ElRdlOpt.Metric_CheckedChanged", "Exception", "Exception: " & excep.ToString)
        End Try
    End Sub

    Private Sub GantryInertia_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GantryInertia.TextChanged
        Try
            ' Handles the first change after "-" is accepted at the caret's start. The flag is
            ' cleared before the text is rewritten, so the TextChanged raised by that rewrite
            ' takes the normal path.
            If boolNegative Then
                boolNegative = False
                ' Typing "-" in front of a value that is already negative gives "--"; dropping one
                ' sign keeps it negative. For example, "--1.250" becomes "-1.250". A zero value is
                ' shown as "-0.000" so the sign stays visible.
                If GantryInertia.Text.StartsWith("--") Then GantryInertia.Text = GantryInertia.Text.Substring(1)
                If Val(GantryInertia.Text) = 0 Then GantryInertia.Text = "-0.000"
                ER.Gantry(5) = Val(GantryInertia.Text)
            Else
                ' "-0.000" is kept as typed rather than reformatted. The caret goes just after the
                ' sign, so the next digit lands in the integer part.
                If GantryInertia.Text = "-0.000" Then
                    GantryInertia.SelectionStart = 1
                Else
                    ' Only a real keystroke copies the box into ER.Gantry(5). The text is then
                    ' always rebuilt from ER.Gantry(5) with three decimals, which makes typing
                    ' behave like overwrite. For example, "1.250" with the caret at 2 and the key
                    ' 7 becomes "1.7250", Val gives 1.725, and the box shows "1.725".
                    If boolKeyPressed Then
                        ER.Gantry(5) = Val(GantryInertia.Text)
                        boolKeyPressed = False
                    End If
                    GantryInertia.Text = Format(Val(ER.Gantry(5)), "0.000")
                    ' The caret is restored from the position KeyDown and KeyPress recorded.
                    ' Backspace moves it one left, but never below 0. A dot puts it just after the
                    ' point, Delete leaves it where it was, and any other key moves it one right,
                    ' past the typed digit. In the "1.725" example the caret goes from 2 to 3.
                    If boolBackSpace Then
                        If intCursorPositon = 0 Then
                            GantryInertia.SelectionStart = intCursorPositon
                        Else
                            GantryInertia.SelectionStart = intCursorPositon - 1
                        End If
                    ElseIf boolDot Then
                        GantryInertia.SelectionStart = intDotPosition + 1
                    ElseIf boolDelete Then
                        GantryInertia.SelectionStart = intCursorPositon
                    Else
                        GantryInertia.SelectionStart = intCursorPositon + 1
                    End If
                End If
            End If
        Catch excep As Exception
            report_error("ElRdlOpt.GantryInertia_TextChanged", "Exception", "Exception: " & excep.ToString)

        End Try
    End Sub

    Private Sub GantryInertia_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles GantryInertia.KeyPress
        Dim boolIsNumeric, boolIsBackSpace, boolIsNegative, boolIsDot As Boolean
        Try
            ' Asc 8 is the backspace character. IsNumeric is true for a single digit.
            boolIsNumeric = IsNumeric(e.KeyChar)
            boolIsBackSpace = Asc(e.KeyChar) = 8
            boolIsNegative = e.KeyChar.ToString = "-"
            boolIsDot = e.KeyChar.ToString = "."
            'Initialize the variables on the key press
            intCursorPositon = 0
            intDotPosition = 0
            boolDot = False
            boolBackSpace = False
            boolKeyPressed = True
            ' Recorded before any caret move below, so TextChanged restores the caret relative to
            ' where the key was pressed.
            intDotPosition = GantryInertia.Text.IndexOf(".")
            intCursorPositon = GantryInertia.SelectionStart
            If boolIsNumeric Then
                ' The text always carries three decimals, so a digit typed at the very end would
                ' be cut off by the reformat; it is rejected instead.
                If intCursorPositon = GantryInertia.Text.Length Then
                    e.Handled = True
                ElseIf intCursorPositon = 0 And Val(GantryInertia.Text) = 0 Then
                    GantryInertia.SelectionStart = 1
                ElseIf intCursorPositon = 1 And Val(GantryInertia.Text) = 0 Then
                    GantryInertia.SelectionStart = 2
                End If
            ElseIf boolIsBackSpace Then
                ' Backspace just after the point is swallowed and only moves the caret in front of
                ' the point, so the point is never deleted this way.
                If intCursorPositon = intDotPosition + 1 Then
                    e.Handled = True
                    GantryInertia.SelectionStart = intCursorPositon - 1
                End If
                boolBackSpace = True
            ElseIf boolIsDot Then
                ' A second dot is not inserted, wherever the caret is. Instead the caret jumps to
                ' just after the existing point; for example, "12.500" with the caret at 1 moves
                ' it to 3.
                If GantryInertia.Text.IndexOf(".") >= 0 Then
                    e.Handled = True
                    GantryInertia.SelectionStart = intDotPosition + 1
                End If
                boolDot = True
            ElseIf boolIsNegative Then
                ' "-" is accepted only at position 0 and raises boolNegative for TextChanged.
                ' Anywhere else it is rejected.
                If intCursorPositon <> 0 Then
                    e.Handled = True
                Else
                    boolNegative = True
                End If
            Else
                ' Every other character is rejected, but boolKeyPressed has already been set.
                e.Handled = True
            End If
        Catch excep As Exception
            report_error("ElRdlOpt.GantryInertia_KeyPress", "Exception", "Exception: " & excep.ToString)
        End Try
    End Sub
	
	Private Sub _chkSeries_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _chkSeries_0.CheckedChanged
        Try
            ' This pattern repeats for series boxes 0 to 9. If unchecking the only checked box
            ' would leave none checked, the helper checks it again. That nested change runs this
            ' handler once more, and both runs end by writing 1, so the stored value stays 1.
            chkIndex = 0
            CheckedAtleastOneSeries(_chkSeries_0)
            If _chkSeries_0.CheckState = System.Windows.Forms.CheckState.Checked Then
                ER.SelSeries(chkIndex) = 1
            Else
                ER.SelSeries(chkIndex) = 0
            End If
        Catch excep As Exception
            report_error("ElRdlOpt._chkSeries_0_CheckedChanged", "Exception", "Exception: " & excep.ToString)
        End Try
	End Sub
	
	Private Sub _chkSeries_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _chkSeries_1.CheckedChanged
        Try
            chkIndex = 1
            CheckedAtleastOneSeries(_chkSeries_1)
            If _chkSeries_1.CheckState = System.Windows.Forms.CheckState.Checked Then
                ER.SelSeries(chkIndex) = 1
            Else
                ER.SelSeries(chkIndex) = 0
            End If
        Catch excep As Exception
            report_error("ElRdlOpt._chkSeries_1_CheckedChanged", "Exception", "Exception: " & excep.ToString)
        End Try
	End Sub
	
	Private Sub _chkSeries_2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _chkSeries_2.CheckedChanged
        Try
            chkIndex = 2
            CheckedAtleastOneSeries(_chkSeries_2)
            If _chkSeries_2.CheckState = System.Windows.Forms.CheckState.Checked Then
                ER.SelSeries(chkIndex) = 1
            Else
                ER.SelSeries(chkIndex) = 0
            End If
        Catch excep As Exception
            report_error("ElRdlOpt._chkSeries_2_CheckedChanged", "Exception", "Exception: " & excep.ToString)
        End Try
	End Sub
	
	Private Sub _chkSeries_3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _chkSeries_3.CheckedChanged
        Try
            chkIndex = 3
            CheckedAtleastOneSeries(_chkSeries_3)
            If _chkSeries_3.CheckState = System.Windows.Forms.CheckState.Checked Then
                ER.SelSeries(chkIndex) = 1
            Else
                ER.SelSeries(chkIndex) = 0
            End If
        Catch excep As Exception
            report_error("ElRdlOpt._chkSeries_3_CheckedChanged", "Exception", "Exception: " & excep.ToString)
        End Try
	End Sub
	
	Private Sub _chkSeries_4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _chkSeries_4.CheckedChanged
		Try 
			chkIndex = 4
			CheckedAtleastOneSeries(_chkSeries_4)
			If _chkSeries_4.CheckState = System.Windows.Forms.CheckState.Checked Then
				ER.SelSeries(chkIndex) = 1
			Else
				ER.SelSeries(chkIndex) = 0
			End If 
		Catch excep As Exception
			report_error("ElRdlOpt._chkSeries_4_CheckedChanged", "Exception", "Exception: " & excep.ToString)
		End Try
	End Sub
	
	Private Sub _chkSeries_5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _chkSeries_5.CheckedChanged
		Try 
			chkIndex = 5
			CheckedAtleastOneSeries(_chkSeries_5)
			If _chkSeries_5.CheckState = System.Windows.Forms.CheckState.Checked Then
				ER.SelSeries(chkIndex) = 1
			Else
				ER.SelSeries(chkIndex) = 0
			End If 
		Catch excep As Exception
			report_error("ElRdlOpt._chkSeries_5_CheckedChanged", "Exception", "Exception: " & excep.ToString)
		End Try
	End Sub
	
	Private Sub _chkSeries_6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _chkSeries_6.CheckedChanged
		Try 
			chkIndex = 6
			CheckedAtleastOneSeries(_chkSeries_6)
			If _chkSeries_6.CheckState = System.Windows.Forms.CheckState.Checked Then
				ER.SelSeries(chkIndex) = 1
			Else
				ER.SelSeries(chkIndex) = 0
			End If 
		Catch excep As Exception
			report_error("ElRdlOpt._chkSeries_6_CheckedChanged", "Exception", "Exception: " & excep.ToString)
		End Try
	End Sub
	
	Private Sub _chkSeries_7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _chkSeries_7.CheckedChanged
		Try 
			chkIndex = 7
			CheckedAtleastOneSeries(_chkSeries_7)
			If _chkSeries_7.CheckState = System.Windows.Forms.CheckState.Checked Then
				ER.SelSeries(chkIndex) = 1
			Else
				ER.SelSeries(chkIndex) = 0
			End If 
		Catch excep As Exception
			report_error("ElRdlOpt._chkSeries_7_CheckedChanged", "Exception", "Exception: " & excep.ToString)
		End Try
	End Sub
	
	Private Sub _chkSeries_8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _chkSeries_8.CheckedChanged
		Try 
			chkIndex = 8
			CheckedAtleastOneSeries(_chkSeries_8)
			If _chkSeries_8.CheckState = System.Windows.Forms.CheckState.Checked Then
				ER.SelSeries(chkIndex) = 1
			Else
				ER.SelSeries(chkIndex) = 0
			End If 
		Catch excep As Exception
			report_error("ElRdlOpt._chkSeries_8_CheckedChanged", "Exception", "Exception: " & excep.ToString)
		End Try
	End Sub
	
	Private Sub _chkSeries_9_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _chkSeries_9.CheckedChanged
		Try 
			chkIndex = 9
			CheckedAtleastOneSeries(_chkSeries_9)
			If _chkSeries_9.CheckState = System.Windows.Forms.CheckState.Checked Then
				ER.SelSeries(chkIndex) = 1
			Else
				ER.SelSeries(chkIndex) = 0
			End If 
		Catch excep As Exception
			report_error("ElRdlOpt._chkSeries_9_CheckedChanged", "Exception", "Exception: " & excep.ToString)
		End Try
	End Sub

    Private Sub BackLashAllowed_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackLashAllowed.TextChanged
        Try
            ' Mirrors the normal path of GantryInertia_TextChanged. Only a keystroke stores Val of
            ' the box in ER.BackLash; any other text change is replaced by ER.BackLash formatted
            ' as "0.000".
            If boolKeyPressed Then
                ER.BackLash = Val(BackLashAllowed.Text)
                boolKeyPressed = False
            End If
            ' Setting Text here raises TextChanged again. With boolKeyPressed already cleared,
            ' that second run just rewrites the same formatted value.
            BackLashAllowed.Text = Format(Val(ER.BackLash), "0.000")
            If boolBackSpace Then
                If intCursorPositon = 0 Then
                    BackLashAllowed.SelectionStart = intCursorPositon
                Else
                    BackLashAllowed.SelectionStart = intCursorPositon - 1
                End If
            ElseIf boolDot Then
                BackLashAllowed.SelectionStart = intDotPosition + 1
            ElseIf boolDelete Then
                BackLashAllowed.SelectionStart = intCursorPositon
            Else
                BackLashAllowed.SelectionStart = intCursorPositon + 1
            End If
        Catch excep As Exception
            report_error("ElRdlOpt.BackLashAllowed_TextChanged", "Exception", "Exception: " & excep.ToString)
        End Try
    End Sub

    Private Sub _ScrewCombo_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _ScrewCombo_0.CheckedChanged
        Try
            chkIndex = 0
            CheckedAtleastOneNutOptions(_ScrewCombo_0)
            ' The check state is stored as a number, 0 for unchecked and 1 for checked. The helper
            ' before it keeps at least one of the four nut boxes checked.
            ER.NutChoices(chkIndex) = _ScrewCombo_0.CheckState
        Catch excep As Exception
            report_error("ElRdlOpt._ScrewCombo_0_CheckedChanged", "Exception", "Exception: " & excep.ToString)
        End Try
    End Sub

    Private Sub _ScrewCombo_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _ScrewCombo_1.CheckedChanged
        Try
            chkIndex = 1
            CheckedAtleastOneNutOptions(_ScrewCombo_1)
            ER.NutChoices(chkIndex) = _ScrewCombo_1.CheckState
        Catch excep As Exception
            report_error("ElRdlOpt._ScrewCombo_1_CheckedChanged", "Exception", "Exception: " & excep.ToString)
        End Try
    End Sub

    Private Sub _ScrewCombo_2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _ScrewCombo_2.CheckedChanged
        Try
            chkIndex = 2
            CheckedAtleastOneNutOptions(_ScrewCombo_2)
            ER.NutChoices(chkIndex) = _ScrewCombo_2.CheckState
        Catch excep As Exception
            report_error("ElRdlOpt._ScrewCombo_2_CheckedChanged", "Exception", "Exception: " & excep.ToString)
        End Try
    End Sub

    Private Sub _ScrewCombo_3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _ScrewCombo_3.CheckedChanged
        Try
            chkIndex = 3
            CheckedAtleastOneNutOptions(_ScrewCombo_3)
            ER.NutChoices(chkIndex) = _ScrewCombo_3.CheckState
        Catch excep As Exception
            report_error("ElRdlOpt._ScrewCombo_3_CheckedChanged", "Exception", "Exception: " & excep.ToString)
        End Try
    End Sub

    Private Sub _TKScrewCombo_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _TKScrewCombo_0.CheckedChanged
        Try
            chkIndex = 0
            ' Unlike the other nut boxes, these two are not held to "at least one", so both can
            ' end up 0 in ER.TKNut.
            ER.TKNut(chkIndex) = _TKScrewCombo_0.CheckState
        Catch excep As Exception
            report_error("ElRdlOpt._TKScrewCombo_0_CheckedChanged", "Exception", "Exception: " & excep.ToString)
        End Try
    End Sub

    Private Sub _TKScrewCombo_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _TKScrewCombo_1.CheckedChanged
        Try
            chkIndex = 1
            ER.TKNut(chkIndex) = _TKScrewCombo_1.CheckState
        Catch excep As Exception
            report_error("ElRdlOpt._TKScrewCombo_1_CheckedChanged", "Exception", "Exception: " & excep.ToString)
        End Try
    End Sub

    Private Sub BrakeOption_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BrakeOption.CheckedChanged
        Try
            ' Also runs when Load sets BrakeOption.CheckState, so ER.Brake follows every change to
            ' the box, whether from the user or from code.
            ER.Brake = BrakeOption.CheckState
        Catch excep As Exception
            report_error("ElRdlOpt.BrakeOption_CheckedChanged", "Exception", "Exception: " & excep.ToString)
        End Try
    End Sub

    Private Sub Belt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Belt.Click
        Try
            CheckedAtleastOneActuatorType(Belt)
            ' The helper runs first, so clicking off the only checked actuator checks it again,
            ' and Style(1) then reads 1.
            ER.Style(1) = Belt.CheckState

            ' With Option Strict Off, a nonzero Style(1) combined with forInternalUseOnly counts
            ' as true. In every other case the gantry options are hidden and Gantry is unchecked,
            ' which also sets ER.Gantry(0) to 0 through its handler.
            If ER.Style(1) And forInternalUseOnly Then
                GantryOptions.Visible = True
            Else
                GantryOptions.Visible = False
                Gantry.CheckState = System.Windows.Forms.CheckState.Unchecked
            End If
        Catch excep As Exception
            report_error("ElRdlOpt.Belt_Click", "Exception", "Exception: " & excep.ToString)
        End Try
    End Sub

    Private Sub Screw_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Screw.Click
        Try
            CheckedAtleastOneActuatorType(Screw)
            ER.Style(0) = Screw.CheckState
            If Screw.Checked Then
                'Show Tru-trak screw, nut options if selected
                If ER.Series(4) <> 0 Then TKFrame.Visible = True

                ' Panels are shown only for the series that use them. Existing checks in the nut
                ' boxes are copied into NutChoices as 1, but boxes that are not checked leave
                ' their entries as they were.
                If ER.Series(0) Or ER.Series(1) Or ER.Series(2) Or ER.Series(3) Or ER.Series(5) Or ER.Series(6) Then NutOptions.Visible = True

                If _ScrewCombo_0.Checked Then ER.NutChoices(0) = 1
                If _ScrewCombo_1.Checked Then ER.NutChoices(1) = 1
                If _ScrewCombo_2.Checked Then ER.NutChoices(2) = 1
                If _ScrewCombo_3.Checked Then ER.NutChoices(3) = 1
            Else
                ' Clearing Screw zeros all four NutChoices entries but leaves the nut check boxes
                ' as they are. Checking Screw again copies those boxes back in.
                NutOptions.Visible = False
                TKFrame.Visible = False
                ER.NutChoices(0) = 0
                ER.NutChoices(1) = 0
                ER.NutChoices(2) = 0
                ER.NutChoices(3) = 0
            End If

            ' Unlike Belt_Click, this depends only on forInternalUseOnly, not on whether Screw is
            ' checked.
            If forInternalUseOnly Then
                GantryOptions.Visible = True
            Else
                GantryOptions.Visible = False
                Gantry.CheckState = System.Windows.Forms.CheckState.Unchecked
            End If
        Catch excep As Exception
            report_error("ElRdlOpt.Screw_Click", "Exception", "Exception: " & excep.ToString)
        End Try
    End Sub
	
	''' <summary>
	''' Called from Belt_Click and Screw_Click after the toggle has happened. If neither actuator is
	''' checked, the clicked one is checked again.
	''' </summary>
	Private Sub CheckedAtleastOneActuatorType(ByVal objCheckBox As System.Windows.Forms.CheckBox)
        Dim intChkCount As Integer
        Try
            ' The ElseIf chain stops at the first checked box, so the count is only ever 0 or 1.
            ' It records whether any box is checked, not how many.
            intChkCount = 0
            If Screw.Checked Then
                intChkCount = intChkCount + 1
            ElseIf Belt.Checked Then
                intChkCount = intChkCount + 1
            End If
            If intChkCount = 0 Then objCheckBox.Checked = True
        Catch excep As Exception
            report_error("ElRdlOpt.CheckedAtleastOneActuatorType", "Exception", "Exception: " & excep.ToString)
        End Try
	End Sub

    Private Sub CheckedAtleastOneModelType(ByVal objCheckBox As System.Windows.Forms.RadioButton)
        Dim intChkCount As Integer
        Try
            intChkCount = 0
            If English.Checked Then
                intChkCount = intChkCount + 1
            ElseIf Metric.Checked Then
                intChkCount = intChkCount + 1
            End If
            ' Setting Checked on a radio button here raises its CheckedChanged handler again,
            ' which then finds a checked button and updates ModelType.
            If intChkCount = 0 Then objCheckBox.Checked = True
        Catch excep As Exception
            report_error("ElRdlOpt.CheckedAtleastOneModelType", "Exception", "Exception: " & excep.ToString)
        End Try
    End Sub

    Private Sub CheckedAtleastOneNutOptions(ByVal objCheckBox As System.Windows.Forms.CheckBox)
        Dim intChkCount As Integer
        Try
            intChkCount = 0
            ' As in the other helpers, only the presence of a checked nut box matters. If none is
            ' checked, the box passed in is checked, and this re-raises its own handler.
            If _ScrewCombo_0.Checked Then
                intChkCount = intChkCount + 1
            ElseIf _ScrewCombo_1.Checked Then
                intChkCount = intChkCount + 1
            ElseIf _ScrewCombo_2.Checked Then
                intChkCount = intChkCount + 1
            ElseIf _ScrewCombo_3.Checked Then
                intChkCount = intChkCount + 1
            End If

            If intChkCount = 0 Then objCheckBox.Checked = True
        Catch excep As Exception
            report_error("ElRdlOpt.CheckedAtleastOneNutOptions", "Exception", "Exception: " & excep.ToString)
        End Try
    End Sub

    Private Sub CheckedAtleastOneSeries(ByVal objCheckBox As System.Windows.Forms.CheckBox)
        Dim intChkCount As Integer
        Try
            intChkCount = 0
            ' Counts hidden series boxes too, so a checked box that is not visible is enough to
            ' let another box be unchecked.
            If _chkSeries_0.Checked Then
                intChkCount = intChkCount + 1
            ElseIf _chkSeries_1.Checked Then
                intChkCount = intChkCount + 1
            ElseIf _chkSeries_2.Checked Then
                intChkCount = intChkCount + 1
            ElseIf _chkSeries_3.Checked Then
                intChkCount = intChkCount + 1
            ElseIf _chkSeries_4.Checked Then
                intChkCount = intChkCount + 1
            ElseIf _chkSeries_5.Checked Then
                intChkCount = intChkCount + 1
            ElseIf _chkSeries_6.Checked Then
                intChkCount = intChkCount + 1
            ElseIf _chkSeries_7.Checked Then
                intChkCount = intChkCount + 1
            ElseIf _chkSeries_8.Checked Then
                intChkCount = intChkCount + 1
            ElseIf _chkSeries_9.Checked Then
                intChkCount = intChkCount + 1

            End If
            ' Forcing the passed box back on raises its CheckedChanged handler again, nested
            ' inside the current one.
            If intChkCount = 0 Then objCheckBox.Checked = True
        Catch excep As Exception
            report_error("ElRdlOpt.CheckedAtleastOneSeries", "Exception", "Exception: " & excep.ToString)
        End Try
    End Sub


    ' Allow only numeric value in BackLashAllowed textbox
    Private Sub BackLashAllowed_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles BackLashAllowed.KeyPress
        Dim boolIsNumeric, boolIsBackSpace, boolIsNegative, boolIsDot As Boolean

        Try
            boolIsNumeric = IsNumeric(e.KeyChar)
            boolIsBackSpace = Asc(e.KeyChar) = 8
            boolIsNegative = e.KeyChar.ToString = "-"
            boolIsDot = e.KeyChar.ToString = "."
            'Initialize the variables on the key press
            intCursorPositon = 0
            intDotPosition = 0
            boolDot = False
            boolBackSpace = False
            boolKeyPressed = True
            intDotPosition = BackLashAllowed.Text.IndexOf(".")
            intCursorPositon = BackLashAllowed.SelectionStart

            If boolIsNumeric Then
                ' Same digit rules as GantryInertia_KeyPress, but without the special case for a
                ' caret at 1, since this box has no minus sign.
                If intCursorPositon = BackLashAllowed.Text.Length Then
                    e.Handled = True
                ElseIf intCursorPositon = 0 And Val(BackLashAllowed.Text) = 0 Then
                    BackLashAllowed.SelectionStart = 1
                End If
            ElseIf boolIsBackSpace Then
                ' Backspace just after the point only moves the caret in front of it, so the point
                ' is kept.
                If intCursorPositon = intDotPosition + 1 Then
                    e.Handled = True
                    BackLashAllowed.SelectionStart = intCursorPositon - 1
                End If
                boolBackSpace = True
            ElseIf boolIsDot Then
                If BackLashAllowed.Text.IndexOf(".") >= 0 Then
                    e.Handled = True
                    BackLashAllowed.SelectionStart = intDotPosition + 1
                End If
                boolDot = True
            ElseIf boolIsNegative Then
                ' "-" is always rejected here, so the backlash value cannot be made negative from
                ' the keyboard.
                e.Handled = True
            Else
                e.Handled = True
            End If
        Catch excep As Exception
            report_error("ElRdlOpt.BackLashAllowed_KeyPress", "Exception", "Exception: " & excep.ToString)
        End Try
    End Sub
    'Keys.Delete pre-test in BackLashAllOwed textbox
    Private Sub BackLashAllowed_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BackLashAllowed.KeyDown
        Try
            'Initialize the variables that have to be reset on the key press
            intCursorPositon = 0
            intDotPosition = 0
            boolDelete = False
            boolBackSpace = False
            boolDot = False
            intDotPosition = BackLashAllowed.Text.IndexOf(".")
            intCursorPositon = BackLashAllowed.SelectionStart
            ' Delete does not raise KeyPress, so it is handled here. Delete just before the point
            ' only moves the caret past it. Any other Delete sets boolKeyPressed, so the change
            ' reaches ER.BackLash. These fields are reset on every key, ahead of KeyPress.
            If e.KeyCode = System.Windows.Forms.Keys.Delete Then
                If intCursorPositon = intDotPosition Then
                    e.Handled = True
                    BackLashAllowed.SelectionStart = intCursorPositon + 1
                Else
                    boolKeyPressed = True
                End If
                boolDelete = True
            End If
        Catch excep As Exception
            report_error("ElRdlOpt.BackLashAllowed_KeyDown", "Exception", "Exception: " & excep.ToString)
        End Try
    End Sub
    Private Sub BackLashAllowed_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles BackLashAllowed.MouseEnter
        Try
            ' Taken when the pointer enters the box, before any click, so boolFocused tells
            ' whether the box had focus before the user clicked.
            If BackLashAllowed.Focused Then
                boolFocused = True
            Else
                boolFocused = False
            End If
        Catch excep As Exception
            report_error("ElRdlOpt.BackLashAllowed_MouseEnter", "Exception", "Exception: " & excep.ToString)
        End Try
    End Sub
    'Formulae to check for the textbox is focused before selecting textbox text
    Private Sub BackLashAllowed_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BackLashAllowed.MouseClick
        Try
            ' The first click into an unfocused box with nothing selected focuses it and selects
            ' all its text, so typing replaces the value. Later clicks just place the caret. If
            ' the click itself already made a selection, it is left alone.
            If Not boolFocused Then
                If BackLashAllowed.SelectionLength = 0 Then
                    BackLashAllowed.Focus()
                    BackLashAllowed.SelectAll()
                End If
                boolFocused = True
            Else
                boolFocused = True
            End If
        Catch excep As Exception
            report_error("ElRdlOpt.BackLashAllowed_MouseClick", "Exception", "Exception: " & excep.ToString)
        End Try
    End Sub
    Private Sub BackLashAllowed_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BackLashAllowed.Leave
        Try
            ' Clearing the flag on leave means the next click after coming back selects all the
            ' text again.
            boolFocused = False
        Catch excep As Exception
            report_error("ElRdlOpt.BackLashAllowed_Leave", "Exception", "Exception: " & excep.ToString)
        End Try
    End Sub
    Private Sub GantryInertia_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles GantryInertia.MouseEnter
        Try
            If GantryInertia.Focused Then
                boolFocused = True
            Else
                boolFocused = False
            End If
        Catch excep As Exception
            report_error("ElRdlOpt.GantryInertia_MouseEnter", "Exception", "Exception: " & excep.ToString)
        End Try
    End Sub
    Private Sub GantryInertia_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GantryInertia.MouseClick
        Try
            If Not boolFocused Then
                If GantryInertia.SelectionLength = 0 Then
                    GantryInertia.Focus()
                    GantryInertia.SelectAll()
                End If
                boolFocused = True
            Else
                boolFocused = True
            End If
        Catch excep As Exception
            report_error("ElRdlOpt.GantryInertia_MouseClick", "Exception", "Exception: " & excep.ToString)
        End Try
    End Sub
    Private Sub GantryInertia_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles GantryInertia.Leave
        Try
            boolFocused = False
        Catch excep As Exception
            report_error("ElRdlOpt.GantryInertia_Leave", "Exception", "Exception: " & excep.ToString)
        End Try
    End Sub
    Private Sub GantryInertia_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GantryInertia.KeyDown
        Try
            'Initialize the variables that have to be reset on the key press
            intCursorPositon = 0
            intDotPosition = 0
            boolDelete = False
            boolBackSpace = False
            boolDot = False
            intDotPosition = GantryInertia.Text.IndexOf(".")
            intCursorPositon = GantryInertia.SelectionStart
            If e.KeyCode = System.Windows.Forms.Keys.Delete Then
                ' Same Delete rule as BackLashAllowed_KeyDown. Delete just before the point moves
                ' the caret past it instead of removing the point, and every other Delete lets
                ' GantryInertia_TextChanged store the result.
                If intCursorPositon = intDotPosition Then
                    e.Handled = True
                    GantryInertia.SelectionStart = intCursorPositon + 1
                Else
                    boolKeyPressed = True
                End If
                boolDelete = True
            End If
        Catch excep As Exception
            report_error("ElRdlOpt.GantryInertia_KeyDown", "Exception", "Exception: " & excep.ToString)
        End Try
    End Sub


    Private Sub ElRodlOp_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        Try
            ' A new HelpProvider is made on each request. It points at ElectricHelp.chm in
            ' AppPath, and the form's caption is used as the keyword looked up in the help index.
            HelpProviderFenlenex = New System.Windows.Forms.HelpProvider()
            HelpProviderFenlenex.HelpNamespace = AppPath & "\ElectricHelp.chm"
            ' Marking the event handled stops the request from being passed on to any other help
            ' handling once the file has been opened.
            Help.ShowHelp(Me, HelpProviderFenlenex.HelpNamespace, System.Windows.Forms.HelpNavigator.KeywordIndex, Me.Text)
            hlpevent.Handled = True

        Catch excep As Exception
            report_error("ElRdlOpt.ElRodlOp_HelpRequested", "Exception", "Exception: " & excep.ToString)
        End Try
    End Sub
End Class
