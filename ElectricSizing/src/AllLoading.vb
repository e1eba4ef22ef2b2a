' Lists and edits the load and force entries of MD(WhichSegment), and edits three angle values
' held on ER. The add and edit buttons open one of eight dialogs, chosen by ER.Orientation and,
' when editing, by the entry's IsLoad flag; afterwards Loadloads rebuilds the grid from
' MD(WhichSegment).LFD. NumberLoads is the highest index in use, so it is -1 when the segment has
' no entries. When the form closes in EditMode, the current segment's entries are copied to every
' other selected segment. The three numeric boxes share one set of caret and flag fields: for each
' key, KeyDown resets and records them, KeyPress filters the key, and TextChanged writes to ER,
' reformats to three decimals and puts the caret back, so the three events must run in that order.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Friend Class AllLoading
	Inherits System.Windows.Forms.Form
	
	
	''' <summary>
	''' Caret index captured in KeyDown or KeyPress before the key changes the text; TextChanged
	''' uses it to put the caret back after reformatting.
	''' </summary>
	Dim intCursorPositon As Integer
	''' <summary>
	''' Index of the dot in the text when the key arrived, or -1 from IndexOf if there is none;
	''' TextChanged places the caret just after it after a dot key.
	''' </summary>
	Dim intDotPosition As Integer
	''' <summary>
	''' Which kind of key produced the pending text change; TextChanged checks them in the order
	''' backspace, dot, delete to choose where the caret goes.
	''' </summary>
	Dim boolBackSpace, boolDot, boolDelete As Boolean
	Dim boolNegative As Boolean
	''' <summary>
	''' Set by every KeyPress and by an unrefused Delete in KeyDown. TextChanged writes to ER only
	''' while it is set.
	''' </summary>
	Dim boolKeyPressed As Boolean
	''' <summary>
	''' One flag shared by all three boxes, so it only reflects the box the mouse last entered or
	''' clicked.
	''' </summary>
	Dim boolFocused As Boolean	
	
	''' <summary>
	''' Appends a new force entry by opening the force dialog that matches ER.Orientation;
	''' orientations 1 and 4 share a dialog.
	''' </summary>
	Private Sub AddForce_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles AddForce.Click
		Try
			If ER.Orientation = 1 Or ER.Orientation = 4 Then
				' The new entry goes one past the last index: with three loads, NumberLoads is 2
				' and EditWhichLoad becomes 3.
				EditWhichLoad = MD(WhichSegment).NumberLoads + 1
				AllHUpF.ShowDialog()
			ElseIf ER.Orientation = 2 Then 
				EditWhichLoad = MD(WhichSegment).NumberLoads + 1
				AllHDnF.ShowDialog()
			ElseIf ER.Orientation = 3 Then 
				EditWhichLoad = MD(WhichSegment).NumberLoads + 1
				AllSideF.ShowDialog()
			ElseIf ER.Orientation = 5 Then 
				EditWhichLoad = MD(WhichSegment).NumberLoads + 1
				AllVertF.ShowDialog()
			End If
			' If the dialog leaves all three force components at zero, the entry is treated as
			' cancelled, and EditWhichLoad and NumberLoads each drop by one before the grid is
			' rebuilt.
			If MD(WhichSegment).LFD(EditWhichLoad).Force(0) = 0 And MD(WhichSegment).LFD(EditWhichLoad).Force(1) = 0 And MD(WhichSegment).LFD(EditWhichLoad).Force(2) = 0 Then
				EditWhichLoad = EditWhichLoad - 1
				MD(WhichSegment).NumberLoads = MD(WhichSegment).NumberLoads - 1
			End If
			Call Loadloads()
		Catch ex As Exception
			report_error("AllLoadings.AddForce_Click", "Exception", "Exception: " & ex.ToString)
		End Try
	End Sub
	
	
	''' <summary>
	''' Appends a new weight-type entry by the same pattern as AddForce_Click, using the load
	''' dialogs instead of the force dialogs.
	''' </summary>
	Private Sub AddLoad_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles AddLoad.Click
		Try
			If ER.Orientation = 1 Or ER.Orientation = 4 Then
				EditWhichLoad = MD(WhichSegment).NumberLoads + 1
				AllHUpL.ShowDialog()
			ElseIf ER.Orientation = 2 Then 
				EditWhichLoad = MD(WhichSegment).NumberLoads + 1
				AllHDnL.ShowDialog()
			ElseIf ER.Orientation = 3 Then 
				EditWhichLoad = MD(WhichSegment).NumberLoads + 1
				AllSideL.ShowDialog()
			ElseIf ER.Orientation = 5 Then 
				EditWhichLoad = MD(WhichSegment).NumberLoads + 1
				AllVertL.ShowDialog()
			End If
            'see if the load button was pressed instead of the cancel button or the red x
            If MD(WhichSegment).LFD(EditWhichLoad).ActLoad = 0 Then 'these variables are not used in allforce, but are in allload
                EditWhichLoad = EditWhichLoad - 1
                MD(WhichSegment).NumberLoads = MD(WhichSegment).NumberLoads - 1
            End If
            Call Loadloads()
		Catch ex As Exception
			report_error("AllLoadings.AddLoad_Click", "Exception", "Exception: " & ex.ToString)
		End Try
	End Sub
	
	
	''' <summary>
	''' Removes the first selected grid row from MD(WhichSegment).LFD by shifting every later entry
	''' down one place and then shrinking the array.
	''' </summary>
	Private Sub DeleteIt_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles DeleteIt.Click
		Try
			Dim X As Short
			Dim start As Boolean
			start = False
			If MD(WhichSegment).NumberLoads >= 0 Then
				If Loads.SelectedItems.Count > 0 Then
					' The grid shows 1-based numbers, so row "2" is index 1. With NumberLoads 3,
					' X=1 copies entry 2 into 1 and X=2 copies entry 3 into 2. Deleting the last
					' row copies nothing, because start is never set inside the loop; the ReDim
					' below simply drops it.
					For X = 0 To MD(WhichSegment).NumberLoads - 1
						If X = Val(Loads.SelectedItems(0).Text) - 1 Then start = True
						If start Then MD(WhichSegment).LFD(X) = MD(WhichSegment).LFD(X + 1)
					Next X
					MD(WhichSegment).NumberLoads = MD(WhichSegment).NumberLoads - 1
					' Removing the only entry leaves NumberLoads at -1, so the array is erased
					' rather than redimensioned to a negative bound.
					If MD(WhichSegment).NumberLoads < 0 Then
						Erase MD(WhichSegment).LFD
					Else
						ReDim Preserve MD(WhichSegment).LFD(MD(WhichSegment).NumberLoads)
					End If
					Loads.Items.Clear()
				End If
				Call Loadloads()
			End If
		Catch ex As Exception
			report_error("AllLoadings.DeleteIt_Click", "Exception", "Exception: " & ex.ToString)
		End Try
	End Sub
	
	
    ''' <summary>
    ''' Closing runs AllLoading_FormClosed, which copies the entries to other segments in EditMode.
    ''' </summary>
    Private Sub Done_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Done.Click
        Try
            Me.Close()
        Catch ex As Exception
            report_error("AllLoadings.Done_Click", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub
	
	
	''' <summary>
	''' Opens the edit dialog for the first selected row, with EditWhichLoad set to that row's
	''' index. Each entry's IsLoad flag picks between the load dialog and the force dialog for the
	''' current orientation.
	''' </summary>
	Private Sub EditIt_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles EditIt.Click
		Try
			If MD(WhichSegment).NumberLoads >= 0 Then
				If Loads.SelectedItems.Count > 0 Then
					' Row text is the 1-based number that Loadloads wrote, so "1" maps to index 0.
					EditWhichLoad = Val(Loads.SelectedItems(0).Text) - 1
					If ER.Orientation = 1 Or ER.Orientation = 4 Then
						If MD(WhichSegment).LFD(EditWhichLoad).IsLoad = True Then
							AllHUpL.ShowDialog()
						Else
							AllHUpF.ShowDialog()
						End If
					ElseIf ER.Orientation = 2 Then 
						If MD(WhichSegment).LFD(EditWhichLoad).IsLoad = True Then
							AllHDnL.ShowDialog()
						Else
							AllHDnF.ShowDialog()
						End If
					ElseIf ER.Orientation = 3 Then 
						If MD(WhichSegment).LFD(EditWhichLoad).IsLoad = True Then
							AllSideL.ShowDialog()
						Else
							AllSideF.ShowDialog()
						End If
					ElseIf ER.Orientation = 5 Then 
						If MD(WhichSegment).LFD(EditWhichLoad).IsLoad = True Then
							AllVertL.ShowDialog()
						Else
							AllVertF.ShowDialog()
						End If
					End If
					Call Loadloads()
				End If
			End If
		Catch ex As Exception
			report_error("AllLoadings.EditIt_Click", "Exception", "Exception: " & ex.ToString)
		End Try
	End Sub
	
	''' <summary>
	''' Builds the grid columns, shows the inputs that apply to the orientation, fills the three
	''' angle boxes and then loads the grid.
	''' </summary>
	Private Sub AllLoading_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Try
			Dim start As Boolean
			start = False
            CenterForm(Me)
			Loads.View = View.Details
			Loads.Columns.Clear()
            ' Only the headers change with the unit system. The keys stay the same, because
            ' Loadloads finds each column by key. Widths are given in twips and converted to
            ' pixels.
            If UserSettings.Units = "English" Then
                Loads.Columns.Add("LoadNumber", "#", CInt(VB6.TwipsToPixelsX(700)))
                Loads.Columns.Add("Load", "Loads (lbs)", CInt(VB6.TwipsToPixelsX(1100)))
                Loads.Columns.Add("ForceX", "Fx (lbf)", CInt(VB6.TwipsToPixelsX(950)))
                Loads.Columns.Add("ForceY", "Fy (lbf)", CInt(VB6.TwipsToPixelsX(950)))
                Loads.Columns.Add("ForceZ", "Fz (lbf)", CInt(VB6.TwipsToPixelsX(950)))
                Loads.Columns.Add("CGX", "CA X (in)", CInt(VB6.TwipsToPixelsX(1000)))
                Loads.Columns.Add("CGY", "CA Y (in)", CInt(VB6.TwipsToPixelsX(1000)))
                Loads.Columns.Add("CGZ", "CA Z (in)", CInt(VB6.TwipsToPixelsX(1000)))
            Else
                Loads.Columns.Add("LoadNumber", "#", CInt(VB6.TwipsToPixelsX(700)))
                Loads.Columns.Add("Load", "Loads (kg)", CInt(VB6.TwipsToPixelsX(1100)))
                Loads.Columns.Add("ForceX", "Fx (N)", CInt(VB6.TwipsToPixelsX(950)))
                Loads.Columns.Add("ForceY", "Fy (N)", CInt(VB6.TwipsToPixelsX(950)))
                Loads.Columns.Add("ForceZ", "Fz (N)", CInt(VB6.TwipsToPixelsX(950)))
                Loads.Columns.Add("CGX", "CA X (mm)", CInt(VB6.TwipsToPixelsX(1000)))
                Loads.Columns.Add("CGY", "CA Y (mm)", CInt(VB6.TwipsToPixelsX(1000)))
                Loads.Columns.Add("CGZ", "CA Z (mm)", CInt(VB6.TwipsToPixelsX(1000)))
            End If
			Loads.Columns.Add("Descr", "Description", CInt(VB6.TwipsToPixelsX(1400)))
			ED = New ElectricData
			' Orientation 4 shows either OtherRod with one of the two motor pictures, chosen by
			' ER.GoingUp, or Other, chosen by FromWhat. Any other orientation hides both and
			' forces the tilt to zero.
			If ER.Orientation = 4 Then
				If FromWhat = 1 Then
					OtherRod.Visible = True
					If ER.GoingUp Then
						RSAMotorUp.Visible = True
					Else
						RSAMotorDown.Visible = True
					End If
					Other.Visible = False
				ElseIf FromWhat = 0 Then 
					OtherRod.Visible = False
					Other.Visible = True
				End If
			Else
				' This is set before ActuatorTilt.Text is filled below, so the box shows 0.000 for
				' these orientations.
				ER.Tilt = 0
				Other.Visible = False
				OtherRod.Visible = False
			End If
			' In EditMode the segment being edited is taken from Needed.
			If EditMode Then WhichSegment = Needed
			' boolKeyPressed is still False on a freshly loaded form, so the TextChanged handlers
			' raised by these assignments only reformat and do not write back to ER.
			ActuatorTilt.Text = Format(Val(ER.Tilt), "0.000")
			Incline.Text = Format(Val(ER.Incline), "0.000")
			' InclineRod shows the complement of the incline: an incline of 30 displays as 60.000.
			InclineRod.Text = Format(Val(90.0! - ER.Incline), "0.000")
			Call Loadloads()
			ED = Nothing
		Catch ex As Exception
			report_error("AllLoadings.AllLoading_Load", "Exception", "Exception: " & ex.ToString)
		End Try
	End Sub
	
	''' <summary>
	''' Rebuilds the grid from MD(WhichSegment).LFD, one row per index from 0 to NumberLoads. When
	''' NumberLoads is -1 the loop body never runs and the grid stays empty.
	''' </summary>
	Sub Loadloads()
		Try
			Dim X As Short
			Dim lvmatch As ListViewItem
			Loads.Items.Clear()
			For X = 0 To MD(WhichSegment).NumberLoads
				' The item key is "n" plus the index, and the visible text is the 1-based number
				' that EditIt and DeleteIt turn back into an index.
				lvmatch = Loads.Items.Add("n" & CStr(X), VB6.Format(X + 1, "0"), "")
				' A new item holds only its own text as subitem 0, so each branch here inserts at
				' the column's index. Inserting the columns in their left-to-right order fills
				' subitems 1 to 8 one after another. Loads and forces get two decimals and
				' positions get three; an ActLoad of 12.5 shows as "12.50".
				If lvmatch.SubItems.Count > Loads.Columns.Item("Load").Index Then
					lvmatch.SubItems(Loads.Columns.Item("Load").Index).Text = VB6.Format(MD(WhichSegment).LFD(X).ActLoad, "0.00")
				Else
					lvmatch.SubItems.Insert(Loads.Columns.Item("Load").Index, New ListViewItem.ListViewSubItem(Nothing, VB6.Format(MD(WhichSegment).LFD(X).ActLoad, "0.00")))
				End If
				If lvmatch.SubItems.Count > Loads.Columns.Item("ForceX").Index Then
					lvmatch.SubItems(Loads.Columns.Item("ForceX").Index).Text = VB6.Format(MD(WhichSegment).LFD(X).Force(0), "0.00")
				Else
					lvmatch.SubItems.Insert(Loads.Columns.Item("ForceX").Index, New ListViewItem.ListViewSubItem(Nothing, VB6.Format(MD(WhichSegment).LFD(X).Force(0), "0.00")))
				End If
				If lvmatch.SubItems.Count > Loads.Columns.Item("ForceY").Index Then
					lvmatch.SubItems(Loads.Columns.Item("ForceY").Index).Text = VB6.Format(MD(WhichSegment).LFD(X).Force(1), "0.00")
				Else
					lvmatch.SubItems.Insert(Loads.Columns.Item("ForceY").Index, New ListViewItem.ListViewSubItem(Nothing, VB6.Format(MD(WhichSegment).LFD(X).Force(1), "0.00")))
				End If
				If lvmatch.SubItems.Count > Loads.Columns.Item("ForceZ").Index Then
					lvmatch.SubItems(Loads.Columns.Item("ForceZ").Index).Text = VB6.Format(MD(WhichSegment).LFD(X).Force(2), "0.00")
				Else
					lvmatch.SubItems.Insert(Loads.Columns.Item("ForceZ").Index, New ListViewItem.ListViewSubItem(Nothing, VB6.Format(MD(WhichSegment).LFD(X).Force(2), "0.00")))
				End If
				If lvmatch.SubItems.Count > Loads.Columns.Item("CGX").Index Then
					lvmatch.SubItems(Loads.Columns.Item("CGX").Index).Text = VB6.Format(MD(WhichSegment).LFD(X).COG(0), "0.000")
				Else
					lvmatch.SubItems.Insert(Loads.Columns.Item("CGX").Index, New ListViewItem.ListViewSubItem(Nothing, VB6.Format(MD(WhichSegment).LFD(X).COG(0), "0.000")))
				End If
				If lvmatch.SubItems.Count > Loads.Columns.Item("CGY").Index Then
					lvmatch.SubItems(Loads.Columns.Item("CGY").Index).Text = VB6.Format(MD(WhichSegment).LFD(X).COG(1), "0.000")
				Else
					lvmatch.SubItems.Insert(Loads.Columns.Item("CGY").Index, New ListViewItem.ListViewSubItem(Nothing, VB6.Format(MD(WhichSegment).LFD(X).COG(1), "0.000")))
				End If
				If lvmatch.SubItems.Count > Loads.Columns.Item("CGZ").Index Then
					lvmatch.SubItems(Loads.Columns.Item("CGZ").Index).Text = VB6.Format(MD(WhichSegment).LFD(X).COG(2), "0.000")
				Else
					lvmatch.SubItems.Insert(Loads.Columns.Item("CGZ").Index, New ListViewItem.ListViewSubItem(Nothing, VB6.Format(MD(WhichSegment).LFD(X).COG(2), "0.000")))
				End If
				If lvmatch.SubItems.Count > Loads.Columns.Item("Descr").Index Then
					lvmatch.SubItems(Loads.Columns.Item("Descr").Index).Text = MD(WhichSegment).LFD(X).Description
				Else
					lvmatch.SubItems.Insert(Loads.Columns.Item("Descr").Index, New ListViewItem.ListViewSubItem(Nothing, MD(WhichSegment).LFD(X).Description))
				End If
			Next X
		Catch ex As Exception
			report_error("AllLoadings.Loadloads", "Exception", "Exception: " & ex.ToString)
		End Try
	End Sub

    ''' <summary>
    ''' In EditMode, the current segment's entries become the entries of every other segment whose
    ''' SelSegs is set.
    ''' </summary>
    Private Sub AllLoading_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Try
            If EditMode Then
                ' Needed is used as the loop counter, so after closing it holds NumberMotions + 1.
                For Needed = 0 To NumberMotions
                    If MD(Needed).SelSegs AndAlso Needed <> WhichSegment Then
                        ' Each target gets its own copy of the array through VB6.CopyArray, with
                        ' NumberLoads set to match.
                        MD(Needed).LFD = VB6.CopyArray(MD(WhichSegment).LFD)
                        MD(Needed).NumberLoads = MD(WhichSegment).NumberLoads
                    End If
                Next Needed
            End If
        Catch ex As Exception
            report_error("AllLoadings.AllLoading_FormClosed", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the help file under AppPath at the "Report Pages" keyword index each time help is
    ''' asked for.
    ''' </summary>
    Private Sub AllLoading_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        Try

            HelpProviderFenlenex = New HelpProvider
            HelpProviderFenlenex.HelpNamespace = AppPath & "\ElectricHelp.chm"
            Help.ShowHelp(Me, HelpProviderFenlenex.HelpNamespace, HelpNavigator.KeywordIndex, "Report Pages")
            ' Marking the event handled stops it from passing on to a parent control.
            hlpevent.Handled = True

        Catch ex As Exception
            report_error("AllLoadings.AllLoading_HelpRequested", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    
    ''' <summary>
    ''' Records the dot and caret before the key acts, and resets the key-kind flags for the coming
    ''' KeyPress and TextChanged.
    ''' </summary>
    Private Sub InclineRod_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles InclineRod.KeyDown
        Try
            intCursorPositon = 0
            intDotPosition = 0
            boolDelete = False
            boolBackSpace = False
            boolDot = False

            intDotPosition = InclineRod.Text.IndexOf(".")
            intCursorPositon = InclineRod.SelectionStart

            ' Delete with the caret just before the dot is refused and the caret steps past the
            ' dot, so the dot can only be removed by selecting it. Any other Delete sets
            ' boolKeyPressed, so the resulting TextChanged stores the new value.
            If e.KeyCode = Keys.Delete Then
                If intCursorPositon = intDotPosition Then
                    e.Handled = True
                    InclineRod.SelectionStart = intCursorPositon + 1
                Else
                    boolKeyPressed = True
                End If
                boolDelete = True
            End If
        Catch ex As Exception
            report_error("AllLoadings.InclineRod_KeyDown", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Accepts only digits, backspace and dot. Minus and every other character are refused, so
    ''' typing cannot make the value negative.
    ''' </summary>
    Private Sub InclineRod_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles InclineRod.KeyPress
        Try
            Dim boolNumeric As Boolean
            Dim boolIsBackSpace, boolIsDot As Boolean
            Dim boolIsNegative As Boolean

            boolNumeric = IsNumeric(e.KeyChar)
            ' Option Strict is Off, so the string "08" is compared as the number 8, the backspace
            ' character code.
            boolIsBackSpace = Asc(e.KeyChar) = "08"
            boolIsNegative = e.KeyChar.ToString = "-"
            boolIsDot = e.KeyChar.ToString = "."

            intCursorPositon = 0
            intDotPosition = 0
            boolDot = False
            boolBackSpace = False
            ' This is set for every key, including refused ones, so TextChanged treats the next
            ' text change as user input.
            boolKeyPressed = True

            intDotPosition = InclineRod.Text.IndexOf(".")
            intCursorPositon = InclineRod.SelectionStart

            If boolNumeric Then
                'Do not allow more than 3 decimal places (min decimal size) Min in * .400
                If intCursorPositon = InclineRod.Text.Length Then
                    e.Handled = True
                ElseIf intCursorPositon = 0 And Val(InclineRod.Text) = 0 Then
                    InclineRod.SelectionStart = 1
                End If
            ElseIf boolIsBackSpace Then
                ' Backspace just after the dot would erase it, so it is refused and the caret
                ' moves to just before the dot.
                If intCursorPositon = intDotPosition + 1 Then
                    e.Handled = True
                    InclineRod.SelectionStart = intCursorPositon - 1
                End If
                boolBackSpace = True
            ElseIf boolIsDot Then
                'don't allow any more dots if a dot exists already. Min in * .400. I only want one dot!!!
                ' A second dot is refused wherever the caret is, and the caret jumps to just
                ' after the existing dot, so "." moves into the decimals.
                If InclineRod.Text.IndexOf(".") >= 0 Then
                    e.Handled = True
                    InclineRod.SelectionStart = intDotPosition + 1
                End If
                boolDot = True
            ElseIf boolIsNegative Then
                e.Handled = True
            Else
                e.Handled = True
            End If
        Catch ex As Exception
            report_error("AllLoadings.InclineRod_KeyPress", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Notes whether the box already had focus when the mouse arrived; MouseClick uses this to tell
    ''' a first click from a later one.
    ''' </summary>
    Private Sub InclineRod_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles InclineRod.MouseEnter
        Try
            If InclineRod.Focused Then
                boolFocused = True
            Else
                boolFocused = False
            End If

        Catch ex As Exception
            report_error("AllLoadings.InclineRod_MouseEnter", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' The first click into an unfocused box with no selection selects the whole value, so typing
    ''' replaces it. Later clicks leave the caret where the user put it.
    ''' </summary>
    Private Sub InclineRod_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles InclineRod.MouseClick
        Try
            If Not boolFocused Then
                If InclineRod.SelectionLength = 0 Then
                    InclineRod.Focus()
                    InclineRod.SelectAll()
                End If
                boolFocused = True
            Else
                boolFocused = True
            End If
        Catch ex As Exception
            report_error("AllLoadings.InclineRod_MouseClick", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Clearing the flag makes the next click after returning select all again.
    ''' </summary>
    Private Sub InclineRod_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles InclineRod.Leave
        Try
            boolFocused = False
        Catch ex As Exception
            report_error("AllLoadings.InclineRod_Leave", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Stores a typed value into ER, reformats the text to three decimals and restores the caret
    ''' from the position KeyDown or KeyPress recorded.
    ''' </summary>
    Private Sub InclineRod_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles InclineRod.TextChanged
        Try
            If boolKeyPressed Then
                ' The box holds 90 minus the incline, so typing 60 stores an incline of 30.
                ER.Incline = 90 - Val(InclineRod.Text)
                boolKeyPressed = False
            End If
            ' Unlike the other two boxes, this one reformats from its own text rather than from
            ' ER. A middle digit simply inserts: "1.234" with 5 typed after the dot becomes
            ' "1.5234", which formats to "1.523".
            InclineRod.Text = Format(Val(InclineRod.Text), "0.000")
            ' The text is rebuilt whole, so the caret would jump; it goes one left after backspace
            ' (never below 0), just after the dot after a dot key, unchanged after Delete, and one
            ' right after a digit.
            If boolBackSpace Then
                If intCursorPositon = 0 Then
                    InclineRod.SelectionStart = intCursorPositon
                Else
                    InclineRod.SelectionStart = intCursorPositon - 1
                End If
            ElseIf boolDot Then
                InclineRod.SelectionStart = intDotPosition + 1
            ElseIf boolDelete Then
                InclineRod.SelectionStart = intCursorPositon
            Else
                InclineRod.SelectionStart = intCursorPositon + 1
            End If
        Catch ex As Exception
            report_error("AllLoadings.InclineRod_TextChanged", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Records the dot and caret for the tilt box and keeps Delete from removing the dot, as
    ''' InclineRod_KeyDown does.
    ''' </summary>
    Private Sub ActuatorTilt_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ActuatorTilt.KeyDown
        Try
            intCursorPositon = 0
            intDotPosition = 0
            boolDelete = False
            boolBackSpace = False
            boolDot = False

            intDotPosition = ActuatorTilt.Text.IndexOf(".")
            intCursorPositon = ActuatorTilt.SelectionStart

            If e.KeyCode = Keys.Delete Then
                If intCursorPositon = intDotPosition Then
                    e.Handled = True
                    ActuatorTilt.SelectionStart = intCursorPositon + 1
                Else
                    boolKeyPressed = True
                End If
                boolDelete = True
            End If
        Catch ex As Exception
            report_error("AllLoadings.ActuatorTilt_KeyDown", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Filters tilt keystrokes by the same rules as InclineRod_KeyPress: digits within the
    ''' formatted text, backspace that spares the dot, and one dot only.
    ''' </summary>
    Private Sub ActuatorTilt_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ActuatorTilt.KeyPress
        Try
            Dim boolNumeric As Boolean
            Dim boolIsBackSpace, boolIsDot As Boolean
            Dim boolIsNegative As Boolean

            boolNumeric = IsNumeric(e.KeyChar)
            boolIsBackSpace = Asc(e.KeyChar) = "08"
            boolIsNegative = e.KeyChar.ToString = "-"
            boolIsDot = e.KeyChar.ToString = "."

            intCursorPositon = 0
            intDotPosition = 0
            boolDot = False
            boolBackSpace = False
            boolKeyPressed = True

            intDotPosition = ActuatorTilt.Text.IndexOf(".")
            intCursorPositon = ActuatorTilt.SelectionStart

            If boolNumeric Then
                'Do not allow more than 3 decimal places (min decimal size) Min in * .400
                If intCursorPositon = ActuatorTilt.Text.Length Then
                    e.Handled = True
                ElseIf intCursorPositon = 0 And Val(ActuatorTilt.Text) = 0 Then
                    ActuatorTilt.SelectionStart = 1
                End If
            ElseIf boolIsBackSpace Then
                If intCursorPositon = intDotPosition + 1 Then
                    e.Handled = True
                    ActuatorTilt.SelectionStart = intCursorPositon - 1
                End If
                boolBackSpace = True
            ElseIf boolIsDot Then
                'don't allow any more dots if a dot exists already. Min in * .400. I only want one dot!!!
                If ActuatorTilt.Text.IndexOf(".") >= 0 Then
                    e.Handled = True
                    ActuatorTilt.SelectionStart = intDotPosition + 1
                End If
                boolDot = True
            ElseIf boolIsNegative Then
                e.Handled = True
            Else
                e.Handled = True
            End If
        Catch ex As Exception
            report_error("AllLoadings.ActuatorTilt_KeyPress", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub
    Private Sub ActuatorTilt_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ActuatorTilt.MouseEnter
        Try
            If ActuatorTilt.Focused Then
                boolFocused = True
            Else
                boolFocused = False
            End If

        Catch ex As Exception
            report_error("AllLoadings.ActuatorTilt_MouseEnter", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub
    Private Sub ActuatorTilt_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ActuatorTilt.MouseClick
        Try
            If Not boolFocused Then
                If ActuatorTilt.SelectionLength = 0 Then
                    ActuatorTilt.Focus()
                    ActuatorTilt.SelectAll()
                End If
                boolFocused = True
            Else
                boolFocused = True
            End If
        Catch ex As Exception
            report_error("AllLoadings.ActuatorTilt_MouseClick", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub
    Private Sub ActuatorTilt_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ActuatorTilt.Leave
        Try
            boolFocused = False
        Catch ex As Exception
            report_error("AllLoadings.ActuatorTilt_Leave", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Stores a typed value straight into ER.Tilt and then shows ER.Tilt again with three decimals.
    ''' Any text that Val cannot read as a number stores 0.
    ''' </summary>
    Private Sub ActuatorTilt_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ActuatorTilt.TextChanged
        Try
            If boolKeyPressed Then
                ER.Tilt = Val(ActuatorTilt.Text)
                boolKeyPressed = False
            End If
            ' Formatting from ER rather than from the text keeps the box and the stored tilt the
            ' same; the nested TextChanged this assignment can raise finds boolKeyPressed already
            ' cleared and only reformats.
            ActuatorTilt.Text = Format(Val(ER.Tilt), "0.000")
            If boolBackSpace Then
                If intCursorPositon = 0 Then
                    ActuatorTilt.SelectionStart = intCursorPositon
                Else
                    ActuatorTilt.SelectionStart = intCursorPositon - 1
                End If
            ElseIf boolDot Then
                ActuatorTilt.SelectionStart = intDotPosition + 1
            ElseIf boolDelete Then
                ActuatorTilt.SelectionStart = intCursorPositon
            Else
                ActuatorTilt.SelectionStart = intCursorPositon + 1
            End If
        Catch ex As Exception
            report_error("AllLoadings.ActuatorTilt_TextChanged", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Records the dot and caret for the incline box; Delete just before the dot is refused as in
    ''' the other two boxes.
    ''' </summary>
    Private Sub Incline_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Incline.KeyDown
        Try
            intCursorPositon = 0
            intDotPosition = 0
            boolDelete = False
            boolBackSpace = False
            boolDot = False

            intDotPosition = Incline.Text.IndexOf(".")
            intCursorPositon = Incline.SelectionStart

            If e.KeyCode = Keys.Delete Then
                If intCursorPositon = intDotPosition Then
                    e.Handled = True
                    Incline.SelectionStart = intCursorPositon + 1
                Else
                    boolKeyPressed = True
                End If
                boolDelete = True
            End If
        Catch ex As Exception
            report_error("AllLoadings.Incline_KeyDown", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Filters incline keystrokes by the same digit, backspace and dot rules as the other two
    ''' boxes.
    ''' </summary>
    Private Sub Incline_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Incline.KeyPress
        Try
            Dim boolNumeric As Boolean
            Dim boolIsBackSpace, boolIsDot As Boolean
            Dim boolIsNegative As Boolean

            boolNumeric = IsNumeric(e.KeyChar)
            boolIsBackSpace = Asc(e.KeyChar) = "08"
            boolIsNegative = e.KeyChar.ToString = "-"
            boolIsDot = e.KeyChar.ToString = "."

            intCursorPositon = 0
            intDotPosition = 0
            boolDot = False
            boolBackSpace = False
            boolKeyPressed = True

            intDotPosition = Incline.Text.IndexOf(".")
            intCursorPositon = Incline.SelectionStart

            If boolNumeric Then
                'Do not allow more than 3 decimal places (min decimal size) Min in * .400
                If intCursorPositon = Incline.Text.Length Then
                    e.Handled = True
                ElseIf intCursorPositon = 0 And Val(Incline.Text) = 0 Then
                    Incline.SelectionStart = 1
                End If
            ElseIf boolIsBackSpace Then
                If intCursorPositon = intDotPosition + 1 Then
                    e.Handled = True
                    Incline.SelectionStart = intCursorPositon - 1
                End If
                boolBackSpace = True
            ElseIf boolIsDot Then
                'don't allow any more dots if a dot exists already. Min in * .400. I only want one dot!!!
                If Incline.Text.IndexOf(".") >= 0 Then
                    e.Handled = True
                    Incline.SelectionStart = intDotPosition + 1
                End If
                boolDot = True
            ElseIf boolIsNegative Then
                e.Handled = True
            Else
                e.Handled = True
            End If
        Catch ex As Exception
            report_error("AllLoadings.Incline_KeyPress", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub
    Private Sub Incline_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Incline.MouseEnter
        Try
            If Incline.Focused Then
                boolFocused = True
            Else
                boolFocused = False
            End If

        Catch ex As Exception
            report_error("AllLoadings.Incline_MouseEnter", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub
    Private Sub Incline_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Incline.MouseClick
        Try
            If Not boolFocused Then
                If Incline.SelectionLength = 0 Then
                    Incline.Focus()
                    Incline.SelectAll()
                End If
                boolFocused = True
            Else
                boolFocused = True
            End If
        Catch ex As Exception
            report_error("AllLoadings.Incline_MouseClick", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub
    Private Sub Incline_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Incline.Leave
        Try
            boolFocused = False
        Catch ex As Exception
            report_error("AllLoadings.Incline_Leave", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Stores a typed value straight into ER.Incline. Unlike InclineRod, which stores 90 minus its
    ''' value, this box keeps the incline itself.
    ''' </summary>
    Private Sub Incline_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Incline.TextChanged
        Try
            If boolKeyPressed Then
                ER.Incline = Val(Incline.Text)
                boolKeyPressed = False
            End If
            ' The text is rebuilt from ER.Incline, and the caret is then restored by the same
            ' rules as in the other two boxes.
            Incline.Text = Format(Val(ER.Incline), "0.000")
            If boolBackSpace Then
                If intCursorPositon = 0 Then
                    Incline.SelectionStart = intCursorPositon
                Else
                    Incline.SelectionStart = intCursorPositon - 1
                End If
            ElseIf boolDot Then
                Incline.SelectionStart = intDotPosition + 1
            ElseIf boolDelete Then
                Incline.SelectionStart = intCursorPositon
            Else
                Incline.SelectionStart = intCursorPositon + 1
            End If
        Catch ex As Exception
            report_error("AllLoadings.Incline_TextChanged", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub
End Class
