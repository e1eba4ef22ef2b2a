<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Friend Class AllData
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
		Me.MdiParent = ElMDIForm
		ElMDIForm.Show()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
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
	Public WithEvents txtDescript As System.Windows.Forms.TextBox
	Public WithEvents txtName As System.Windows.Forms.TextBox
	Public WithEvents _LoadUnit_0 As System.Windows.Forms.Label
	Public WithEvents _MomentUnit_0 As System.Windows.Forms.Label
	Public WithEvents _ForceUnit_0 As System.Windows.Forms.Label
	Public WithEvents MomentsLbl As System.Windows.Forms.Label
	Public WithEvents Loadlbl As System.Windows.Forms.Label
	Public WithEvents Load_Renamed As System.Windows.Forms.Label
	Public WithEvents Moments As System.Windows.Forms.Label
	Public WithEvents Forces As System.Windows.Forms.Label
	Public WithEvents ForcesLbl As System.Windows.Forms.Label
	Public WithEvents PeakLoading As System.Windows.Forms.GroupBox
	Public WithEvents APFWarning As System.Windows.Forms.Label
	Public WithEvents CouplerWarning As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents _Line1_2 As System.Windows.Forms.Label
	Public WithEvents Label11 As System.Windows.Forms.Label
	Public WithEvents CantiMotor As System.Windows.Forms.Label
	Public WithEvents Line2 As System.Windows.Forms.Label
	Public WithEvents Line3 As System.Windows.Forms.Label
	Public WithEvents AppEnteredData As System.Windows.Forms.Label
	Public WithEvents Computedlbl As System.Windows.Forms.Label
	Public WithEvents _LengthUnit_0 As System.Windows.Forms.Label
	Public WithEvents Orientation As System.Windows.Forms.Label
	Public WithEvents StrokeLength As System.Windows.Forms.Label
	Public WithEvents StrokeUsedlbl As System.Windows.Forms.Label
	Public WithEvents StrokeUsed As System.Windows.Forms.Label
	Public WithEvents _LengthUnit_1 As System.Windows.Forms.Label
	Public WithEvents PeakSpeedlbl As System.Windows.Forms.Label
	Public WithEvents PeakSpeed As System.Windows.Forms.Label
	Public WithEvents VelocityUnit As System.Windows.Forms.Label
	Public WithEvents Line4 As System.Windows.Forms.Label
	Public WithEvents Configlbl As System.Windows.Forms.Label
	Public WithEvents Config As System.Windows.Forms.Label
	Public WithEvents StrokeLengthLbl As System.Windows.Forms.Label
	Public WithEvents OrientationLbl As System.Windows.Forms.Label
	Public WithEvents CycleTimelbl As System.Windows.Forms.Label
	Public WithEvents CycleTime As System.Windows.Forms.Label
	Public WithEvents TimeUnit As System.Windows.Forms.Label
	Public WithEvents Line5 As System.Windows.Forms.Label
	Public WithEvents OtherNotes As System.Windows.Forms.Label
	Public WithEvents DriveVoltage As System.Windows.Forms.Label
	Public WithEvents DriveVoltagelbl As System.Windows.Forms.Label
	Friend WithEvents ICRTemp As System.Windows.Forms.Label
	Friend WithEvents HelpProviderFenlenex As System.Windows.Forms.HelpProvider
#End Region
End Class
