' Checks a rod actuator candidate against catalog limits. The first function calls CalcRMSRod for
' each BD entry whose Actuator matches RAD(L). It then tests the selected RMS thrust against a
' piecewise thrust-versus-speed curve for that actuator and screw. The second function compares
' ER.Stroke with the actuator's maximum stroke and records the result in
' ElRod_Renamed(MatchedActuators). FromWhat decides whether loads come from SelectedEl or
' SelectedRod.
Option Strict Off
Option Explicit On

Partial Module Electric
	
	'    Rod Definitions
	
	Private Function ActuatorContinuousCalc(ByVal L As Short, ByVal j As Short, ByVal n As Short) As Boolean
		
		Dim SlopeA, InterceptA As Single
		Dim PointA As Single
		Dim SlopeB, InterceptB, PointB As Single
		Dim PointC, PointD As Single
		Dim PointF, MaxTmpThrust As Single
		Dim tempi As Integer
		Dim ThrustLoad, TorqueLoad, VelocityLoad As Single
		Dim AOK As Boolean
		
		Try
			
			' The incoming j is reused as the loop counter, so its passed value is discarded.
			For j = 0 To ElectricStructures.NoBD
				If ElectricStructures.BD(j).Actuator = ElectricStructures.RAD(L).Actuator Then
					CalcRMSRod(n, j)
				End If
			Next 
			
			
			If FromWhat = 0 Then
				TorqueLoad = SelectedEl.TorqueRMS
				VelocityLoad = SelectedEl.VelRMS
				ThrustLoad = SelectedEl.ThrustRMS
			Else
				TorqueLoad = SelectedRod.TorqueRMS
				VelocityLoad = SelectedRod.VelRMS
				ThrustLoad = SelectedRod.ThrustRMS
			End If
			
			'Thrust/Speed Continuous
			AOK = False
			' If several CONTD rows match, only the last one decides AOK; if none match, AOK stays
			' False.
			For tempi = 0 To ElectricStructures.NoCD
				If ElectricStructures.CONTD(tempi).Actuator = ElectricStructures.RAD(L).Actuator And ElectricStructures.CONTD(tempi).Screw = ElectricStructures.SD(n).Option_Renamed Then
					'Define defaults
					PointA = 0 : SlopeA = 0 : InterceptA = 0
					PointB = 0 : SlopeB = 0
					
					SlopeA = ElectricStructures.CONTD(tempi).FirstContSlope
					InterceptA = ElectricStructures.CONTD(tempi).FirstContInt
					PointC = ElectricStructures.CONTD(tempi).FirstContBreak
					SlopeB = ElectricStructures.CONTD(tempi).SecondContSlope
					InterceptB = ElectricStructures.CONTD(tempi).SecondContInt
					PointF = ElectricStructures.CONTD(tempi).Numerator
					PointD = ElectricStructures.CONTD(tempi).SecondContBreak
					MaxTmpThrust = 0
					' Speed is taken as an absolute value but thrust is not. Example: SlopeA -10,
					' InterceptA 500 and speed 20 give a limit of 300, so a thrust of 250 passes
					' and 300 fails because the test is strict.
					If Math.Abs(VelocityLoad) < PointC Then 'V < PointC
						'Calculate Thrust
						MaxTmpThrust = SlopeA * Math.Abs(VelocityLoad) + InterceptA
						If ThrustLoad < MaxTmpThrust Then
							AOK = True
						Else
							AOK = False
						End If
					ElseIf Math.Abs(VelocityLoad) >= PointC And Math.Abs(VelocityLoad) < PointD Then 'PointC <= V < PointD
						' When both second-segment coefficients are zero and Numerator is not, the
						' limit becomes Numerator divided by the speed, so thrust times speed
						' stays constant.
						If SlopeB = 0 And InterceptB = 0 And Not PointF = 0 Then
							MaxTmpThrust = PointF / Math.Abs(VelocityLoad)
						Else
							MaxTmpThrust = SlopeB * Math.Abs(VelocityLoad) + InterceptB
						End If
						If ThrustLoad < MaxTmpThrust Then
							AOK = True
						Else
							AOK = False
						End If
					Else 'V >= PointD
						MaxTmpThrust = 0
						AOK = False
					End If
					
				End If
				
			Next tempi
			
			ActuatorContinuousCalc = AOK
			
		Catch excep As Exception
			
			report_error("Electric.ActuatorContinuousCalc", "Exception", "Exception: " & excep.ToString)
			' Any exception makes the candidate fail this check.
			ActuatorContinuousCalc = False
		End Try
	End Function
	
	Private Sub CheckRodStroke(ByVal Here As Short)
		
		Try
			
			' MaxStroke is converted with InchtoMM for Metric. AddedStroke is the spare length and
			' is negative when the stroke is too long. Any other unit setting leaves the entry
			' unchanged.
			If UserSettings.Units = "English" Then
				ElRod_Renamed(MatchedActuators).AddedStroke = RAD(Here).MaxStroke - ER.Stroke
				If ER.Stroke > RAD(Here).MaxStroke Then
					ElRod_Renamed(MatchedActuators).Passed = False
					ElRod_Renamed(MatchedActuators).StrokeLength = FailedMessages(24) & " " & ER.Stroke & " > " & RAD(Here).MaxStroke
				End If
			ElseIf UserSettings.Units = "Metric" Then 
				ElRod_Renamed(MatchedActuators).AddedStroke = InchtoMM(RAD(Here).MaxStroke) - ER.Stroke
				If ER.Stroke > InchtoMM(RAD(Here).MaxStroke) Then
					ElRod_Renamed(MatchedActuators).Passed = False
					ElRod_Renamed(MatchedActuators).StrokeLength = FailedMessages(24) & " " & ER.Stroke & " > " & InchtoMM(RAD(Here).MaxStroke)
				End If
			End If
			
		Catch excep As Exception
			
			report_error("Electric.CheckRodStroke", "Exception", "Exception: " & excep.ToString)
		End Try
	End Sub
End Module
