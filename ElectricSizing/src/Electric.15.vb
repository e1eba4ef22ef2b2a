' Builds the order code text for a chosen actuator and, in the same pass, the itemised price list
' behind it. GetRodConfigurator works from SelectedRod and GetConfigurator from SelectedEl. Each
' walks the user's choices held in ER, appends one token per chosen part to a growing string, and
' calls QueryPrice for each priced part. QueryPrice looks the part up in the PRD table, appends a
' line to ER.CBD, adds it to ER.TotalPrice and copies that total onto the candidate picked by
' FromWhat. Each configurator sets ER.NumberOptions to -1 before its first QueryPrice call, which
' empties the list and zeroes the total, and SwitchString adds the switch tokens and their prices
' midway through.
Option Strict Off
Option Explicit On
Imports AxMSHierarchicalFlexGridLib
Imports System.Math
Imports AxMSComctlLib
Imports Microsoft.Office.Interop
Imports Microsoft.VisualBasic.Compatibility
Imports ElectricSizing.modError

Partial Module Electric
	
	''' <summary>
	''' Returns SelectedRod's order code as space-separated tokens in a fixed order: model and
	''' screw, stroke, IMA motor, encoder and brake, bearing, mounts, rod end, extension, switches,
	''' options, reduction, motor and drive, controller, cable and SPL. Every QueryPrice call writes
	''' the running total to SelectedEl when FromWhat is 0, so FromWhat must be nonzero for the
	''' price to land on SelectedRod. On any exception an empty string is returned, but the price
	''' lines added before the exception stay in ER.CBD.
	''' </summary>
	Public Function GetRodConfigurator() As String

        ' Holds the controller axis-pattern digit that follows the SSC axis count; it stays 0
        ' unless the SSC block sets it.
        Dim multipurposevariable As Short
        ' Stays empty until the last step copies Size into it, so any exception yields an empty
        ' result.
        Dim TextString As String = String.Empty
        Dim Trial As String
        Dim Bearing As String
        ' Set when the reduction block chooses an LMI mount; the reduction's own token and price
        ' are then added after the motor tokens.
        Dim MotVar As Boolean
        ' Scratch text for a motor part code assembled from pieces; only the finished code is
        ' priced, never its pieces.
        Dim OD As String
        Dim Size As String

        Try
            OD = String.Empty
            Bearing = ""
            MotVar = False
            Size = ""

            'same code from report
            If SelectedRod.Family = "ICR" Then
                ' ICR model token: the actuator, then P when ER.ICRIP is set or S otherwise, a
                ' space, then the screw nut; actuator ICR20 with ER.ICRIP set starts the code with
                ' "ICR20P ".
                Size = SelectedRod.Actuator
                If ER.ICRIP = True Then
                    Size = Size & "P" & " "
                Else
                    Size = Size & "S" & " "
                End If
                Size = Size & SelectedRod.ScrewNut & " "
            Else
                ' With ER.ModelType(1) nonzero, the model token is the first two characters of the
                ' actuator, "M" and the series as a whole number; Series 3 gives the first two
                ' letters followed by "M3 ".
                If ER.ModelType(1) <> 0 Then
                    Size = Mid(SelectedRod.Actuator, 1, 2) & "M" & VB6.Format(SelectedRod.Series, "0") & " " & SelectedRod.ScrewNut & " "
                Else
                    Size = SelectedRod.Actuator & " " & SelectedRod.ScrewNut & " "
                End If
            End If

            ' QueryPrice sees the negative count, zeroes ER.TotalPrice and starts ER.CBD at index
            ' 0, so the base line below is always the first entry.
            ER.NumberOptions = -1

            ' Trial is the actuator name, used as the price key for most per-actuator parts below.
            Trial = SelectedRod.Actuator

            ' The base price key is the actuator plus the nut, with the ICR P or S letter between
            ' them so that it matches the model token.
            If SelectedRod.Family = "ICR" Then
                If ER.ICRIP = True Then
                    Call QueryPrice("BASE", Trial & "P" & SelectedRod.ScrewNut)
                Else
                    Call QueryPrice("BASE", Trial & "S" & SelectedRod.ScrewNut)
                End If
            Else
                Call QueryPrice("BASE", Trial & SelectedRod.ScrewNut)
            End If

            'Add LeadScrewlead to BOM, how many inches or mm
            If SelectedRod.Family = "IMA" Then
                Call QueryPrice(SelectedRod.ScrewNut, Trial)
            Else
                Call QueryPrice(SelectedRod.ScrewNut, SelectedRod.ScrewNut)
            End If

            ' ICR always states the stroke in millimetres. English strokes are converted, and the
            ' SM line is priced per millimetre through QueryPrice's Quantity. "#####0.000" keeps
            ' three decimals, so 50.8 prints as 50.800. "#####0.0##" drops trailing zeros after
            ' the first decimal, so 50.8 prints as 50.8.
            If SelectedRod.Family = "ICR" Then
                If UserSettings.Units = "English" Then
                    Size = Size & "SM" & VB6.Format(InchtoMM(ER.Stroke), "#####0.000") & " "
                    If ER.ICRIP = True Then
                        Call QueryPrice("SM", Trial & "P" & SelectedRod.ScrewNut, InchtoMM(ER.Stroke))
                    Else
                        Call QueryPrice("SM", Trial & "S" & SelectedRod.ScrewNut, InchtoMM(ER.Stroke))
                    End If
                Else
                    Size = Size & "SM" & VB6.Format(ER.Stroke, "#####0.0##") & " "
                    If ER.ICRIP = True Then
                        Call QueryPrice("SM", Trial & "P" & SelectedRod.ScrewNut, ER.Stroke)
                    Else
                        Call QueryPrice("SM", Trial & "S" & SelectedRod.ScrewNut, ER.Stroke)
                    End If
                End If

            ElseIf SelectedRod.Family = "IMA" Then
                ' IMA roller screws are priced by a stroke band rather than per unit, and the band
                ' code names its upper bound in inches. A 7 inch stroke fails the 6 inch test and
                ' takes SM8. A 3 inch stroke takes SM3 only on IMA33 and SM6 otherwise, and
                ' anything past 18 inches stays at SM18.
                If UserSettings.Units = "English" Then   'english
                    If SelectedRod.ScrewType = "Roller" Then
                        Size = Size & "SM" & VB6.Format(InchtoMM(ER.Stroke), "#####0.000") & " "

                        If ER.Stroke <= 3 And Trial = "IMA33" Then
                            Call QueryPrice("SM3", Trial & SelectedRod.ScrewNut)
                        ElseIf ER.Stroke <= 6 Then
                            Call QueryPrice("SM6", Trial & SelectedRod.ScrewNut)
                        ElseIf ER.Stroke <= 8 Then
                            Call QueryPrice("SM8", Trial & SelectedRod.ScrewNut)
                        ElseIf ER.Stroke <= 10 Then
                            Call QueryPrice("SM10", Trial & SelectedRod.ScrewNut)
                        ElseIf ER.Stroke <= 12 Then
                            Call QueryPrice("SM12", Trial & SelectedRod.ScrewNut)
                        ElseIf ER.Stroke <= 14 Then
                            Call QueryPrice("SM14", Trial & SelectedRod.ScrewNut)
                        ElseIf ER.Stroke <= 16 Then
                            Call QueryPrice("SM16", Trial & SelectedRod.ScrewNut)
                        ElseIf ER.Stroke <= 18 Then
                            Call QueryPrice("SM18", Trial & SelectedRod.ScrewNut)
                        Else
                            Call QueryPrice("SM18", Trial & SelectedRod.ScrewNut)
                        End If
                    Else
                        ' Other IMA screws are priced per millimetre of stroke, converted here
                        ' from the inch entry.
                        Size = Size & "SM" & VB6.Format(InchtoMM(ER.Stroke), "#####0.000") & " "
                        Call QueryPrice("SM", Trial & SelectedRod.ScrewNut, InchtoMM(ER.Stroke))
                    End If
                Else ' IF METRIC ***********************************************************
                    ' The metric ladder uses the same bands in millimetres: each bound is the inch
                    ' bound times 25.4, so 152.4 is the 6 inch band, and a 200 mm stroke takes
                    ' SM8.
                    If SelectedRod.ScrewType = "Roller" Then
                        Size = Size & "SM" & VB6.Format(ER.Stroke, "#####0.0##") & " "

                        If ER.Stroke <= 76.2 And Trial = "IMA33" Then
                            Call QueryPrice("SM3", Trial & SelectedRod.ScrewNut)
                        ElseIf ER.Stroke <= 152.4 Then
                            Call QueryPrice("SM6", Trial & SelectedRod.ScrewNut)
                        ElseIf ER.Stroke <= 203.2 Then
                            Call QueryPrice("SM8", Trial & SelectedRod.ScrewNut)
                        ElseIf ER.Stroke <= 254 Then
                            Call QueryPrice("SM10", Trial & SelectedRod.ScrewNut)
                        ElseIf ER.Stroke <= 304.8 Then
                            Call QueryPrice("SM12", Trial & SelectedRod.ScrewNut)
                        ElseIf ER.Stroke <= 355.6 Then
                            Call QueryPrice("SM14", Trial & SelectedRod.ScrewNut)
                        ElseIf ER.Stroke <= 406.4 Then
                            Call QueryPrice("SM16", Trial & SelectedRod.ScrewNut)
                        ElseIf ER.Stroke <= 457.2 Then
                            Call QueryPrice("SM18", Trial & SelectedRod.ScrewNut)
                        Else
                            Call QueryPrice("SM18", Trial & SelectedRod.ScrewNut)
                        End If
                    Else
                        Size = Size & "SM" & VB6.Format(ER.Stroke, "#####0.0##") & " "
                        Call QueryPrice("SM", Trial & SelectedRod.ScrewNut, ER.Stroke)
                    End If
                End If
            ElseIf SelectedRod.Family = "RSA" Then
                ' RSA in English units writes the stroke in inches under SK, but its roller band
                ' codes are the same SM names used for IMA, and only RSA24 can take SM3.
                ' Non-roller RSA screws are priced per inch under SK.
                If UserSettings.Units = "English" Then   'english
                    If SelectedRod.ScrewType = "Roller" Then
                        Size = Size & "SK" & VB6.Format(ER.Stroke, "#####0.000") & " "

                        If ER.Stroke <= 3 And Trial = "RSA24" Then
                            Call QueryPrice("SM3", Trial & SelectedRod.ScrewNut)
                        ElseIf ER.Stroke <= 6 Then
                            Call QueryPrice("SM6", Trial & SelectedRod.ScrewNut)
                        ElseIf ER.Stroke <= 8 Then
                            Call QueryPrice("SM8", Trial & SelectedRod.ScrewNut)
                        ElseIf ER.Stroke <= 10 Then
                            Call QueryPrice("SM10", Trial & SelectedRod.ScrewNut)
                        ElseIf ER.Stroke <= 12 Then
                            Call QueryPrice("SM12", Trial & SelectedRod.ScrewNut)
                        ElseIf ER.Stroke <= 14 Then
                            Call QueryPrice("SM14", Trial & SelectedRod.ScrewNut)
                        ElseIf ER.Stroke <= 16 Then
                            Call QueryPrice("SM16", Trial & SelectedRod.ScrewNut)
                        ElseIf ER.Stroke <= 18 Then
                            Call QueryPrice("SM18", Trial & SelectedRod.ScrewNut)
                        Else
                            Call QueryPrice("SM18", Trial & SelectedRod.ScrewNut)
                        End If
                    Else
                        Size = Size & "SK" & VB6.Format(ER.Stroke, "#####0.000") & " "
                        Call QueryPrice("SK", Trial & SelectedRod.ScrewNut, ER.Stroke)
                    End If
                Else ' IF METRIC ***********************************************************
                    ' Metric RSA follows the metric IMA rules: the stroke is written in
                    ' millimetres under SM, roller screws take a band code and other screws are
                    ' priced per millimetre.
                    If SelectedRod.ScrewType = "Roller" Then
                        Size = Size & "SM" & VB6.Format(ER.Stroke, "#####0.0##") & " "

                        If ER.Stroke <= 76.2 And Trial = "RSA24" Then
                            Call QueryPrice("SM3", Trial & SelectedRod.ScrewNut)
                        ElseIf ER.Stroke <= 152.4 Then
                            Call QueryPrice("SM6", Trial & SelectedRod.ScrewNut)
                        ElseIf ER.Stroke <= 203.2 Then
                            Call QueryPrice("SM8", Trial & SelectedRod.ScrewNut)
                        ElseIf ER.Stroke <= 254 Then
                            Call QueryPrice("SM10", Trial & SelectedRod.ScrewNut)
                        ElseIf ER.Stroke <= 304.8 Then
                            Call QueryPrice("SM12", Trial & SelectedRod.ScrewNut)
                        ElseIf ER.Stroke <= 355.6 Then
                            Call QueryPrice("SM14", Trial & SelectedRod.ScrewNut)
                        ElseIf ER.Stroke <= 406.4 Then
                            Call QueryPrice("SM16", Trial & SelectedRod.ScrewNut)
                        ElseIf ER.Stroke <= 457.2 Then
                            Call QueryPrice("SM18", Trial & SelectedRod.ScrewNut)
                        Else
                            Call QueryPrice("SM18", Trial & SelectedRod.ScrewNut)
                        End If
                    Else
                        Size = Size & "SM" & VB6.Format(ER.Stroke, "#####0.0##") & " "
                        Call QueryPrice("SM", Trial & SelectedRod.ScrewNut, ER.Stroke)
                    End If
                End If

            ElseIf SelectedRod.Family = "ERD" Then
                ' ERD always prices the stroke per millimetre. A stroke above 12 inches (304.8 mm)
                ' on ERD15 or ERD20 also adds an SA line keyed by actuator, with no token of its
                ' own; for example, 400 mm on ERD20 adds SA.
                If UserSettings.Units = "Metric" Then
                    Size = Size & "SM" & VB6.Format(ER.Stroke, "#####0.000") & " "
                    Call QueryPrice("SM", Trial & SelectedRod.ScrewNut, ER.Stroke)
                    If ER.Stroke > 304.8 And (Trial = "ERD15" Or Trial = "ERD20") Then
                        Call QueryPrice("SA", Trial)
                    End If
                Else
                    Size = Size & "SM" & VB6.Format(InchtoMM(ER.Stroke), "#####0.0##") & " "
                    Call QueryPrice("SM", Trial & SelectedRod.ScrewNut, InchtoMM(ER.Stroke))
                    If ER.Stroke > 12 And (Trial = "ERD15" Or Trial = "ERD20") Then
                        Call QueryPrice("SA", Trial)
                    End If
                End If
                ' ERD always carries the LMI token from this step, which is why the LMI reduction
                ' branch below excludes ERD.
                Size = Size & "LMI "

            ElseIf UserSettings.Units = "English" Then
                Size = Size & "SK" & VB6.Format(ER.Stroke, "#####0.000") & " "
                Call QueryPrice("SK", Trial & SelectedRod.ScrewNut, ER.Stroke)
            Else
                Size = Size & "SK" & VB6.Format(MMtoInch(ER.Stroke), "#####0.0##") & " "
                Call QueryPrice("SK", Trial & SelectedRod.ScrewNut, MMtoInch(ER.Stroke))
            End If

            ' The MotorDrive text is searched for MV23, MV43, MV21 and MV41 in that order, and
            ' only the first one found is used. If none is present, no MV token is added.
            If SelectedRod.Family = "IMA" Then
                If InStr(SelectedRod.MotorDrive, "MV23") > 0 Then
                    Size = Size & "MV23 "
                    Call QueryPrice("MV23", "ANY")
                ElseIf InStr(SelectedRod.MotorDrive, "MV43") > 0 Then
                    Size = Size & "MV43 "
                    Call QueryPrice("MV43", "ANY")
                ElseIf InStr(SelectedRod.MotorDrive, "MV21") > 0 Then
                    Size = Size & "MV21 "
                    Call QueryPrice("MV21", "ANY")
                ElseIf InStr(SelectedRod.MotorDrive, "MV41") > 0 Then
                    Size = Size & "MV41 "
                    Call QueryPrice("MV41", "ANY")
                End If
                ' ER.IMAMotor values 0 to 4 pick DT1, DB1, DE1, DE2 or DL1; any other value falls
                ' back to DT1.
                If ER.IMAMotor = 0 Then
                    Size = Size & "DT1 "
                    Call QueryPrice("DT1", "ANY")
                ElseIf ER.IMAMotor = 1 Then
                    Size = Size & "DB1 "
                    Call QueryPrice("DB1", "ANY")
                ElseIf ER.IMAMotor = 2 Then
                    Size = Size & "DE1 "
                    Call QueryPrice("DE1", "ANY")
                ElseIf ER.IMAMotor = 3 Then
                    Size = Size & "DE2 "
                    Call QueryPrice("DE2", "ANY")
                ElseIf ER.IMAMotor = 4 Then
                    Size = Size & "DL1 "
                    Call QueryPrice("DL1", "ANY")
                Else
                    Size = Size & "DT1 "
                    Call QueryPrice("DT1", "ANY")
                End If
                ' The encoder token has no trailing space, so the brake letter follows it
                ' directly: encoder 1 with a brake gives "R1B ", and encoder 0 without one gives
                ' "D1N ". Values outside 0 to 2 use D1.
                If ER.IMAEncoder = 0 Then
                    Size = Size & "D1"
                    Call QueryPrice("D1", Trial)
                ElseIf ER.IMAEncoder = 1 Then
                    Size = Size & "R1"
                    Call QueryPrice("R1", Trial)
                ElseIf ER.IMAEncoder = 2 Then
                    Size = Size & "A1"
                    Call QueryPrice("A1", Trial)
                Else
                    Size = Size & "D1"
                    Call QueryPrice("D1", Trial)
                End If
                ' A brake is coded only for IMA22, IMA33, IMA44 and IMA55; any other actuator gets
                ' N even when ER.IMABrake is set. Both B and N are priced per actuator.
                If ER.IMABrake And SelectedRod.Actuator = "IMA33" Then
                    Size = Size & "B "
                    Call QueryPrice("B", Trial)
                ElseIf ER.IMABrake And SelectedRod.Actuator = "IMA44" Then
                    Size = Size & "B "
                    Call QueryPrice("B", Trial)
                ElseIf ER.IMABrake And SelectedRod.Actuator = "IMA55" Then
                    Size = Size & "B "
                    Call QueryPrice("B", Trial)
                ElseIf ER.IMABrake And SelectedRod.Actuator = "IMA22" Then
                    Size = Size & "B "
                    Call QueryPrice("B", Trial)
                Else
                    Size = Size & "N "
                    Call QueryPrice("N", Trial)
                End If

            End If
            ' ICR takes SV1P when ER.ICRProg is set and SV1B otherwise, and both are priced for
            ' any actuator.
            If SelectedRod.Family = "ICR" Then 'CDC310
                If ER.ICRProg = True Then
                    Size = Size & "SV1P "
                    Call QueryPrice("SV1P", "ANY")
                Else
                    Size = Size & "SV1B "
                    Call QueryPrice("SV1B", "ANY")
                End If
            End If

            ' ER.Stainless 1 turns CB into CBS and COB into CBSO. When SelectedRod.Bearing matches
            ' none of the three codes, Bearing stays empty, a lone space is appended, and
            ' QueryPrice runs with an empty code.
            If SelectedRod.Bearing = "LB" Then
                Bearing = "LB"

            ElseIf SelectedRod.Bearing = "CB" Then
                If ER.Stainless = 1 Then
                    Bearing = "CBS"
                Else
                    Bearing = "CB"
                End If
            ElseIf SelectedRod.Bearing = "COB" Then
                If ER.Stainless = 1 Then
                    Bearing = "CBSO"
                Else
                    Bearing = "COB"
                End If
            End If

            Size = Size & Bearing & " "
            Call QueryPrice(Bearing, Trial)

            If SelectedRod.Family = "GSA" Then
                ' The And works bitwise on the stored values before CBool converts the result.
                ' With Stainless 1 and StopCollar True (-1), 1 And -1 is 1, so CKS is taken first.
                ' With Stainless 0, Not gives -1, so CK is chosen whenever StopCollar is nonzero.
                If CBool(ER.Stainless And ER.StopCollar) Then
                    Size = Size & "CKS "
                    Call QueryPrice("CKS", Trial)
                ElseIf CBool(Not ER.Stainless And ER.StopCollar) Then
                    Size = Size & "CK "
                    Call QueryPrice("CK", Trial)
                End If
            End If

            ' ER.Bottom holds a single choice (3 side mount, 2 plates, 1 foot or trunnion mount),
            ' so at most one of these blocks adds a token, and each also requires the rod's Allow
            ' flag.
            If SelectedRod.AllowSideMount <> 0 Then 'CDC332
                If ER.Bottom = 3 Then
                    Size = Size & "MST "
                    Call QueryPrice("MST", Trial)
                End If
            End If

            If SelectedRod.AllowMP <> 0 Then 'CDC332
                ' ICR and IMA price two plates per actuator through Quantity 2, while other
                ' families use a single MP2 line shared by all actuators.
                If ER.Bottom = 2 Then
                    Size = Size & "MP2 "
                    If SelectedRod.Family = "ICR" Then
                        Call QueryPrice("MP", Trial, 2)
                    ElseIf SelectedRod.Family = "IMA" Then
                        Call QueryPrice("MP", Trial, 2)
                    Else
                        Call QueryPrice("MP2", "ANY")
                    End If
                End If
            End If

            'American universal Clevis: ERD,RSA, GSA, ICR (CDC332)
            If SelectedRod.AllowFM <> 0 Then 'CDC311
                ' Bottom choice 1 is coded TC2 on ICR and FM2 elsewhere; only ERD prices FM2 per
                ' actuator.
                If SelectedRod.Family = "ICR" Then 'TC Mount
                    If ER.Bottom = 1 Then '1 is international only
                        Size = Size & "TC2 "
                        Call QueryPrice("TC2", "ANY")
                    End If
                ElseIf SelectedRod.Family = "ERD" Then
                    If ER.Bottom = 1 Then
                        Size = Size & "FM2 "
                        Call QueryPrice("FM2", Trial)
                    End If
                Else
                    If ER.Bottom = 1 Then '1 is international only
                        Size = Size & "FM2 "
                        Call QueryPrice("FM2", "ANY")
                    End If
                End If
            End If

            ' ER.Front 1 selects the front flange and 2 the front trunnion. The flange is priced
            ' per actuator for IMA, ICR and ERD, and from the shared row for other families.
            If SelectedRod.AllowFrontFlange <> 0 Then
                If ER.Front = 1 Then
                    If SelectedRod.Family = "IMA" Or SelectedRod.Family = "ICR" Or SelectedRod.Family = "ERD" Then
                        Size = Size & "FFG "
                        Call QueryPrice("FFG", Trial)
                    Else
                        Size = Size & "FFG "
                        Call QueryPrice("FFG", "ANY")
                    End If
                End If
            End If

            If SelectedRod.AllowFrontTrunnion <> 0 Then
                If ER.Front = 2 Then
                    Size = Size & "TRF "
                    Call QueryPrice("TRF", "ANY")
                End If
            End If

            ' ER.Rear selects one rear mount: 1 back flange, 2 rear trunnion, 3 PCS, 4 PCD. Each
            ' is added only when the rod allows it.
            If SelectedRod.AllowBackFlange <> 0 Then
                If ER.Rear = 1 Then
                    Size = Size & "BFG "
                    Call QueryPrice("BFG", "ANY")
                End If
            End If

            If SelectedRod.AllowTrunnion <> 0 Then
                If ER.Rear = 2 Then 'IMA  CDC310
                    ' The rear trunnion is coded TRR for IMA, ICR, ERD and RSA and TRN for the
                    ' rest; RSA's TRR comes from the shared row rather than a per-actuator one.
                    If SelectedRod.Family = "IMA" Or SelectedRod.Family = "ICR" Or SelectedRod.Family = "ERD" Then
                        Size = Size & "TRR "
                        Call QueryPrice("TRR", Trial)
                    ElseIf SelectedRod.Family = "RSA" Then
                        Size = Size & "TRR "
                        Call QueryPrice("TRR", "ANY")
                    Else
                        Size = Size & "TRN "
                        Call QueryPrice("TRN", "ANY")
                    End If
                End If
            End If

            If SelectedRod.AllowEye <> 0 Then
                If ER.Rear = 3 Then
                    Size = Size & "PCS "
                    Call QueryPrice("PCS", Trial)
                End If
            End If

            If SelectedRod.AllowClevisMount <> 0 Then
                If ER.Rear = 4 Then
                    Size = Size & "PCD "
                    Call QueryPrice("PCD", Trial)
                End If
            End If

            ' ER.RodEnd selects one rod end: 1 MET, 2 SRE, 3 clevis, 4 ALC.
            If SelectedRod.AllowExtThread <> 0 Then
                If ER.RodEnd = 1 Then
                    Size = Size & "MET "
                    Call QueryPrice("MET", Trial)
                End If
            End If

            If SelectedRod.AllowSpherical <> 0 Then
                If ER.RodEnd = 2 Then
                    Size = Size & "SRE "
                    Call QueryPrice("SRE", Trial)
                End If
            End If

            If SelectedRod.AllowClevisRod <> 0 Then
                If ER.RodEnd = 3 Then
                    ' The rod clevis is RCL on IMA and CLV elsewhere; ICR always prices CLV from
                    ' the ICR20 row, whichever ICR actuator is chosen.
                    If SelectedRod.Family = "IMA" Then
                        Size = Size & "RCL "
                        Call QueryPrice("RCL", Trial)
                    ElseIf SelectedRod.Family = "ICR" Then 'CDC232
                        Size = Size & "CLV "
                        Call QueryPrice("CLV", "ICR20")
                    Else
                        Size = Size & "CLV "
                        Call QueryPrice("CLV", Trial)
                    End If
                End If
            End If

            If SelectedRod.AllowAlign <> 0 Then 'IMA
                If ER.RodEnd = 4 Then
                    Size = Size & "ALC "
                    Call QueryPrice("ALC", Trial)
                End If
            End If

            ' The extension length is written with three decimals, so 1.5 gives "XR1.500 ", but it
            ' is priced as a single XR line rather than per unit of length.
            If SelectedRod.AllowRodExt <> 0 Then
                If ER.ShaftExtOpt = 1 Then
                    Size = Size & "XR" & VB6.Format(ER.ShaftExt, "0.000") & " "
                    Call QueryPrice("XR", "ANY")
                End If
            End If

            ' Appends the switch tokens, each already ending in a space, and prices each switch as
            ' a side effect.
            Size = Size & SwitchString

            ' Each ICR option flag adds a token and a line; CPS is keyed by actuator, and CIP,
            ' CNC1, CNC5, CNC0 and SAB are priced for any actuator.
            If ER.ICRCPS = True And SelectedRod.Family = "ICR" Then
                Size = Size & "CPS "
                Call QueryPrice("CPS", Trial)
            End If

            If ER.ICRCIP = True And SelectedRod.Family = "ICR" Then
                Size = Size & "CIP "
                Call QueryPrice("CIP", "ANY")
            End If

            If ER.ICRCDC1 = True And SelectedRod.Family = "ICR" Then
                Size = Size & "CNC1 "
                Call QueryPrice("CNC1", "ANY")
            End If

            If ER.ICRCDC5 = True And SelectedRod.Family = "ICR" Then
                Size = Size & "CNC5 "
                Call QueryPrice("CNC5", "ANY")
            End If

            If ER.ICRCNC0 = True And SelectedRod.Family = "ICR" Then
                Size = Size & "CNC0 "
                Call QueryPrice("CNC0", "ANY")
            End If

            If ER.ICRSAB = True And SelectedRod.Family = "ICR" Then
                Size = Size & "SAB "
                Call QueryPrice("SAB", "ANY")
            End If

            ' On IMA, ER.ICRIP adds IP67, keyed by the four named IMA actuators, with a fallback
            ' to the shared row for any other actuator.
            If ER.ICRIP = True And SelectedRod.Family = "IMA" Then
                If SelectedRod.Actuator = "IMA22" Then
                    Size = Size & "IP67 "
                    Call QueryPrice("IP67", "IMA22")
                ElseIf SelectedRod.Actuator = "IMA33" Then
                    Size = Size & "IP67 "
                    Call QueryPrice("IP67", "IMA33")
                ElseIf SelectedRod.Actuator = "IMA44" Then
                    Size = Size & "IP67 "
                    Call QueryPrice("IP67", "IMA44")
                ElseIf SelectedRod.Actuator = "IMA55" Then
                    Size = Size & "IP67 "
                    Call QueryPrice("IP67", "IMA55")
                Else
                    Size = Size & "IP67 "
                    Call QueryPrice("IP67", "ANY")
                End If
            End If

            'IMA ONLY
            If ER.ARO = True And SelectedRod.Family = "IMA" Then
                Size = Size & "ARO "
                Call QueryPrice("ARO", Trial)
            End If
            ' The token is always CR6, but the price code joins the encoder pair with B or N for
            ' the brake; encoder 2 without a brake prices CR6A1N. If IMAEncoder is outside 0 to 2,
            ' nothing is added.
            If ER.CR6 = True And SelectedRod.Family = "IMA" Then
                If ER.IMAEncoder = 0 And ER.IMABrake = True Then
                    Size = Size & "CR6 "
                    Call QueryPrice("CR6D1B", Trial)

                ElseIf ER.IMAEncoder = 0 And ER.IMABrake = False Then
                    Size = Size & "CR6 "
                    Call QueryPrice("CR6D1N", Trial)

                ElseIf ER.IMAEncoder = 1 And ER.IMABrake = True Then
                    Size = Size & "CR6 "
                    Call QueryPrice("CR6R1B", Trial)

                ElseIf ER.IMAEncoder = 1 And ER.IMABrake = False Then
                    Size = Size & "CR6 "
                    Call QueryPrice("CR6R1N", Trial)

                ElseIf ER.IMAEncoder = 2 And ER.IMABrake = True Then
                    Size = Size & "CR6 "
                    Call QueryPrice("CR6A1B", Trial)

                ElseIf ER.IMAEncoder = 2 And ER.IMABrake = False Then
                    Size = Size & "CR6 "
                    Call QueryPrice("CR6A1N", Trial)
                End If
            End If

            ' An LMI reduction adds its token only outside IMA and ERD; ERD received LMI at the
            ' stroke step.
            If SelectedRod.Reduction = "LMI" Then
                If SelectedRod.Family <> "IMA" And SelectedRod.Family <> "ERD" Then
                    Size = Size & "LMI "
                    Call QueryPrice(SelectedRod.Reduction, "ANY")
                End If

            ElseIf InStr(SelectedRod.Reduction, "RP") Then
                Size = Size & (Mid(SelectedRod.Reduction, 1, 2) & Mid(SelectedRod.Reduction, Len(SelectedRod.Reduction), 1)) & " "
                Call QueryPrice(SelectedRod.Reduction, SelectedRod.Actuator)
            Else
                ' An included motor, or a motor mount (NoMotorMount not 2) outside ERD, gives LMI
                ' and sets MotVar so the reduction is added after the motor tokens. Otherwise an
                ' extended shaft or an LMX reduction gives an unpriced LMX, and non-ERD rods fall
                ' back to a bare LMI.
                If ER.IncludeMotor Or (Not ER.IncludeMotor And ER.NoMotorMount <> 2 And SelectedRod.Family <> "ERD") Then
                    Size = Size & "LMI "
                    MotVar = True
                ElseIf ER.Extended Or SelectedRod.Reduction = "LMX" Then
                    Size = Size & "LMX "
                ElseIf SelectedRod.Family <> "ERD" Then
                    Size = Size & "LMI "
                End If

            End If

            ' The brake is coded only for internal use. Its price code joins the NEMA size with ST
            ' for steppers or SV otherwise, so a NEMA 23 stepper prices BRK23ST.
            If ER.Brake And forInternalUseOnly Then
                Size = Size & "BRK "
                If SelectedRod.MotorType = "Stepper" Then
                    Call QueryPrice("BRK" & SelectedRod.Nema & "ST", "ANY")
                Else
                    Call QueryPrice("BRK" & SelectedRod.Nema & "SV", "ANY")
                End If
            End If
            ' These three paths exclude one another. The first serves ICM motors on families other
            ' than ICR, IMA and ERD, and the second serves other included motors on those
            ' families. The third serves the remaining rods, and ERD always takes it because ERD
            ' fails the first two tests.
            If ER.IncludeMotor And SelectedRod.Family <> "ICR" And SelectedRod.Family <> "IMA" And SelectedRod.Family <> "ERD" And SelectedRod.MotorType = "ICM" Then
                ' The ICM token is AMT1, then 31 or 30 for SAB, then 02 or 01 for IP; SAB off with
                ' IP on gives "AMT13002 ". The motor itself is priced by MotorChosen.
                Size = Size & "AMT1"
                Call QueryPrice(SelectedRod.MotorChosen, "ANY")
                If ER.ICRSAB = True Then 'CDC332
                    Size = Size & "31"
                    Call QueryPrice("SAB", "ANY")
                Else
                    Size = Size & "30"
                End If
                If ER.ICRIP = True Then
                    Size = Size & "02 "
                    Call QueryPrice("IP65", "ANY") 'CDC231
                Else
                    Size = Size & "01 "
                End If
                If ER.ICRCPS = True Then
                    Size = Size & "CPS "
                    Call QueryPrice("CPS", "ANY")
                End If
                If ER.ICRCIP = True Then
                    Size = Size & "CIP "
                    Call QueryPrice("CIP", "ANY")
                End If
                If ER.ICRCDC1 = True Then
                    Size = Size & "CNC1 "
                    Call QueryPrice("CNC1", "ANY")
                End If
                If ER.ICRCDC5 = True Then
                    Size = Size & "CNC5 "
                    Call QueryPrice("CNC5", "ANY")
                End If
                If ER.ICRCNC0 = True Then
                    Size = Size & "CNC0 "
                    Call QueryPrice("CNC0", "ANY")
                End If

            ElseIf ER.IncludeMotor And SelectedRod.Family <> "ICR" And SelectedRod.Family <> "IMA" And SelectedRod.Family <> "ERD" Then

                ' For ACS motors, OD is built alongside the token from AM and S1, a frame pair,
                ' and an encoder pair. The frame pair is A1 for NEMA 11, B1 for 17 and C1
                ' otherwise; the encoder pair is A1 with an encoder and C1 without. NEMA 17
                ' without an encoder prices AMS1B1C1. OD is cleared afterwards.
                If SelectedRod.MotorType = "ACS" Then
                    OD = ""
                    Size = Size & "AM"
                    OD = OD & "AM"
                    Size = Size & "S1"
                    OD = OD & "S1"
                    If SelectedRod.Nema = 11 Then
                        Size = Size & "A1"
                        OD = OD & "A1"
                    ElseIf SelectedRod.Nema = 17 Then
                        Size = Size & "B1"
                        OD = OD & "B1"
                    Else
                        Size = Size & "C1"
                        OD = OD & "C1"
                    End If

                    If ER.StepENC = True Then
                        Size = Size & "A1 "
                        OD = OD & "A1"
                        Call QueryPrice(OD, "ANY")
                    Else
                        Size = Size & "C1 "
                        OD = OD & "C1"
                        Call QueryPrice(OD, "ANY")
                    End If
                    OD = ""
                ElseIf ER.Drive = 0 Then  'Custom Motor - not including drive.
                    Size = Size & SelectedRod.MotorChosen & " XX "
                    Call QueryPrice(SelectedRod.MotorChosen, "ANY")
                Else
                    Size = Size & SelectedRod.MotorDrive & " "
                    Call QueryPrice(SelectedRod.MotorChosen, "ANY")
                    If ER.Controller <> 4 And InStr(SelectedRod.MotorChosen, "MRS") = 0 Then
                        Call QueryPrice(SelectedRod.DriveChosen, "ANY")
                    End If
                End If

                ' Stepper add-ons each add a token and a shared price line; XX applies to any
                ' motor type.
                If ER.StepDS = True And SelectedRod.MotorType = "Stepper" And SelectedRod.Family <> "ERD" Then
                    Size = Size & "DS "
                    Call QueryPrice("DS", "ANY")
                End If
                If ER.StepSI = True And SelectedRod.MotorType = "Stepper" Then
                    Size = Size & "SI "
                    Call QueryPrice("SI", "ANY")
                End If
                If ER.StepXX = True Then
                    Size = Size & "XX "
                    Call QueryPrice("XX", "ANY")
                End If
                If ER.StepENC = True And SelectedRod.MotorType = "Stepper" Then
                    Size = Size & "ENC "
                    Call QueryPrice("ENC", "ANY")

                End If
                If ER.StepHUB = True And SelectedRod.MotorType = "Stepper" Then
                    Size = Size & "HUB "
                    Call QueryPrice("HUB", "ANY")

                End If
                If ER.StepMMI = True And SelectedRod.MotorType = "Stepper" Then
                    Size = Size & "MMI "
                    Call QueryPrice("MMI", "ANY")

                End If
                If ER.StepBOB1 = True And SelectedRod.MotorType = "Stepper" Then
                    Size = Size & "BOB1 "
                    Call QueryPrice("BOB1", "ANY")

                End If
                If ER.StepBOB2 = True And SelectedRod.MotorType = "Stepper" Then
                    Size = Size & "BOB2 "
                    Call QueryPrice("BOB2", "ANY")

                End If
            ElseIf SelectedRod.Family <> "ICR" And SelectedRod.Family <> "IMA" Then
                ' For ERD, BOB1 adds SS1 and BOB2 adds the token SS21 with price code SS2, both
                ' keyed per actuator. BOB2 is handled for ERD06, ERD10 and ERD15.
                If SelectedRod.Family = "ERD" Then
                    If ER.StepBOB1 = True And SelectedRod.Actuator = "ERD06" Then
                        Size = Size & "SS1 "
                        Call QueryPrice("SS1", "ERD06")

                    End If
                    If ER.StepBOB1 = True And SelectedRod.Actuator = "ERD10" Then
                        Size = Size & "SS1 "
                        Call QueryPrice("SS1", "ERD10")

                    End If
                    If ER.StepBOB1 = True And SelectedRod.Actuator = "ERD15" Then
                        Size = Size & "SS1 "
                        Call QueryPrice("SS1", "ERD15")

                    End If
                    If ER.StepBOB1 = True And SelectedRod.Actuator = "ERD20" Then
                        Size = Size & "SS1 "
                        Call QueryPrice("SS1", "ERD20")

                    End If
                    If ER.StepBOB2 = True And SelectedRod.Actuator = "ERD06" Then
                        Size = Size & "SS21 "
                        Call QueryPrice("SS2", "ERD06")

                    End If
                    If ER.StepBOB2 = True And SelectedRod.Actuator = "ERD10" Then
                        Size = Size & "SS21 "
                        Call QueryPrice("SS2", "ERD10")

                    End If
                    If ER.StepBOB2 = True And SelectedRod.Actuator = "ERD15" Then
                        Size = Size & "SS21 "
                        Call QueryPrice("SS2", "ERD15")

                    End If
                    ' IP67 on ERD is priced per actuator for the four ERD sizes.
                    If ER.ICRIP = True And SelectedRod.Actuator = "ERD06" Then
                        Size = Size & "IP67 "
                        Call QueryPrice("IP67", "ERD06")

                    End If
                    If ER.ICRIP = True And SelectedRod.Actuator = "ERD10" Then
                        Size = Size & "IP67 "
                        Call QueryPrice("IP67", "ERD10")

                    End If
                    If ER.ICRIP = True And SelectedRod.Actuator = "ERD15" Then
                        Size = Size & "IP67 "
                        Call QueryPrice("IP67", "ERD15")

                    End If
                    If ER.ICRIP = True And SelectedRod.Actuator = "ERD20" Then
                        Size = Size & "IP67 "
                        Call QueryPrice("IP67", "ERD20")

                    End If
                    ' GD2 is priced twice: once per actuator and once per millimetre of stroke
                    ' through GD2SM.
                    If ER.ERDGD2 = True Then
                        Size = Size & "GD2 "
                        Call QueryPrice("GD2", SelectedRod.Actuator)
                        If UserSettings.Units = "English" Then
                            Call QueryPrice("GD2SM", "ANY", InchtoMM(ER.Stroke))
                        Else
                            Call QueryPrice("GD2SM", "ANY", ER.Stroke)
                        End If
                    End If
                    ' ERD with a motor builds the motor code like the ACS path. IP together with
                    ' BOB2 turns the last pair into E1 with an encoder or G1 without, so NEMA 11
                    ' with encoder, IP and BOB2 prices AMS1A1E1. OD starts empty here because ERD
                    ' never reaches the ACS path.
                    If ER.IncludeMotor = True Then
                        Size = Size & "AM"
                        OD = OD & "AM"
                        Size = Size & "S1"
                        OD = OD & "S1"
                        If SelectedRod.Nema = 11 Then
                            Size = Size & "A1"
                            OD = OD & "A1"
                        ElseIf SelectedRod.Nema = 17 Then
                            Size = Size & "B1"
                            OD = OD & "B1"
                        Else
                            Size = Size & "C1"
                            OD = OD & "C1"
                        End If
                        If ER.StepENC = True Then
                            If ER.ICRIP = True And ER.StepBOB2 = True Then
                                Size = Size & "E1 "
                                OD = OD & "E1"
                                Call QueryPrice(OD, "ANY")
                            Else
                                Size = Size & "A1 "
                                OD = OD & "A1"
                                Call QueryPrice(OD, "ANY")
                            End If


                        Else
                            If ER.ICRIP = True And ER.StepBOB2 = True Then
                                Size = Size & "G1 "
                                OD = OD & "G1"
                                Call QueryPrice(OD, "ANY")
                            Else
                                Size = Size & "C1 "
                                OD = OD & "C1"
                                Call QueryPrice(OD, "ANY")
                            End If


                        End If
                    Else
                        ' Without a motor, ERD06 takes no adapter, ERD10 takes only IEC1, and
                        ' ERD15 takes the first of IEC(0), IEC(1), IEC(2) that is set; ERD20 gets
                        ' none.
                        If SelectedRod.Actuator = "ERD06" Then   'do nothing
                        ElseIf SelectedRod.Actuator = "ERD10" Then
                            If ER.IEC(0) = True Then
                                Size = Size & "IEC1 "
                                Call QueryPrice("IEC1", "ERD10")
                            End If
                        ElseIf SelectedRod.Actuator = "ERD15" Then
                            If ER.IEC(0) = True Then
                                Size = Size & "IEC1 "
                                Call QueryPrice("IEC1", "ERD15")
                            ElseIf ER.IEC(1) = True Then
                                Size = Size & "IEC2 "
                                Call QueryPrice("IEC2", "ERD15")
                            ElseIf ER.IEC(2) = True Then
                                Size = Size & "IEC3 "
                                Call QueryPrice("IEC3", "ERD15")
                            End If
                        End If
                    End If
                Else
                    ' Other families without a motor may add both XY and XJ, each prefixed by
                    ' MotorDrive. Otherwise a custom motor (Outcome 1) adds XY for NoMotorMount 0
                    ' or XJ for 1, prefixed by the custom motor name.
                    If ER.StepXY = True Or ER.StepXJ = True Then
                        If ER.StepXY = True Then
                            Size = Size & SelectedRod.MotorDrive & "XY "
                            Call QueryPrice("XY", "ANY")
                        End If
                        If ER.StepXJ = True Then
                            Size = Size & SelectedRod.MotorDrive & "XJ "
                            Call QueryPrice("XJ", "ANY")
                        End If
                    ElseIf ER.Custom.Outcome = 1 Then
                        If ER.NoMotorMount = 0 And ER.Custom.Outcome = 1 Then
                            Size = Size & ER.CustomMotor_Renamed & "XY "
                            Call QueryPrice("XY", "ANY")

                        ElseIf ER.NoMotorMount = 1 And ER.Custom.Outcome = 1 Then
                            Size = Size & ER.CustomMotor_Renamed & "XJ "
                            Call QueryPrice("XJ", "ANY")
                        End If
                    End If
                End If
            End If

            ' The reduction deferred through MotVar follows the motor tokens and is priced for any
            ' actuator.
            If MotVar = True Then
                Size = Size & SelectedRod.Reduction & " "
                Call QueryPrice(SelectedRod.Reduction, "ANY")
            End If

            ' Controller 1 with a drive prices SSC plus the axis count; + binds tighter than &, so
            ' HowMany 2 gives SSC3.
            If ER.Controller = 1 And CBool(ER.Drive) Then
                Call QueryPrice("SSC" & ER.SSC.HowMany + 1, "ANY")
                ' The digit reads the first HowMany axis flags as a binary number plus one.
                ' HowMany 1 gives 1 or 2, HowMany 2 with axes 1,0 gives 3, and three axes 1,1,0
                ' give 7. HowMany 0 gives 0. An axis value other than 0 or 1 leaves the digit at
                ' 0, and HowMany above 3 still reads three axes.
                If ER.SSC.HowMany = 0 Then
                    multipurposevariable = 0
                ElseIf ER.SSC.HowMany = 1 Then
                    If ER.SSC.Axis(0) = 0 Then
                        multipurposevariable = 1
                    Else
                        multipurposevariable = 2
                    End If
                ElseIf ER.SSC.HowMany = 2 Then
                    If ER.SSC.Axis(0) = 0 And ER.SSC.Axis(1) = 0 Then
                        multipurposevariable = 1
                    ElseIf ER.SSC.Axis(0) = 0 And ER.SSC.Axis(1) = 1 Then
                        multipurposevariable = 2
                    ElseIf ER.SSC.Axis(0) = 1 And ER.SSC.Axis(1) = 0 Then
                        multipurposevariable = 3
                    ElseIf ER.SSC.Axis(0) = 1 And ER.SSC.Axis(1) = 1 Then
                        multipurposevariable = 4
                    End If
                Else
                    If ER.SSC.Axis(0) = 0 And ER.SSC.Axis(1) = 0 And ER.SSC.Axis(2) = 0 Then
                        multipurposevariable = 1
                    ElseIf ER.SSC.Axis(0) = 0 And ER.SSC.Axis(1) = 0 And ER.SSC.Axis(2) = 1 Then
                        multipurposevariable = 2
                    ElseIf ER.SSC.Axis(0) = 0 And ER.SSC.Axis(1) = 1 And ER.SSC.Axis(2) = 0 Then
                        multipurposevariable = 3
                    ElseIf ER.SSC.Axis(0) = 0 And ER.SSC.Axis(1) = 1 And ER.SSC.Axis(2) = 1 Then
                        multipurposevariable = 4
                    ElseIf ER.SSC.Axis(0) = 1 And ER.SSC.Axis(1) = 0 And ER.SSC.Axis(2) = 0 Then
                        multipurposevariable = 5
                    ElseIf ER.SSC.Axis(0) = 1 And ER.SSC.Axis(1) = 0 And ER.SSC.Axis(2) = 1 Then
                        multipurposevariable = 6
                    ElseIf ER.SSC.Axis(0) = 1 And ER.SSC.Axis(1) = 1 And ER.SSC.Axis(2) = 0 Then
                        multipurposevariable = 7
                    ElseIf ER.SSC.Axis(0) = 1 And ER.SSC.Axis(1) = 1 And ER.SSC.Axis(2) = 1 Then
                        multipurposevariable = 8
                    End If
                End If
                ' HowMany 2 with digit 3 writes "SSC33 "; the digit itself has no price line.
                Size = Size & "SSC" & ER.SSC.HowMany + 1 & multipurposevariable & " "
                If ER.SSC.SIT Then
                    Size = Size & "SIT "
                    Call QueryPrice("SIT", "ANY")
                End If
                ' The break-out choice always adds a token: BOY is priced when set, and BON is
                ' unpriced otherwise.
                If ER.SSC.BreakOut Then
                    Size = Size & "BOY "
                    Call QueryPrice("BOY", "ANY")
                Else
                    Size = Size & "BON "
                End If
                If ER.SSC.Joystick Then
                    Size = Size & "JS "
                    Call QueryPrice("JS", "ANY")
                End If
            End If

            ' Controller 2 writes MS either way; MRS motors price MSS and other motors price MSC.
            If ER.Controller = 2 And CBool(ER.Drive) Then

                If Mid(SelectedRod.MotorChosen, 1, 3) = "MRS" Then
                    Size = Size & "MS "
                    Call QueryPrice("MSS", "ANY")
                ElseIf ER.Controller = 2 Then
                    Size = Size & "MS "
                    Call QueryPrice("MSC", "ANY")
                End If

                If ER.MSCPIT Then
                    Size = Size & "PIT "
                    Call QueryPrice("PIT", "ANY")
                End If
            End If

            ' Controller 4 prices PV plus the last two characters of DriveChosen, except for the
            ' ICM20 motor.
            If ER.Controller = 4 And CBool(ER.Drive) And SelectedRod.MotorChosen <> "ICM20" Then
                Size = Size & "PV "
                Call QueryPrice("PV" & Right(SelectedRod.DriveChosen, 2), "ANY")
            End If

            ' The CRZ line is added only for non-stepper motors.
            If ER.SSC.RS232 = 1 And SelectedRod.MotorType <> "Stepper" Then ' Add to Part4 BOM CRZ
                Size = Size & "CRZ "
                Call QueryPrice("CRZ", "ANY")
            End If

            ' MRV motors other than MRV11, when a motor is included, take a cable: length 0 gives
            ' CR6, 1 gives CR15, and any other value gives none.
            If Mid(SelectedRod.MotorChosen, 1, 3) = "MRV" And SelectedRod.MotorChosen <> "MRV11" And ER.IncludeMotor = True Then
                If ER.SSC.CableLength = 0 Then
                    Size = Size & "CR6 "
                    Call QueryPrice("CR6", "ANY")
                ElseIf ER.SSC.CableLength = 1 Then
                    Size = Size & "CR15 "
                    Call QueryPrice("CR15", "ANY")
                End If
            End If
            ' SPL marks a special order and has no price line.
            If ER.Special Then
                Size = Size & "SPL "
            End If

            ' Reached only when every step above succeeded.
            TextString = Size

        Catch ex As Exception
            report_error("Electric.GetRodConfigurator", "Exception", "Exception: " & ex.ToString())
        End Try

        Return TextString
	End Function

	''' <summary>
	''' Prices one part of the order code. It finds the PRD row whose option is Code and whose
	''' actuator is Key; "ANY" on either side matches any actuator, and an exact actuator row wins.
	''' The row's price is multiplied by Quantity: a stroke length (inches for SK, millimetres for
	''' SM) or a count such as 2. The part is added to ER.CBD (ER.NumberOptions is its last index)
	''' and to ER.TotalPrice, and the total becomes the candidate's IndividualPrice (SelectedEl when
	''' FromWhat is 0, else SelectedRod). The configurators set ER.NumberOptions to -1 before the
	''' first part, which starts a new total. A part missing from the price list is listed at 0.
	''' </summary>
	Public Sub QueryPrice(ByVal Code As String, ByVal Key As String, Optional ByVal Quantity As Single = 1)
		Dim I As Short
		Dim Found As Short
		Try
			' Any negative count restarts the list, which is how the configurators' reset to -1
			' also clears ER.TotalPrice.
			If ER.NumberOptions < 0 Then
				ER.NumberOptions = -1
				ER.TotalPrice = 0
			End If
			' -1 means no row has been found yet.
			Found = -1
			' Without a loaded table, the part is listed at 0 under its own code.
			If PRD IsNot Nothing Then
				For I = 0 To NoPRD
					' A row matches on option and on either an exact actuator or, while nothing
					' has been found yet, a wildcard. For BL with Key IMA33 over rows (BL, ANY)
					' then (BL, IMA33), the first row is taken and the second replaces it and ends
					' the loop. With Key "ANY", the first row for the code is taken, and a later
					' row whose actuator is "ANY" replaces it.
					If PRD(I).Option_Renamed = Code And (PRD(I).Actuator = Key Or (Found < 0 And (PRD(I).Actuator = "ANY" Or Key = "ANY"))) Then
						Found = I
						' An exact match ends the search, so a wildcard row further down cannot
						' override it.
						If PRD(I).Actuator = Key Then Exit For
					End If
				Next I
			End If

			ER.NumberOptions = ER.NumberOptions + 1
			' Grows ER.CBD by one slot and keeps the entries already listed.
			ReDim Preserve ER.CBD(ER.NumberOptions)
			ER.CBD(ER.NumberOptions).Abbrev = Code
			If Found >= 0 Then
				' A row priced 2 per millimetre with a 150 mm stroke gives a line of 300.
				ER.CBD(ER.NumberOptions).Price = PRD(Found).Price * Quantity
				ER.CBD(ER.NumberOptions).Description = PRD(Found).Description
			Else
				ER.CBD(ER.NumberOptions).Price = 0
				' An unknown part keeps its code as its description so that it still shows on the
				' list.
				ER.CBD(ER.NumberOptions).Description = Code
			End If
			ER.TotalPrice = ER.TotalPrice + ER.CBD(ER.NumberOptions).Price

			' The whole running total, not just this line, becomes the candidate's price, so after
			' the last call it holds the full configuration price.
			If FromWhat = 0 Then
				SelectedEl.IndividualPrice = CDec(ER.TotalPrice)
			Else
				SelectedRod.IndividualPrice = CDec(ER.TotalPrice)
			End If
		Catch ex As Exception
			report_error("Electric.QueryPrice", "Exception", "Exception: " & ex.ToString())
		End Try
	End Sub

	''' <summary>
	''' The switch part of the order code: one token per switch in ER.SD(0 to NumberSwitches), "SW"
	''' and the switch's place in the ElSwandOpt list (1 based), then "Q" for a quick-disconnect
	''' lead. Each token ends in a space and is priced through QueryPrice. With no switches the
	''' result is empty.
	''' </summary>
	Public Function SwitchString() As String
		Dim i As Short
		Dim Token As String
		Dim Switches As String = String.Empty
		Try
			' NumberSwitches is the last index, so -1 means the loop does not run.
			For i = 0 To ER.NumberSwitches
				' The stored choice is zero based: choice 0 gives SW1, and choice 2 with a nonzero
				' lead gives "SW3Q ".
				Token = "SW" & CStr(ER.SD(i).Switches + 1)
				' A stored lead other than 0 is the quick-disconnect lead.
				If ER.SD(i).Lead <> 0 Then Token = Token & "Q"
				Switches = Switches & Token & " "
				' Each switch is its own price line, so two identical switches are listed and
				' charged twice.
				Call QueryPrice(Token, "ANY")
			Next i
		Catch ex As Exception
			report_error("Electric.SwitchString", "Exception", "Exception: " & ex.ToString())
		End Try
		' After an exception, the tokens gathered before it are still returned.
		Return Switches
	End Function

	''' <summary>
	''' The rodless twin of GetRodConfigurator: builds SelectedEl's order code by appending one token
	''' per chosen part, each ending in a space, and prices each part through QueryPrice. LMX, BON,
	''' SPL and the SSC axis digit carry no price; the base and screw lines have no token of their
	''' own. The result is returned only if every step succeeds; on any exception it is empty.
	''' </summary>
	Public Function GetConfigurator() As String

		' Remains empty unless every step below succeeds.
		Dim TextString As String = String.Empty
		Dim Size As String
		Dim Trial As String
		Dim Length As Single
		Dim Digit As Short
		Dim i As Short
		Dim StepFlags() As Boolean
		' StepCodes lines up by index with StepFlags below, so both lists must keep the same
		' order.
		Dim StepCodes() As String = {"DS", "SI", "ENC", "HUB", "MMI", "BOB1", "BOB2"}

		Try
			Trial = SelectedEl.Actuator
			' The model token is simply actuator and nut, with no family-specific form as for
			' rods.
			Size = SelectedEl.Actuator & " " & SelectedEl.ScrewNut & " "

			' Starts a new price list and total before the base line, as the rod configurator
			' does.
			ER.NumberOptions = -1
			' The base is keyed by actuator plus nut, and the screw line by actuator alone.
			Call QueryPrice("BASE", Trial & SelectedEl.ScrewNut)
			Call QueryPrice(SelectedEl.ScrewNut, Trial)

			' Metric models state the stroke in millimetres (SM), the others in inches (SK). The
			' stroke line is priced per unit of that length.
			If SelectedEl.Metric Then
				' Length is the quantity for the SM line, so a metric model entered in inches is
				' priced per converted millimetre and written with one to three decimals.
				If UserSettings.Units = "English" Then Length = InchtoMM(ER.Stroke) Else Length = ER.Stroke
				Size = Size & "SM" & VB6.Format(Length, "#####0.0##") & " "
				Call QueryPrice("SM", Trial & SelectedEl.ScrewNut, Length)
			Else
				If UserSettings.Units = "English" Then Length = ER.Stroke Else Length = MMtoInch(ER.Stroke)
				Size = Size & "SK" & VB6.Format(Length, "#####0.000") & " "
				Call QueryPrice("SK", Trial & SelectedEl.ScrewNut, Length)
			End If

			' Carrier 1 writes the auxiliary carriage named in AuxCarUsed but prices it under DC.
			If SelectedEl.Carrier = 1 Then
				Size = Size & SelectedEl.AuxCarUsed & " "
				Call QueryPrice("DC", Trial)
			End If

			' Mounting parts chosen in ElMount. An Allow flag of 2 means the part is offered (T-nuts
			' also with 0), and counts are priced per piece.
			If SelectedEl.AllowTS = 2 And ER.TubeSupport > 0 Then
				' ER.TubeSupport 3 writes "TS3 " and prices three TS pieces through Quantity.
				Size = Size & "TS" & ER.TubeSupport & " "
				Call QueryPrice("TS", Trial, ER.TubeSupport)
			End If
			If SelectedEl.AllowMP = 2 And ER.MP > 0 Then
				Size = Size & "MP" & ER.MP & " "
				Call QueryPrice("MP", Trial, ER.MP)
			End If
			If SelectedEl.AllowFloat = 2 And ER.FloatMount <> 0 Then
				Size = Size & "FM "
				Call QueryPrice("FM", Trial)
			End If
			' T-nuts come from a shared row rather than a per-actuator one, priced per nut.
			If (SelectedEl.AllowTNuts = 0 Or SelectedEl.AllowTNuts = 2) And ER.TNuts > 0 Then
				Size = Size & "TN" & ER.TNuts & " "
				Call QueryPrice("TN", "ANY", ER.TNuts)
			End If
			' For these flag options, any nonzero value adds the part once.
			If ER.DualStub <> 0 Then
				Size = Size & "DSS "
				Call QueryPrice("DSS", Trial)
			End If
			If ER.Grease <> 0 Then
				Size = Size & "GR "
				Call QueryPrice("GR", "ANY")
			End If
			If ER.Bellows <> 0 Then
				Size = Size & "BL "
				Call QueryPrice("BL", Trial)
			End If
			If ER.SensorPack <> 0 Then
				Size = Size & "SP "
				Call QueryPrice("SP", Trial)
			End If

			' SwitchString carries its own trailing space.
			Size = Size & SwitchString()

			' "Not Requested" adds no token. LMX (no motor: reverse-parallel mount or extended shaft)
			' has no price line. RP units are priced per actuator, other reductions for any.
			If SelectedEl.Reduction = "LMX" Or (SelectedEl.Reduction = "Not Requested" And ER.Extended <> 0) Then
				Size = Size & "LMX "
			ElseIf SelectedEl.Reduction <> "Not Requested" And SelectedEl.Reduction <> "" Then
				' The full reduction name is the token, unlike the shortened RP token on rods.
				Size = Size & SelectedEl.Reduction & " "
				If InStr(SelectedEl.Reduction, "RP") > 0 Then
					Call QueryPrice(SelectedEl.Reduction, Trial)
				Else
					Call QueryPrice(SelectedEl.Reduction, "ANY")
				End If
			End If

			If ER.IncludeMotor Then
				' As for rods: ER.Drive 0 is a motor without drive, and the drive is not priced for
				' controller 4 or for MRS motors.
				If ER.Drive = 0 Then
					Size = Size & SelectedEl.MotorChosen & " XX "
					Call QueryPrice(SelectedEl.MotorChosen, "ANY")
				Else
					Size = Size & SelectedEl.MotorDrive & " "
					Call QueryPrice(SelectedEl.MotorChosen, "ANY")
					If ER.Controller <> 4 And InStr(SelectedEl.MotorChosen, "MRS") = 0 Then
						Call QueryPrice(SelectedEl.DriveChosen, "ANY")
					End If
				End If
				' Stepper add-ons follow the fixed order DS, SI, ENC, HUB, MMI, BOB1, BOB2, and
				' each is priced from a shared row.
				If SelectedEl.MotorType = "Stepper" Then
					StepFlags = New Boolean() {ER.StepDS, ER.StepSI, ER.StepENC, ER.StepHUB, ER.StepMMI, ER.StepBOB1, ER.StepBOB2}
					For i = 0 To 6
						If StepFlags(i) Then
							Size = Size & StepCodes(i) & " "
							Call QueryPrice(StepCodes(i), "ANY")
						End If
					Next i
				End If
				' XX is added for any motor type, not only steppers.
				If ER.StepXX Then
					Size = Size & "XX "
					Call QueryPrice("XX", "ANY")
				End If
			End If

			' The same brake rule as CalculateTorque: internal use, or a TK screw with an inline motor.
			If ER.Brake And (forInternalUseOnly Or (InStr(SelectedEl.Family, "TK") > 0 And SelectedEl.Mounting = "Inline" And SelectedEl.Movement = "Screw")) Then
				Size = Size & "BRK "
				If SelectedEl.MotorType = "Stepper" Then
					Call QueryPrice("BRK" & SelectedEl.Nema & "ST", "ANY")
				Else
					Call QueryPrice("BRK" & SelectedEl.Nema & "SV", "ANY")
				End If
			End If

			If ER.Controller = 1 And CBool(ER.Drive) Then
				Call QueryPrice("SSC" & ER.SSC.HowMany + 1, "ANY")
				' The digit after the axis count is the axis pattern read as a binary number, plus
				' one, as in GetRodConfigurator; with no extra axes it is 0.
				Digit = 0
				' Min caps the loop at three axes, and HowMany 0 gives the empty range 0 To -1.
				' Axes 1,0 build 1*2+0 = 2, which the next step raises to 3.
				For i = 0 To Min(ER.SSC.HowMany, 3) - 1
					Digit = Digit * 2 + ER.SSC.Axis(i)
				Next i
				' Adding one only when extra axes exist keeps the digit 0 for a single-axis
				' controller.
				If ER.SSC.HowMany > 0 Then Digit = Digit + 1
				Size = Size & "SSC" & ER.SSC.HowMany + 1 & Digit & " "
				If ER.SSC.SIT Then
					Size = Size & "SIT "
					Call QueryPrice("SIT", "ANY")
				End If
				If ER.SSC.BreakOut Then
					Size = Size & "BOY "
					Call QueryPrice("BOY", "ANY")
				Else
					Size = Size & "BON "
				End If
				If ER.SSC.Joystick Then
					Size = Size & "JS "
					Call QueryPrice("JS", "ANY")
				End If
			End If

			If ER.Controller = 2 And CBool(ER.Drive) Then
				' The token is MS for both controller variants; the motor decides which line is
				' priced.
				Size = Size & "MS "
				If Mid(SelectedEl.MotorChosen, 1, 3) = "MRS" Then
					Call QueryPrice("MSS", "ANY")
				Else
					Call QueryPrice("MSC", "ANY")
				End If
				If ER.MSCPIT Then
					Size = Size & "PIT "
					Call QueryPrice("PIT", "ANY")
				End If
			End If

			' The price code is PV plus the last two characters of the drive name.
			If ER.Controller = 4 And CBool(ER.Drive) Then
				Size = Size & "PV "
				Call QueryPrice("PV" & Right(SelectedEl.DriveChosen, 2), "ANY")
			End If

			' RS232 adds CRZ only for non-stepper motors, as for rods.
			If ER.SSC.RS232 = 1 And SelectedEl.MotorType <> "Stepper" Then
				Size = Size & "CRZ "
				Call QueryPrice("CRZ", "ANY")
			End If
			If ER.Special Then
				Size = Size & "SPL "
			End If

			' Reached only when every step above succeeded.
			TextString = Size

		Catch ex As Exception
			report_error("Electric.GetConfigurator", "Exception", "Exception: " & ex.ToString())
		End Try

		Return TextString
	End Function

End Module
