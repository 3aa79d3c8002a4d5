Partial Class ConfigFrm
    Inherits System.Windows.Forms.Form

    Friend WithEvents PurchaseTxtField3Txt As System.Windows.Forms.TextBox
    Friend WithEvents PurchaseTxtField2Txt As System.Windows.Forms.TextBox
    Friend WithEvents PurchaseTxtField1Txt As System.Windows.Forms.TextBox
    Friend WithEvents PurchaseLineItemTxtField4Txt As System.Windows.Forms.TextBox
    Friend WithEvents PurchaseLineItemTxtField4UseChk As System.Windows.Forms.CheckBox
    Friend WithEvents PurchaseLineItemTxtField3Txt As System.Windows.Forms.TextBox
    Friend WithEvents PurchaseLineItemTxtField3UseChk As System.Windows.Forms.CheckBox
    Friend WithEvents PurchaseLineItemTxtField2Txt As System.Windows.Forms.TextBox
    Friend WithEvents PurchaseLineItemTxtField2UseChk As System.Windows.Forms.CheckBox
    Friend WithEvents PurchaseLineItemTxtField1Txt As System.Windows.Forms.TextBox
    Friend WithEvents PurchaseLineItemTxtField1UseChk As System.Windows.Forms.CheckBox
    Friend WithEvents EditPurchaseTxtFields As System.Windows.Forms.Button
    Friend WithEvents PurchaseTxtField1UseChk As System.Windows.Forms.CheckBox
    Public WithEvents SerialNumberConditionChk As System.Windows.Forms.CheckBox
    Public WithEvents ForceRevChangeChk As System.Windows.Forms.CheckBox
End Class
