Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

''' <summary>
''' This report page charts velocity against time for every profile point and lists one table row
''' per load in each motion segment.
''' </summary>
Friend Class PrintLoads
	Inherits System.Windows.Forms.Form
	
	Private Headers(5) As String
	''' <summary>
	''' This is the count of load rows written by FillTableLoads. The Load handler reads it
	''' afterwards to size the panel, and it is 0 until the table is filled.
	''' </summary>
	Private segmentno As Short

	
	
	''' <summary>
	''' The chart and table are built once, when the form loads. Any exception is reported, not
	''' raised.
	''' </summary>
	Private Sub PrintLoads_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Try
			Me.BringToFront()
			
			Dim NewGraphData(,) As Object
			Dim p As Short
			
			' This gives Numpoints + 1 rows, indices 0 to Numpoints, and four columns. Column 0 is
			' never filled, column 1 holds a label, and columns 2 and 3 hold time and velocity.
			ReDim NewGraphData(PD.Numpoints, 3)
			
			'Don't put text into boxes!
			Loading = True
			
			CenterForm(Me)
			ER.CurrentScreen = 110
			
			For p = 0 To PD.Numpoints
				' Time and velocity go in as formatted strings. "#.000#" gives three or four
				' decimals with no leading zero, so 0.5 becomes ".500" and 1.23456 becomes
				' "1.2346".
				NewGraphData(p, 1) = "Dummy"
				'UPGRADE_WARNING: Couldn't resolve default property of object PD.Timedata(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				NewGraphData(p, 2) = VB6.Format(PD.Timedata(p), "#.000#")
				'UPGRADE_WARNING: Couldn't resolve default property of object PD.Velocitydata(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				NewGraphData(p, 3) = VB6.Format(PD.Velocitydata(p), "#.000#")
			Next 
			
			' The axes are scaled independently, and the Y scale is then chosen from the data
			' rather than fixed.
			Profile.Plot.UniformAxis = False
			Profile.ChartData = VB6.CopyArray(NewGraphData)
			
			
			Profile.Plot.Axis(MSChart20Lib.VtChAxisId.VtChAxisIdY).ValueScale.Auto = True ' -1
			
			Headers(0) = "Profile #"
			Headers(1) = "Segments"
			Headers(2) = "Load"
			Headers(3) = "Description"
			' The Headers must be set before this call, because FillTableLoads reads them into row
			' 0.
			FillTableLoads()
			TabledLoads.Visible = True
			
			If PrintingIt Then
				' This is printed output only. It stamps the page number and the current date and
				' time into the top-right label.
				Me.Header.Text = "p. " & HowManyPages & "  " & VB6.Format(Now, "General Date")
			End If
			
			'UPGRADE_WARNING: Form method ElMDIForm.UpdateMenus may have a new default instance in Visual Basic .NET. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
			ElMDIForm.UpdateMenus()
			
			Loading = False
			
			If segmentno > 33 Then
				' Each load row past 33 adds 225 twips to the panel and the grid, so the table is
				' not clipped. For example, 40 rows add 7 * 225 = 1575 twips, which is 105 pixels
				' at 15 twips per pixel. This must follow FillTableLoads, which sets segmentno.
				Picture1.Height = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(Picture1.Height) + 225 * (segmentno - 33))
				TabledLoads.Height = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(TabledLoads.Height) + 225 * (segmentno - 33))
				
			End If
			' This is raised again after the menu update, so the page stays in front.
			Me.BringToFront()
		Catch excep As Exception
			report_error("PrintLoads.PrintLoads_Load", "Exception", "Exception: " & excep.ToString)
		End Try
	End Sub
	
	''' <summary>
	''' This rebuilds the loads table from scratch: first the header row in the current units, then
	''' one row per load of every motion. It leaves segmentno equal to the number of load rows.
	''' </summary>
	Private Sub FillTableLoads()
		Try
			Dim p As Short
			Dim MC As Short
			Dim inputstring As String
			Dim LoadNumber As Short
			
			TabledLoads.Cols = 10
			' Columns 0 to 8 are fixed, leaving only Description (col 9) in the scrollable part.
			' FixedCols is kept one below Cols.
			TabledLoads.FixedCols = 9
			'UPGRADE_WARNING: Couldn't resolve default property of object TabledLoads.Rows. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			TabledLoads.Rows = 1
			' This resets the grid to the header row alone before it is rebuilt, so a second fill
			' does not keep old rows.
			TabledLoads.Clear() ' = flexClear
			
			'Put some titles at the top of the tables
			'UPGRADE_WARNING: Couldn't resolve default property of object TabledLoads.Row. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			TabledLoads.Row = 0
			'UPGRADE_WARNING: Couldn't resolve default property of object TabledLoads.Col. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			TabledLoads.Col = 0
			' FlexGrid widths are in twips. The ten columns total 9500 twips, about 633 pixels at
			' 15 twips per pixel, which fits inside the 649-pixel grid.
			TabledLoads.ColWidth(0) = 700
			'UPGRADE_WARNING: Couldn't resolve default property of object TabledLoads.RowHeight. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			TabledLoads.RowHeight(0) = 500
			TabledLoads.ColAlignment(0) = MSHierarchicalFlexGridLib.AlignmentSettings.flexAlignCenterCenter
			'UPGRADE_WARNING: Couldn't resolve default property of object TabledLoads.Text. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			TabledLoads.Text = Headers(0)
			'UPGRADE_WARNING: Couldn't resolve default property of object TabledLoads.Col. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			TabledLoads.Col = 1
			'UPGRADE_WARNING: Couldn't resolve default property of object TabledLoads.Text. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			TabledLoads.Text = Headers(1)
			'UPGRADE_WARNING: Couldn't resolve default property of object TabledLoads.ColWidth. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			TabledLoads.ColWidth(1) = 1000
			TabledLoads.ColAlignment(1) = MSHierarchicalFlexGridLib.AlignmentSettings.flexAlignCenterCenter
			'UPGRADE_WARNING: Couldn't resolve default property of object TabledLoads.Col. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			TabledLoads.Col = 2
			' Only the exact value "English" selects imperial headers; any other Units value shows
			' metric. Only the labels change here, because the values from MD are written as
			' stored.
			If UserSettings.Units = "English" Then
				'UPGRADE_WARNING: Couldn't resolve default property of object TabledLoads.Text. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				TabledLoads.Text = Headers(2) & "       (lbs)"
			Else
				'UPGRADE_WARNING: Couldn't resolve default property of object TabledLoads.Text. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				TabledLoads.Text = Headers(2) & "     (kg)"
			End If
			'UPGRADE_WARNING: Couldn't resolve default property of object TabledLoads.ColWidth. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			TabledLoads.ColWidth(2) = 900
			TabledLoads.ColAlignment(2) = MSHierarchicalFlexGridLib.AlignmentSettings.flexAlignCenterCenter
			'UPGRADE_WARNING: Couldn't resolve default property of object TabledLoads.Col. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			TabledLoads.Col = 3
			If UserSettings.Units = "English" Then
				'UPGRADE_WARNING: Couldn't resolve default property of object TabledLoads.Text. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				TabledLoads.Text = "Fx       (lbf)"
			Else
				'UPGRADE_WARNING: Couldn't resolve default property of object TabledLoads.Text. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				TabledLoads.Text = "Fx       (N)"
			End If
			'UPGRADE_WARNING: Couldn't resolve default property of object TabledLoads.ColWidth. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			TabledLoads.ColWidth(3) = 900
			TabledLoads.ColAlignment(3) = MSHierarchicalFlexGridLib.AlignmentSettings.flexAlignCenterCenter
			'UPGRADE_WARNING: Couldn't resolve default property of object TabledLoads.Col. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			TabledLoads.Col = 4
			If UserSettings.Units = "English" Then
				'UPGRADE_WARNING: Couldn't resolve default property of object TabledLoads.Text. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				TabledLoads.Text = "Fy       (lbf)"
			Else
				'UPGRADE_WARNING: Couldn't resolve default property of object TabledLoads.Text. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				TabledLoads.Text = "Fy       (N)"
			End If
			'UPGRADE_WARNING: Couldn't resolve default property of object TabledLoads.ColWidth. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			TabledLoads.ColWidth(4) = 900
			TabledLoads.ColAlignment(4) = MSHierarchicalFlexGridLib.AlignmentSettings.flexAlignCenterCenter
			'UPGRADE_WARNING: Couldn't resolve default property of object TabledLoads.Col. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			TabledLoads.Col = 5
			If UserSettings.Units = "English" Then
				'UPGRADE_WARNING: Couldn't resolve default property of object TabledLoads.Text. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				TabledLoads.Text = "Fz       (lbf)"
			Else
				'UPGRADE_WARNING: Couldn't resolve default property of object TabledLoads.Text. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				TabledLoads.Text = "Fz       (N)"
			End If
			'UPGRADE_WARNING: Couldn't resolve default property of object TabledLoads.ColWidth. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			TabledLoads.ColWidth(5) = 900
			TabledLoads.ColAlignment(5) = MSHierarchicalFlexGridLib.AlignmentSettings.flexAlignCenterCenter
			'UPGRADE_WARNING: Couldn't resolve default property of object TabledLoads.Col. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			TabledLoads.Col = 6
			If UserSettings.Units = "English" Then
				'UPGRADE_WARNING: Couldn't resolve default property of object TabledLoads.Text. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				TabledLoads.Text = "CA X     (in)"
			Else
				'UPGRADE_WARNING: Couldn't resolve default property of object TabledLoads.Text. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				TabledLoads.Text = "CA X     (mm)"
			End If
			'UPGRADE_WARNING: Couldn't resolve default property of object TabledLoads.ColWidth. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			TabledLoads.ColWidth(6) = 1000
			TabledLoads.ColAlignment(6) = MSHierarchicalFlexGridLib.AlignmentSettings.flexAlignCenterCenter
			'UPGRADE_WARNING: Couldn't resolve default property of object TabledLoads.Col. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			TabledLoads.Col = 7
			If UserSettings.Units = "English" Then
				'UPGRADE_WARNING: Couldn't resolve default property of object TabledLoads.Text. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				TabledLoads.Text = "CA Y     (in)"
			Else
				'UPGRADE_WARNING: Couldn't resolve default property of object TabledLoads.Text. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				TabledLoads.Text = "CA Y     (mm)"
			End If
			'UPGRADE_WARNING: Couldn't resolve default property of object TabledLoads.ColWidth. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			TabledLoads.ColWidth(7) = 1000
			TabledLoads.ColAlignment(7) = MSHierarchicalFlexGridLib.AlignmentSettings.flexAlignCenterCenter
			'UPGRADE_WARNING: Couldn't resolve default property of object TabledLoads.Col. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			TabledLoads.Col = 8
			If UserSettings.Units = "English" Then
				'UPGRADE_WARNING: Couldn't resolve default property of object TabledLoads.Text. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				TabledLoads.Text = "CA Z     (in)"
			Else
				'UPGRADE_WARNING: Couldn't resolve default property of object TabledLoads.Text. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				TabledLoads.Text = "CA Z     (mm)"
			End If
			'UPGRADE_WARNING: Couldn't resolve default property of object TabledLoads.ColWidth. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			TabledLoads.ColWidth(8) = 1000
			TabledLoads.ColAlignment(8) = MSHierarchicalFlexGridLib.AlignmentSettings.flexAlignCenterCenter
			'UPGRADE_WARNING: Couldn't resolve default property of object TabledLoads.Col. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			TabledLoads.Col = 9
			'UPGRADE_WARNING: Couldn't resolve default property of object TabledLoads.Text. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			TabledLoads.Text = Headers(3)
			'UPGRADE_WARNING: Couldn't resolve default property of object TabledLoads.ColWidth. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			TabledLoads.ColWidth(9) = 1200
			TabledLoads.ColAlignment(9) = MSHierarchicalFlexGridLib.AlignmentSettings.flexAlignCenterCenter
			segmentno = 0
			
			'Start assigning loads to segments
			For MC = 0 To NumberMotions ' There could be any number of these
				'Get any time points in the user-defined segment
				inputstring = ""
				' Points start at 1, so point 0 is never listed, although the chart plots it. The
				' result lists the point indices whose series is MC, with a trailing space, for
				' example "3 4 5 ".
				For p = 1 To PD.Numpoints
					'UPGRADE_WARNING: Couldn't resolve default property of object PD.WhatSeries(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					If PD.WhatSeries(p) = MC Then
						'UPGRADE_WARNING: Couldn't resolve default property of object p. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
						inputstring = inputstring & p & " "
					End If
				Next p
				'Now find out how many loads there were-- these will have to be on separate li
				For LoadNumber = 0 To MD(MC).NumberLoads
					'UPGRADE_WARNING: Couldn't resolve default property of object TabledLoads.Rows. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					TabledLoads.Rows = segmentno + 2
					'UPGRADE_WARNING: Couldn't resolve default property of object TabledLoads.Row. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					TabledLoads.Row = segmentno + 1
					'UPGRADE_WARNING: Couldn't resolve default property of object TabledLoads.Col. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					TabledLoads.Col = 0
					'UPGRADE_WARNING: Couldn't resolve default property of object TabledLoads.Text. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					TabledLoads.Text = VB6.Format(Str(MC + 1), "0")
					'UPGRADE_WARNING: Couldn't resolve default property of object TabledLoads.Col. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					TabledLoads.Col = 1
					'UPGRADE_WARNING: Couldn't resolve default property of object TabledLoads.Text. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					TabledLoads.Text = inputstring
					'UPGRADE_WARNING: Couldn't resolve default property of object TabledLoads.Col. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					TabledLoads.Col = 2
					'UPGRADE_WARNING: Couldn't resolve default property of object TabledLoads.Text. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					'UPGRADE_WARNING: Couldn't resolve default property of object MD(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					TabledLoads.Text = VB6.Format(MD(MC).LFD(LoadNumber).ActLoad, "#.00")
					'UPGRADE_WARNING: Couldn't resolve default property of object TabledLoads.Col. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					TabledLoads.Col = 3
					'UPGRADE_WARNING: Couldn't resolve default property of object TabledLoads.Text. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					'UPGRADE_WARNING: Couldn't resolve default property of object MD(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					TabledLoads.Text = VB6.Format(MD(MC).LFD(LoadNumber).Force(0), "#.0#")
					'UPGRADE_WARNING: Couldn't resolve default property of object TabledLoads.Col. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					TabledLoads.Col = 4
					'UPGRADE_WARNING: Couldn't resolve default property of object TabledLoads.Text. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					'UPGRADE_WARNING: Couldn't resolve default property of object MD(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					TabledLoads.Text = VB6.Format(MD(MC).LFD(LoadNumber).Force(1), "#.0##")
					'UPGRADE_WARNING: Couldn't resolve default property of object TabledLoads.Col. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					TabledLoads.Col = 5
					'UPGRADE_WARNING: Couldn't resolve default property of object TabledLoads.Text. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					'UPGRADE_WARNING: Couldn't resolve default property of object MD(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					TabledLoads.Text = VB6.Format(MD(MC).LFD(LoadNumber).Force(2), "#.0##")
					'UPGRADE_WARNING: Couldn't resolve default property of object TabledLoads.Col. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					TabledLoads.Col = 6
					'UPGRADE_WARNING: Couldn't resolve default property of object TabledLoads.Text. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					'UPGRADE_WARNING: Couldn't resolve default property of object MD(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					TabledLoads.Text = VB6.Format(MD(MC).LFD(LoadNumber).COG(0), "#.0#")
					'UPGRADE_WARNING: Couldn't resolve default property of object TabledLoads.Col. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					TabledLoads.Col = 7
					'UPGRADE_WARNING: Couldn't resolve default property of object TabledLoads.Text. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					'UPGRADE_WARNING: Couldn't resolve default property of object MD(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					TabledLoads.Text = VB6.Format(MD(MC).LFD(LoadNumber).COG(1), "#.0#")
					'UPGRADE_WARNING: Couldn't resolve default property of object TabledLoads.Col. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					TabledLoads.Col = 8
					'UPGRADE_WARNING: Couldn't resolve default property of object TabledLoads.Text. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					'UPGRADE_WARNING: Couldn't resolve default property of object MD(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					TabledLoads.Text = VB6.Format(MD(MC).LFD(LoadNumber).COG(2), "#.0#")
					'UPGRADE_WARNING: Couldn't resolve default property of object TabledLoads.Col. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					TabledLoads.Col = 9
					'UPGRADE_WARNING: Couldn't resolve default property of object MD(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					'UPGRADE_WARNING: Couldn't resolve default property of object TabledLoads.Text. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					TabledLoads.Text = MD(MC).LFD(LoadNumber).Description
					segmentno = segmentno + 1
				Next LoadNumber
			Next MC
			' Rows is segmentno + 1, so every row except the last is fixed. With FixedCols at 9,
			' only the last cell stays outside the fixed area.
			TabledLoads.FixedRows = segmentno
		Catch excep As Exception
			report_error("PrintLoads.FillTableLoads", "Exception", "Exception: " & excep.ToString)
		End Try
	End Sub
	
	Public Sub btnPrevious_Click()
		Try
			' This page closes before the motion page is shown.
			Me.Close()
			ElectricSizing.PrintMotion.Show()
			
		Catch excep As Exception
			report_error("PrintLoads.btnPrevious_Click", "Exception", "Exception: " & excep.ToString)
		End Try
	End Sub
	
	''' <summary>
	''' This lets other forms close this page. Errors are reported, not raised to the caller.
	''' </summary>
	Public Sub RemoteUnload()
		Try
			Me.Close()
		Catch excep As Exception
			report_error("PrintLoads.RemoteUnload", "Exception", "Exception: " & excep.ToString)
		End Try
		
	End Sub
	
	Public Sub btnPrint_Click()
		Try
			' The print options form opens, and this page stays shown behind it.
			ElPrintOptions.Show()
			Me.Show()
		Catch excep As Exception
			report_error("PrintLoads.btnPrint_Click", "Exception", "Exception: " & excep.ToString)
		End Try
	End Sub
	
	Public Sub btnNext_Click()
		Try
			
			' Without a motor, and with NoMotorMount at 0 or 1, this goes straight to ElCustom and
			' the thrust specs page is not shown.
			If ER.IncludeMotor = False And (ER.NoMotorMount = 1 Or ER.NoMotorMount = 0) Then
				'skips thrust specs screens
				Me.Close()
				ElCustom.Show()
				
			Else
				Try
					' This is set before Close, so it is already True while this form closes.
					boolNextScreen = True
					Dim frm, frmparent As System.Windows.Forms.Form
					' The parent is read before Close, so the new ThrustSpecs page joins the same
					' MDI parent once this form is gone.
					frmparent = MdiParent
					Me.Close()
					frm = New ThrustSpecs
					frm.MdiParent = frmparent
					frm.Show()
					frm.BringToFront()
				Catch excep As Exception
					' A separate name here tells a failure opening ThrustSpecs apart from one in
					' the outer block.
					report_error("PrintLoads.btnNext_Click Sub", "Exception", "Exception: " & excep.ToString)
				End Try
			End If
			
		Catch excep As Exception
			report_error("PrintLoads.btnNext_Click", "Exception", "Exception: " & excep.ToString)
		End Try
	End Sub

    Private Sub PrintLoads_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        Try
            ' A new provider is built on each help request. It points at ElectricHelp.chm in
            ' AppPath, opened by keyword index at "Report Pages".
            Me.HelpProviderFenlenex = New System.Windows.Forms.HelpProvider
            Me.HelpProviderFenlenex.HelpNamespace = AppPath & "\ElectricHelp.chm"
            Help.ShowHelp(Me, Me.HelpProviderFenlenex.HelpNamespace, System.Windows.Forms.HelpNavigator.KeywordIndex, "Report Pages")
            hlpevent.Handled = True

        Catch excep As Exception
            report_error("PrintLoads.PrintLoads_HelpRequested", "Exception", "Exception: " & excep.ToString)
        End Try
    End Sub
End Class
