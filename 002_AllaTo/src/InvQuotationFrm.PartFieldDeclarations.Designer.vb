Partial Class InvQuotationFrm
#Region "Windows Form Designer generated code "
	Public WithEvents NonInvItemChk As System.Windows.Forms.CheckBox
	Public WithEvents SellPriceTxt As System.Windows.Forms.TextBox
	Public WithEvents ProductRootNum As System.Windows.Forms.TextBox
	Public WithEvents CartStyleTxt As System.Windows.Forms.TextBox
	Public WithEvents CartColorTxt As System.Windows.Forms.TextBox
	Public WithEvents CartSizeTxt As System.Windows.Forms.TextBox
	Public WithEvents SerializedChk As System.Windows.Forms.CheckBox
	Public WithEvents RevNumTxt As System.Windows.Forms.TextBox
#End Region 
End Class
