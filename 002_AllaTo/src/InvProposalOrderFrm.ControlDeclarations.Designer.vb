Partial Friend Class InvProposalOrderFrm
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	Friend WithEvents SearchAndSelectPartNumsCmd As System.Windows.Forms.Button
	Public WithEvents Label25 As System.Windows.Forms.Label
	Public WithEvents WarehouseCmb As System.Windows.Forms.ComboBox
	Public WithEvents WarehouseLbl As System.Windows.Forms.Label
	Friend WithEvents SalesOrderFrame As System.Windows.Forms.GroupBox
	Friend WithEvents SalesOrderNumberLbl As System.Windows.Forms.Label
	Friend WithEvents PartDescriptionLbl As System.Windows.Forms.TextBox
	Public WithEvents CreateSalesOrderCmd As System.Windows.Forms.Button
	Friend WithEvents PartNotInInventoryLbl As System.Windows.Forms.Label
	Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
	Friend WithEvents OnePerPageOpt As System.Windows.Forms.CheckBox
	Friend WithEvents CommentPopupCmd As System.Windows.Forms.Button
	Public WithEvents AccountNumCmb As System.Windows.Forms.ComboBox
	Public WithEvents DateDueTxt As System.Windows.Forms.TextBox
	Friend WithEvents DateDuePick As System.Windows.Forms.DateTimePicker
#End Region 
End Class
