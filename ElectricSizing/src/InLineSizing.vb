Option Strict Off
Option Explicit On
Imports System.Data.OleDb

''' <summary>
''' Shown by ElSwandOpt's Next when the job has no motor and the customer's motor mounts on the
''' actuator (NoMotorMount 0 or 1). It takes the customer's motor, finds how it mounts on the chosen
''' actuator's family from the inline tables of dbLMISizing.mdb (LMIData's MSD, CSD, SSD, ASM) and a
''' coupler for the required torque and speed, and keeps the result in ER.Custom for ElCustom and
''' the order code. Next goes on to the report.
''' </summary>
Friend Class InLineSizing
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' How far, in inches, the customer's bolt circle, pilot and shaft may be from a listed frame's
	''' and still be that frame.
	''' </summary>
	Const FrameTolerance As Single = 0.01

	''' <summary>
	''' The peak torque (lb-in) and top speed (rpm) the coupler must carry, from the chosen actuator.
	''' </summary>
	Dim NeedTorque As Single
	Dim NeedSpeed As Single

	Private Sub InLineSizing_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Dim i As Short
		Try
			BringToFront()
			Loading = True
			CenterForm(Me)
			ER.CurrentScreen = 70

			ReadInlineData()
			cboFrame.Items.Clear()
			cboFrame.Items.Add("Other")
			For i = 0 To NoMSD
				cboFrame.Items.Add(MSD(i).MotorName)
			Next i
			cboFrame.SelectedIndex = 0

			' A job with no customer motor yet starts in the user's units.
			If ER.Custom.Mfg = "" And ER.Custom.Model = "" And ER.Custom.BoltCircle = 0 Then
				ER.Custom.EnglishUnits = (UserSettings.Units = "English")
			End If
			optInches.Checked = ER.Custom.EnglishUnits
			optMM.Checked = Not ER.Custom.EnglishUnits
			ShowUnits()
			Mfg.Text = ER.Custom.Mfg
			Model.Text = ER.Custom.Model
			PilotDia.Text = Format(ER.Custom.PilotDia, "0.000")
			BoltHole.Text = ER.Custom.BoltHole
			BoltCircle.Text = Format(ER.Custom.BoltCircle, "0.000")
			ShaftDia.Text = Format(ER.Custom.ShaftDia, "0.000")
			ShaftLength.Text = Format(ER.Custom.ShaftLength, "0.000")
			PilotHeight.Text = Format(ER.Custom.PilotHeight, "0.000")

			' The actuator's torque is kept in lb-in and shown in the user's units, as in ELMotorReq.
			If FromWhat = 0 Then
				NeedTorque = System.Math.Abs(SelectedEl.MaxTorque(0))
				NeedSpeed = SelectedEl.MaxSpeed(0)
			Else
				NeedTorque = System.Math.Abs(SelectedRod.MaxTorque(0))
				NeedSpeed = SelectedRod.MaxSpeed(0)
			End If
			If UserSettings.Units = "Metric" Then
				PeakTorque.Text = Format(InLbtoNewtonM(NeedTorque), "0.00")
			Else
				PeakTorque.Text = Format(NeedTorque, "0.00")
			End If
			MomentUnit.Text = User.Moment
			MotorSpeed.Text = Format(NeedSpeed, "0")

			lblOutcome.Text = ""
			lblCoupler.Text = ""
			lblSpacer.Text = ""

			ElMDIForm.UpdateMenus()
			Loading = False
			BringToFront()
		Catch ex As Exception
			report_error("InLineSizing.InLineSizing_Load", "Exception", "Exception: " & ex.ToString)
		End Try
	End Sub

	''' <summary>
	''' Reads the motor frames and couplers, and the adapters and standard frames of the chosen
	''' actuator's family, into MSD, CSD, SSD and ASM. Each No counter is the last index, -1 for none.
	''' </summary>
	Private Sub ReadInlineData()
		Dim TheDBComp As dbComp
		Dim datareader As OleDbDataReader = Nothing
		Dim Family As String
		Try
			NoMSD = -1
			NoCSD = -1
			NoSSD = -1
			NoASM = -1
			If FromWhat = 0 Then
				Family = SelectedEl.Family
			Else
				Family = SelectedRod.Family
			End If

			TheDBComp = New dbComp
			TheDBComp.openDBConnectiondbLMISizing()
			Try
				TheDBComp.setQuery("SELECT MotorName, BoltCircle, PilotCircle, ShaftDiameter, ShaftLength, Bolt, WidthFace, PilotHeight, MotorLength, WidthKey, LengthKey, Flange FROM MotorInlineData ORDER BY MotorName", False)
				datareader = TheDBComp.executeQuery()
				If Not datareader Is Nothing Then
					Do While datareader.Read
						NoMSD = NoMSD + 1
						ReDim Preserve MSD(NoMSD)
						MSD(NoMSD).MotorName = ReadText(datareader, "MotorName")
						MSD(NoMSD).BoltCircle = ReadNumber(datareader, "BoltCircle")
						MSD(NoMSD).PilotCircle = ReadNumber(datareader, "PilotCircle")
						MSD(NoMSD).ShaftDiameter = ReadNumber(datareader, "ShaftDiameter")
						MSD(NoMSD).ShaftLength = ReadNumber(datareader, "ShaftLength")
						MSD(NoMSD).Bolt = ReadText(datareader, "Bolt")
						MSD(NoMSD).WidthFace = ReadNumber(datareader, "WidthFace")
						MSD(NoMSD).PilotHeight = ReadNumber(datareader, "PilotHeight")
						MSD(NoMSD).MotorLength = ReadNumber(datareader, "MotorLength")
						MSD(NoMSD).WidthKey = ReadNumber(datareader, "WidthKey")
						MSD(NoMSD).LengthKey = ReadNumber(datareader, "LengthKey")
						MSD(NoMSD).Flange = ReadNumber(datareader, "Flange")
					Loop
					datareader.Close()
				End If

				TheDBComp.setQuery("SELECT CouplerName, Torque, RevTorque, BoreMin, BoreMax, MaxRotational, CouplerLength, MotorShaftMin, MotorShaftMax, StubShaftMin, StubShaftMax, StubShaft FROM CouplerInlineData ORDER BY Torque", False)
				datareader = TheDBComp.executeQuery()
				If Not datareader Is Nothing Then
					Do While datareader.Read
						NoCSD = NoCSD + 1
						ReDim Preserve CSD(NoCSD)
						CSD(NoCSD).CouplerName = ReadText(datareader, "CouplerName")
						CSD(NoCSD).Torque = ReadNumber(datareader, "Torque")
						CSD(NoCSD).RevTorque = ReadNumber(datareader, "RevTorque")
						CSD(NoCSD).BoreMin = ReadNumber(datareader, "BoreMin")
						CSD(NoCSD).BoreMax = ReadNumber(datareader, "BoreMax")
						CSD(NoCSD).MaxRotational = ReadNumber(datareader, "MaxRotational")
						CSD(NoCSD).CouplerLength = ReadNumber(datareader, "CouplerLength")
						CSD(NoCSD).MotorShaftMin = ReadNumber(datareader, "MotorShaftMin")
						CSD(NoCSD).MotorShaftMax = ReadNumber(datareader, "MotorShaftMax")
						CSD(NoCSD).StubShaftMin = ReadNumber(datareader, "StubShaftMin")
						CSD(NoCSD).StubShaftMax = ReadNumber(datareader, "StubShaftMax")
						CSD(NoCSD).StubShaft = ReadNumber(datareader, "StubShaft")
					Loop
					datareader.Close()
				End If

				TheDBComp.setQuery("SELECT ForWhat, BoltCircleMin, BoltCircleMax, PilotMin, PilotMax, StubShaft, MinLength, MaxLength, Bore, PartNumber, Deviance FROM SpacerInlineData WHERE ForWhat = ?", False)
				TheDBComp.addParameter("ForWhat", OleDbType.VarChar, ParameterDirection.Input, Family)
				datareader = TheDBComp.executeQuery()
				If Not datareader Is Nothing Then
					Do While datareader.Read
						NoSSD = NoSSD + 1
						ReDim Preserve SSD(NoSSD)
						SSD(NoSSD).ForWhat = ReadText(datareader, "ForWhat")
						SSD(NoSSD).BoltCircleMin = ReadNumber(datareader, "BoltCircleMin")
						SSD(NoSSD).BoltCircleMax = ReadNumber(datareader, "BoltCircleMax")
						SSD(NoSSD).PilotMin = ReadNumber(datareader, "PilotMin")
						SSD(NoSSD).PilotMax = ReadNumber(datareader, "PilotMax")
						SSD(NoSSD).StubShaft = ReadNumber(datareader, "StubShaft")
						SSD(NoSSD).MinLength = ReadNumber(datareader, "MinLength")
						SSD(NoSSD).MaxLength = ReadNumber(datareader, "MaxLength")
						SSD(NoSSD).Bore = ReadNumber(datareader, "Bore")
						SSD(NoSSD).PartNumber = ReadText(datareader, "PartNumber")
						SSD(NoSSD).Deviance = ReadNumber(datareader, "Deviance")
					Loop
					datareader.Close()
				End If

				TheDBComp.setQuery("SELECT Motor, Actuator FROM ActInlineMotor WHERE Actuator = ?", False)
				TheDBComp.addParameter("Actuator", OleDbType.VarChar, ParameterDirection.Input, Family)
				datareader = TheDBComp.executeQuery()
				If Not datareader Is Nothing Then
					Do While datareader.Read
						NoASM = NoASM + 1
						ReDim Preserve ASM(NoASM)
						ASM(NoASM).Motor = ReadText(datareader, "Motor")
						ASM(NoASM).Actuator = ReadText(datareader, "Actuator")
					Loop
					datareader.Close()
				End If
			Finally
				If datareader IsNot Nothing Then datareader.Close()
				TheDBComp.closeDBConnection()
			End Try
		Catch ex As Exception
			report_error("InLineSizing.ReadInlineData", "Exception", "Exception: " & ex.ToString)
		End Try
	End Sub

	Private Shared Function ReadText(ByVal datareader As OleDbDataReader, ByVal Column As String) As String
		Return datareader.Item(Column).ToString.Trim
	End Function

	Private Shared Function ReadNumber(ByVal datareader As OleDbDataReader, ByVal Column As String) As Single
		If IsDBNull(datareader.Item(Column)) Then Return 0
		Return CSng(datareader.Item(Column))
	End Function

	''' <summary>
	''' Keeps the boxes in ER.Custom, in the units they were entered in, then fits the motor:
	''' Outcome 1 when it is a listed frame with a standard mount on this family (ASM) and a coupler
	''' fits, 2 when the family's adapter (SSD) takes its face and shaft and a coupler fits, else 0
	''' (technical sales). The coupler (CC) is the weakest one that takes the motor shaft and the
	''' family's stub shaft and carries the peak torque both ways at the top speed.
	''' </summary>
	Private Sub SizeInline()
		Dim i As Short
		Dim Frame As Short
		Dim Standard As Boolean
		Dim Spacer As Short
		Dim Stub As Single
		Dim BC, Pilot, Shaft, ShaftLen, Dev As Single
		Try
			ER.Custom.Mfg = Mfg.Text
			ER.Custom.Model = Model.Text
			ER.Custom.EnglishUnits = optInches.Checked
			ER.Custom.PilotDia = Val(PilotDia.Text)
			ER.Custom.BoltHole = BoltHole.Text
			ER.Custom.BoltCircle = Val(BoltCircle.Text)
			ER.Custom.ShaftDia = Val(ShaftDia.Text)
			ER.Custom.ShaftLength = Val(ShaftLength.Text)
			ER.Custom.PilotHeight = Val(PilotHeight.Text)

			' The tables are in inches.
			BC = ER.Custom.BoltCircle
			Pilot = ER.Custom.PilotDia
			Shaft = ER.Custom.ShaftDia
			ShaftLen = ER.Custom.ShaftLength
			If Not ER.Custom.EnglishUnits Then
				BC = MMtoInch(BC)
				Pilot = MMtoInch(Pilot)
				Shaft = MMtoInch(Shaft)
				ShaftLen = MMtoInch(ShaftLen)
			End If

			Frame = -1
			For i = 0 To NoMSD
				If System.Math.Abs(MSD(i).BoltCircle - BC) <= FrameTolerance And System.Math.Abs(MSD(i).PilotCircle - Pilot) <= FrameTolerance And System.Math.Abs(MSD(i).ShaftDiameter - Shaft) <= FrameTolerance Then
					Frame = i
					Exit For
				End If
			Next i
			Standard = False
			If Frame >= 0 Then
				For i = 0 To NoASM
					If ASM(i).Motor = MSD(Frame).MotorName Then Standard = True
				Next i
			End If

			' Every adapter that takes the motor is kept in InlineMatches; the first one is used.
			NoMS = -1
			For i = 0 To NoSSD
				Dev = SSD(i).Deviance
				If BC >= SSD(i).BoltCircleMin - Dev And BC <= SSD(i).BoltCircleMax + Dev And Pilot >= SSD(i).PilotMin - Dev And Pilot <= SSD(i).PilotMax + Dev And ShaftLen >= SSD(i).MinLength - Dev And ShaftLen <= SSD(i).MaxLength + Dev And NoMS < UBound(InlineMatches) Then
					NoMS = NoMS + 1
					InlineMatches(NoMS) = i
				End If
			Next i
			Spacer = -1
			If NoMS >= 0 Then Spacer = InlineMatches(0)

			' A standard mount uses the family's stub shaft too, so any adapter row of the family
			' gives its diameter.
			CC = -1
			If Spacer >= 0 Then
				Stub = SSD(Spacer).StubShaft
			ElseIf NoSSD >= 0 Then
				Stub = SSD(0).StubShaft
			End If
			If NoSSD >= 0 Then
				For i = 0 To NoCSD
					If Shaft >= CSD(i).BoreMin And Shaft <= CSD(i).BoreMax And Stub >= CSD(i).StubShaftMin And Stub <= CSD(i).StubShaftMax And ShaftLen >= CSD(i).MotorShaftMin And ShaftLen <= CSD(i).MotorShaftMax And CSD(i).Torque >= NeedTorque And CSD(i).RevTorque >= NeedTorque And CSD(i).MaxRotational >= NeedSpeed Then
						If CC < 0 OrElse CSD(i).Torque < CSD(CC).Torque Then CC = i
					End If
				Next i
			End If

			If CC >= 0 And Standard Then
				ER.Custom.Outcome = 1
				ER.CustomMotor_Renamed = MSD(Frame).MotorName
				If Trim(ER.Custom.BoltHole) = "" Then ER.Custom.BoltHole = MSD(Frame).Bolt
			ElseIf CC >= 0 And Spacer >= 0 Then
				ER.Custom.Outcome = 2
				ER.CustomMotor_Renamed = ""
			Else
				ER.Custom.Outcome = 0
				ER.CustomMotor_Renamed = ""
			End If
			If ER.Custom.Outcome <> 0 Then
				ER.Custom.Coupler = CSD(CC).CouplerName
			Else
				ER.Custom.Coupler = ""
			End If

			' The same messages as ElCustom.
			If ER.Custom.Outcome = 1 Then
				lblOutcome.Text = "Standard Mount for a " & ER.CustomMotor_Renamed
			ElseIf ER.Custom.Outcome = 2 Then
				lblOutcome.Text = "Mount available for flat fee"
			Else
				lblOutcome.Text = "Contact Technical Sales for options at 1-800-555-0100"
			End If
			If ER.Custom.Outcome <> 0 Then lblCoupler.Text = "Coupler - " & ER.Custom.Coupler Else lblCoupler.Text = ""
			If ER.Custom.Outcome = 2 Then lblSpacer.Text = "Adapter - " & SSD(Spacer).PartNumber Else lblSpacer.Text = ""
		Catch ex As Exception
			report_error("InLineSizing.SizeInline", "Exception", "Exception: " & ex.ToString)
		End Try
	End Sub

	Private Sub btnSize_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnSize.Click
		Try
			SizeInline()
		Catch ex As Exception
			report_error("InLineSizing.btnSize_Click", "Exception", "Exception: " & ex.ToString)
		End Try
	End Sub

	''' <summary>
	''' A listed frame fills the face and shaft boxes in the units shown.
	''' </summary>
	Private Sub cboFrame_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboFrame.SelectedIndexChanged
		Dim Frame As Short
		Try
			If Loading Or cboFrame.SelectedIndex < 1 Then Exit Sub
			Frame = cboFrame.SelectedIndex - 1
			PilotDia.Text = Format(ShownLength(MSD(Frame).PilotCircle), "0.000")
			BoltHole.Text = MSD(Frame).Bolt
			BoltCircle.Text = Format(ShownLength(MSD(Frame).BoltCircle), "0.000")
			ShaftDia.Text = Format(ShownLength(MSD(Frame).ShaftDiameter), "0.000")
			ShaftLength.Text = Format(ShownLength(MSD(Frame).ShaftLength), "0.000")
			PilotHeight.Text = Format(ShownLength(MSD(Frame).PilotHeight), "0.000")
		Catch ex As Exception
			report_error("InLineSizing.cboFrame_SelectedIndexChanged", "Exception", "Exception: " & ex.ToString)
		End Try
	End Sub

	Private Function ShownLength(ByVal Inches As Single) As Single
		If optInches.Checked Then Return Inches
		Return InchtoMM(Inches)
	End Function

	''' <summary>
	''' Switching units converts the numbers shown, so they keep describing the same motor.
	''' </summary>
	Private Sub optMM_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optMM.CheckedChanged
		Dim Box As System.Windows.Forms.TextBox
		Try
			If Loading Then Exit Sub
			For Each Box In New System.Windows.Forms.TextBox() {PilotDia, BoltCircle, ShaftDia, ShaftLength, PilotHeight}
				If optMM.Checked Then
					Box.Text = Format(InchtoMM(Val(Box.Text)), "0.000")
				Else
					Box.Text = Format(MMtoInch(Val(Box.Text)), "0.000")
				End If
			Next Box
			ShowUnits()
		Catch ex As Exception
			report_error("InLineSizing.optMM_CheckedChanged", "Exception", "Exception: " & ex.ToString)
		End Try
	End Sub

	Private Sub ShowUnits()
		Dim UnitText As String
		If optInches.Checked Then UnitText = "in" Else UnitText = "mm"
		_LengthUnit_0.Text = UnitText
		_LengthUnit_1.Text = UnitText
		_LengthUnit_2.Text = UnitText
		_LengthUnit_3.Text = UnitText
		_LengthUnit_4.Text = UnitText
	End Sub

	''' <summary>
	''' Sizes with what is entered, so the report and ElCustom show it, then goes on to the report.
	''' </summary>
	Public Sub btnNext_Click()
		Try
			SizeInline()
			Me.Close()
			AllReport.Show()
		Catch ex As Exception
			report_error("InLineSizing.btnNext_Click", "Exception", "Exception: " & ex.ToString)
		End Try
	End Sub

	Public Sub btnPrevious_Click()
		Try
			Me.Close()
			ElSwandOpt.Show()
		Catch ex As Exception
			report_error("InLineSizing.btnPrevious_Click", "Exception", "Exception: " & ex.ToString)
		End Try
	End Sub

	Public Sub RemoteUnload()
		Try
			Me.Close()
		Catch ex As Exception
			report_error("InLineSizing.RemoteUnload", "Exception", "Exception: " & ex.ToString)
		End Try
	End Sub

	''' <summary>
	''' The double quote is dropped because the job file writes these texts between quotes.
	''' </summary>
	Private Sub InLineSizing_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
		Try
			If Asc(eventArgs.KeyChar) = 34 Then eventArgs.Handled = True
		Catch ex As Exception
			report_error("InLineSizing.InLineSizing_KeyPress", "Exception", "Exception: " & ex.ToString)
		End Try
	End Sub

	Private Sub InLineSizing_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
		Try
			HelpProviderFenlenex = New HelpProvider()
			HelpProviderFenlenex.HelpNamespace = Common.AppPath & "\ElectricHelp.chm"
			Help.ShowHelp(Me, HelpProviderFenlenex.HelpNamespace, HelpNavigator.KeywordIndex, Text)
			hlpevent.Handled = True
		Catch ex As Exception
			report_error("InLineSizing.InLineSizing_HelpRequested", "Exception", "Exception: " & ex.ToString)
		End Try
	End Sub
End Class
