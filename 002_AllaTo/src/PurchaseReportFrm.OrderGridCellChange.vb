' When DBGrid1's current cell changes, the handler refreshes the purchase-order detail area of the
' form from the selected row. It reads the shipping cost and four custom text fields from the
' Purchase table already loaded in PurchaseDs. It then uses the grid's PO number to query
' VIC.PurchaseInfo twice: first for invoice totals and paid status, then to reload
' PurchaseDetailDs before SetupGrid10 runs.
Imports System.Data
Partial Class PurchaseReportFrm
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' The grid's CurrentRowIndex is used directly as a row index into the Purchase table, so the
	''' grid rows must stay in the same order as that table's rows.
	''' </summary>
	Private Sub DBGrid1_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DBGrid1.CurrentCellChanged
		Dim NewPurchasedetailDs As DataSet
		Dim MyPurchaseInfo As New VIC.PurchaseInfo
		If PurchaseDs.Tables("Purchase").Rows.Count > 0 Then
			' The format pattern shows 1234.5 as "1,234.50", and shows 0 as "0.00" because of the
			' trailing zero placeholders.
			TotalShippingCostLbl.Text = Format(PurchaseDs.Tables("Purchase").Rows(DBGrid1.CurrentRowIndex).Item("ShippingCost"), "###,###,##0.00")
			' Null custom fields are shown as empty text instead of being passed to CStr.
			If Not GlobalS.CheckNull(PurchaseDs.Tables("Purchase").Rows(DBGrid1.CurrentRowIndex).Item("PurchaseTextField1")) Then
				CustomPurchaseTxt1.Text = CStr(PurchaseDs.Tables("Purchase").Rows(DBGrid1.CurrentRowIndex).Item("PurchaseTextField1"))
			Else
				CustomPurchaseTxt1.Text = ""
			End If
			If Not GlobalS.CheckNull(PurchaseDs.Tables("Purchase").Rows(DBGrid1.CurrentRowIndex).Item("PurchaseTextField2")) Then
				CustomPurchaseTxt2.Text = CStr(PurchaseDs.Tables("Purchase").Rows(DBGrid1.CurrentRowIndex).Item("PurchaseTextField2"))
			Else
				CustomPurchaseTxt2.Text = ""
			End If
			If Not GlobalS.CheckNull(PurchaseDs.Tables("Purchase").Rows(DBGrid1.CurrentRowIndex).Item("PurchaseTextField3")) Then
				CustomPurchaseTxt3.Text = CStr(PurchaseDs.Tables("Purchase").Rows(DBGrid1.CurrentRowIndex).Item("PurchaseTextField3"))
			Else
				CustomPurchaseTxt3.Text = ""
			End If
			If Not GlobalS.CheckNull(PurchaseDs.Tables("Purchase").Rows(DBGrid1.CurrentRowIndex).Item("PurchaseTextField4")) Then
				CustomPurchaseTxt4.Text = CStr(PurchaseDs.Tables("Purchase").Rows(DBGrid1.CurrentRowIndex).Item("PurchaseTextField4"))
			Else
				CustomPurchaseTxt4.Text = ""
			End If
			' Column 0 of the current grid row supplies the PO number that is the key for both
			' queries below.
			NewPurchasedetailDs = MyPurchaseInfo.GetPoLastItemNum(CStr(DBGrid1.Item(DBGrid1.CurrentRowIndex, 0)))
			' With no PoLastItemNum row, the invoice number, tax, total and paid fields are
			' cleared.
			If NewPurchasedetailDs.Tables("PoLastItemNum").Rows.Count > 0 Then
				If Not GlobalS.CheckNull(NewPurchasedetailDs.Tables("PoLastItemNum").Rows(0).Item("InvoiceNum")) Then
					InvoiceNumTxt.Text = CStr(NewPurchasedetailDs.Tables("PoLastItemNum").Rows(0).Item("InvoiceNum"))
				Else
					InvoiceNumTxt.Text = ""
				End If
				ToTalSalesTaxLbl.Text = Format(NewPurchasedetailDs.Tables("PoLastItemNum").Rows(0).Item("TotalSalesTax"), "###,###,##0.00")
				TotalPOCost.Text = Format(NewPurchasedetailDs.Tables("PoLastItemNum").Rows(0).Item("PoTotalCost"), "###,###,##0.00")
				' The paid flag sets the checkbox and turns the panel, label and checkbox green or
				' dark gray together.
				If NewPurchasedetailDs.Tables("PoLastItemNum").Rows(0).Item("PaidInFull") = True Then
					PaidInFullChk.Checked = True
					InvoicePanel.BackColor = Color.MediumSeaGreen
					PaidInfullLbl.BackColor = Color.MediumSeaGreen
					PaidInFullChk.BackColor = Color.MediumSeaGreen
				Else
					PaidInFullChk.Checked = False
					InvoicePanel.BackColor = Color.DarkGray
					PaidInfullLbl.BackColor = Color.DarkGray
					PaidInFullChk.BackColor = Color.DarkGray
				End If
			Else
				InvoiceNumTxt.Text = ""
				ToTalSalesTaxLbl.Text = ""
				TotalPOCost.Text = ""
				PaidInFullChk.Checked = False
				InvoicePanel.BackColor = Color.DarkGray
				PaidInfullLbl.BackColor = Color.DarkGray
				PaidInFullChk.BackColor = Color.DarkGray
			End If
			' PurchaseDetailDs is replaced for the selected PO, and SetupGrid10 is called only
			' after this reload.
			PurchaseDetailDs = MyPurchaseInfo.GetPurchaseInfo(CStr(DBGrid1.Item(DBGrid1.CurrentRowIndex, 0)), "PONum", "")
			SetupGrid10()
		Else
			' With no purchase rows, the custom text fields and panel colours keep their previous
			' values.
			InvoiceNumTxt.Text = ""
			PaidInFullChk.Checked = False
			TotalShippingCostLbl.Text = ""
			ToTalSalesTaxLbl.Text = ""
			TotalPOCost.Text = ""
			GroupBox2.Visible = False
		End If
	End Sub
End Class
