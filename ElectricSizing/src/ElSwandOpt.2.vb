' Runs when a Windows Forms options dialog loads and makes the dialog match the selected actuator
' and the stored option values. It picks the actuator and motor type from SelectedEl or
' SelectedRod according to FromWhat, fills the switch and lead lists, rebuilds the list of
' switches already added, and shows, hides, checks and enables the controller, cable, encoder,
' stepper, ICR, IMA, ERD and ACS controls. In several branches it also writes corrected values
' back into ER fields. The Loading flag is raised first and cleared as the last step, and the
' whole body runs inside one Try block.
#Region "Imports"
Imports ElectricSizing.ElectricStructures
Imports ElectricSizing.modError
#End Region
Partial Friend Class ElSwandOpt
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Later blocks depend on earlier ones, so the order matters. Switches and Leads are filled
    ''' before the combo boxes, the combo boxes before the stored switches are replayed into them,
    ''' and ER.Controller is adjusted before it is used as a control index. Any exception ends the
    ''' handler early and goes to report_error.
    ''' </summary>
    Private Sub ElSwandOpt_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim i As Short
        Dim Err As Short
        Dim tempLead, tempSwitch, tempMotorType As String
        Try
            Loading = True
            CenterForm(Me)
            ER.CurrentScreen = 70
            ' FromWhat 0 takes the motor type from SelectedEl and any other value takes it from
            ' SelectedRod. tempMotorType then drives every later motor-type branch, although a few
            ' checks still read both SelectedEl.MotorType and SelectedRod.MotorType directly.
            If FromWhat = 0 Then
                tempMotorType = SelectedEl.MotorType
            Else
                tempMotorType = SelectedRod.MotorType
            End If
            ' Only Leads(0) and Leads(2) are ever filled, in all three branches. The switch list
            ' is six entries here, three plus blanks for ERD with Series(4), and five plus a blank
            ' otherwise. Blank strings are kept so that each slot index stays stable.
            If ((SelectedEl.Family = "MXES" Or SelectedEl.Family = "MXEP" Or SelectedEl.Family = "MXBP" Or SelectedEl.Family = "MXBU") And (ER.Series(5) = True Or ER.Series(6) = True) And FromWhat = 0) Or (SelectedRod.Family = "ICR" And ER.Series(3) = True) Or (SelectedRod.Family = "RSA" And ER.Series(0) = True) Then
                Switches(0) = "Reed Switch, N.O."
                Switches(1) = "Reed Switch, N.C."
                Switches(2) = "Solid State, N.O., Sourcing(PNP)"
                Switches(3) = "Solid State, N.O., Sinking(NPN)"
                Switches(4) = "Solid State, N.C., Sourcing(PNP)"
                Switches(5) = "Solid State, N.C., Sinking(NPN)"
                Leads(0) = "5 m (16.4 ft) Lead"
                Leads(2) = "5 m (16.4 ft) QD Lead"
            ElseIf SelectedRod.Family = "ERD" And ER.Series(4) = True Then
                Switches(0) = "Reed Switch, N.O."
                Switches(1) = "Solid State, N.O., Sourcing(PNP)"
                Switches(2) = "Solid State, N.O., Sinking(NPN)"
                Switches(3) = ""
                Switches(4) = ""
                Switches(5) = ""
                Leads(0) = "5 m (16.4 ft) Lead"
                Leads(2) = "5 m (16.4 ft) QD Lead"
            Else
                Switches(0) = "Reed Switch - Form C"
                Switches(1) = "Reed Switch - Form A"
                Switches(2) = "AC Triac"
                Switches(3) = "Hall -Effect - Sinking"
                Switches(4) = "Hall -Effect - Sourcing"
                Switches(5) = ""
                Leads(0) = "5 m (16.4 ft) Lead"
                Leads(2) = "5 m (16.4 ft) Lead QD"
            End If

            ' This hides the encoder, BOB and MSC groups for both servo motor types. Later blocks,
            ' for example the ERD and ACS sections, can show some of them again.
            If tempMotorType = "Brushed" Or tempMotorType = "Brushless" Then
                grpBOB.Visible = False
                grpENC.Visible = False
                MSCOptions.Visible = False
                MSCInterface.Checked = False
            End If
            If tempMotorType <> "Stepper" And ER.Controller = 6 Then ER.Controller = 4

            If ((SelectedEl.Family = "MXES" Or SelectedEl.Family = "MXEP" Or SelectedEl.Family = "MXBP" Or SelectedEl.Family = "MXBU") And (ER.Series(5) = True Or ER.Series(6) = True) And FromWhat = 0) Or (FromWhat = 1 And SelectedRod.Family = "ICR") Then
                SwitchSelection.Items.Clear()
                SwitchSelection.Items.Add((Switches(0)))
                SwitchSelection.Items.Add((Switches(1)))
                SwitchSelection.Items.Add((Switches(2)))
                SwitchSelection.Items.Add((Switches(3)))
                SwitchSelection.Items.Add((Switches(4)))
                SwitchSelection.Items.Add((Switches(5)))
            Else
                If ER.Controller <> 1 Then
                    SwitchSelection.Items.Clear()
                    SwitchSelection.Items.Add((Switches(0)))
                    SwitchSelection.Items.Add((Switches(1)))
                    SwitchSelection.Items.Add((Switches(2)))
                    SwitchSelection.Items.Add((Switches(3)))
                    SwitchSelection.Items.Add((Switches(4)))
                    SwitchSelection.Items.Add((Switches(5)))
                Else
                    SwitchSelection.Items.Clear()
                    SwitchSelection.Items.Add((Switches(0)))
                    SwitchSelection.Items.Add((Switches(1)))
                    SwitchSelection.Items.Add((Switches(2)))
                    SwitchSelection.Items.Add((Switches(3)))

                End If
            End If

            ' The lead combo holds two items. Index 0 is Leads(0) and index 1 is Leads(2). This is
            ' why a stored lead value of 2 is remapped to 1 further down.
            LeadTypes.Items.Clear()
            LeadTypes.Items.Add((Leads(0)))
            LeadTypes.Items.Add((Leads(2)))
            ' TKS and TKB, when not coming from the rod path, get only the plain lead and the
            ' SensorPak checkbox. Every other case clears ER.SensorPack and ER.Bellows, so the
            ' sensor pack checkbox shows unchecked for them.
            If (SelectedEl.Family = "TKS" Or SelectedEl.Family = "TKB") And FromWhat <> 1 Then
                LeadTypes.Items.Clear()
                LeadTypes.Items.Add((Leads(0)))
                SensorPak.Visible = True
            Else
                ER.SensorPack = False
                ER.Bellows = 0
            End If

            SensorPak.CheckState = ER.SensorPack

            ' NumberSwitches is the index of the last stored entry, and -1 means none. Example: a
            ' value of 2 replays entries 0, 1 and 2. Each entry is selected in both combos so that
            ' their Text gives the display names. The combos therefore end up showing the last
            ' entry.
            If ER.NumberSwitches > -1 Then
                For i = 0 To ER.NumberSwitches
                    SwitchSelection.SelectedIndex = ER.SD(i).Switches
                    ' A stored value of 2 names Leads(2), which sits at combo index 1. The stored
                    ' entry is rewritten to 1 so that it matches the combo.
                    If ER.SD(i).Lead = 2 Then ER.SD(i).Lead = 1
                    ' With only one lead item (TKS/TKB), index 1 is out of range. The user is
                    ' told, and both the combo and the stored entry fall back to 0. Example: a TKS
                    ' entry with Lead 2 becomes 1, then Count - 1 = 0 < 1, so it becomes 0 with a
                    ' message.
                    If LeadTypes.Items.Count - 1 >= ER.SD(i).Lead Then
                        LeadTypes.SelectedIndex = ER.SD(i).Lead
                    Else
                        Err = MsgBox("Quick Disconnect Leads are not available with this model, converting to straight leads")
                        LeadTypes.SelectedIndex = 0
                        ER.SD(i).Lead = 0
                    End If
                    tempSwitch = SwitchSelection.Text
                    tempLead = LeadTypes.Text
                    ' Each added line reads "<switch> <LanguageWith> <lead>", built from the combo
                    ' texts just selected.
                    SwitchesAdded.Items.Add((tempSwitch & " " & LanguageWith & " " & tempLead))
                Next i
            End If

            ' The price adjustment and description fields are shown only when ER.Special is set.
            ' Label3 to Label5 are hidden in the Else branch but are not changed when Special is
            ' set.
            IsSpecial.CheckState = ER.Special
            If ER.Special <> False Then
                PriceAdj.Visible = True
                PriceDescr.Visible = True
            Else
                PriceAdj.Visible = False
                PriceDescr.Visible = False
                Label3.Visible = False
                Label4.Visible = False
                Label5.Visible = False

            End If
            ' Val reads the leading number of ER.SpecialPrice and Format gives two decimals. For
            ' example "12.5" shows as "12.50", and text with no leading number shows "0.00".
            PriceAdj.Text = Format((Val(ER.SpecialPrice)), "0.00")
            PriceDescr.Text = ER.SpecialDescription

            If forInternalUseOnly = True Then
                Special.Visible = True
            Else
                Special.Visible = False
            End If

            If ER.IncludeMotor = True And ER.Drive <> 0 Then
                If ER.Drive = 0 Then TypeController.Enabled = False

                If tempMotorType <> "Stepper" Then
                    Controller(ER.Controller).Checked = True
                End If

                ' Brushless and Brushed both hide controller choices 1 and 2 and take the text for
                ' choice 2 from MSCDescription. Brushless shows AxiomCabling only when "MRV11" is
                ' absent from ER.LatestAct, because InStr returns 0 when the text is not found.
                If tempMotorType = "Brushless" Then
                    Controller(2).Text = MSCDescription.Text
                    Controller(2).Visible = False
                    Controller(1).Visible = False

                    If InStr(ER.LatestAct, "MRV11") <= 0 Then
                        AxiomCabling.Visible = True
                    End If
                    SingleAxis.Text = "Servo"
                    grpENC.Visible = False
                    chkENC.Checked = False
                    grpBOB.Visible = False
                    chkBOB1.Checked = False
                    chkBOB2.Checked = False
                ElseIf tempMotorType = "Stepper" Then
                    Controller(1).Text = "HUB, 1-4 Axis, DS"
                    Controller(2).Text = "SI, Single Axis Motion Controller/Drive"
                    Controller(3).Text = "No Controller (DS Drive only, Default)"
                    Controller(4).Visible = False
                    RS232.CheckState = 0

                    If ER.Controller <> 1 Then ER.SSC.RS232 = False
                    RS232.Visible = False
                    AxiomCabling.Visible = False
                    SingleAxis.Text = "Stepper"
                    grpENC.Visible = True
                    If Not forInternalUseOnly Then Controller(4).Visible = False
                ElseIf tempMotorType = "Brushed" Then
                    Controller(2).Text = MSCDescription.Text
                    Controller(2).Visible = False
                    Controller(1).Visible = False
                    AxiomCabling.Visible = False
                    grpENC.Visible = False
                    chkENC.Checked = False
                    grpBOB.Visible = False
                    chkBOB1.Checked = False
                    chkBOB2.Checked = False
                    SingleAxis.Text = "Servo"
                    If Not forInternalUseOnly Then Controller(4).Visible = False
                Else
                    Controller(2).Visible = False
                End If
                MSCInterface.CheckState = ER.MSCPIT

                ' ER.SSC.HowMany picks the axis-count radio and the number of axis rows shown.
                ' Stored axes are zero-based and the controls are one-based. Example: HowMany 2
                ' shows rows 1 and 2 from Axis(0) and Axis(1) and hides row 3. HowMany 0 hides all
                ' three rows.
                optAxis(ER.SSC.HowMany).Checked = True
                For i = 1 To ER.SSC.HowMany
                    Label1(i).Visible = True
                    axisCfg(i).Visible = True
                    axisCfg(i).SelectedIndex = ER.SSC.Axis(i - 1)
                Next i
                For i = ER.SSC.HowMany + 1 To 3
                    Label1(i).Visible = False
                    axisCfg(i).Visible = False
                Next i

                BreakOut.CheckState = ER.SSC.BreakOut
                SIT.CheckState = ER.SSC.SIT
                JS.CheckState = ER.SSC.Joystick

                RS232.CheckState = ER.SSC.RS232
                ' btnLen is indexed directly by ER.SSC.CableLength, so the stored value must be a
                ' valid button index.
                btnLen(ER.SSC.CableLength).Checked = True

                Select Case ER.Controller
                    Case 1
                        SSCOptions.Visible = False
                        RS232.Visible = True

                        If SelectedEl.MotorType = "Stepper" Or SelectedRod.MotorType = "Stepper" Then
                            RS232.Visible = False
                            RS232.CheckState = 0
                        End If

                        MSCOptions.Visible = False
                        MSCInterface.Checked = False
                    Case 2
                        SSCOptions.Visible = False

                        If SelectedEl.MotorType = "Stepper" Or SelectedRod.MotorType = "Stepper" Then
                            RS232.Visible = False
                            RS232.CheckState = 0
                        End If

                        ' For external users a Brushless motor cannot stay on controller 2. Both
                        ' the radio and ER.Controller move to 3.
                        If tempMotorType = "Brushless" And forInternalUseOnly = False Then
                            Controller(3).Checked = True
                            ER.Controller = 3
                        End If
                        MSCOptions.Visible = True
                        ' OP.MSC, or an external Brushless setup, hides the MSC options and
                        ' controller choices 1 and 2. Internal users get choice 2 back. Otherwise
                        ' the MSC options and choice 2 are shown.
                        If OP.MSC = True Or (forInternalUseOnly = False And tempMotorType = "Brushless") Then
                            MSCOptions.Visible = False
                            Controller(2).Visible = False
                            Controller(1).Visible = False
                            MSSDescription.Visible = False
                            If forInternalUseOnly = True Then Controller(2).Visible = True
                        Else
                            MSCOptions.Visible = True
                            Controller(2).Visible = True
                        End If
                    Case 3
                        SSCOptions.Visible = False

                        If SelectedEl.MotorType = "Stepper" Or SelectedRod.MotorType = "Stepper" Then
                            RS232.Visible = False
                            RS232.CheckState = 0
                        End If

                        If tempMotorType = "Brushless" And forInternalUseOnly = False Then

                            Controller(2).Visible = False
                            Controller(1).Visible = False
                        End If
                        ' For external users, controller choice 4 stays visible under Case 3 only
                        ' for Brushless motors.
                        If tempMotorType <> "Brushless" And forInternalUseOnly = False Then Controller(4).Visible = False

                        MSCOptions.Visible = False
                        If forInternalUseOnly And tempMotorType = "Stepper" Then Controller(2).Visible = True
                    Case 4
                        SSCOptions.Visible = False
                        RS232.Visible = True

                        If SelectedEl.MotorType = "Stepper" Or SelectedRod.MotorType = "Stepper" Then
                            RS232.Visible = False
                            RS232.CheckState = 0
                        End If

                        MSCOptions.Visible = False
                        MSCInterface.Checked = False
                        ' In Case 4, Stepper and Brushed motors are moved to controller 3 in both
                        ' ER and the UI. Brushless keeps 4.
                        If tempMotorType = "Stepper" Or tempMotorType = "Brushed" Then
                            ER.Controller = 3
                            Controller(3).Checked = True
                        End If
                        If OP.MSC = True Or forInternalUseOnly = True Then
                            Controller(2).Visible = True
                        End If
                    Case Else
                        If OP.MSC = True Or forInternalUseOnly = True Then
                            Controller(2).Visible = True
                        End If
                End Select
            Else
                ' This branch applies with no included motor or with ER.Drive = 0. The controller
                ' is fixed at 3, and only internal users see choice 2.
                ER.Controller = 3
                TypeController.Visible = False
                AxiomCabling.Visible = False
                SSCOptions.Visible = False

                If forInternalUseOnly Then
                    Controller(2).Visible = True
                End If

                MSCOptions.Visible = False
                MSCInterface.Checked = False
                RS232.Visible = False
                ER.SSC.HowMany = 0
                ER.SSC.RS232 = False
            End If
            ' This runs after both branches, so RS232 shows whatever value the branches above left
            ' in ER.SSC.RS232.
            RS232.CheckState = ER.SSC.RS232
            ' Both APF values are reset on each load before the cable checkbox is set from them.
            ER.APF = 0
            ER.APFCable = 0
            chkAPFCable.CheckState = ER.APFCable
            ' An APFVoltage of 0 selects the first voltage button, and any other value selects the
            ' second.
            If ER.APFVoltage = 0 Then
                rbAPFVolt(0).Checked = True
            Else
                rbAPFVolt(1).Checked = True
            End If

            If InStr(SelectedEl.Actuator, "B3S") And Not InStr(SelectedEl.Actuator, "B3SD") And Not (InStr(SelectedEl.Reduction, "RP") And ER.MotorMount = True) And (ER.Stroke >= 2 And ER.Stroke <= 156) Then
                chkAPF.CheckState = ER.APF
                If ER.Series(1) = True Then chkAPF.Visible = True
            Else
                chkAPF.CheckState = System.Windows.Forms.CheckState.Unchecked

                ER.APF = 0
            End If

            If ER.APF <> 0 Then
                APFOptions.Visible = True
            End If

            ' Whatever the APF branches above chose, these lines leave the APF checkbox, the APF
            ' options and the APF cable checkbox hidden and unchecked.
            chkAPF.Visible = False
            chkAPF.Checked = False
            APFOptions.Visible = False
            chkAPFCable.Visible = False
            chkAPFCable.Checked = False
            lblActuatorSelected.Text = ER.LatestAct

            ' The stepper controller radio comes from the Step flags. DS and HUB together give
            ' choice 1, otherwise SI gives choice 2, otherwise choice 3. Example: DS only gives
            ' choice 3. Each temp_Step flag copies its ER flag.
            If tempMotorType = "Stepper" And ER.Drive <> 0 Then
                If ER.StepDS = True And ER.StepHUB = True Then
                    Controller(1).Checked = True
                ElseIf ER.StepSI = True Then
                    Controller(2).Checked = True
                Else
                    Controller(3).Checked = True
                End If
                ' DS alone, or neither DS nor SI, shows BOB1 and hides and unchecks BOB2. The
                ' neither case also shows the encoder group.
                If ER.StepDS = True Then
                    temp_StepDS = True
                    grpBOB.Visible = True
                    chkBOB1.Visible = True
                    chkBOB2.Visible = False
                    chkBOB2.Checked = False
                ElseIf ER.StepDS = False And ER.StepSI = False Then
                    temp_StepDS = True
                    grpBOB.Visible = True
                    grpENC.Visible = True
                    chkBOB1.Visible = True
                    chkBOB2.Visible = False
                    chkBOB2.Checked = False
                Else
                    temp_StepDS = False
                End If
                ' SI shows BOB2 and hides BOB1. HUB is tested after SI, so when both are set BOB1
                ' ends visible and BOB2 hidden.
                If ER.StepSI = True Then
                    temp_StepSI = True
                    MSCOptions.Visible = True
                    grpBOB.Visible = True
                    chkBOB1.Visible = False
                    chkBOB1.Checked = False
                    chkBOB2.Visible = True
                Else
                    temp_StepSI = False
                End If
                If ER.StepENC = True Then
                    temp_StepENC = True
                    chkENC.Checked = True
                Else
                    temp_StepENC = False
                    chkENC.Checked = False
                End If
                If ER.StepHUB = True Then
                    temp_StepHUB = True
                    MSCOptions.Visible = True
                    grpBOB.Visible = True
                    chkBOB1.Visible = True
                    chkBOB2.Visible = False
                    chkBOB2.Checked = False
                Else
                    temp_StepHUB = False
                End If
                If ER.StepMMI = True Then
                    temp_StepMMI = True
                    MSCInterface.Checked = True
                Else
                    temp_StepMMI = False
                    MSCInterface.Checked = False
                End If
                ' The BOB checkboxes are then set from ER.StepBOB1 and ER.StepBOB2 even if the
                ' lines above hid them.
                If ER.StepBOB1 = True Then
                    temp_StepBOB1 = True
                    chkBOB1.Checked = True
                Else
                    temp_StepBOB1 = False
                    chkBOB1.Checked = False
                End If
                If ER.StepBOB2 = True Then
                    temp_StepBOB2 = True
                    chkBOB2.Checked = True
                Else
                    temp_StepBOB2 = False
                    chkBOB2.Checked = False
                End If

            ElseIf tempMotorType = "Stepper" And ER.Drive = 0 Then
                TypeController.Visible = False
                MSCOptions.Visible = False
                grpENC.Visible = True
                grpBOB.Visible = False

                RS232.Visible = False
            End If
            ' The MXBU family hides every switch and lead control and SensorPak.
            If SelectedEl.Family = "MXBU" Then
                grpSwitches.Visible = False
                _Switcheslbl_0.Visible = False
                Leadslbl.Visible = False
                SwitchSelection.Visible = False
                withalbl.Visible = False
                LeadTypes.Visible = False
                SwitchesAdded.Visible = False
                AddSwitch.Visible = False
                RemoveSwitch.Visible = False
                SensorPak.Visible = False
            End If

            If ER.ICRProg Then 'an alternative to determine if ICR drive is of the IET series (ICRPRS)
                ICRDriveProg.Checked = True
                ICRDriveBasic.Checked = False
                ICRCableCDC1.Enabled = True
                ICRCableCDC5.Enabled = True
                ICRCableCNC0.Enabled = True
            Else
                ICRDriveProg.Checked = False
                ICRDriveBasic.Checked = True
                ICRCableCDC1.Enabled = False
                ICRCableCDC5.Enabled = False
                ICRCableCDC1.Checked = False
                ICRCableCDC5.Checked = False
                ICRCableCNC0.Enabled = False
                ICRCableCNC0.Checked = False
            End If

            If ER.ICRIP Then
                ICRIP.Checked = True
                ICRNoIP.Checked = False
            Else
                ICRIP.Checked = False
                ICRNoIP.Checked = True
            End If
            ' ICR and ICM motors show the ICR cable, brake, drive-type and IP groups. The drive
            ' type can be changed only for rod family ICR, and any other family is locked to the
            ' programmable drive.
            If tempMotorType = "ICR" Or tempMotorType = "ICM" Then
                ICRCables.Visible = True
                ICRBrake.Visible = True
                AxiomCabling.Visible = False
                TypeController.Visible = False
                ICRDriveType.Visible = True
                ICRIPOption.Visible = True
                If ER.ICRCDC1 Then ICRCableCDC1.Checked = True
                If ER.ICRCDC5 Then ICRCableCDC5.Checked = True
                If ER.ICRCNC0 Then ICRCableCNC0.Checked = True
                If ER.ICRCIP Then ICRCableCIP.Checked = True
                If ER.ICRCPS Then ICRCableCPS.Checked = True
                If ER.ICRSAB Then ICRBrakeSAB.Checked = True
                If SelectedRod.Family = "ICR" Then
                    RS232.Visible = False
                    RS232.Checked = False
                    ICRDriveProg.Enabled = True
                    ICRDriveBasic.Enabled = True
                    chkAPF.Visible = False
                    APFOptions.Visible = False
                Else
                    ICRDriveProg.Enabled = False
                    ICRDriveBasic.Enabled = False
                    ICRDriveProg.Checked = True
                End If
            Else
                ' The ICR groups are hidden here, but their checkboxes are still restored from the
                ' stored ICR flags.
                ICRCables.Visible = False
                ICRBrake.Visible = False
                ICRDriveType.Visible = False
                ICRIPOption.Visible = False

                If ER.ICRCDC1 Then ICRCableCDC1.Checked = True
                If ER.ICRCDC5 Then ICRCableCDC5.Checked = True
                If ER.ICRCNC0 Then ICRCableCNC0.Checked = True
                If ER.ICRCIP Then ICRCableCIP.Checked = True
                If ER.ICRCPS Then ICRCableCPS.Checked = True
                If ER.ICRSAB Then ICRBrakeSAB.Checked = True
            End If
            ' The IMA rod family swaps the switch, controller, RS232 and special controls for the
            ' anti-rotate group and the IMA motor, encoder and brake group, and relabels the IP
            ' options.
            If SelectedRod.Family = "IMA" Then
                ' turn off switches
                grpSwitches.Visible = False
                ' turn off steppers
                TypeController.Visible = False
                ' special
                Special.Visible = False
                ' rs 232
                RS232.Visible = False
                ' IP and ATEX options 
                ICRIPOption.Visible = True
                ICRNoIP.Text = "Standard (IP65)"
                ICRIP.Text = "IP67"
                ICRDriveType.Visible = False

                ' anti-rotate
                grpARO.Visible = True
                If ER.ARO = True Then
                    btnAntiRotate.Checked = True
                    btnNoAntiRotate.Checked = False
                Else
                    btnAntiRotate.Checked = False

                    btnNoAntiRotate.Checked = True
                End If
                ' A Front value of 2 forces no anti-rotate. It writes ER.ARO = False and locks
                ' both buttons. Any other Front value unlocks them.
                If ER.Front = 2 Then
                    ER.ARO = False
                    btnAntiRotate.Checked = False
                    btnNoAntiRotate.Checked = True
                    btnAntiRotate.Enabled = False
                    btnNoAntiRotate.Enabled = False
                Else
                    btnAntiRotate.Enabled = True
                    btnNoAntiRotate.Enabled = True
                End If

                Special.Visible = False
                ' show motor selection
                grpIMAMotorEncoderBrake.Visible = True


                ' IMA never uses RS232, so the stored flag is cleared before the checkbox is set
                ' from it.
                ER.SSC.RS232 = False
                RS232.CheckState = ER.SSC.RS232
                SwitchesAdded.Visible = False
                SwitchSelection.Visible = False
                _Switcheslbl_0.Visible = False
                _Switcheslbl_1.Visible = False
                LeadTypes.Visible = False
                Leadslbl.Visible = False
                AddSwitch.Visible = False
                RemoveSwitch.Visible = False
                withalbl.Visible = False

                ' ER.IMAMotor 0 to 4 maps to the DT1, DB1, DE1, DE2 and DL1 buttons in order. Any
                ' other value is written back as 0 and selects DT1.
                If ER.IMAMotor = 0 Then
                    btnIMADT1.Checked = True
                ElseIf ER.IMAMotor = 1 Then
                    btnIMADB1.Checked = True
                ElseIf ER.IMAMotor = 2 Then
                    btnIMADE1.Checked = True
                ElseIf ER.IMAMotor = 3 Then
                    btnIMADE2.Checked = True
                ElseIf ER.IMAMotor = 4 Then
                    btnIMADL1.Checked = True
                Else
                    ER.IMAMotor = 0
                    btnIMADT1.Checked = True
                End If


                ' ER.IMAEncoder 0 to 2 maps to the D1, R1 and A1 buttons. Any other value is
                ' written back as 0.
                If ER.IMAEncoder = 0 Then
                    btnIMAD1.Checked = True
                ElseIf ER.IMAEncoder = 1 Then
                    btnIMAR1.Checked = True
                ElseIf ER.IMAEncoder = 2 Then
                    btnIMAA1.Checked = True
                Else
                    ER.IMAEncoder = 0
                    btnIMAD1.Checked = True
                End If

                If ER.IMABrake Then
                    chkIMABrake.Checked = True
                Else
                    chkIMABrake.Checked = False
                End If
                If ER.CR6 Then
                    chkIMACR6.Checked = True
                Else
                    chkIMACR6.Checked = False

                End If
                ' CR6 can be changed only with motor 0. When it is disabled, its checked state is
                ' left as stored.
                If ER.IMAMotor <> 0 Then
                    chkIMACR6.Enabled = False
                Else
                    chkIMACR6.Enabled = True
                End If




            Else

                grpARO.Visible = False
                ' Non-IMA families restore the IP40/IP65 labels and show the switch and lead
                ' controls again.
                ICRNoIP.Text = "Standard (IP40)"
                ICRIP.Text = "IP65"
                grpIMAMotorEncoderBrake.Visible = False
                SwitchesAdded.Visible = True
                SwitchSelection.Visible = True
                _Switcheslbl_0.Visible = True
                LeadTypes.Visible = True
                Leadslbl.Visible = True
                AddSwitch.Visible = True
                RemoveSwitch.Visible = True
                grpSwitches.Visible = True
                withalbl.Visible = True

            End If
            ' For the ERD rod family the encoder and BOB controls are relabelled and reused as the
            ' encoder and SS1/SS2 options. The GD2, ACS and IEC options are also set here.
            If SelectedRod.Family = "ERD" Then
                TypeController.Visible = False
                RS232.Visible = False
                Special.Visible = False
                ICRIPOption.Visible = True
                grpENC.Visible = True
                grpBOB.Visible = True
                ICRNoIP.Text = "Standard"
                ICRIP.Text = "IP67"
                grpBOB.Text = "Stainless Steel"
                chkENC.Text = "Encoder Option"
                chkBOB1.Text = "SS1"
                chkBOB2.Text = "SS2"
                chkERDGD2.Visible = True
                ' GD2 is allowed only when ER.Front and ER.Bottom are both 0. Otherwise it is
                ' unchecked, disabled and cleared in ER.
                If ER.Front <> 0 Or ER.Bottom <> 0 Then
                    chkERDGD2.Checked = False
                    chkERDGD2.Enabled = False
                    ER.ERDGD2 = False
                Else
                    chkERDGD2.Enabled = True
                    If ER.ERDGD2 Then
                        chkERDGD2.Checked = True
                    Else
                        chkERDGD2.Checked = False
                    End If

                End If

                ' An ACS-CAN motor locks SS1 off and SS2 on and clears ER.Rear. Other motors lock
                ' SS2 off and keep SS1 as stored.
                If SelectedRod.MotorType = "ACS-CAN" Or SelectedEl.MotorType = "ACS-CAN" Then
                    chkBOB1.Enabled = False
                    ER.StepBOB1 = False
                    chkBOB1.Checked = False
                    chkBOB2.Enabled = False
                    chkBOB2.Checked = True
                    ER.StepBOB2 = True
                    ER.Rear = False
                    grpACS.Visible = True

                Else
                    chkBOB2.Enabled = False
                    ER.StepBOB2 = False
                    chkBOB2.Checked = False
                    If ER.StepBOB1 Then
                        chkBOB1.Checked = True
                    Else
                        chkBOB1.Checked = False
                        ER.StepBOB1 = False
                    End If
                    grpACS.Visible = True
                End If
                If ER.StepENC Then
                    chkENC.Checked = True
                Else
                    chkENC.Checked = False
                End If
                ' With IP67 selected, the ACS, ACS-SN and ACS-BNM motors force SS1 on and SS2 off,
                ' and the CAN variants force SS2 on and SS1 off. Without IP67 the standard option
                ' is selected and the flag is cleared.
                If ER.ICRIP Then ' ip67
                    ICRIP.Checked = True
                    ER.ICRIP = True
                    If SelectedRod.MotorType = "ACS" Or SelectedEl.MotorType = "ACS" Or SelectedRod.MotorType = "ACS-SN" Or SelectedEl.MotorType = "ACS-SN" Or SelectedRod.MotorType = "ACS-BNM" Or SelectedEl.MotorType = "ACS-BNM" Then
                        chkBOB1.Checked = True
                        ER.StepBOB1 = True
                        chkBOB2.Checked = False
                        ER.StepBOB2 = False

                    ElseIf SelectedRod.MotorType = "ACS-CAN" Or SelectedEl.MotorType = "ACS-CAN" _
       Or SelectedRod.MotorType = "ACS-SN-CAN" Or SelectedEl.MotorType = "ACS-SN-CAN" _
   Or SelectedRod.MotorType = "ACSBNM-CAN" Or SelectedEl.MotorType = "ACSBNM-CAN" Then
                        chkBOB2.Checked = True
                        ER.StepBOB2 = True
                        chkBOB1.Checked = False
                        ER.StepBOB1 = False

                    End If
                Else
                    ICRNoIP.Checked = True
                    ER.ICRIP = False
                End If
                ' ERD06 never offers SS2, even after the IP67 branch above.
                If SelectedRod.Actuator = "ERD06" Then
                    chkBOB2.Enabled = False
                    chkBOB2.Checked = False
                    ER.StepBOB2 = False
                End If
                ' IEC mounts are offered only without an included motor. IEC(0) to IEC(2) pair
                ' with chkIEC1 to chkIEC3. ERD10 offers IEC1 only and clears the other two, ERD15
                ' offers all three, and any other actuator clears all three.
                If ER.IncludeMotor = False Then
                    If SelectedRod.Actuator = "ERD10" Then
                        grpERDIEC.Visible = True
                        chkIEC1.Visible = True
                        chkIEC2.Visible = False
                        chkIEC3.Visible = False
                        chkIEC1.Text = "IEC1 - 40mm B.C., 7mm shaft dia."
                        ER.IEC(1) = False
                        ER.IEC(2) = False
                        chkIEC2.Checked = False
                        chkIEC3.Checked = False
                        If ER.IEC(0) = True Then
                            chkIEC1.Checked = True
                        Else
                            chkIEC1.Checked = False
                        End If
                    ElseIf SelectedRod.Actuator = "ERD15" Then
                        grpERDIEC.Visible = True
                        chkIEC1.Visible = True
                        chkIEC2.Visible = True
                        chkIEC3.Visible = True
                        chkIEC1.Text = "IEC1 - 60mm B.C., 11mm shaft dia."
                        If ER.IEC(0) = True Then
                            chkIEC1.Checked = True
                        Else
                            chkIEC1.Checked = False
                        End If

                        If ER.IEC(1) = True Then
                            chkIEC2.Checked = True
                        Else
                            chkIEC2.Checked = False
                        End If

                        If ER.IEC(2) = True Then
                            chkIEC3.Checked = True
                        Else
                            chkIEC3.Checked = False
                        End If
                    Else
                        grpERDIEC.Visible = False
                        ER.IEC(0) = False
                        ER.IEC(1) = False
                        ER.IEC(2) = False
                        chkIEC1.Checked = False
                        chkIEC2.Checked = False
                        chkIEC3.Checked = False
                    End If
                End If

            Else
                chkERDGD2.Visible = False
                grpACS.Visible = False
            End If
            ' An ACS motor on either selected item shows the encoder and ACS groups and hides
            ' RS232 and the controller choices.
            If SelectedEl.MotorType = "ACS" Or SelectedRod.MotorType = "ACS" Then
                RS232.Visible = False
                grpENC.Visible = True
                chkENC.Text = "Encoder Option"
                grpACS.Visible = True
                TypeController.Visible = False
            End If
            ' The ACS checkboxes are mirrored from their ER flags for every family, even when
            ' grpACS is hidden.
            If ER.ACSDriveContr = False Then
                chkACSDriveContr.Checked = False
            Else
                chkACSDriveContr.Checked = True
            End If
            If ER.ACSMotorCable3m = False Then
                chkACSMotorCable3m.Checked = False
            Else
                chkACSMotorCable3m.Checked = True
            End If
            If ER.ACSMotorCable5m = False Then
                chkACSMotorCable5m.Checked = False
            Else
                chkACSMotorCable5m.Checked = True
            End If
            If ER.ACSEncoderCable3m = False Then
                chkACSEncoderCable3m.Checked = False
            Else
                chkACSEncoderCable3m.Checked = True
            End If
            If ER.ACSEncoderCable5m = False Then
                chkACSEncoderCable5m.Checked = False
            Else
                chkACSEncoderCable5m.Checked = True
            End If
            If ER.ACSIOCable3m = False Then
                chkACSIOCable3m.Checked = False
            Else
                chkACSIOCable3m.Checked = True
            End If
            If ER.ACSIOCable5m = False Then
                chkACSIOCable5m.Checked = False
            Else
                chkACSIOCable5m.Checked = True
            End If
            If ER.ACSStarterKit = False Then
                chkACSStarterKit.Checked = False
            Else
                chkACSStarterKit.Checked = True
            End If
            ' This runs after all controls are set so that the MDI parent's menus can reflect this
            ' screen.
            ElMDIForm.UpdateMenus()

            ' Loading is cleared only when the whole block succeeds. An exception skips this line.
            Loading = False
        Catch ex As Exception
            ' The exception is reported with this tag and is not rethrown, so the form still opens
            ' with only the steps before the failure applied.
            report_error("ElSwOpt.ElSwandOpt_Load", "Exception", "Exception: " & ex.ToString)
        End Try
    End Sub


End Class
