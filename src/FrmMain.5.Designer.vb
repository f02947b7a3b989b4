Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label25 As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents P2SelectBtn As Button
    Friend WithEvents P1SelectBtn As Button
    Friend WithEvents P0SelectBtn As Button
    Friend WithEvents Label27 As Label
    Friend WithEvents Panel8 As Panel
    Friend WithEvents Label18 As Label
    Friend WithEvents ZeroEncOnRadio As RadioButton
    Friend WithEvents ZeroEncOffRadio As RadioButton
    Friend WithEvents ReadPosBtn As Button
    Friend WithEvents ProfileRegisterViewer2 As ProfileRegisterViewer
    Friend WithEvents ProfileRegisterViewer1 As ProfileRegisterViewer
    Friend WithEvents ProfileRegisterViewer0 As ProfileRegisterViewer
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents Panel10 As Panel
    Friend WithEvents Label15 As Label
    Friend WithEvents InchesRadio As RadioButton
    Friend WithEvents MmRadio As RadioButton
    Friend WithEvents Label17 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents DistanceBox As TextBox
    Friend WithEvents StepsPerRevBox As TextBox
    Friend WithEvents StepsCalcLbl As Label
    Friend WithEvents LeadPitchBox As TextBox
    Friend WithEvents Label28 As Label
    Friend WithEvents EncLinesBox As TextBox
    Friend WithEvents Label30 As Label
    Friend WithEvents MotorRatioCalcLbl As Label
    Friend WithEvents DistanceUnit As Label
    Friend WithEvents LeadPitchUnit As Label
    Friend WithEvents Label33 As Label
    Friend WithEvents Label32 As Label
    Friend WithEvents LogBox As ListBox
    Friend WithEvents Label29 As Label
    Friend WithEvents RangeVal As Label
    Friend WithEvents SetNumOfStepsBtn As Button
    Friend WithEvents Label31 As Label
    Friend WithEvents RunCurrentAmps As Label
    Friend WithEvents HoldCurrentAmps As Label
End Class
