Partial Class InvSalesOrderFrm
    Inherits System.Windows.Forms.Form

    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents ExpDateLbl As System.Windows.Forms.Label
    Public WithEvents DeleteSalesOrderCmd As System.Windows.Forms.Button
    Public WithEvents PrintSOCmd As System.Windows.Forms.Button
    Public WithEvents BatchCodeTxt As System.Windows.Forms.TextBox
    Public WithEvents Label22 As System.Windows.Forms.Label
    Public WithEvents Label24 As System.Windows.Forms.Label
    Public WithEvents RevNumTxt As System.Windows.Forms.TextBox
    Public WithEvents ItemNumTxt As System.Windows.Forms.TextBox
    Public WithEvents ItemNumLbl As System.Windows.Forms.Label
    Public WithEvents StockNumTxt As System.Windows.Forms.TextBox
    Public WithEvents Label25 As System.Windows.Forms.Label
    Public WithEvents AccountNumCmb As System.Windows.Forms.ComboBox
    Public WithEvents PaidInfullLbl As System.Windows.Forms.Label
    Public WithEvents PaidInFullChk As System.Windows.Forms.CheckBox
    Public WithEvents InvoiceNumTxt As System.Windows.Forms.TextBox
    Public WithEvents AddEditInvoiceNumCmd As System.Windows.Forms.Button
    Public WithEvents GetDefaulfSalesFooterCmd As System.Windows.Forms.Button
    Public WithEvents Label28 As System.Windows.Forms.Label
    Public WithEvents PrintSOShippingQtyCmd As System.Windows.Forms.Button
    Public WithEvents DateDueTxt As System.Windows.Forms.TextBox
    Public WithEvents Label29 As System.Windows.Forms.Label
    Public WithEvents SerialNumbersCmd As System.Windows.Forms.Button
    Public WithEvents ProcessShipmentCmd As System.Windows.Forms.Button
    Public WithEvents AmendmentTxt As System.Windows.Forms.TextBox
    Public WithEvents Label31 As System.Windows.Forms.Label
End Class
