' Computes a weight by adding a per-inch weight times the stroke to the current TotalWeight,
' optionally adds two indexed weights, and writes the sum back into TotalWeight, converting it in
' non-English units.
Partial Module Electric
    Private Sub GetWeight(ByVal HM As Short, ByVal HR As Short)
        Dim A As Single
        Try
            ' FromWhat of 0 updates SelectedEl and also counts DistanceBetween; any other value
            ' updates SelectedRod with stroke only.
            If FromWhat = 0 Then
                If UserSettings.Units = "English" Then
                    ' Example: Wtperin 0.5, Stroke 10, DistanceBetween 4, TotalWeight 20 gives 5 +
                    ' 2 + 20 = 27.
                    A = SelectedEl.Wtperin * ER.Stroke + SelectedEl.Wtperin * SelectedEl.DistanceBetween + SelectedEl.TotalWeight
                Else
                    A = SelectedEl.Wtperin * MMtoInch(ER.Stroke) + SelectedEl.Wtperin * SelectedEl.DistanceBetween + SelectedEl.TotalWeight
                End If
                If ER.IncludeMotor = True Then
                    ' HM and HR are used as indexes only when IncludeMotor is True.
                    A = A + MDA(HM).Weight + RD(HR).Weight
                End If
                If UserSettings.Units = "English" Then
                    SelectedEl.TotalWeight = A
                Else
                    SelectedEl.TotalWeight = LbtoKg(A)
                End If
            Else
                If UserSettings.Units = "English" Then
                    A = SelectedRod.Wtperin * ER.Stroke + SelectedRod.TotalWeight
                Else
                    A = SelectedRod.Wtperin * MMtoInch(ER.Stroke) + SelectedRod.TotalWeight
                End If
                If ER.IncludeMotor = True Then
                    A = A + MDA(HM).Weight + RD(HR).Weight
                End If
                If UserSettings.Units = "English" Then
                    SelectedRod.TotalWeight = A
                Else
                    SelectedRod.TotalWeight = LbtoKg(A)
                End If
            End If
        Catch e As Exception
            ' Exceptions are reported under this method's name and not rethrown.
            Call report_error("Electric.GetWeight", "Exception", "Exception: " & e.ToString)

        End Try

    End Sub

End Module
