Option Strict Off
Option Explicit On

''' <summary>
''' Report page 1 (screen 80): the summary of the sized job. It shows the order code of the chosen
''' actuator with the options picked after sizing, its priced parts and total where prices may be
''' shown, and the engineer, customer, distributor and application text. reportSetup writes
''' txtDistrib and txtCustom and calls ReDisplayPrice.
''' </summary>
Friend Class AllReport
	Inherits System.Windows.Forms.Form

	Private Sub AllReport_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Try
			BringToFront()
			Loading = True
			CenterForm(Me)
			ER.CurrentScreen = 80
			If ER.FurthestScreen < 80 Then ER.FurthestScreen = 80

			' The order code is built again here, because the mounts, switches and controller were
			' chosen after sizing. Building it also fills ER.CBD with the priced parts. FromWhat 0 is
			' rodless (SelectedEl), any other value rod (SelectedRod).
			If FromWhat = 0 Then
				ER.Configurator = GetConfigurator()
				Actuator.Text = SelectedEl.Actuator
				Motor.Text = SelectedEl.MotorDrive
			Else
				ER.Configurator = GetRodConfigurator()
				Actuator.Text = SelectedRod.Actuator
				Motor.Text = SelectedRod.MotorDrive
			End If
			' A code that could not be built comes back empty; the one chosen at sizing stands in.
			If Trim(ER.Configurator) = "" Then ER.Configurator = ER.LatestAct
			' LatestAct follows, as sizing again (LoadElApp) builds each code with these choices
			' and finds the chosen actuator by it.
			ER.LatestAct = ER.Configurator
			Config.Text = ER.Configurator
			If Not ER.IncludeMotor Then
				Motor.Text = Trim("Motor supplied by the customer " & Trim(ER.Custom.Mfg & " " & ER.Custom.Model))
			End If
			StrokeLength.Text = Format(ER.Stroke, "0.00")
			_LengthUnit_0.Text = User.Length

			' A job without its own report text takes the defaults kept by reportSetup.
			If ER.Engineer = "" Then ER.Engineer = UserSettings.Engineer
			If ER.Customer = "" Then ER.Customer = UserSettings.Customer
			If ER.Distributor = "" Then ER.Distributor = UserSettings.Distributor
			If ER.ApplicationDescr = "" Then ER.ApplicationDescr = UserSettings.AppDescription
			txtEngineer.Text = ER.Engineer
			txtCustom.Text = ER.Customer
			txtDistrib.Text = ER.Distributor
			txtDescript.Text = ER.ApplicationDescr

			If UserSettings.LogoFile <> "" AndAlso System.IO.File.Exists(UserSettings.LogoFile) Then
				DistLogo.Image = System.Drawing.Image.FromFile(UserSettings.LogoFile)
			End If

			Versionlbl.Text = TOLOSIZE_VERSION
			Datelbl.Text = Format(Now, "Long Date")
			If PrintingIt Then
				' The page number and date are shown only on printed copies.
				Header.Text = "p. " & HowManyPages & "  " & Format(Now, "General Date")
			End If

			ReDisplayPrice()

			ElMDIForm.UpdateMenus()
			Loading = False
			BringToFront()
		Catch ex As Exception
			report_error("AllReport.AllReport_Load", "Exception", "Exception: " & ex.ToString)
		End Try
	End Sub

	''' <summary>
	''' Prices show only when the user asked for them (UserSettings.DisplayPrice) and either the
	''' program is for internal use or the stored password passes CheckPassword, as in reportSetup.
	''' </summary>
	Private Function PricesShown() As Boolean
		PricesShown = False
		Try
			If UserSettings.DisplayPrice = 0 Then Exit Function
			If forInternalUseOnly Then
				PricesShown = True
			Else
				PricesShown = CheckPassword(UserSettings.Password)
			End If
		Catch ex As Exception
			report_error("AllReport.PricesShown", "Exception", "Exception: " & ex.ToString)
		End Try
	End Function

	''' <summary>
	''' Lists the parts of the order code (ER.CBD up to ER.NumberOptions) and the special price
	''' entered on the options screen, and keeps their sum in ER.TotalPrice. The price column and
	''' the total are shown in the user's currency (UserSettings.Monetary at UserSettings.Equiv to
	''' the dollar) only when PricesShown allows it.
	''' </summary>
	Public Sub ReDisplayPrice()
		Dim ShowIt As Boolean
		Dim Rate As Single
		Dim Total As Single
		Dim i As Short
		Dim Row As System.Windows.Forms.ListViewItem
		Try
			ShowIt = PricesShown()
			Rate = UserSettings.Equiv
			If Rate <= 0 Then Rate = 1

			Breakdown.Items.Clear()
			Breakdown.Columns.Clear()
			Breakdown.Columns.Add("Abbrev", "Part", 110)
			If ShowIt Then
				Breakdown.Columns.Add("Descr", "Description", 420)
				Breakdown.Columns.Add("Price", "Price " & UserSettings.Monetary, 120)
			Else
				Breakdown.Columns.Add("Descr", "Description", 540)
			End If

			Total = 0
			If Not ER.CBD Is Nothing Then
				For i = 0 To ER.NumberOptions
					If i > UBound(ER.CBD) Then Exit For
					Row = Breakdown.Items.Add(ER.CBD(i).Abbrev)
					Row.SubItems.Add(ER.CBD(i).Description)
					If ShowIt Then Row.SubItems.Add(Format(ER.CBD(i).Price * Rate, "0.00"))
					Total = Total + ER.CBD(i).Price
				Next i
			End If
			If ER.Special Then
				Row = Breakdown.Items.Add("SPL")
				Row.SubItems.Add(ER.SpecialDescription)
				If ShowIt Then Row.SubItems.Add(Format(ER.SpecialPrice * Rate, "0.00"))
				Total = Total + ER.SpecialPrice
			End If
			ER.TotalPrice = Total

			TotalPrice.Text = UserSettings.Monetary & " " & Format(Total * Rate, "0.00")
			TotalPrice.Visible = ShowIt
			TotalPricelbl.Visible = ShowIt
		Catch ex As Exception
			report_error("AllReport.ReDisplayPrice", "Exception", "Exception: " & ex.ToString)
		End Try
	End Sub

	Public Sub btnNext_Click()
		Try
			Me.Close()
			AllData.Show()
		Catch ex As Exception
			report_error("AllReport.btnNext_Click", "Exception", "Exception: " & ex.ToString)
		End Try
	End Sub

	''' <summary>
	''' Goes back the way ElSwandOpt's Next came: through InLineSizing when there is no motor and
	''' the customer's motor mounts on the actuator (NoMotorMount 0 or 1), else to ElSwandOpt.
	''' </summary>
	Public Sub btnPrevious_Click()
		Try
			Me.Close()
			If Not ER.IncludeMotor And (ER.NoMotorMount = 1 Or ER.NoMotorMount = 0) Then
				InLineSizing.Show()
			Else
				ElSwandOpt.Show()
			End If
		Catch ex As Exception
			report_error("AllReport.btnPrevious_Click", "Exception", "Exception: " & ex.ToString)
		End Try
	End Sub

	Public Sub btnPrint_Click()
		Try
			ElPrintOptions.Show()
			Me.Show()
		Catch ex As Exception
			report_error("AllReport.btnPrint_Click", "Exception", "Exception: " & ex.ToString)
		End Try
	End Sub

	Public Sub RemoteUnload()
		Try
			Me.Close()
		Catch ex As Exception
			report_error("AllReport.RemoteUnload", "Exception", "Exception: " & ex.ToString)
		End Try
	End Sub

	Private Sub txtCustom_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtCustom.TextChanged
		Try
			ER.Customer = txtCustom.Text
		Catch ex As Exception
			report_error("AllReport.txtCustom_TextChanged", "Exception", "Exception: " & ex.ToString)
		End Try
	End Sub

	Private Sub txtDistrib_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtDistrib.TextChanged
		Try
			ER.Distributor = txtDistrib.Text
		Catch ex As Exception
			report_error("AllReport.txtDistrib_TextChanged", "Exception", "Exception: " & ex.ToString)
		End Try
	End Sub

	Private Sub txtDescript_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtDescript.TextChanged
		Try
			ER.ApplicationDescr = txtDescript.Text
		Catch ex As Exception
			report_error("AllReport.txtDescript_TextChanged", "Exception", "Exception: " & ex.ToString)
		End Try
	End Sub

	''' <summary>
	''' The double quote is dropped because the job file writes these texts between quotes.
	''' </summary>
	Private Sub AllReport_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
		Try
			If Asc(eventArgs.KeyChar) = 34 Then eventArgs.Handled = True
		Catch ex As Exception
			report_error("AllReport.AllReport_KeyPress", "Exception", "Exception: " & ex.ToString)
		End Try
	End Sub

	Private Sub AllReport_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
		Try
			HelpProviderFenlenex = New HelpProvider()
			HelpProviderFenlenex.HelpNamespace = Common.AppPath & "\ElectricHelp.chm"
			Help.ShowHelp(Me, HelpProviderFenlenex.HelpNamespace, HelpNavigator.KeywordIndex, "Report Pages")
			hlpevent.Handled = True
		Catch ex As Exception
			report_error("AllReport.AllReport_HelpRequested", "Exception", "Exception: " & ex.ToString)
		End Try
	End Sub
End Class
