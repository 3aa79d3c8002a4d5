Imports QBFC6Lib
Imports System.Drawing.Printing
Imports System.Data.SqlClient


Partial Public Class WorkOrderTravelerFrm
    Inherits System.Windows.Forms.Form


#Region " Windows Form Designer generated code "

    Friend WithEvents UserDefField4Lbl As System.Windows.Forms.Label
    Friend WithEvents StopOperationCmd As System.Windows.Forms.Button
    Friend WithEvents StartOperationCmd As System.Windows.Forms.Button
    Friend WithEvents DBGrid3 As System.Windows.Forms.DataGrid
    Friend WithEvents ProcessSignOffFrame As System.Windows.Forms.GroupBox
    Friend WithEvents DBGrid5 As System.Windows.Forms.DataGrid
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents StopSignOffCmd As System.Windows.Forms.Button
    Friend WithEvents StartSignOffCmd As System.Windows.Forms.Button
    Public WithEvents LoginUserNameDrop1 As System.Windows.Forms.ComboBox
    Friend WithEvents DBGrid4 As System.Windows.Forms.DataGrid
    Friend WithEvents AddSignOffTemplateCmd As System.Windows.Forms.Button
    Friend WithEvents ReqFrame As System.Windows.Forms.GroupBox
    Friend WithEvents DeleteTravelerCmd As System.Windows.Forms.Button
    Friend WithEvents PrintTravelerCmd As System.Windows.Forms.Button
    Public WithEvents CustomerNameCmb As System.Windows.Forms.ComboBox
    Public WithEvents WorkOrderTravelerNameTxt As System.Windows.Forms.TextBox
    Friend WithEvents StartDateTxt As System.Windows.Forms.DateTimePicker
    Friend WithEvents EditTravelerCmd As System.Windows.Forms.Button
    Friend WithEvents UserDefField1Txt As System.Windows.Forms.TextBox
    Friend WithEvents UserDefField2Txt As System.Windows.Forms.TextBox
    Friend WithEvents UserDefField3Txt As System.Windows.Forms.TextBox
    Friend WithEvents UserDefField4Txt As System.Windows.Forms.TextBox
    Friend WithEvents CloseTravelerCmd As System.Windows.Forms.Button
    Friend WithEvents PrintFrame As System.Windows.Forms.GroupBox
    Friend WithEvents SerialNumRTxt As System.Windows.Forms.RichTextBox
    Friend WithEvents SerialNumLbl As System.Windows.Forms.Label
    Friend WithEvents EditOperationCommentCmd As System.Windows.Forms.Button
    Friend WithEvents OperationCommentRTxt As System.Windows.Forms.RichTextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents WorkStatusLbl As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents WorkStatusTxt As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents CustomerOrderNumLbl As System.Windows.Forms.Label
    Friend WithEvents CustomerOrderNumTxt As System.Windows.Forms.TextBox
    Friend WithEvents PrintRequisitionInfoCmd As System.Windows.Forms.Button
    Friend WithEvents PrintImagesChk As System.Windows.Forms.CheckBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents CreateEdit8130Cmd As System.Windows.Forms.Button
    Friend WithEvents Print8130Cmd As System.Windows.Forms.Button
    Friend WithEvents ManfPartNumLbl As System.Windows.Forms.Label
    Friend WithEvents LeadDaysLbl As System.Windows.Forms.Label
    Friend WithEvents LeadDaysLbl1 As System.Windows.Forms.Label
    Friend WithEvents EditLeadDaysCmd As System.Windows.Forms.Button
    Friend WithEvents LeadDaysTxt As System.Windows.Forms.TextBox
    Friend WithEvents TotalLaborHrsTxt As System.Windows.Forms.TextBox
    Friend WithEvents TotalLaborCostTxt As System.Windows.Forms.TextBox
    Friend WithEvents ViewEditReqPartsCmd As System.Windows.Forms.Button
    Friend WithEvents CreateSalesOrderCmd As System.Windows.Forms.Button
    Public WithEvents ChangeShippingCmd As System.Windows.Forms.Button
    Friend WithEvents PleaseWaitLbl As System.Windows.Forms.Label
    Friend WithEvents SqlCustomerNameLbl As System.Windows.Forms.Label
    Friend WithEvents SoNumLbl As System.Windows.Forms.Label
    Friend WithEvents SalesOrderNumLbl As System.Windows.Forms.Label
#End Region


End Class
