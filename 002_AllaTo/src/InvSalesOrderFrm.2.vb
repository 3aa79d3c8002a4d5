Partial Class InvSalesOrderFrm
	Inherits System.Windows.Forms.Form
End Class
