' Declares a Windows Forms form whose constructor builds its controls, attaches it as an MDI child
' of ElMDIForm and shows that container. The form holds references to group boxes, radio buttons,
' check boxes, text boxes and labels, plus ActiveX boolean-array wrappers and a label array.
' WithEvents lets event handlers bind to these controls. Dispose releases the components container
' before the base form cleans up. A few class-level fields keep cursor, key and focus state
' between event handler calls.
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class ElMotors
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
		
		' MdiParent is set before anything is shown, so the form opens inside ElMDIForm's client
		' area. Showing the parent here means constructing this form also brings up its container.
		Me.MdiParent = ElMDIForm
		ElMDIForm.Show
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		' Owned components are released only on an explicit Dispose (Disposing True), not during
		' finalization. The base Dispose call runs in both cases.
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents BrushlessVoltages As System.Windows.Forms.Panel
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents VoltOther As System.Windows.Forms.Label
    Public WithEvents MotorTypeFrame As System.Windows.Forms.GroupBox
    Public WithEvents NotOurMotor As System.Windows.Forms.GroupBox
    Public WithEvents MotorMountFrame As System.Windows.Forms.GroupBox
    Public WithEvents NoMotor As System.Windows.Forms.RadioButton
    Public WithEvents IncludeMotor As System.Windows.Forms.RadioButton
    Public WithEvents MotorOption As System.Windows.Forms.GroupBox
    Public WithEvents InertiaMessage As System.Windows.Forms.Label
    Public WithEvents lblStepper As System.Windows.Forms.Label
    Public WithEvents lblServo As System.Windows.Forms.Label
    Public WithEvents _Label1_4 As System.Windows.Forms.Label
    Public WithEvents Line1 As System.Windows.Forms.Label
    Public WithEvents _Label2_2 As System.Windows.Forms.Label
    Public WithEvents _Label2_0 As System.Windows.Forms.Label
    Public WithEvents _Label1_3 As System.Windows.Forms.Label
    Public WithEvents _Label1_1 As System.Windows.Forms.Label
    Public WithEvents _Label1_0 As System.Windows.Forms.Label
    Public WithEvents InertiaRatios As System.Windows.Forms.GroupBox
    Public WithEvents MarginMessage As System.Windows.Forms.Label
    Public WithEvents tmDC As System.Windows.Forms.Label
    Public WithEvents tmStepper As System.Windows.Forms.Label
    Public WithEvents tmServo As System.Windows.Forms.Label
    Public WithEvents TorqueMargins As System.Windows.Forms.GroupBox
    Public WithEvents MountWarning As System.Windows.Forms.Label
    Public WithEvents FrameType As System.Windows.Forms.Label
    Public WithEvents DriveVoltage As AxfpBooleanArray.AxfpBooleanArray
    ''' <summary>
    ''' LabelArray lets a set of labels be addressed by index from one variable.
    ''' </summary>
    Public WithEvents Label1 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents MotorType As AxfpBooleanArray.AxfpBooleanArray
    Public WithEvents MountOption As AxfpBooleanArray.AxfpBooleanArray
    Friend WithEvents BrushlessTM As System.Windows.Forms.TextBox
    Friend WithEvents StepperTM As System.Windows.Forms.TextBox
    Friend WithEvents BrushTM As System.Windows.Forms.TextBox
    Friend WithEvents LowServoIM As System.Windows.Forms.TextBox
    Friend WithEvents LowStepIM As System.Windows.Forms.TextBox
    Friend WithEvents HighStepIM As System.Windows.Forms.TextBox
    Friend WithEvents HighServoIM As System.Windows.Forms.TextBox
    Friend WithEvents grpBrushlessVoltages As System.Windows.Forms.GroupBox
    Friend WithEvents _MotorType_4 As System.Windows.Forms.CheckBox
    Friend WithEvents _DriveVoltage_5 As System.Windows.Forms.CheckBox
    Friend WithEvents _DriveVoltage_4 As System.Windows.Forms.CheckBox
    Friend WithEvents ICRTM As System.Windows.Forms.TextBox
    Friend WithEvents HighICRIM As System.Windows.Forms.TextBox
    Friend WithEvents LowICRIM As System.Windows.Forms.TextBox
    Friend WithEvents grpVoltDC As System.Windows.Forms.GroupBox
    Friend WithEvents ERDWarning As System.Windows.Forms.Label
    Friend WithEvents grpERDCan As System.Windows.Forms.GroupBox
    Friend WithEvents btnCan As System.Windows.Forms.RadioButton
    Friend WithEvents btnNoCan As System.Windows.Forms.RadioButton
    Friend WithEvents HelpProviderFenlenex As System.Windows.Forms.HelpProvider
#End Region 
	''' <summary>
	''' Class-level fields, unlike locals, keep their values between event handler calls.
	''' </summary>
	Dim chkIndex As Short
	''' <summary>
	''' A single As clause covers every name in the list, so both fields are Integer and start at 0.
	''' </summary>
	Dim intCursorPositon, intDotPosition As Integer
	''' <summary>
	''' All five are Boolean under the one As clause and start as False when the form is
	''' constructed.
	''' </summary>
	Dim boolBackSpace, boolDot, boolDelete, boolKeyPressed, boolFocused As Boolean
End Class
