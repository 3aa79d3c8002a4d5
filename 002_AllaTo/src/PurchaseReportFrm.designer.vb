Partial Class PurchaseReportFrm
    Inherits System.Windows.Forms.Form

    Friend WithEvents CustomPurchaseLineTxt1 As System.Windows.Forms.Label
    Friend WithEvents CustomPurchaseLineTxt2 As System.Windows.Forms.Label
    Friend WithEvents CustomPurchaseLineTxt3 As System.Windows.Forms.Label
    Friend WithEvents CustomPurchaseLineTxt4 As System.Windows.Forms.Label
    Public WithEvents CustomPurchaseLineLbl1 As System.Windows.Forms.Label
    Public WithEvents CustomPurchaseLineLbl2 As System.Windows.Forms.Label
    Public WithEvents CustomPurchaseLineLbl3 As System.Windows.Forms.Label
    Public WithEvents CustomPurchaseLineLbl4 As System.Windows.Forms.Label
    Public WithEvents CustomPurchaseLbl4 As System.Windows.Forms.Label
    Public WithEvents CustomPurchaseLbl3 As System.Windows.Forms.Label
    Public WithEvents CustomPurchaseLbl2 As System.Windows.Forms.Label
    Public WithEvents CustomPurchaseLbl1 As System.Windows.Forms.Label
    Friend WithEvents CustomPurchaseTxt4 As System.Windows.Forms.Label
    Friend WithEvents CustomPurchaseTxt3 As System.Windows.Forms.Label
    Friend WithEvents CustomPurchaseTxt2 As System.Windows.Forms.Label
    Friend WithEvents CustomPurchaseTxt1 As System.Windows.Forms.Label
    Public WithEvents Open_CloseLineItemCmd As System.Windows.Forms.Button
    Public WithEvents AddEditInvoiceNumCmd As System.Windows.Forms.Button
    Friend WithEvents InvoiceNumLbl As System.Windows.Forms.Label
    Public WithEvents InvoiceNumTxt As System.Windows.Forms.TextBox
    Public WithEvents PaidInFullChk As System.Windows.Forms.CheckBox
End Class
