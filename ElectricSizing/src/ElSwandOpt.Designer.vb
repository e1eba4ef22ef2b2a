Partial Class ElSwandOpt
    Inherits System.Windows.Forms.Form

    Public WithEvents _axisCfg_2 As System.Windows.Forms.ComboBox
    Public WithEvents _axisCfg_3 As System.Windows.Forms.ComboBox
    Public WithEvents _optAxis_0 As System.Windows.Forms.RadioButton
    Public WithEvents _optAxis_1 As System.Windows.Forms.RadioButton
    Public WithEvents _optAxis_2 As System.Windows.Forms.RadioButton
    Public WithEvents _optAxis_3 As System.Windows.Forms.RadioButton
    Public WithEvents BreakOut As System.Windows.Forms.CheckBox
    Public WithEvents SIT As System.Windows.Forms.CheckBox
    Public WithEvents JS As System.Windows.Forms.CheckBox
    Public WithEvents SingleAxis As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents _Label1_1 As System.Windows.Forms.Label
    Public WithEvents _Label1_2 As System.Windows.Forms.Label
    Public WithEvents _Label1_3 As System.Windows.Forms.Label
    Public WithEvents SSCOptions As System.Windows.Forms.GroupBox
    Public WithEvents MSCInterface As System.Windows.Forms.CheckBox
    Public WithEvents MSCOptions As System.Windows.Forms.GroupBox
    Public WithEvents Leadslbl As System.Windows.Forms.Label
    Public WithEvents _Switcheslbl_0 As System.Windows.Forms.Label
    Public WithEvents lblActuatorSelected As System.Windows.Forms.Label
    Public WithEvents _Switcheslbl_1 As System.Windows.Forms.Label
    Public WithEvents withalbl As System.Windows.Forms.Label
    Public WithEvents Controller As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
    Public WithEvents Label1 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents Switcheslbl As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents axisCfg As Microsoft.VisualBasic.Compatibility.VB6.ComboBoxArray
    Public WithEvents btnLen As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
    Public WithEvents optAxis As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
    Public WithEvents rbAPFVolt As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
End Class
