' Declares the controls and per-form state for a Windows Forms options form, whose layout is built
' by InitializeComponent. The constructor builds the controls first, then attaches the form as a
' child of the MDI window ElMDIForm and shows that window. Besides the control fields, private
' fields hold state for numeric text-box input, focus tracking and saved step flags. Dispose
' releases the designer's component container before the base form cleans up.
Imports VB = Microsoft.VisualBasic
Imports System.Math
#Region "Partial Class - ElSwandOpt"
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class ElSwandOpt
	Inherits System.Windows.Forms.Form

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents chkAPF As System.Windows.Forms.CheckBox
	Public WithEvents _rbAPFVolt_1 As System.Windows.Forms.RadioButton
	Public WithEvents _rbAPFVolt_0 As System.Windows.Forms.RadioButton
	Public WithEvents chkAPFCable As System.Windows.Forms.CheckBox
	Public WithEvents Label6 As System.Windows.Forms.Label
	Public WithEvents APFOptions As System.Windows.Forms.GroupBox
	Public WithEvents SensorPak As System.Windows.Forms.CheckBox
	Public WithEvents RS232 As System.Windows.Forms.CheckBox
	Public WithEvents IsSpecial As System.Windows.Forms.CheckBox
	Public WithEvents PriceDescr As System.Windows.Forms.TextBox
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents Special As System.Windows.Forms.GroupBox
	Public WithEvents _btnLen_0 As System.Windows.Forms.RadioButton
	Public WithEvents _btnLen_1 As System.Windows.Forms.RadioButton
	Public WithEvents AxiomCabling As System.Windows.Forms.GroupBox
	Public WithEvents SwitchSelection As System.Windows.Forms.ComboBox
	Public WithEvents LeadTypes As System.Windows.Forms.ComboBox
	Public WithEvents SwitchesAdded As System.Windows.Forms.ListBox
	Public WithEvents AddSwitch As System.Windows.Forms.Button
	Public WithEvents RemoveSwitch As System.Windows.Forms.Button
	Public WithEvents _Controller_4 As System.Windows.Forms.RadioButton
	Public WithEvents _Controller_1 As System.Windows.Forms.RadioButton
	Public WithEvents _Controller_3 As System.Windows.Forms.RadioButton
	Public WithEvents _Controller_2 As System.Windows.Forms.RadioButton
	Public WithEvents MSSDescription As System.Windows.Forms.Label
	Public WithEvents MSCDescription As System.Windows.Forms.Label
	Public WithEvents TypeController As System.Windows.Forms.GroupBox
	Public WithEvents _axisCfg_1 As System.Windows.Forms.ComboBox
	Friend WithEvents chkACSIOCable3m As System.Windows.Forms.CheckBox
	Friend WithEvents HelpProviderFenlenex As System.Windows.Forms.HelpProvider

	''' <summary>
	''' In VB the bound is the upper index, so this array has seven slots (0 to 6).
	''' </summary>
	Private Switches(6) As String
	''' <summary>
	''' Upper bound 2 gives three slots, indices 0 to 2.
	''' </summary>
	Private Leads(2) As String

	Private LanguageWith As String

	''Variables used in txtBoxNum
	Private intCursorPositon As Integer
	Private intDotPosition As Integer
	''' <summary>
	''' One As clause covers the whole list, so all five names are Boolean and start False.
	''' </summary>
	Private boolBackSpace, boolDot, boolDelete, boolNegative, boolKeyPressed As Boolean
	''

	''Variables used in GotFocus and LostFocus generic sub routines
	Private boolFocused As Boolean

	''Variables storing data before user cancels the updating of new data
	Private temp_StepDS As Boolean
	Private temp_StepSI As Boolean
	Private temp_StepXX As Boolean
	Private temp_StepXY As Boolean
	Private temp_StepXJ As Boolean
	Private temp_StepENC As Boolean
	Private temp_StepHUB As Boolean
	Private temp_StepMMI As Boolean

	Private temp_StepBOB1 As Boolean
	Private temp_StepBOB2 As Boolean

	''' <summary>
	''' Debugger attribute makes the debugger step over this constructor.
	''' </summary>
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()

		'This call is required by the Windows Form Designer.
		InitializeComponent()

		' Runs only after InitializeComponent has built the controls; WinForms throws an
		' ArgumentException here if ElMDIForm is not an MDI container.
		Me.MdiParent = ElMDIForm
		' Shows the parent window so this child has a visible container.
		ElMDIform.Show()

	End Sub

	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		' Disposing is False when called from the finalizer, where other managed objects must not
		' be touched, so components are released only on an explicit Dispose.
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		' Runs in both cases so the base form can release its window handle and child controls.
		MyBase.Dispose(Disposing)
	End Sub

End Class
#End Region
