' Event handlers for a quotation form that switch payment-detail fields by terms, keep unit cost
' and total cost consistent, filter free-text fields, and fill item details from a vendor part
' number. Leaving the unit cost box recomputes the total as unit times quantity, and leaving the
' total box divides back by quantity. Both handlers share CalcTotalCost, the last total text the
' form produced itself, so a total is only spread back when the user has changed it. Cost text is
' formatted to UnitCostDecimalPlaces (2, 3 or 4). Leaving the vendor part box runs a second-source
' lookup and, in entry mode, copies stock, category, unit and last-purchase data into the form.
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class InvQuotationFrm
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
#End Region

    Private Sub TermsCmb_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TermsCmb.SelectedIndexChanged
		' Skips the handler while the form is still initializing, so loading the combo does not
		' show, hide or clear the payment fields.
		If InvQuotationFrm.DefInstance.IsInitializing Then Exit Sub
		' For credit card terms, the card number and expiry boxes are shown and highlighted, and
		' TextLbl1 becomes their caption.
		If TermsCmb.Text = "Credit Card" Then
			CreditCardNumTxt.Visible = True
			CreditCardExpTxt.Visible = True
			CheckNumTxt.Visible = False
			ExpDateLbl.Visible = True
			CreditCardExpTxt.BackColor = System.Drawing.Color.SkyBlue
			CreditCardNumTxt.BackColor = System.Drawing.Color.SkyBlue
			TextLbl1.Text = "Credit Card #"
		Else
			' Any other term hides the card fields and clears their text and highlight, so no card
			' data stays on a quote whose terms changed.
			CreditCardNumTxt.Visible = False
			CreditCardExpTxt.Visible = False
			ExpDateLbl.Visible = False
			CheckNumTxt.Visible = False
			CreditCardNumTxt.Text = ""
			CreditCardExpTxt.Text = ""
			CreditCardExpTxt.BackColor = System.Drawing.SystemColors.Window
			CreditCardNumTxt.BackColor = System.Drawing.SystemColors.Window
			TextLbl1.Text = ""
		End If
		
		' This check runs after the first block has already cleared the card fields. It must come
		' second: if it ran first, the Else branch above would hide CheckNumTxt again for check
		' terms.
		If TermsCmb.Text = "COD Company Check" Or TermsCmb.Text = "COD Cashiers Check" Then
			CreditCardNumTxt.Visible = False
			CreditCardExpTxt.Visible = False
			ExpDateLbl.Visible = False
			CheckNumTxt.Visible = True
			CreditCardNumTxt.Text = ""
			CreditCardExpTxt.Text = ""
			TextLbl1.Text = ""
			TextLbl1.Text = "Check #"
			CreditCardExpTxt.BackColor = System.Drawing.SystemColors.Window
			CreditCardNumTxt.BackColor = System.Drawing.SystemColors.Window
		End If
	End Sub
    Private Sub TotalCostTxt_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TotalCostTxt.Enter
		' Selects as many characters as the trimmed text holds, so typing replaces the existing
		' amount.
		TotalCostTxt.SelectionLength = Len(Trim(TotalCostTxt.Text))
	End Sub
    Private Sub TotalCostTxt_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TotalCostTxt.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		' Return moves focus to ShippingCostTxt, which raises this box's Leave handler and its
		' recalculation.
		If KeyAscii = System.Windows.Forms.Keys.Return Then
			ShippingCostTxt.Focus()
		End If
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
    Private Sub TotalCostTxt_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TotalCostTxt.Leave
		Dim Response As MsgBoxResult
		' A non-numeric total shows an English or Spanish message by LanguageFlag and keeps focus
		' here, leaving unit cost untouched.
		If IsNumeric(TotalCostTxt.Text) = False Then
			If LanguageFlag = 0 Then Response = MsgBox("Total Cost Is NOT a Numeric Number", MsgBoxStyle.Critical, "Numeric Error")
			If LanguageFlag = 1 Then Response = MsgBox("Total de gastos no es un número numérico", MsgBoxStyle.Critical, "Error numérico")
			TotalCostTxt.Focus()
			Exit Sub
		End If
		' A non-numeric quantity becomes 0. The quantity > 0 tests below then skip both divisions,
		' so nothing is divided by zero.
		If IsNumeric(QtyTxt.Text) = False Then
			QtyTxt.Text = 0
		End If
		' A non-numeric unit cost is reset to zero text with the configured number of decimals.
		' Other decimal settings leave the text as it was.
		If IsNumeric(UnitCostTxt.Text) = False Then
			If UnitCostDecimalPlaces = 2 Then
				UnitCostTxt.Text = "0.00"
			End If
			If UnitCostDecimalPlaces = 3 Then
				UnitCostTxt.Text = "0.000"
			End If
			If UnitCostDecimalPlaces = 4 Then
				UnitCostTxt.Text = "0.0000"
			End If
		End If
		
		' Handles the case where unit cost is present but zero: unit cost is derived as total /
		' quantity. For example, total 25 and quantity 4 give 6.25, shown as "6.25" at 2 places or
		' "6.2500" at 4. CInt rounds a fractional quantity, so "2.6" divides by 3.
		If Val(QtyTxt.Text) > 0 AndAlso (Val(UnitCostTxt.Text) = 0 And Len(Trim(UnitCostTxt.Text)) > 0 And CInt(QtyTxt.Text) > 0) Then
			Dim TotalCost As Single
			TotalCost = CSng(TotalCostTxt.Text) / CInt(QtyTxt.Text)
			If UnitCostDecimalPlaces = 2 Then
				UnitCostTxt.Text = VB6.Format(TotalCost, "#########0.00")
			End If
			If UnitCostDecimalPlaces = 3 Then
				UnitCostTxt.Text = VB6.Format(TotalCost, "#########0.000")
			End If
			If UnitCostDecimalPlaces = 4 Then
				UnitCostTxt.Text = VB6.Format(TotalCost, "#########0.0000")
			End If
			' Recording the total text here makes the comparison below equal, so the second block
			' does not divide again.
			CalcTotalCost = TotalCostTxt.Text
		End If
		' Divides again only when the total text differs from the last total the form computed.
		' The comparison is on text, so "10" versus "10.00" also triggers it and gives the same
		' result. CalcTotalCost is not updated here, so each later leave with the same text
		' repeats the division.
		If CalcTotalCost <> TotalCostTxt.Text And CInt(QtyTxt.Text) > 0 Then
			Dim TotalCost As Single
			
			TotalCost = CSng(TotalCostTxt.Text) / CInt(QtyTxt.Text)
			If UnitCostDecimalPlaces = 2 Then
				UnitCostTxt.Text = VB6.Format(TotalCost, "#########0.00")
			End If
			If UnitCostDecimalPlaces = 3 Then
				UnitCostTxt.Text = VB6.Format(TotalCost, "#########0.000")
			End If
			If UnitCostDecimalPlaces = 4 Then
				UnitCostTxt.Text = VB6.Format(TotalCost, "#########0.0000")
			End If
		End If
	End Sub
    Private Sub UnitCostTxt_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles UnitCostTxt.Enter
		' Highlights the trimmed unit cost so typing replaces it.
		UnitCostTxt.SelectionLength = Len(Trim(UnitCostTxt.Text))
	End Sub
    Private Sub UnitCostTxt_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles UnitCostTxt.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		' Return moves on to TotalCostTxt, and UnitCostTxt_Leave refreshes the total on the way.
		If KeyAscii = System.Windows.Forms.Keys.Return Then
			TotalCostTxt.Focus()
		End If
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
    Private Sub UnitCostTxt_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles UnitCostTxt.Leave
		' Blank or non-numeric unit cost is replaced with zero text before CSng converts it below.
		If Len(Trim(UnitCostTxt.Text)) = 0 Or IsNumeric(UnitCostTxt.Text) = False Then
			If UnitCostDecimalPlaces = 2 Then
				UnitCostTxt.Text = "0.00"
			End If
			If UnitCostDecimalPlaces = 3 Then
				UnitCostTxt.Text = "0.000"
			End If
			If UnitCostDecimalPlaces = 4 Then
				UnitCostTxt.Text = "0.0000"
			End If
		End If
		
		Dim TotalCost As Single
		' Total = unit cost × quantity, with quantity taken as 0 when it is not numeric. For
		' example, 6.25 × 4 = 25, shown as "25.00".
		TotalCost = CSng(UnitCostTxt.Text) * If(IsNumeric(QtyTxt.Text), CInt(QtyTxt.Text), 0)
		
		TotalCostTxt.Text = VB6.Format(TotalCost, "###########0.00")
		' Stores the same formatted text as the total box. TotalCostTxt_Leave then sees no change
		' and does not recompute unit cost from a total the user never edited.
		CalcTotalCost = VB6.Format(TotalCost, "###########0.00")
	End Sub
    Private Sub UsageLocationTxt_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles UsageLocationTxt.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		' Spaces pass straight through. For any other key, a CheckAndFixSQLChar result equal to
		' the Space key code makes the handler swallow the key.
		If KeyAscii <> System.Windows.Forms.Keys.Space Then
			If CheckAndFixSQLChar(KeyAscii) = System.Windows.Forms.Keys.Space Then
				eventArgs.Handled = True
				Exit Sub
			End If
		End If
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
    Private Sub UsageLocationTxt_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles UsageLocationTxt.Leave
		Dim i As Integer
		Dim NewText As String
		NewText = ""
		' Rebuilds the text one character at a time through CheckAndFixSQLChar1, which also covers
		' text that did not arrive through KeyPress, such as pasted text.
		For i = 1 To Len(UsageLocationTxt.Text)
			'UPGRADE_WARNING: Couldn't resolve default property of object CheckAndFixSQLChar1().  Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			NewText = NewText & CheckAndFixSQLChar1(Mid(UsageLocationTxt.Text, i, 1))
		Next 
		UsageLocationTxt.Text = NewText
		
	End Sub
    Private Sub VendorInternalPartNumTxt_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles VendorInternalPartNumTxt.KeyPress
		' Applies the same key filter as UsageLocationTxt_KeyPress.
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		If KeyAscii <> System.Windows.Forms.Keys.Space Then
			If CheckAndFixSQLChar(KeyAscii) = System.Windows.Forms.Keys.Space Then
				eventArgs.Handled = True
				Exit Sub
			End If
		End If
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
    Private Sub VendorInternalPartNumTxt_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles VendorInternalPartNumTxt.Leave
		' When AutoStockNum is 2, both the character cleanup and the lookup are skipped.
		If AutoStockNum = 2 Then Exit Sub
		Dim NewText As String
		Dim InvData As DataSet
		Dim InvInfo As New VIC.InventoryInfo
		Dim GrossProfit As Single
		Dim Response As MsgBoxResult
		Dim PurchasingInfo As New VIC.PurchaseInfo
		Dim SecondSource As New VIC.SecondSourceInfo
		Dim i As Integer
		NewText = ""
		' The cleanup runs first, so the second-source lookup uses the filtered part number.
		For i = 1 To Len(VendorInternalPartNumTxt.Text)
			'UPGRADE_WARNING: Couldn't resolve default property of object CheckAndFixSQLChar1(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			NewText = NewText & CheckAndFixSQLChar1(Mid(VendorInternalPartNumTxt.Text, i, 1))
		Next 
		VendorInternalPartNumTxt.Text = NewText
		
		Dim SecondSourceData As DataSet
		Dim PurchaseComments As String
		Dim Category As String
		Dim SubCategory As String
		Dim UnitCost As Single
		
		' The lookup is keyed by vendor part number together with the selected supplier name.
		SecondSourceData = SecondSource.GetSingleSourceVendorInternalPartNum_SupplierName(VendorInternalPartNumTxt.Text, SupplierNameCmb.Text)
		' Fields are filled only while the form is in an entry mode, meaning one of the New, Add
		' or Edit buttons reads "Done". Otherwise the lookup result is ignored.
		If SecondSourceData.Tables("SecondSource").Rows.Count > 0 And (NewCmd.Text = "Done" Or AddCmd.Text = "Done" Or EditCmd.Text = "Done") Then
			' Continues only when the second source has a manufacturer part number that differs,
			' ignoring case, from the combo. For example, "abc-1" against "ABC-1" fills nothing.
			If CheckNull(SecondSourceData.Tables("SecondSource").Rows(0).Item("ManfPartNum")) = False AndAlso UCase(ManfPartNumCmb.Text) <> UCase(SecondSourceData.Tables("SecondSource").Rows(0).Item("ManfPartNum")) Then
				If LanguageFlag = 0 Then Response = MsgBox("ManfPart # Assigned = " + SecondSourceData.Tables("SecondSource").Rows(0).Item("ManfPartNum"), MsgBoxStyle.Information, "Stock # Found in Inventory")
				If LanguageFlag = 1 Then Response = MsgBox("Número de Parte de Fabricante Asignado = " + SecondSourceData.Tables("SecondSource").Rows(0).Item("ManfPartNum"), MsgBoxStyle.Information, "Número del Inventario Encontrado en el Inventario")
				
                If CheckNull(SecondSourceData.Tables("SecondSource").Rows(0).Item("StockNum")) = False Then StockNumTxt.Text = SecondSourceData.Tables("SecondSource").Rows(0).Item("StockNum")
                If CheckNull(SecondSourceData.Tables("SecondSource").Rows(0).Item("ManfPartNum")) = False Then ManfPartNumCmb.Text = SecondSourceData.Tables("SecondSource").Rows(0).Item("ManfPartNum")
				
				' Inventory details are fetched by the stock number just copied from the
				' second-source row.
				InvData = InvInfo.GetInventoryStockNumInfo(StockNumTxt.Text)
				' With no inventory row, the handler stops after only stock number and
				' manufacturer part number have been updated.
				If InvData.Tables("Inventory").Rows.Count = 0 Then Exit Sub
				' The picture is looked up by the trimmed stock number.
				PictureFilename = Trim(InvData.Tables("Inventory").Rows(0).Item("StockNum"))
				Image.FindImage(Picture1, PictureFilename)
				If CheckNull(InvData.Tables("Inventory").Rows(0).Item("StockNum")) = False Then StockNumTxt.Text = InvData.Tables("Inventory").Rows(0).Item("StockNum")
				If CheckNull(InvData.Tables("Inventory").Rows(0).Item("ManfName")) = False Then
					ManfNameCmb.Text = InvData.Tables("Inventory").Rows(0).Item("ManfName")
					' If assigning Text did not take the value, it is added as a combo item and
					' assigned again.
					If ManfNameCmb.Text <> InvData.Tables("Inventory").Rows(0).Item("ManfName") Then
						ManfNameCmb.Items.Add(InvData.Tables("Inventory").Rows(0).Item("ManfName"))
						ManfNameCmb.Text = InvData.Tables("Inventory").Rows(0).Item("ManfName")
					End If
				End If
				If CheckNull(InvData.Tables("Inventory").Rows(0).Item("PurchaseUnits")) = False Then
					PurchaseUnitsLbl.Text = InvData.Tables("Inventory").Rows(0).Item("PurchaseUnits")
				Else
					PurchaseUnitsLbl.Text = ""
				End If
				If CheckNull(InvData.Tables("Inventory").Rows(0).Item("InventoryUnits")) = False Then
					InventoryUnitsLbl.Text = InvData.Tables("Inventory").Rows(0).Item("InventoryUnits")
				Else
					InventoryUnitsLbl.Text = ""
				End If
				If CheckNull(InvData.Tables("Inventory").Rows(0).Item("Purchase_InventoryUnits")) = False Then
					' Formatted with no decimal places.
					PurchaseUnit_InventoryUnitLbl.Text = Format(InvData.Tables("Inventory").Rows(0).Item("Purchase_InventoryUnits"), "############")
				Else
					PurchaseUnit_InventoryUnitLbl.Text = ""
				End If
				If CheckNull(InvData.Tables("Inventory").Rows(0).Item("ManfPartNum")) = False Then ManfPartNumCmb.Text = InvData.Tables("Inventory").Rows(0).Item("ManfPartNum")
				If CheckNull(InvData.Tables("Inventory").Rows(0).Item("PartDescription")) = False Then PartDescriptionTxt.Text = InvData.Tables("Inventory").Rows(0).Item("PartDescription")
				'UPGRADE_WARNING: Couldn't resolve default property of object PurchasingInfo.GetLastPurchaseRevNum(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				RevNumTxt.Text = PurchasingInfo.GetLastPurchaseRevNum(StockNumTxt.Text)
				' Null columns in the inventory row leave the existing box text unchanged rather
				' than clearing it.
				If CheckNull(InvData.Tables("Inventory").Rows(0).Item("PartDateCode")) = False Then PartDateCodeTxt.Text = InvData.Tables("Inventory").Rows(0).Item("PartDateCode")
				
				' Category and SubCategory stay Nothing when the columns are null. Assigning
				' Nothing leaves the combo empty, and an empty Text equals Nothing in VB
				' comparison, so no item is added.
				If CheckNull(InvData.Tables("Inventory").Rows(0).Item("Category")) = False Then Category = InvData.Tables("Inventory").Rows(0).Item("Category")
				If CheckNull(InvData.Tables("Inventory").Rows(0).Item("SubCategory")) = False Then SubCategory = InvData.Tables("Inventory").Rows(0).Item("SubCategory")
				
				CategoryCmb.Text = Category
				If CategoryCmb.Text <> Category Then
					CategoryCmb.Items.Add(Category)
					CategoryCmb.Text = Category
				End If
				SubCategoryCmb.Text = SubCategory
				If SubCategoryCmb.Text <> SubCategory Then
					SubCategoryCmb.Items.Add(SubCategory)
					SubCategoryCmb.Text = SubCategory
				End If
				' An "AssemblyBOM" category locks the category combo against edits.
				If CategoryCmb.Text = "AssemblyBOM" Then CategoryCmb.Enabled = False
				If CheckNull(InvData.Tables("Inventory").Rows(0).Item("UsageLocation")) = False Then UsageLocationTxt.Text = InvData.Tables("Inventory").Rows(0).Item("UsageLocation")
				' Reorder quantity is shown with thousands separators, e.g. 12500 becomes
				' "12,500".
				ReOrderQtyTxt.Text = VB6.Format(InvData.Tables("Inventory").Rows(0).Item("ReOrderQty"), "###,###,##0")
				'UPGRADE_WARNING: Couldn't resolve default property of object PurchasingInfo.GetLastPurchaseItemCost(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				UnitCost = PurchasingInfo.GetLastPurchaseItemCost(StockNumTxt.Text)
				PurchaseComments = PurchasingInfo.GetLastPurchaseComments(StockNumTxt.Text)
				' Last purchase comments replace the comment box only when they are not blank.
				If Len(Trim(PurchaseComments)) > 0 Then
					CommentsRTxt.Text = PurchaseComments
				End If
				' Last purchase cost is shown with thousands separators, e.g. 1234.5 at 2 places
				' becomes "1,234.50".
				If UnitCostDecimalPlaces = 2 Then
					UnitCostTxt.Text = VB6.Format(UnitCost, "##,###,##0.00")
				End If
				If UnitCostDecimalPlaces = 3 Then
					UnitCostTxt.Text = VB6.Format(UnitCost, "##,###,##0.000")
				End If
				If UnitCostDecimalPlaces = 4 Then
					UnitCostTxt.Text = VB6.Format(UnitCost, "##,###,##0.0000")
				End If
				' Cleared once the fields have been filled from the inventory record.
				UsedLastStockNum = False
				' The serialized check box is set from the record only when SerializedInvFlag is
				' 1.
				If SerializedInvFlag = 1 Then
					If InvData.Tables("Inventory").Rows(0).Item("Serialized") = True Then
						SerializedChk.CheckState = System.Windows.Forms.CheckState.Checked
					Else
						SerializedChk.CheckState = System.Windows.Forms.CheckState.Unchecked
					End If
				End If
				' The non-inventory check box is always set from the record.
				If InvData.Tables("Inventory").Rows(0).Item("NonInventory") = True Then
					NonInvItemChk.CheckState = System.Windows.Forms.CheckState.Checked
				Else
					NonInvItemChk.CheckState = System.Windows.Forms.CheckState.Unchecked
				End If
				' Web cart fields (size, color, style, extended description, root number) are
				' copied only when WebShoppingCartFlag is 1.
				If WebShoppingCartFlag = 1 Then
					If CheckNull(InvData.Tables("Inventory").Rows(0).Item("ItemSize")) = False Then CartSizeTxt.Text = InvData.Tables("Inventory").Rows(0).Item("ItemSize")
					If CheckNull(InvData.Tables("Inventory").Rows(0).Item("ItemColor")) = False Then CartColorTxt.Text = InvData.Tables("Inventory").Rows(0).Item("ItemColor")
					If CheckNull(InvData.Tables("Inventory").Rows(0).Item("ItemStyle")) = False Then CartStyleTxt.Text = InvData.Tables("Inventory").Rows(0).Item("ItemStyle")
					If CheckNull(InvData.Tables("Inventory").Rows(0).Item("ExtenedDescription")) = False Then ExtenedDescriptiontTxt.Text = InvData.Tables("Inventory").Rows(0).Item("ExtenedDescription")
					If CheckNull(InvData.Tables("Inventory").Rows(0).Item("ProductRootNum")) = False Then ProductRootNum.Text = InvData.Tables("Inventory").Rows(0).Item("ProductRootNum")
				End If
				If IncludeRetailSellPrice = 1 Then
					If CheckNull(InvData.Tables("Inventory").Rows(0).Item("OemSellingPrice")) = False Then
						SellPriceTxt.Text = Format(InvData.Tables("Inventory").Rows(0).Item("OemSellingPrice"), "##,###,##0.00")
					End If
					' Marked-up price = unit cost plus SalesMarkUpPercent percent of it. For
					' example, 10.00 at 25 gives 12.50.
					GrossProfit = UnitCost + UnitCost * (SalesMarkUpPercent * 0.01)
					MarkedUpSellPriceTxt.Text = Format(GrossProfit, "###########0.00")
				End If
			End If
			
		End If
	End Sub
    Private Sub WeightTxt_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles WeightTxt.Enter
		' Highlights the trimmed weight so typing replaces it.
		WeightTxt.SelectionLength = Len(Trim(WeightTxt.Text))
	End Sub
    Private Sub WeightTxt_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles WeightTxt.Leave
		' Any non-numeric weight, including blank, becomes "0".
		If IsNumeric(WeightTxt.Text) = False Then
			WeightTxt.Text = "0"
		End If
	End Sub
End Class
