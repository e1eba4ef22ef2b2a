Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
Partial Module Electric
	Public ElRod_Renamed() As ElectricStructures.ElSizedRod
	''' <summary>
	''' All checks in this module write to the entry ElSA(MatchedActuators). MatchedActuators must
	''' index the current candidate before any of them is called.
	''' </summary>
	Public ElSA() As ElectricStructures.ElSizedActuators
	Public MatchedActuators As Short
	Public ED As ElectricData
	Public exitform As Boolean
	''' <summary>
	''' Checks total travel against the series maximum stroke SD(SH).MaxStroke (inches) and, for j =
	''' 1, the auxiliary carrier distance against AD(Here). Failures set Passed = False and a
	''' message on ElSA(MatchedActuators). No check runs when Common.forInternalUseOnly is True.
	''' </summary>
	Private Sub CheckMaxStroke(ByVal j As Short, ByVal Here As Short, ByVal SH As Short)
		Dim StrokeWithAux As Single
		Dim BellowX As Single
		'UPGRADE_WARNING: Dim has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="9B7D5ADD-D8FE-4819-A36C-6DEC0F9FF09F"'
		Dim smallest, StrokeKept As Single
		Try
            If j = 1 Then
                If UserSettings.Units = "English" Then
                    If Not ER.DefaultDistanceAux Then
                        'How long will the combined actuators be?
                        If ER.AuxCarrierDist < AD(Here).AuxCarrierDistance Then
                            ElSA(MatchedActuators).Passed = False
                            ElSA(MatchedActuators).AuxCarrierError = FailedMessages(23)
                        End If
                    End If
                ElseIf UserSettings.Units = "Metric" Then
                    If Not ER.DefaultDistanceAux Then
                        'How long will the combined actuators be?
                        If MMtoInch(ER.AuxCarrierDist) < AD(Here).AuxCarrierDistance Then
                            ElSA(MatchedActuators).Passed = False
                            ElSA(MatchedActuators).AuxCarrierError = FailedMessages(23)
                        End If
                    End If
                End If

                If ER.DefaultDistanceAux Then
                    'Using this to save the default distance for aux carrier
                    'distance.  For use in the new Actuator Options.
                    ElSA(MatchedActuators).AuxCarrierDefaultDist = AD(Here).AuxCarrierDistance
                    ' With the default distance, the catalog distance itself becomes the extra
                    ' travel, so the user's value is ignored.
                    StrokeKept = AD(Here).AuxCarrierDistance
                Else
                    StrokeKept = ER.AuxCarrierDist
                    If UserSettings.Units = "Metric" Then
                        StrokeKept = MMtoInch(StrokeKept)
                    End If
                End If
            Else
                StrokeKept = 0.0#
            End If

            'UPGRADE_WARNING: Bitwise operator InStr(SelectedEl.Family, TK) should be checked for conversion errors. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="9595B67F-0C3D-488F-853B-CA382F71F020"'
            If InStr(SelectedEl.Family, "TK") And ER.Bellows And (FromWhat = 0) Then
                'UPGRADE_WARNING: Couldn't resolve default property of object Common.ER.Stroke. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                BellowX = CSng(ER.Stroke * 1.508 - ER.Stroke)
            Else
                BellowX = 0
            End If

            smallest = SD(SH).MaxStroke

            If UserSettings.Units = "English" Then
                ' Example: stroke 20, aux distance 10, no bellows, max 28 gives 30 > 28, so the
                ' candidate fails and the message quotes both numbers.
                If ER.Stroke + StrokeKept + BellowX > smallest And Common.forInternalUseOnly = False Then
                    ElSA(MatchedActuators).Passed = False
                    ElSA(MatchedActuators).StrokeLength = FailedMessages(24) & " " & (ER.Stroke + StrokeKept + BellowX) & " > " & smallest
                End If
            ElseIf UserSettings.Units = "Metric" Then
                ' StrokeKept and smallest are in inches and are converted to mm here, while
                ' ER.Stroke and BellowX are already in mm. Converting only these two keeps every
                ' term in one unit.
                If ER.Stroke + InchtoMM(StrokeKept) + BellowX > InchtoMM(smallest) And Common.forInternalUseOnly = False Then
                    ElSA(MatchedActuators).Passed = False
                    ElSA(MatchedActuators).StrokeLength = FailedMessages(24) & " " & (ER.Stroke + InchtoMM(StrokeKept) + BellowX) & " > " & InchtoMM(smallest)
                End If
            End If
		Catch myException As Exception
			'UPGRADE_WARNING: Couldn't resolve default property of object myException.toString. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			report_error("Electric.CheckMaxStroke", "Exception", "Exception: " & myException.ToString)
		End Try
		
	End Sub
	Private Sub ForceLoad()
		Try
            If UserSettings.Units = "English" Then
                ' The comparison is the same in both unit branches, so ForceValues and
                ' ActuatorValues must already be in the displayed unit. Only the label changes. Z
                ' load is checked against ActuatorValues(4) and Y load against ActuatorValues(3).
                If ElSA(MatchedActuators).ForceValues(2) > ElSA(MatchedActuators).ActuatorValues(4) Then
                    ElSA(MatchedActuators).Passed = False
                    ' The ".0" format prints a rating below 1 without its leading zero, for
                    ' example .5.
                    ElSA(MatchedActuators).Force(2) = "Failed. Load in Z is greater than Actuator Specs. " & VB6.Format(ElSA(MatchedActuators).ForceValues(2), "0.0") & " lbs > " & VB6.Format(ElSA(MatchedActuators).ActuatorValues(4), ".0") & " lbs"
                End If
                If ElSA(MatchedActuators).ForceValues(1) > ElSA(MatchedActuators).ActuatorValues(3) Then
                    ElSA(MatchedActuators).Passed = False
                    ElSA(MatchedActuators).Force(1) = "Failed. Load in Y is greater than Actuator Specs. " & VB6.Format(ElSA(MatchedActuators).ForceValues(1), "0.0") & " lbs > " & VB6.Format(ElSA(MatchedActuators).ActuatorValues(3), ".0") & " lbs"
                End If
            Else
                If ElSA(MatchedActuators).ForceValues(2) > ElSA(MatchedActuators).ActuatorValues(4) Then
                    ElSA(MatchedActuators).Passed = False
                    ElSA(MatchedActuators).Force(2) = "Failed. Load in Z is greater than Actuator Specs. " & VB6.Format(ElSA(MatchedActuators).ForceValues(2), "0.0") & " N > " & VB6.Format(ElSA(MatchedActuators).ActuatorValues(4), ".0") & " N"
                End If
                If ElSA(MatchedActuators).ForceValues(1) > ElSA(MatchedActuators).ActuatorValues(3) Then
                    ElSA(MatchedActuators).Passed = False
                    ElSA(MatchedActuators).Force(1) = "Failed. Load in Y is greater than Actuator Specs. " & VB6.Format(ElSA(MatchedActuators).ForceValues(1), "0.0") & " N > " & VB6.Format(ElSA(MatchedActuators).ActuatorValues(3), ".0") & " N"
                End If
            End If
		Catch myException As Exception
			'UPGRADE_WARNING: Couldn't resolve default property of object myException.toString. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			report_error("Electric.ForceLoad", "Exception", "Exception: " & myException.ToString)
		End Try
		
	End Sub
	''' <summary>
	''' Works out the moments and forces the loads put on the carrier of actuator AD(Here), the main
	''' carrier alone (j = 0) or with the auxiliary carrier (j = 1), at every profile point, and
	''' checks the largest against the actuator's ratings. Each load acts at its COG offset (X along
	''' the travel, Y across, Z above the carrier): a load by its weight along gravity for
	''' ER.Orientation and its inertia along X from the point's acceleration, a force element by its
	''' Force. A load guided for a moment (Supported) adds nothing to that moment. Results go to
	''' ElSA(MatchedActuators) in the user's units: MomentValues(0 to 2) Mx, My, Mz, ForceValues(0
	''' to 2) Fx, Fy, Fz (on a gantry slots 3 to 5 hold each actuator's half), ActuatorValues(0 to
	''' 4) the ratings Mx, My, Mz, Fy, Fz, and LoadFactor the catalog limit for the sum of the five
	''' load-to-rating ratios. A moment over its rating or a sum over the limit fails the candidate;
	''' ForceLoad checks Fy and Fz afterwards. The profile PD is in inches in either units; COG offsets,
	''' loads and forces are in the user's.
	''' </summary>
	Private Sub MomentActuator(ByVal j As Short, ByVal Here As Short)
		Dim P, L, S, k As Short
		Dim G(2), R(2), F(2), Total(2), M(2), Peak(5) As Double
		Dim Incline, Tilt, Weight, Accel, Distance As Double
		Dim Ratings(4) As Single
		Dim Worst(4) As Single
		Dim Sum As Single
		Dim Half As Short
		Dim Names() As String = {"Moment X is too high. (Roll)", "Moment Y is too high. (Pitch)", "Moment Z is too high. (Yaw)"}
		Try
			' Unit vector of gravity in carrier axes.
			Incline = ER.Incline * PI / 180
			Tilt = ER.Tilt * PI / 180
			Select Case ER.Orientation
				Case 2 'upside down
					G(2) = 1
				Case 3 'side mounted
					G(1) = -1
				Case 4 'inclined by Incline and rolled by Tilt
					G(0) = -Math.Sin(Incline)
					G(1) = -Math.Cos(Incline) * Math.Sin(Tilt)
					G(2) = -Math.Cos(Incline) * Math.Cos(Tilt)
				Case 5 'vertical
					G(0) = -1
				Case Else 'horizontal
					G(2) = -1
			End Select

			For P = 1 To PD.Numpoints
				S = PD.WhatSeries(P)
				If PD.Timedata(P) <> PD.Timedata(P - 1) Then
					Accel = (PD.Velocitydata(P) - PD.Velocitydata(P - 1)) / (PD.Timedata(P) - PD.Timedata(P - 1))
				Else
					Accel = 0
				End If
				System.Array.Clear(M, 0, 3)
				System.Array.Clear(Total, 0, 3)
				For L = 0 To MD(S).NumberLoads
					With MD(S).LFD(L)
						For k = 0 To 2
							R(k) = .COG(k)
							If UserSettings.Units = "Metric" Then R(k) = MMtoInch(.COG(k))
							If .IsLoad Then
								Weight = .ActLoad
								If UserSettings.Units = "Metric" Then Weight = KilogramtoPound(.ActLoad)
								F(k) = Weight * G(k)
								' The inertia force opposes the acceleration.
								If k = 0 Then F(k) = F(k) - Weight / 386 * Accel
							Else
								F(k) = .Force(k)
								If UserSettings.Units = "Metric" Then F(k) = NewtontoLbf(.Force(k))
							End If
							Total(k) = Total(k) + F(k)
						Next k
						If .Supported(0) = 0 Then M(0) = M(0) + R(1) * F(2) - R(2) * F(1)
						If .Supported(1) = 0 Then M(1) = M(1) + R(2) * F(0) - R(0) * F(2)
						If .Supported(2) = 0 Then M(2) = M(2) + R(0) * F(1) - R(1) * F(0)
					End With
				Next L
				For k = 0 To 2
					If Math.Abs(M(k)) > Peak(k) Then Peak(k) = Math.Abs(M(k))
					If Math.Abs(Total(k)) > Peak(k + 3) Then Peak(k + 3) = Math.Abs(Total(k))
				Next k
			Next P

			' Ratings, in-lb and lbf. With the auxiliary carrier the roll rating doubles, the two
			' carriers take pitch and yaw as a force couple over the distance between them (scaled by
			' AuxCarrierMultiplier, plus AuxCarrierYInt) and the forces take the paired ratings.
			If j = 1 Then
				If ER.DefaultDistanceAux Then
					Distance = AD(Here).AuxCarrierDistance
				ElseIf UserSettings.Units = "Metric" Then
					Distance = MMtoInch(ER.AuxCarrierDist)
				Else
					Distance = ER.AuxCarrierDist
				End If
				Ratings(0) = 2 * AD(Here).Mx
				Ratings(1) = AD(Here).AuxCarrierMultiplier * (2 * AD(Here).My_Renamed + AD(Here).Fz * Distance) + AD(Here).AuxCarrierYInt
				Ratings(2) = AD(Here).AuxCarrierMultiplier * (2 * AD(Here).Mz + AD(Here).Fy * Distance) + AD(Here).AuxCarrierYInt
				Ratings(3) = AD(Here).AuxCarrierFy
				Ratings(4) = AD(Here).AuxCarrierFz
			Else
				Ratings(0) = AD(Here).Mx
				Ratings(1) = AD(Here).My_Renamed
				Ratings(2) = AD(Here).Mz
				Ratings(3) = AD(Here).Fy
				Ratings(4) = AD(Here).Fz
			End If

			With ElSA(MatchedActuators)
				For k = 0 To 4
					If UserSettings.Units = "Metric" And k <= 2 Then
						.ActuatorValues(k) = InLbtoNewtonM(Ratings(k))
					ElseIf UserSettings.Units = "Metric" Then
						.ActuatorValues(k) = LbftoNewton(Ratings(k))
					Else
						.ActuatorValues(k) = Ratings(k)
					End If
				Next k
				For k = 0 To 2
					If UserSettings.Units = "Metric" Then
						.MomentValues(k) = InLbtoNewtonM(Peak(k))
						.ForceValues(k) = LbftoNewton(Peak(k + 3))
					Else
						.MomentValues(k) = Peak(k)
						.ForceValues(k) = Peak(k + 3)
					End If
					' A gantry shares the loads between its two actuators.
					.MomentValues(k + 3) = .MomentValues(k) / 2
					.ForceValues(k + 3) = .ForceValues(k) / 2
				Next k

				' The values checked are those shown: each actuator's half on a gantry.
				If ER.Gantry(0) <> 0 Then Half = 3 Else Half = 0
				Worst(0) = .MomentValues(Half)
				Worst(1) = .MomentValues(Half + 1)
				Worst(2) = .MomentValues(Half + 2)
				Worst(3) = .ForceValues(Half + 1)
				Worst(4) = .ForceValues(Half + 2)
				Sum = 0
				For k = 0 To 4
					If .ActuatorValues(k) > 0 Then Sum = Sum + Worst(k) / .ActuatorValues(k)
				Next k
				For k = 0 To 2
					If Worst(k) > .ActuatorValues(k) Then
						.Passed = False
						.Moment(k) = "Failed. " & Names(k) & " " & VB6.Format(Worst(k), "0.0") & " " & User.Moment & " > " & VB6.Format(.ActuatorValues(k), "0.0") & " " & User.Moment
					End If
				Next k
				.LoadFactor = AD(Here).LoadFactor
				If Sum > .LoadFactor Then
					.Passed = False
					.LoadFactorMessage = "Failed. Load Factor is unsatisfactory. " & VB6.Format(Sum, "0.00") & " > " & VB6.Format(.LoadFactor, "0.00")
				End If
			End With
		Catch myException As Exception
			report_error("Electric.MomentActuator", "Exception", "Exception: " & myException.ToString)
		End Try

	End Sub
	Private Sub FillConfigString(ByVal j As Short, ByVal Here As Short)
		Try
			' For metric candidates the displayed part number comes from AD(Here).Metric instead
			' of AD(Here).Actuator.
			If ElSA(MatchedActuators).Metric Then
				ElSA(MatchedActuators).Actuator = AD(Here).Metric
				ElSA(MatchedActuators).ConfigString = AD(Here).Metric & " " & AD(Here).Movement
			Else
				ElSA(MatchedActuators).Actuator = AD(Here).Actuator
				ElSA(MatchedActuators).ConfigString = AD(Here).Actuator & " " & AD(Here).Movement
			End If
			'what happens if the "here" series does not match the "series" ER.Series(series) variable?
			ElSA(MatchedActuators).Carrier = j
			ElSA(MatchedActuators).FootMount = AD(Here).FootMounts
			ElSA(MatchedActuators).AllowTS = AD(Here).TubeSupports
			ElSA(MatchedActuators).AllowFloat = AD(Here).FloatMounts
			'UPGRADE_WARNING: Couldn't resolve default property of object AD(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			ElSA(MatchedActuators).AllowTNuts = CShort(AD(Here).TNuts)
			ElSA(MatchedActuators).AllowMP = AD(Here).MountingPlates
			'UPGRADE_WARNING: Couldn't resolve default property of object AD().BaseWeight. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			ElSA(MatchedActuators).TotalWeight = AD(Here).BaseWeight
			'UPGRADE_WARNING: Couldn't resolve default property of object AD().CarrierWeight. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			ElSA(MatchedActuators).CarrierWeight = AD(Here).CarrierWeight
			ElSA(MatchedActuators).FrCoef(0) = AD(Here).Friction(0)
			ElSA(MatchedActuators).FrCoef(1) = AD(Here).Friction(1)
			ElSA(MatchedActuators).FrCoef(2) = AD(Here).Friction(2)
			ElSA(MatchedActuators).Movement = AD(Here).Movement
			ElSA(MatchedActuators).Series = AD(Here).Series
			ElSA(MatchedActuators).DeadLength = AD(Here).DeadLength
			ElSA(MatchedActuators).Wtperin = AD(Here).WtPerInch
			ElSA(MatchedActuators).Ix = AD(Here).Ix
			If j = 1 Then
				ElSA(MatchedActuators).ConfigString = ElSA(MatchedActuators).ConfigString & ", Auxiliary Carrier"
				' This is built from DistanceBetween, so that field must be set before this call
				' for an auxiliary carrier (j = 1).
				ElSA(MatchedActuators).AuxCarUsed = "DC" & CStr(ElSA(MatchedActuators).DistanceBetween)
			End If
		Catch myException As Exception
			'UPGRADE_WARNING: Couldn't resolve default property of object myException.toString. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			report_error("Electric.FillConfigString", "Exception", "Exception: " & myException.ToString)
		End Try
		
	End Sub
	
	'resets our actuator array, should do this once, when input file is loaded.  Clear.
	Public Sub InitializeER()
		Try
			Needed = -1
			NumberMotions = -1
			OP.MSC = False
			OP.BCB15 = False
			' Initialize runs before the individual defaults, so every value set below overrides
			' it.
			ER.Initialize()
			ER.DisplayItems = 0
			ER.Orientation = 0
			ER.LatestAct = ""
			ER.IncludeMotor = True
			ER.FurthestScreen = 0
			ER.TKNut(0) = 0
			ER.TKNut(1) = 0
			ER.Stroke = 0.0#
			ER.MotorVoltage = 0
			ER.MotorVoltageDC = 0
			ER.Controller = 3
			' All four torque margins default to 1.15.
			ER.TorqueMargins(0) = 1.15
			ER.TorqueMargins(1) = 1.15
			ER.TorqueMargins(2) = 1.15
			ER.TorqueMargins(3) = 1.15
			ER.Cycles = 0.0#
			ER.Drive = 2
			ER.SizeBacklash = False
			If UserSettings.Units = "Metric" Then
				' 0.381 mm equals the English default of 0.015 in.
				ER.BackLash = 0.381
			Else
				ER.BackLash = 0.015
			End If
			ER.InertiaMatch(0, 0) = 0.01
			ER.InertiaMatch(0, 1) = 10
			ER.InertiaMatch(1, 0) = 0.01
			ER.InertiaMatch(1, 1) = 10
			
			NumberMotions = -1
			
			ER.Style(0) = 1
			ER.ModelType(0) = 1
			ER.SSC.HowMany = 0
			ER.SSC.RS232 = 0
			ER.SSC.BreakOut = 1
			ER.MotorAlign(0) = 1
			ER.MotorAlign(1) = 1
			ER.MotorType(0) = 1
			ER.CustomPrice = "$"
			
			' The default allowed deflection depends on FromWhat: 0.015 in (0.381 mm) when it is
			' 0, otherwise 0.064 in (1.626 mm). If Units is neither "English" nor "Metric",
			' ER.Deflection is left unchanged.
			If FromWhat = 0 Then
				If UserSettings.Units = "Metric" Then 'unit issues...
					ER.Deflection = 0.381
				ElseIf UserSettings.Units = "English" Then 
					ER.Deflection = 0.015
				End If
			Else
				If UserSettings.Units = "Metric" Then 'unit issues...
					ER.Deflection = 1.626
				ElseIf UserSettings.Units = "English" Then 
					ER.Deflection = 0.064
				End If
			End If
			' The starting lowest price is a high value of 500000.
			ER.LowestPrice = 500000
			ER.ApplicationDescr = UserSettings.AppDescription
			ER.Engineer = UserSettings.Engineer
			ER.Customer = UserSettings.Customer
			ER.Distributor = UserSettings.Distributor
			ER.Reference = "" 
			ER.DateCreated = Now
			' The expiry date is 30 days after today, with no time of day.
			ER.Expires = DateAdd(Microsoft.VisualBasic.DateInterval.Day, 30, Today)
			ER.StopCollar = 1
			ER.TubeSupport = 0
			ER.GoingUp = 0
			ER.FootMount = 0
			ER.ShaftExt = 0.0#
			ER.ShaftExtOpt = 0
			ER.ActuatorSelected = -1
			'UPGRADE_WARNING: Couldn't resolve default property of object UNASSIGNED. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			System.Array.Clear(ER.CarrierSizing, 0, ER.CarrierSizing.Length)
			ER.CarrierSizing(0) = 1
			ER.DefaultDistanceAux = True
			If UserSettings.Units = "Metric" Then
				ER.AuxCarrierDist = 254
			Else
				ER.AuxCarrierDist = 10
			End If
			ER.CustomMotor_Renamed = CStr(3)
			'UPGRADE_WARNING: Couldn't resolve default property of object UNASSIGNED. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			System.Array.Clear(ER.Series, 0, ER.Series.Length)
			ER.Series(0) = 0
			ER.Series(1) = 1
			ER.Series(2) = 0
			ER.Series(3) = 0
			ER.Series(4) = 0
			ER.Series(5) = 1
			ER.Series(6) = 0
			
			ER.SensorPack = 0
			' This leaves one empty MotionData element rather than an empty array.
			MD = New MotionData(0) {}
			' DistanceData holds one element, but Numpoints 0 marks it as holding no points.
			PD.DistanceData = New Single(0) {}
			PD.Numpoints = 0
			' Accessory defaults
			ER.NoMotorMount = 0
			ER.TNuts = 0
			ER.MP = 0
			' Clear actuator data object
			ER.SD = Nothing
			ER.NumberSwitches = -1
			ER.Special = 0
			ER.SpecialDescription = ""
			ER.SpecialPrice = 0
			ER.NutChoices(2) = 1
			ER.NutChoices(0) = 0
			ER.NutChoices(1) = 0
			ER.NutChoices(3) = 0
			ER.NutChoices(4) = 0

			'UPGRADE_WARNING: Couldn't resolve default property of object UNASSIGNED. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			System.Array.Clear(ER.SelSeries, 0, ER.SelSeries.Length)
			ER.SelSeries(0) = 1
			ER.SelSeries(1) = 1
			ER.SelSeries(2) = 1
			ER.SelSeries(3) = 1
			ER.SelSeries(4) = 1
			ER.SelSeries(5) = 1
			ER.SelSeries(6) = 1
			ER.SelSeries(7) = 1
			ER.SelSeries(8) = 1
			ER.SelSeries(9) = 1
			ER.SelSeries(10) = 1
			ER.SelSeries(11) = 1
			ER.SelSeries(12) = 1
			ER.SelSeries(13) = 1
			ER.SelSeries(14) = 1
			' Incline is 0 for FromWhat 0 and 90 for FromWhat 1. Any other FromWhat leaves it
			' unchanged.
			If FromWhat = 0 Then
				ER.Incline = 0.0#
			ElseIf FromWhat = 1 Then
				ER.Incline = 90.0#
			End If
			
			ER.Tilt = 0.0#
			ER.Rear = 0
			ER.RodEnd = 0
			ER.Front = 0
			ER.Bottom = 0
			ER.Gantry(0) = 0.0#
			ER.Gantry(1) = 0.0#
			ER.Gantry(2) = 0.0#
			ER.Gantry(3) = 0.0#
			ER.Gantry(4) = 0.284
			ER.Custom.BoltCircle = 0.0#
			ER.Custom.BoltHole = ""
			ER.Custom.Coupler = ""
			ER.Custom.Mfg = ""
			ER.Custom.Model = ""
			ER.Custom.Outcome = 0
			ER.Custom.PilotDia = 0.0#
			ER.Custom.PilotHeight = 0.0#
			ER.Custom.ShaftDia = 0.0#
			ER.Custom.ShaftLength = 0.0#
			ER.Custom.EnglishUnits = True
			ER.StrokeUsed = 0.0#
			ER.APFCable = 1
			ER.RodRodless = "Rod"
			ER.StepDS = False
			ER.StepSI = False
			ER.StepXX = False
			ER.StepXY = False
			ER.StepXJ = False
			ER.StepENC = False
			ER.StepHUB = False
			ER.StepMMI = False
			ER.StepBOB1 = False
			ER.StepBOB2 = False
			ER.ICRCPS = False
			ER.ICRCIP = False
			ER.ICRCDC1 = False
			ER.ICRCDC5 = False
			ER.ICRCNC0 = False
			ER.ICRSAB = False
			ER.ICRIP = False
			ER.ICRProg = False
			ER.ARO = False
			ER.IMAMotor = 0
			ER.IMAEncoder = 0
			ER.IMABrake = False
			ER.CR6 = False
			ER.TotalMovement = 0.0#
			ER.ERDCan = False
			ER.ERDGD2 = False
			ER.IEC(0) = False
			ER.IEC(1) = False
			ER.IEC(2) = False
			ER.ACSDriveContr = False
			ER.ACSMotorCable3m = False
			ER.ACSMotorCable5m = False
			ER.ACSEncoderCable3m = False
			ER.ACSEncoderCable5m = False
			ER.ACSIOCable3m = False
			ER.ACSIOCable5m = False
			ER.ACSStarterKit = False
			ElMDIForm.Text = "Fenlenex Electric Sizing and Selection - Untitled"

		Catch myException As Exception
			'UPGRADE_WARNING: Couldn't resolve default property of object myException.toString. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			report_error("Electric.InitializeER", "Exception", "Exception: " & myException.ToString)
		End Try
		
	End Sub
	
    Public Sub CalculateSupports(ByVal nm As Short, ByVal j As Short, ByVal Here As Short)
        Dim spansize As Single
        Dim E As Double, LoadPounds As Single
        Dim DefK As Single
        Dim LX As Single
        Dim g As Single
        Try
            'If it is an SSR, we are going to need to calc supports here
            'can just use SLE's but only if centrally loaded,,
            'may do this correctly in the future

            If UserSettings.Units = "Metric" Then
                ' Everything below works in inches and pounds. In this branch E is fixed at
                ' 10,600,000, while the English branch takes User.e.
                DefK = MMtoInch(ER.Deflection)
                LoadPounds = NewtontoLbf(GetMass(nm) * User.Gravity) + NewtontoLbf(GetFz(nm))
                ' A zero load would divide by zero in the span formula. The tiny value gives a
                ' very large span instead, which means no supports.
                If LoadPounds = 0 Then LoadPounds = 0.00001

                LX = MMtoInch(ER.Stroke)
                E = 10600000

            ElseIf UserSettings.Units = "English" Then
                DefK = ER.Deflection
                LoadPounds = GetMass(nm) * User.Gravity + GetFz(nm)
                If LoadPounds = 0 Then LoadPounds = 0.00001
                LX = ER.Stroke
                E = User.e
            End If
            If j = 0 Or j = 1 Then
                g = AD(Here).BaseWeight + (LX + AD(Here).DeadLength + ElSA(MatchedActuators).DistanceBetween) * AD(Here).WtPerInch
            End If

            ' This solves the centre-load beam deflection formula d = P·L³/(48·E·I) for L, using
            ' the load increased by 25%. Example: d 0.015, E 10.6e6, Ix 0.5, load 100 gives
            ' (3,816,000 / 125)^(1/3) ≈ 31.3 in. A 100 in stroke then needs Int(100 / 31.3) = 3
            ' supports.
            spansize = (DefK * 48 * E * AD(Here).Ix / (Math.Abs(LoadPounds) * 1.25)) ^ (1 / 3)
            ' Supports is only ever raised here, so repeated calls keep the largest count needed.
            ' InitializeElSA resets it to 0.
            If ElSA(MatchedActuators).Supports < Int(LX / spansize) Then
                ElSA(MatchedActuators).Supports = CShort(Int(LX / spansize))
            End If

        Catch myException As Exception
            'UPGRADE_WARNING: Couldn't resolve default property of object myException.toString. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
            report_error("Electric.CalculateSupports", "Exception", "Exception: " & myException.ToString)
        End Try

    End Sub
    Public Sub CalculateTnuts()
        Dim LX As Single
        Try
            If UserSettings.Units = "Metric" Then
                LX = MMtoInch(ER.Stroke)
            Else
                LX = ER.Stroke
            End If

            ' The count is only computed when AllowTNuts is 0. Otherwise TNuts keeps whatever
            ' value it already has.
            If ElSA(MatchedActuators).AllowTNuts = 0 Then
                If LX > 24 Then
                    ' Four T-nuts cover up to 24 in of stroke. Above that it is 6, plus 2 for each
                    ' full 20 in beyond 24. Examples: 25 in gives 6, 44 in gives 8, 50 in gives 8.
                    ElSA(MatchedActuators).TNuts = CShort(6 + Int((LX - 24) / 20) * 2)
                Else
                    ElSA(MatchedActuators).TNuts = 4
                End If
            End If
        Catch myException As Exception
            'UPGRADE_WARNING: Couldn't resolve default property of object myException.toString. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
            report_error("Electric.CalculateTnuts", "Exception", "Exception: " & myException.ToString)
        End Try

    End Sub
    Public Sub InitializeElSA()
        Try 'this allows us to reset this structure to a default at the beginning
            ' Initialize runs first and the fields are set afterwards, so the explicit defaults
            ' below win over whatever Initialize leaves.
            ElSA(MatchedActuators).Initialize() 'clear all fields
            With ElSA(MatchedActuators)
				.ConfigString = ""
				.Actuator = ""  'not sure we really need to empty these all out, but can't hurt.
				.Carrier = 0
				' Passed starts True, and the checks only ever set it to False, so one failure is
				' enough to reject a candidate.
				.Passed = True
				' The first margin starts at 1000 rather than 0.
				.TorqueMargin(0) = 1000
				.TorqueMargin(1) = 0
				.TorqueMargin(2) = 0
				.MaxLoad = 0
                'UPGRADE_WARNING: Couldn't resolve default property of object .InertiaMatch. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                'UPGRADE_WARNING: Couldn't resolve default property of object UNASSIGNED. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                System.Array.Clear(.InertiaMatch, 0, .InertiaMatch.Length)
                ' InertiaMatch(0) likewise starts at 1000 after the clear, while every other entry
                ' is 0.
                .InertiaMatch(0) = 1000
				.InertiaMatch(2) = 0
                'UPGRADE_WARNING: Couldn't resolve default property of object UNASSIGNED. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                System.Array.Clear(.MomentValues, 0, .MomentValues.Length)
                'UPGRADE_WARNING: Couldn't resolve default property of object UNASSIGNED. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                System.Array.Clear(.ForceValues, 0, .ForceValues.Length)
                'UPGRADE_WARNING: Couldn't resolve default property of object UNASSIGNED. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                System.Array.Clear(.ActuatorValues, 0, .ActuatorValues.Length)
                .Supports = 0
				.BackDrive = 0
				.LoadFactor = 0
				' The failure texts are only looked up when the language is English. For any other
				' language they keep the values left by Initialize.
				If UserSettings.Language = "English" Then
					.BrakeFailure =  DataLookup.LookforString(87)		'"Failed. Brake selected is rated for less dynamic torque than required by actuator and/or not set up to use em"
					.StrokeLength =  DataLookup.LookforString(88)		'"Failed. Required stroke is greater than actuator stroke."
					.MarginFailure =  DataLookup.LookforString(89)		'"Failed. Torque Margin is less than required in cycle."
					.TorqueFailure =  DataLookup.LookforString(90)		'"Torque required is higher than actuator can handle."
					.MotorFailure =  DataLookup.LookforString(91)		'"Torque output too low to move actuator."
					.NutFailure =  DataLookup.LookforString(92)		'"Nut strength exceeded."
					.ThrustFailure =  DataLookup.LookforString(93)		'"Thrust rating of actuator is exceeded."
					'UPGRADE_WARNING: Couldn't resolve default property of object .Moment(0,1,2). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					.Moment(0) =  DataLookup.LookforString(94)		'"Moment X is too high. (Roll)"
					.Moment(1) =  DataLookup.LookforString(95)		'"Moment Y is too high. (Pitch)"
					.Moment(2) =  DataLookup.LookforString(96)		'"Moment Z is too high. (Yaw)"
					.LoadFactorMessage =  DataLookup.LookforString(97)		' "Load Factor is unsatisfactory (greater than 1)"
					.AuxCarrierError =  DataLookup.LookforString(98)		'"Aux Carrier does not allow long enough extension."
					'UPGRADE_WARNING: Couldn't resolve default property of object .Force. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					.Force(1) =  DataLookup.LookforString(99)		'"Load in Y is greater than actuator specs."
					.Force(2) =  DataLookup.LookforString(100) 		'"Load in Z is greater than actuator specs."
				End If
				.Motor = "OK"
			End With
		Catch myException As Exception
			'UPGRADE_WARNING: Couldn't resolve default property of object myException.toString. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			report_error("Electric.InitializeElSA", "Exception", "Exception: " & myException.ToString)
		End Try
		
	End Sub
	
End Module
