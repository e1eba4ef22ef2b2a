' Part of a Windows Forms page that holds check boxes for mount option, motor type and drive
' voltage, three radio buttons with a radio-button array, two labels and a label array. Its two
' navigation handlers close the form and then show another one. Previous picks its target from the
' shared FromWhat value, and Next always opens ElResult.
Partial Class ElMotors
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	Public WithEvents _MountOption_1 As System.Windows.Forms.CheckBox
	Public WithEvents _MountOption_0 As System.Windows.Forms.CheckBox
	Public WithEvents _MotorType_2 As System.Windows.Forms.CheckBox
	Public WithEvents _MotorType_1 As System.Windows.Forms.CheckBox
	Public WithEvents _MotorType_0 As System.Windows.Forms.CheckBox
	Public WithEvents _DriveVoltage_3 As System.Windows.Forms.CheckBox
	Public WithEvents _DriveVoltage_2 As System.Windows.Forms.CheckBox
	Public WithEvents _DriveVoltage_1 As System.Windows.Forms.CheckBox
	Public WithEvents _DriveVoltage_0 As System.Windows.Forms.CheckBox
	Public WithEvents _NonMotorMount_0 As System.Windows.Forms.RadioButton
	Public WithEvents _NonMotorMount_1 As System.Windows.Forms.RadioButton
	Public WithEvents _NonMotorMount_2 As System.Windows.Forms.RadioButton
	Public WithEvents _MotorType_3 As System.Windows.Forms.CheckBox
	Public WithEvents tmICR As System.Windows.Forms.Label
	Public WithEvents lblICR As System.Windows.Forms.Label
	Public WithEvents _DriveVoltage_6 As System.Windows.Forms.CheckBox
	Public WithEvents Label2 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents NonMotorMount As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
#End Region 
	
	Public Sub btnPrevious_Click()
		Try
			Me.Close()
			' FromWhat 0 returns to ElRodlOp and 1 to ElRodOp, while any other value shows no form
			' after closing this one.
			If FromWhat = 0 Then
				ElRodlOp.Show()
			ElseIf FromWhat = 1 Then 
				ElRodOp.Show()
			End If
		Catch ex As Exception
			report_error("ElMtrop.btnPrevious_Click", "Exception", "Exception: " & ex.ToString())
		End Try
	End Sub
	
	Public Sub btnNext_Click()
		Try
			' An exception from Close or Show goes to report_error under this handler's tag and is
			' not rethrown.
			Me.Close()
			ElResult.Show()
		Catch ex As Exception
			report_error("ElMtrop.btnNext_Click", "Exception", "Exception: " & ex.ToString())
		End Try
	End Sub
End Class
