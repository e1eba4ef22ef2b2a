Partial Class ElSwandOpt
    Inherits System.Windows.Forms.Form

    Friend WithEvents PriceAdj As System.Windows.Forms.TextBox
    Public WithEvents grpSwitches As System.Windows.Forms.GroupBox
    Public WithEvents grpENC As System.Windows.Forms.GroupBox
    Public WithEvents grpBOB As System.Windows.Forms.GroupBox
    Public WithEvents chkENC As System.Windows.Forms.CheckBox
    Public WithEvents chkBOB2 As System.Windows.Forms.CheckBox
    Public WithEvents chkBOB1 As System.Windows.Forms.CheckBox
    Friend WithEvents ICRCables As System.Windows.Forms.GroupBox
    Friend WithEvents ICRCableCIP As System.Windows.Forms.CheckBox
    Friend WithEvents ICRCableCPS As System.Windows.Forms.CheckBox
    Friend WithEvents ICRCableCDC5 As System.Windows.Forms.CheckBox
    Friend WithEvents ICRCableCDC1 As System.Windows.Forms.CheckBox
    Friend WithEvents ICRBrake As System.Windows.Forms.GroupBox
    Friend WithEvents ICRBrakeSAB As System.Windows.Forms.CheckBox
    Friend WithEvents ICRDriveType As System.Windows.Forms.GroupBox
    Friend WithEvents ICRDriveProg As System.Windows.Forms.RadioButton
    Friend WithEvents ICRDriveBasic As System.Windows.Forms.RadioButton
    Friend WithEvents ICRIPOption As System.Windows.Forms.GroupBox
    Friend WithEvents ICRNoIP As System.Windows.Forms.RadioButton
    Friend WithEvents ICRIP As System.Windows.Forms.RadioButton

    Friend WithEvents btnAntiRotate As System.Windows.Forms.RadioButton

    Friend WithEvents btnNoAntiRotate As System.Windows.Forms.RadioButton

    Friend WithEvents grpIMAMotorEncoderBrake As System.Windows.Forms.GroupBox
    Friend WithEvents grpARO As System.Windows.Forms.GroupBox
    Friend WithEvents grpIMAEncoder As System.Windows.Forms.GroupBox
    Friend WithEvents btnIMAA1 As System.Windows.Forms.RadioButton
    Friend WithEvents btnIMAR1 As System.Windows.Forms.RadioButton
    Friend WithEvents btnIMAD1 As System.Windows.Forms.RadioButton
    Friend WithEvents chkIMABrake As System.Windows.Forms.CheckBox
    Friend WithEvents grpIMAMotor As System.Windows.Forms.GroupBox
    Friend WithEvents btnIMADL1 As System.Windows.Forms.RadioButton
    Friend WithEvents btnIMADE2 As System.Windows.Forms.RadioButton
    Friend WithEvents btnIMADE1 As System.Windows.Forms.RadioButton
    Friend WithEvents btnIMADB1 As System.Windows.Forms.RadioButton
    Friend WithEvents btnIMADT1 As System.Windows.Forms.RadioButton
    Friend WithEvents grpIMACables As System.Windows.Forms.GroupBox
    Friend WithEvents chkIMACR6 As System.Windows.Forms.CheckBox
    Friend WithEvents ICRCableCNC0 As System.Windows.Forms.CheckBox
    Public WithEvents chkERDGD2 As System.Windows.Forms.CheckBox
    Friend WithEvents grpERDIEC As System.Windows.Forms.GroupBox
    Friend WithEvents chkIEC3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkIEC2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkIEC1 As System.Windows.Forms.CheckBox
    Friend WithEvents grpACS As System.Windows.Forms.GroupBox
    Friend WithEvents chkACSStarterKit As System.Windows.Forms.CheckBox
    Friend WithEvents chkACSDriveContr As System.Windows.Forms.CheckBox
    Friend WithEvents grpACSMotorCables As System.Windows.Forms.GroupBox
    Friend WithEvents grpACSEncoderCables As System.Windows.Forms.GroupBox
    Friend WithEvents grpACSIOCables As System.Windows.Forms.GroupBox
    Friend WithEvents chkACSMotorCable5m As System.Windows.Forms.CheckBox
    Friend WithEvents chkACSMotorCable3m As System.Windows.Forms.CheckBox
    Friend WithEvents chkACSEncoderCable5m As System.Windows.Forms.CheckBox
    Friend WithEvents chkACSEncoderCable3m As System.Windows.Forms.CheckBox
    Friend WithEvents chkACSIOCable5m As System.Windows.Forms.CheckBox
End Class
