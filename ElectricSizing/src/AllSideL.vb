Option Strict Off
Option Explicit On

''' <summary>
''' Dialog that edits one load entry, MD(WhichSegment).LFD(EditWhichLoad), for orientation 3.
''' It is the load twin of AllSideF: the mass, its centre of gravity, the guides and a description.
''' The boxes reach MD only through LOAD. CANCEL or the window's close box leaves the entry as it
''' was, so a new entry keeps ActLoad 0 and AllLoading drops it again.
''' </summary>
Friend Class AllSideL
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' A new entry is made here, as in AllSideF, because AllLoading reads LFD(EditWhichLoad) after
	''' the dialog closes. The boxes are then filled from the entry in the user's units.
	''' </summary>
	Private Sub AllSideL_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Try
			CenterForm(Me)
			Loading = True

			_LoadUnit_0.Text = User.Load
			_LengthUnit_0.Text = User.Length
			_LengthUnit_1.Text = User.Length
			_LengthUnit_2.Text = User.Length

			If EditWhichLoad > MD(WhichSegment).NumberLoads Then
				MD(WhichSegment).NumberLoads = EditWhichLoad
				ReDim Preserve MD(WhichSegment).LFD(EditWhichLoad)
				MD(WhichSegment).LFD(EditWhichLoad).Initialize()
				MD(WhichSegment).LFD(EditWhichLoad).IsLoad = True
			End If

			ActLoad.Text = Format(Val(MD(WhichSegment).LFD(EditWhichLoad).ActLoad), "0.000")
			CGX.Text = Format(Val(MD(WhichSegment).LFD(EditWhichLoad).COG(0)), "0.000")
			CGY.Text = Format(Val(MD(WhichSegment).LFD(EditWhichLoad).COG(1)), "0.000")
			CGZ.Text = Format(Val(MD(WhichSegment).LFD(EditWhichLoad).COG(2)), "0.000")
			BrDescription.Text = MD(WhichSegment).LFD(EditWhichLoad).Description
			_Prevent_0.CheckState = MD(WhichSegment).LFD(EditWhichLoad).Supported(0)
			_Prevent_1.CheckState = MD(WhichSegment).LFD(EditWhichLoad).Supported(1)
			_Prevent_2.CheckState = MD(WhichSegment).LFD(EditWhichLoad).Supported(2)

			' As in AllSideF, this orientation has no incline and always uses the three moment guides.
			ER.Incline = 0

			Loading = False
		Catch ex As Exception
			report_error("AllSideL.AllSideL_Load", "Exception", "Exception: " & ex.ToString)
		End Try
	End Sub

	''' <summary>
	''' Writes the boxes into the entry and closes. A load of 0 is kept as typed; AllLoading drops
	''' a new entry with load 0 the same way as a cancel.
	''' </summary>
	Private Sub LoadIt_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles LoadIt.Click
		Try
			MD(WhichSegment).LFD(EditWhichLoad).IsLoad = True
			MD(WhichSegment).LFD(EditWhichLoad).ActLoad = Val(ActLoad.Text)
			MD(WhichSegment).LFD(EditWhichLoad).COG(0) = Val(CGX.Text)
			MD(WhichSegment).LFD(EditWhichLoad).COG(1) = Val(CGY.Text)
			MD(WhichSegment).LFD(EditWhichLoad).COG(2) = Val(CGZ.Text)
			MD(WhichSegment).LFD(EditWhichLoad).Description = BrDescription.Text
			MD(WhichSegment).LFD(EditWhichLoad).Supported(0) = _Prevent_0.CheckState
			MD(WhichSegment).LFD(EditWhichLoad).Supported(1) = _Prevent_1.CheckState
			MD(WhichSegment).LFD(EditWhichLoad).Supported(2) = _Prevent_2.CheckState
			Me.Close()
		Catch ex As Exception
			report_error("AllSideL.LoadIt_Click", "Exception", "Exception: " & ex.ToString)
		End Try
	End Sub

	Private Sub Cancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Cancel.Click
		Try
			Me.Close()
		Catch ex As Exception
			report_error("AllSideL.Cancel_Click", "Exception", "Exception: " & ex.ToString)
		End Try
	End Sub

	''' <summary>
	''' KeyPreview is True, so this runs first for every box. The double quote is dropped because the
	''' job file writes the description between quotes.
	''' </summary>
	Private Sub AllSideL_KeyPress(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
		Try
			If Asc(eventArgs.KeyChar) = 34 Then eventArgs.Handled = True
		Catch ex As Exception
			report_error("AllSideL.AllSideL_KeyPress", "Exception", "Exception: " & ex.ToString)
		End Try
	End Sub

	''' <summary>
	''' Lets digits, backspace and one dot into the number boxes. A minus is let in only at the front
	''' of a distance, since the load cannot be negative.
	''' </summary>
	Private Sub Number_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ActLoad.KeyPress, CGX.KeyPress, CGY.KeyPress, CGZ.KeyPress
		Try
			Dim box As System.Windows.Forms.TextBox = sender
			If Char.IsDigit(e.KeyChar) Or Asc(e.KeyChar) = 8 Then
				Exit Sub
			ElseIf e.KeyChar = "." And box.SelectedText.IndexOf(".") < 0 And box.Text.IndexOf(".") >= 0 Then
				e.Handled = True
			ElseIf e.KeyChar = "-" And box.SelectionStart = 0 And Not box Is ActLoad And box.Text.IndexOf("-") < 0 Then
				Exit Sub
			ElseIf e.KeyChar <> "." Then
				e.Handled = True
			End If
		Catch ex As Exception
			report_error("AllSideL.Number_KeyPress", "Exception", "Exception: " & ex.ToString)
		End Try
	End Sub

	''' <summary>
	''' Shows the value as it will be stored, in "0.000" form.
	''' </summary>
	Private Sub Number_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ActLoad.Leave, CGX.Leave, CGY.Leave, CGZ.Leave
		Try
			sender.Text = Format(Val(sender.Text), "0.000")
		Catch ex As Exception
			report_error("AllSideL.Number_Leave", "Exception", "Exception: " & ex.ToString)
		End Try
	End Sub

	Private Sub AllSideL_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
		Try
			HelpProviderFenlenex = New HelpProvider
			HelpProviderFenlenex.HelpNamespace = AppPath & "\ElectricHelp.chm"
			Help.ShowHelp(Me, HelpProviderFenlenex.HelpNamespace, System.Windows.Forms.HelpNavigator.KeywordIndex, Me.Text)
			hlpevent.Handled = True
		Catch ex As Exception
			report_error("AllSideL.AllSideL_HelpRequested", "Exception", "Exception: " & ex.ToString)
		End Try
	End Sub
End Class
