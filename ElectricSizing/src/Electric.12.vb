' Works out the RMS torque, speed and thrust that a rod actuator sees over a motion profile. It
' first picks the preload from the screw data for the rod's bearing. Then it walks the profile
' points, taking each segment's acceleration from the change in velocity and time since the
' previous point. Each segment's torque adds inertia, friction, preload, gravity and axial-load
' terms. Per-segment thrust, torque and speed go into the CD arrays, and time-weighted squares are
' summed into RMS results on SelectedRod.
Option Strict Off
Option Explicit On

Partial Module Electric

	
	''' <summary>
	''' HS indexes the screw table SD and HR indexes the reducer table RD; both must be valid
	''' indexes or the Try block reports the error.
	''' </summary>
	Private Sub CalcRMSRod(ByVal HS As Short, ByVal HR As Short)
		
		Try
			
			Const PI As Double = 3.14159
			Dim iSeg As Short
			Dim HSEffeciency As Single
			Dim bPeak As Single
			Dim RodLength As Single
			Dim SumTorque As Single
			Dim SumThrust As Single
			Dim SumVelocity As Single
			Dim Inertia As Single
			Dim SystemAcceleration As Single
			Dim RodInertia As Single
			Dim MotorInertia As Single
			Dim RodW As Single
			Dim HS_Thrust_BE As Single
			Dim SegThrust As Single
			Dim SegTorque As Single
			Dim HSPitch As Single
			Dim Stroke As Single
			Dim LastTime, LastSpeed As Single
			Dim AxialLoad As Single
			Dim HR_Effeciency As Single
			Dim HR_Reduction As Single
			Dim HR_Inertia_BE As Single
			Dim GravLoad As Single
			Dim HS_PV_BE As Single
			Dim HS_PV_BE_down As Single
			
			
			'Determine Rod length
			If UserSettings.Units = "English" Then
				Stroke = ER.Stroke
			Else
				' Metric stroke is converted to inches so it can be added to DeadLength, which is
				' used unconverted.
				Stroke = MMtoInch(ER.Stroke)
			End If
			
			'Need to figure out what preload to use based on the bearing. Possibilities are:
			If SelectedRod.Bearing = "LB" Then
				' The bearing code selects Preload(0), (1) or (2); any other code gives zero,
				' which zeroes the non-GSA preload term below.
				SelectedRod.Preload = SD(HS).Preload(0)
			ElseIf SelectedRod.Bearing = "CB" Then 
				SelectedRod.Preload = SD(HS).Preload(1)
			ElseIf SelectedRod.Bearing = "COB" Then 
				SelectedRod.Preload = SD(HS).Preload(2)
			Else
				'Be sure to define something
				SelectedRod.Preload = 0
			End If

			RodLength = SelectedRod.DeadLength
			HSPitch = SD(HS).Pitch
			HSEffeciency = SD(HS).Effeciency
			HR_Effeciency = RD(HR).Effeciency
			HR_Reduction = RD(HR).Reduction
			
			RodLength = Stroke + RodLength
			' Rod inertia grows linearly with total rod length and is divided by the reduction
			' squared, so a reduction of 2 cuts it to a quarter.
			RodInertia = SD(HS).InertiaperInch * RodLength * (1 / (HR_Reduction ^ 2))
			MotorInertia = RD(HR).Inertia
			HR_Inertia_BE = 0
			' The result arrays are zero-based with Numpoints entries, while profile data is read
			' from index 1 to Numpoints, so point iSeg is stored at iSeg - 1.
			ReDim CD.InertiaSegs(PD.Numpoints - 1)
			ReDim CD.TorqueSegs(PD.Numpoints - 1)
			ReDim CD.ThrustSegs(PD.Numpoints - 1)
			ReDim CD.SpeedSegs(PD.Numpoints - 1)
			SumTorque = 0
			SumVelocity = 0
			SumThrust = 0
			LastTime = 0
			LastSpeed = 0
			SelectedRod.InertiaMatch(2) = 0
			SelectedRod.PV_Renamed(0) = 0

			' Profile times and velocities are cumulative endpoints; LastTime and LastSpeed start
			' at zero, so the first segment runs from rest at time zero, and equal successive
			' times give a zero divisor.
			For iSeg = 1 To PD.Numpoints
				
				'calculates the acceleration in radians for the specific segment
				SystemAcceleration = 2 * PI * HSPitch * (PD.Velocitydata(iSeg) - LastSpeed) / (PD.Timedata(iSeg) - LastTime)
				
				'Need to calculate moving mass and stationary masses that need to move
				If UserSettings.Units = "English" Then
					RodW = GetMass(PD.WhatSeries(iSeg)) * 386 + SelectedRod.RodWeight + SelectedRod.PlateWeight + SelectedRod.ThrustRodWeight
				Else
					RodW = KilogramtoPound(GetMass(PD.WhatSeries(iSeg))) + SelectedRod.RodWeight + SelectedRod.PlateWeight + SelectedRod.ThrustRodWeight
				End If
				
				'Calculate the Inertia of the rods
				Inertia = RodW / ((2 * PI * HSPitch) ^ 2) * (1 / (HR_Reduction ^ 2))
				
				'Calculate torque at the reducer
				SegTorque = SystemAcceleration / 386 * (Inertia / HSEffeciency * HR_Reduction / HR_Effeciency)
				
				' HR_Inertia_BE stays zero here, so only rod and motor inertia add to the load's
				' inertial torque.
				SegTorque = SegTorque + (SystemAcceleration / 386 * (RodInertia * (HR_Reduction / HR_Effeciency) + MotorInertia + HR_Inertia_BE))
				
				' GSA rods use a fixed Friction value; other families scale the series' Fy force
				' by FrictionCoef.
				If SelectedRod.Family = "GSA" Then
					'just to be sure of what the friction and breakaway are
					HS_Thrust_BE = SelectedRod.Friction / (2 * PI * HSPitch * HSEffeciency) * (1 / (HR_Reduction * HR_Effeciency))
				Else
					If UserSettings.Units = "English" Then
						HS_Thrust_BE = GetFy(PD.WhatSeries(iSeg)) * SelectedRod.FrictionCoef / (2 * PI * HSPitch * HSEffeciency) / (HR_Reduction * HR_Effeciency)
					Else
						HS_Thrust_BE = NewtontoLbf(GetFy(PD.WhatSeries(iSeg))) * SelectedRod.FrictionCoef / (2 * PI * HSPitch * HSEffeciency) / (HR_Reduction * HR_Effeciency)
					End If
				End If
				
				If SelectedRod.Family = "GSA" Then
					HS_PV_BE = SelectedRod.Breakaway / (2 * PI * HSPitch * HSEffeciency) * (1 / (HR_Reduction * HR_Effeciency))
				Else
					HS_PV_BE = SelectedRod.Preload / (HR_Reduction * HR_Effeciency)
				End If
				
				' When the distance is unchanged between two points, the preload term is dropped
				' for that segment.
				If iSeg <> 0 And ((PD.DistanceData(iSeg) - PD.DistanceData(iSeg - 1)) = 0) Then HS_PV_BE = 0
				
				' The first branch runs with no incline, or when motion is opposite to the GoingUp
				' setting, for example GoingUp = 0 with distance increasing; it divides gravity
				' load by efficiency. The second branch multiplies by efficiency and reverses the
				' sign of SegThrust.
				If (ER.Incline > 0 And ((ER.GoingUp = 0 And PD.DistanceData(iSeg) > PD.DistanceData(iSeg - 1)) Or (ER.GoingUp = 1 And PD.DistanceData(iSeg) < PD.DistanceData(iSeg - 1)))) Or (ER.Incline = 0) Then
					GravLoad = RodW * System.Math.Sin(ER.Incline * (PI / 180)) / (2 * PI * HSPitch) * (1 / HR_Reduction) / (1 * HSEffeciency * HR_Effeciency)
					If UserSettings.Units = "English" Then
						AxialLoad = GetFx(PD.WhatSeries(iSeg)) / (2 * PI * HSPitch) * (1 / (HR_Reduction * HSEffeciency * HR_Effeciency))
					Else
						AxialLoad = NewtontoLbf(GetFx(PD.WhatSeries(iSeg))) / (2 * PI * HSPitch) * (1 / (HR_Reduction * HSEffeciency * HR_Effeciency))
					End If
					If UserSettings.Units = "English" Then
						SegThrust = GetFx(PD.WhatSeries(iSeg)) / (2 * PI * HSPitch) * (1 / HR_Reduction) * (HSEffeciency * HR_Effeciency)
					Else
						SegThrust = NewtontoLbf(GetFx(PD.WhatSeries(iSeg))) / (2 * PI * HSPitch) * (1 / HR_Reduction) * (HSEffeciency * HR_Effeciency)
					End If
				Else
					GravLoad = RodW * System.Math.Sin(ER.Incline * (PI / 180)) / (2 * PI * HSPitch) * (1 / HR_Reduction) * HSEffeciency * HR_Effeciency
					If UserSettings.Units = "English" Then
						AxialLoad = GetFx(PD.WhatSeries(iSeg)) / (2 * PI * HSPitch) * (1 / (HR_Reduction * HSEffeciency * HR_Effeciency))
					Else
						AxialLoad = NewtontoLbf(GetFx(PD.WhatSeries(iSeg))) / (2 * PI * HSPitch) * (1 / (HR_Reduction * HSEffeciency * HR_Effeciency))
					End If
					If UserSettings.Units = "English" Then
						SegThrust = GetFx(PD.WhatSeries(iSeg)) / (2 * PI * HSPitch) * (-1 / HR_Reduction) * (HSEffeciency * HR_Effeciency)
					Else
						SegThrust = NewtontoLbf(GetFx(PD.WhatSeries(iSeg))) / (2 * PI * HSPitch) * (-1 / HR_Reduction) * (HSEffeciency * HR_Effeciency)
					End If
				End If


				
				'Going down
				HS_PV_BE_down = RodW * System.Math.Sin(ER.Incline * (PI / 180)) / (2 * PI * HSPitch) * (1 / HR_Reduction) * (-1 * HSEffeciency * HR_Effeciency)
				bPeak = System.Math.Round(System.Math.Abs(System.Math.Abs(HS_PV_BE_down) + SegThrust) - (HS_PV_BE / (2 * HR_Reduction * HR_Effeciency)), 2)
				If bPeak <= 0 Then bPeak = 0 Else bPeak = System.Math.Abs(HS_PV_BE_down) + SegThrust - (HS_PV_BE / (2 * HR_Reduction * HR_Effeciency))
				
				' Total segment torque is the inertial part plus friction, preload, gravity and
				' axial terms, rounded to five places.
				SegTorque = System.Math.Round(SegTorque + HS_Thrust_BE + HS_PV_BE + GravLoad + AxialLoad, 5)
				' Thrust is back-calculated from that torque after removing rod, motor and preload
				' torque, scaled by 2·PI·pitch, efficiencies and reduction, then made positive.
				SegThrust = System.Math.Abs(System.Math.Round(((((2 * PI * HSPitch) * HSEffeciency * HR_Effeciency * HR_Reduction) * (SegTorque - (RodInertia * (HR_Reduction / HR_Effeciency) + MotorInertia + HR_Inertia_BE) * SystemAcceleration / 386 - HS_PV_BE))), 4))
				If SelectedRod.Family = "ICR" Or SelectedRod.Family = "IMA" Or SelectedRod.Family = "ERD" Then
					' For these families, torque is recomputed from thrust using the rod's own
					' pitch instead of the screw pitch.
					SegTorque = SegThrust / (2 * PI * SelectedRod.Pitch)
				End If
				' After Abs only zero reaches this floor, which keeps stored thrust slightly above
				' zero.
				If SegThrust <= 0 Then SegThrust = 0.0001
				If RD(HR).Option_Renamed = "RP2" And SelectedRod.Family = "ICR" Then
					SegTorque = SegTorque / 1.9
					SegThrust = SegThrust / 1.9
				End If
				
				CD.ThrustSegs(iSeg - 1) = SegThrust
				CD.TorqueSegs(iSeg - 1) = SegTorque
				' Speed is pitch × velocity × 60 × reduction; pitch 0.2, velocity 10 and reduction
				' 1 give 120.
				CD.SpeedSegs(iSeg - 1) = HSPitch * PD.Velocitydata(iSeg) * 60 * RD(HR).Reduction
				
				' Each square is weighted by segment duration, so the sums are time integrals of
				' the squared values.
				SumTorque = SumTorque + ((CD.TorqueSegs(iSeg - 1) ^ 2) * (PD.Timedata(iSeg) - LastTime))
				SumVelocity = SumVelocity + (System.Math.Abs(CD.SpeedSegs(iSeg - 1)) ^ 2) * (PD.Timedata(iSeg) - LastTime)
				SumThrust = SumThrust + ((System.Math.Abs(CD.ThrustSegs(iSeg - 1)) ^ 2) * (PD.Timedata(iSeg) - LastTime))
				LastSpeed = PD.Velocitydata(iSeg)
				LastTime = PD.Timedata(iSeg)
			Next 
			' After the loop iSeg is Numpoints + 1, so iSeg - 1 picks the final time. A torque of
			' 2 for 1 s then 0 for 1 s gives sqrt(4 / 2), about 1.41.
			SelectedRod.TorqueRMS = (SumTorque / (PD.Timedata(iSeg - 1))) ^ 0.5
			SelectedRod.VelRMS = (SumVelocity / (PD.Timedata(iSeg - 1))) ^ 0.5
			SelectedRod.ThrustRMS = (SumThrust / (PD.Timedata(iSeg - 1))) ^ 0.5
			
		Catch excep As Exception
			' The exception is reported under this label and not rethrown, so the RMS fields keep
			' whatever values they held before.
			report_error("Electric.CalculateRodTorque", "Exception", "Exception: " & excep.ToString)
		End Try
	End Sub
	
End Module
