Partial Friend Class EcoReportFrm
	Inherits System.Windows.Forms.Form

	Public Sub New()
		MyBase.New()
		InitializeComponent()
	End Sub

	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub

	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents SearchTxt As System.Windows.Forms.TextBox
	Public WithEvents EmployeeCmb As System.Windows.Forms.ComboBox
	Public WithEvents Frame3 As System.Windows.Forms.GroupBox
	Public WithEvents DropShipLbl1 As System.Windows.Forms.Label
	Public WithEvents DropShipChk1 As System.Windows.Forms.CheckBox
	Public WithEvents OffsetDaysLbl As System.Windows.Forms.Label
	Public WithEvents OffsetDaysLbl1 As System.Windows.Forms.Label
	Public WithEvents ItemRevLbl As System.Windows.Forms.Label
	Public WithEvents ItemRevLbl1 As System.Windows.Forms.Label
	Public WithEvents AssyTypeLbl As System.Windows.Forms.Label
	Public WithEvents AssyTypeLbl1 As System.Windows.Forms.Label
	Public WithEvents LaborHrsLbl As System.Windows.Forms.Label
	Public WithEvents LaborHrsLbl1 As System.Windows.Forms.Label
	Public WithEvents DescriptionLbl1 As System.Windows.Forms.Label
	Public WithEvents DescriptionLbl As System.Windows.Forms.Label
	Public WithEvents ItemReasonRTxt As System.Windows.Forms.RichTextBox
	Public WithEvents ItemReasonLbl As System.Windows.Forms.Label
	Public WithEvents DBGrid2 As System.Windows.Forms.DataGrid
	Public WithEvents Picture1 As System.Windows.Forms.PictureBox
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	Public WithEvents AssyInfoFrame As System.Windows.Forms.GroupBox
	Public WithEvents AssyTypeTxt As System.Windows.Forms.TextBox
	Public WithEvents Label24 As System.Windows.Forms.Label
	Public WithEvents LaborHrsTxt As System.Windows.Forms.TextBox
	Public WithEvents Label22 As System.Windows.Forms.Label
	Public WithEvents DropShipChk As System.Windows.Forms.CheckBox
	Public WithEvents Label19 As System.Windows.Forms.Label
	Public WithEvents OffsetDaysTxt As System.Windows.Forms.TextBox
	Public WithEvents Label13 As System.Windows.Forms.Label
	Public WithEvents EcoChangeReasonRTxt As System.Windows.Forms.RichTextBox
	Public WithEvents DBGrid1 As System.Windows.Forms.DataGrid
	Public WithEvents EcoProductionFrame As System.Windows.Forms.GroupBox
	Public WithEvents StopProductionChk As System.Windows.Forms.CheckBox
	Public WithEvents UseAsIsOpt As System.Windows.Forms.RadioButton
	Public WithEvents ReworkOpt As System.Windows.Forms.RadioButton
	Public WithEvents ScrapOpt As System.Windows.Forms.RadioButton
	Public WithEvents OriginatorLbl As System.Windows.Forms.Label
	Public WithEvents PreparedByLbl As System.Windows.Forms.Label
	Public WithEvents ReasonLbl As System.Windows.Forms.Label
	Public WithEvents Image1 As System.Windows.Forms.PictureBox
	Public WithEvents PrintCmd As System.Windows.Forms.Button
	Public WithEvents ViewCmd As System.Windows.Forms.Button
	Public WithEvents Frame2 As System.Windows.Forms.GroupBox
	Public WithEvents ReportOpt8 As System.Windows.Forms.RadioButton
	Public WithEvents ReportOpt4 As System.Windows.Forms.RadioButton
	Public WithEvents ReportOpt3 As System.Windows.Forms.RadioButton
	Public WithEvents ReportOpt7 As System.Windows.Forms.RadioButton
	Public WithEvents ReportOpt5 As System.Windows.Forms.RadioButton
	Public WithEvents ReportOpt2 As System.Windows.Forms.RadioButton
	Public WithEvents ReportOpt6 As System.Windows.Forms.RadioButton
	Public WithEvents ReportOpt1 As System.Windows.Forms.RadioButton
	Public WithEvents ReportOpt16 As System.Windows.Forms.RadioButton
	Public WithEvents InfoLbl As System.Windows.Forms.Label
	Public WithEvents ToLbl As System.Windows.Forms.Label
	Public WithEvents FromLbl As System.Windows.Forms.Label
	Public WithEvents InfoLbl2 As System.Windows.Forms.Label
	Public WithEvents StartDateTxt As System.Windows.Forms.DateTimePicker
	Public WithEvents EndDateTxt As System.Windows.Forms.DateTimePicker
End Class
