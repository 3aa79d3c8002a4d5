Partial Class RequisitionFrm
	Inherits System.Windows.Forms.Form
	Friend WithEvents CustomerOrderNumTxt As System.Windows.Forms.TextBox
    Friend WithEvents RequisitionModeFrame As System.Windows.Forms.GroupBox
    Friend WithEvents UseAccountNumOpt As System.Windows.Forms.RadioButton
    Friend WithEvents UseCustomerOrderNumOpt As System.Windows.Forms.RadioButton
	Public WithEvents CustomSearch5Opt As System.Windows.Forms.RadioButton
	Public WithEvents CustomSearch4Opt As System.Windows.Forms.RadioButton
	Public WithEvents CustomSearch3Opt As System.Windows.Forms.RadioButton
	Public WithEvents CustomSearch2Opt As System.Windows.Forms.RadioButton
	Public WithEvents CustomSearch1Opt As System.Windows.Forms.RadioButton
	Public WithEvents CustomTxt5 As System.Windows.Forms.TextBox
	Public WithEvents CustomLbl5 As System.Windows.Forms.Label
	Public WithEvents CustomTxt4 As System.Windows.Forms.TextBox
	Public WithEvents CustomLbl4 As System.Windows.Forms.Label
	Public WithEvents CustomTxt3 As System.Windows.Forms.TextBox
	Public WithEvents CustomLbl3 As System.Windows.Forms.Label
	Public WithEvents CustomTxt2 As System.Windows.Forms.TextBox
	Public WithEvents CustomLbl2 As System.Windows.Forms.Label
	Public WithEvents CustomTxt1 As System.Windows.Forms.TextBox
	Public WithEvents CustomLbl1 As System.Windows.Forms.Label
	Public WithEvents EndSerialNumberLbl As System.Windows.Forms.Label
	Public WithEvents StartSerialNumberLbl As System.Windows.Forms.Label
	Friend WithEvents EndSerialNumberCmb As System.Windows.Forms.ComboBox
	Friend WithEvents StartSerialNumberCmb As System.Windows.Forms.ComboBox
	Friend WithEvents MultiSelectFrame As System.Windows.Forms.GroupBox
	Public WithEvents SelectCmd As System.Windows.Forms.Button
    Public WithEvents ClearSelectCmd As System.Windows.Forms.Button
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
End Class
