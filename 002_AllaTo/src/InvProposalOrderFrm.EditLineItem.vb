' Toggles one selected proposal line item between viewing and editing, with the EditCmd caption,
' in English or Spanish, as the only record of which mode it is in. On entering edit mode it locks
' the other commands, saves the current field values into Tmp variables, and shows stock on hand
' and the last purchase cost. It also fills the shipping service choices for the chosen carrier
' and offers revision numbers. On Done it validates the fields, recomputes unit and total price,
' and restores command rights. It then packs the fields with LoadDataInfoAry and writes them back
' with UpdateProposal_InvInfo, passing the stock and manufacturer numbers saved on entry, then
' reloads the proposal display.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class InvProposalOrderFrm
	Inherits System.Windows.Forms.Form

	
	
	Private Sub EditCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles EditCmd.Click
		Dim CInvInfo As New VIC.InventoryInfo
		
		Dim CAssInfo As New VIC.AssemblyInfo
		Dim RS As DataSet
		Dim ChangedPartNumFlag As Boolean
		Dim Answer As MsgBoxResult
		Dim AssemblyNumChange As String
		
		
		
		Dim CPurchInfo As New VIC.PurchaseInfo
		Dim PurchasedLotPrice As Single
		Dim CSOInfo As New VIC.ProposalInfo
		Dim RSSO As DataSet
		
		' With no line item selected there is nothing to edit.
		If StockNumLst.SelectedIndex = -1 Then Exit Sub
		
		' Which list holds the line item depends on the search mode, so a blank entry in that list
		' stops the edit.
		If (SalesOrderOpt.Checked Or CustomerNumOpt.Checked Or PartNameOpt.Checked Or SalesPersonOpt.Checked) And Len(Trim(StockNumLst.Text)) = 0 Then
			Exit Sub
		End If
		
		If (CustomerNameOpt.Checked Or StockNumOpt.Checked Or ManfNumOpt.Checked) And Len(Trim(SalesOrderLst.Text)) = 0 Then
			Exit Sub
		End If
		
		
		
		' Any caption other than the two edit captions or the two Done captions makes the click do
		' nothing.
		If EditCmd.Text = "Edit Line Item" Or EditCmd.Text = "Editar Tema" Then
			If LanguageFlag = 0 Then EditCmd.Text = "Done"
			If LanguageFlag = 1 Then EditCmd.Text = "Completo"
			' These stay disabled until the Done branch re-enables them from the user's rights.
			NewCmd.Enabled = False
			AddCmd.Enabled = False
			DelCmd.Enabled = False
			DeleteSalesOrderCmd.Enabled = False
			CreateSalesOrderCmd.Enabled = False
			PrintSOCmd.Enabled = False
			SearchLst.Enabled = False
			SearchByFrame.Enabled = False
			
			Call ShowForm()
			SalesOrderLst.Visible = False
			StockNumLst.Visible = False
			Call EnableTxt()
			' Snapshot of the fields before editing; OldSalesQty keeps the original quantity, and
			' TmpStockNum and TmpManfPartNum are later passed to the update alongside the edited
			' values.
			TmpCustomerNameCmb = Trim(CustomerNameCmb.Text)
			TmpBatchCode = Trim(BatchCodeTxt.Text)
			TmpSalesOrderTxt = Trim(SalesOrderTxt.Text)
			TmpCustomerOrderTxt = Trim(CustomerOrderTxt.Text)
			
			TmpDateTxt = Trim(DateTxt.Text)
			TmpSalesPersonCmb = Trim(SalesPersonCmb.Text)
			TmpTermsCmb = Trim(TermsCmb.Text)
			TmpShipViaCmb = Trim(ShipViaCmb.Text)
			TmpServiceCmb = Trim(ServiceCmb.Text)
			TmpShippingCostTxt = Trim(ShippingCostTxt.Text)
			TmpFobPointCmb = Trim(FobPointCmb.Text)
			TmpDateDueTxt = Trim(DateDueTxt.Text)
			TmpTrackingNumTxt = Trim(TrackingNumTxt.Text)
			
			TmpShippingCompanyTxt = Trim(ShippingCompanyTxt.Text)
			TmpQtyTxt = Trim(QtyTxt.Text)
			TmpCreditCardNumTxt = Trim(CreditCardNumTxt.Text)
			TmpCreditCardExpTxt = Trim(CreditCardExpTxt.Text)
			TmpLineItemTotalCost = Trim(TotalPriceTxt.Text)
			
			TmpShippingCost = Trim(ShippingCostTxt.Text)
			TmpCheckNumTxt = Trim(CheckNumTxt.Text)
			TmpShippingAccountNumTxt = Trim(ShippingAccountNumTxt.Text)
			TmpBilltoDifferentAccountChk = CBool((BilltoDifferentAccountChk.CheckState))
			TmpDropShipChk = CBool((DropShipChk.CheckState))
			
			TmpCustomerInternalStockNumTxt = Trim(CustomerInternalStockNumTxt.Text)
			TmpWePayShippingChk = CBool((WePayShippingChk.CheckState))
			OldSalesQty = Trim(QtyTxt.Text)
			TmpTaxable = CBool(TaxableChk.CheckState)
			TmpManfPartNum = ManfPartNumTxt.Text
			TmpStockNum = StockNumTxt.Text
			
			' With multiple warehouses the stock column name is the warehouse text plus
			' QtyInStock, so warehouse "Main" reads column "MainQtyInStock". A negative count is
			' shown in red, since OLE color 255 is red and 0 is black.
			RS = CInvInfo.GetInfo(StockNumTxt.Text)
			
			If RS.Tables("Inventory").Rows.Count > 0 Then
				If MultiWarehouseFlag = 1 Then
					WarehouseCmb.Visible = True
					WarehouseLbl.Visible = True
					QtyInStkLbl.Text = Format(RS.Tables("Inventory").Rows(0).Item(WarehouseCmb.Text & "QtyInStock"), "###,###,###0")
				Else
					QtyInStkLbl.Text = Format(RS.Tables("Inventory").Rows(0).Item("QtyInStock"), "###,###,###0")
				End If
				
				If Val(QtyInStkLbl.Text) < 0 Then
					QtyInStkLbl.ForeColor = System.Drawing.ColorTranslator.FromOle(255)
				Else
					QtyInStkLbl.ForeColor = System.Drawing.ColorTranslator.FromOle(0)
				End If
				QtyInStkLbl.Visible = True
			End If
			
			' The last purchase decides the cost caption: an "Assembly" purchase order labels it
			' as including labor. Otherwise UnitCostLbl shows GetItemCost with 2, 3 or 4 decimals
			' per UnitCostDecimalPlaces, and any other setting leaves the label unchanged.
			RSSO = CPurchInfo.GetLastPurchaseInfo(StockNumTxt.Text)
			If RSSO.Tables("Purchase").Rows.Count > 0 Then
				If RSSO.Tables("Purchase").Rows(0).Item("PONum") = "Assembly" Then
					If UnitCostDecimalPlaces = 2 Then
						Format(RSSO.Tables("Purchase").Rows(0).Item("TotalCost"), "##,###,##0.00")
					End If
					If UnitCostDecimalPlaces = 3 Then
						Format(RSSO.Tables("Purchase").Rows(0).Item("TotalCost"), "##,###,##0.000")
					End If
					If UnitCostDecimalPlaces = 4 Then
						Format(RSSO.Tables("Purchase").Rows(0).Item("TotalCost"), "##,###,##0.0000")
					End If
					
					Label27.Text = "Unit Cost W/Labor"
				Else
					If UnitCostDecimalPlaces = 2 Then UnitCostLbl.Text = VB6.Format(CPurchInfo.GetItemCost(StockNumTxt.Text), "##,###,##0.00")
					If UnitCostDecimalPlaces = 3 Then UnitCostLbl.Text = VB6.Format(CPurchInfo.GetItemCost(StockNumTxt.Text), "##,###,##0.000")
					If UnitCostDecimalPlaces = 4 Then UnitCostLbl.Text = VB6.Format(CPurchInfo.GetItemCost(StockNumTxt.Text), "##,###,##0.0000")
					Label27.Text = "Unit Cost"
				End If
				' These values come from the last purchase; with no purchase history the date
				' defaults to today and the shipping cost to zero.
				TmpPurchaseDateShip = Format(RSSO.Tables("Purchase").Rows(0).Item("DateShip"), ComputerDateFormat)
				TmpPurchaseShippingCost = RSSO.Tables("Purchase").Rows(0).Item("ShippingCost")
			Else
				If UnitCostDecimalPlaces = 2 Then UnitCostLbl.Text = "0.00"
				If UnitCostDecimalPlaces = 3 Then UnitCostLbl.Text = "0.000"
				If UnitCostDecimalPlaces = 4 Then UnitCostLbl.Text = "0.0000"
				TmpPurchaseDateShip = Format(Now, ComputerDateFormat)
				TmpPurchaseShippingCost = 0 '0.00
			End If
			' Service choices depend on the carrier; only Truck shows the shipping company field.
			' "Fedex" is compared untrimmed, while UPS and Truck are trimmed.
			If ShipViaCmb.Text = "Fedex" Then
				ShippingCompanyLbl.Visible = False
				ShippingCompanyTxt.Visible = False
				ServiceCmb.Items.Add("Same Day")
				ServiceCmb.Items.Add("First Overnight")
				ServiceCmb.Items.Add("Priority Overnight")
				ServiceCmb.Items.Add("Standard Overnight")
				ServiceCmb.Items.Add("2 Day")
				ServiceCmb.Items.Add("Express Saver")
				ServiceCmb.Items.Add("Freight Services")
				ServiceCmb.Items.Add("International 1st")
				ServiceCmb.Items.Add("International Priority")
				ServiceCmb.Items.Add("International Priority Freight")
				ServiceCmb.Items.Add("International Economy")
				ServiceCmb.Items.Add("International Economy Freight")
				
			End If
			If Trim(ShipViaCmb.Text) = "UPS" Then
				ShippingCompanyLbl.Visible = False
				ShippingCompanyTxt.Visible = False
				
				ServiceCmb.Items.Add("Next Day Air - Early")
				ServiceCmb.Items.Add("Next Day Air")
				ServiceCmb.Items.Add("Next Day Air Saver")
				ServiceCmb.Items.Add("2nd Day Air - AM")
				ServiceCmb.Items.Add("2nd Day Air")
				ServiceCmb.Items.Add("3 Day Select")
				ServiceCmb.Items.Add("Ground")
				ServiceCmb.Items.Add("100 Weight")
				ServiceCmb.Items.Add("Worldwide Express Plus")
				ServiceCmb.Items.Add("Worldwide Express")
				ServiceCmb.Items.Add("Worldwide Economy")
			End If
			If Trim(ShipViaCmb.Text) = "Truck" Then
				ShippingCompanyLbl.Visible = True
				ShippingCompanyTxt.Visible = True
				
				ServiceCmb.Items.Add("Overnight")
				ServiceCmb.Items.Add("Same Day")
				ServiceCmb.Items.Add("3 Day")
				ServiceCmb.Items.Add("3-5 Day")
				ServiceCmb.Items.Add("5-7 Day")
			End If
			MemManfPartNum = ManfPartNumTxt.Text
			MemStockNum = StockNumTxt.Text
			
			Call SetupTextBoxColors()
			
			' An empty assembly revision means the revision is chosen from the non-null
			' BuyForWhich values in the purchase history. Rows are read at RecNum - 1 because the
			' loop counts from 1. Otherwise the assembly revision is shown in the text box.
			AssemblyNumChange = CAssInfo.GetAssemblyRevision(StockNumTxt.Text)
			If Len(Trim(AssemblyNumChange)) = 0 Then
				'Get The Purchasing Records History
				RS = CPurchInfo.GetALLPurchaseRevNum(StockNumTxt.Text)
				PartRevCmb.Items.Clear()
				ChangedPartNumFlag = False
				Dim RecNum As Integer
				
				For RecNum = 1 To RS.Tables("Purchase").Rows.Count
					If Not CheckNull(RS.Tables("Purchase").Rows(RecNum - 1).Item("BuyForWhich")) Then
						PartRevCmb.Items.Add(RS.Tables("Purchase").Rows(RecNum - 1).Item("BuyForWhich"))
					End If
				Next 
				PartRevCmb.Text = RevNumTxt.Text
				RevNumTxt.Visible = False
				PartRevCmb.Visible = True
				PartRevCmb.Enabled = True
				PartRevCmb.BackColor = System.Drawing.Color.LightYellow
			Else
				RevNumTxt.Text = AssemblyNumChange
				RevNumTxt.Visible = True
				PartRevCmb.Visible = False
			End If
			
			' In web cart mode the account becomes an editable combo; an error while copying the
			' label text into it is ignored.
			If WebShoppingCartFlag = 1 Then
				AccountNumLbl.Visible = False
				AccountNumCmb.Visible = True
				Try
					AccountNumCmb.Text = AccountNumLbl.Text
				Catch ex As Exception
				End Try
				Exit Sub
			End If
			
		ElseIf EditCmd.Text = "Done" Or EditCmd.Text = "Completo" Then 
			' Both the stock and manufacturer numbers are required; otherwise the user is sent to
			' the part search button and the form stays in edit mode.
			If Len(Trim(StockNumTxt.Text)) = 0 Or Len(Trim(ManfPartNumTxt.Text)) = 0 Then
				If LanguageFlag = 0 Then
					Answer = MsgBox("Please Select a Number ", MsgBoxStyle.Information + MsgBoxStyle.OKOnly, "Click to Select")
				End If
				If LanguageFlag = 1 Then
					Answer = MsgBox("Por favor, seleccione un número ", MsgBoxStyle.Information + MsgBoxStyle.OKOnly, "Haga clic para Seleccionar")
				End If
				SearchAndSelectPartNumsCmd.Focus()
				Exit Sub
			End If
			
			' A failed check also leaves the form in edit mode with the commands still locked.
			If Not CheckForAllGoodData Then
				Exit Sub
			End If
			
			If Val(QtyTxt.Text) > 0 AndAlso (Val(UnitPriceTxt.Text) = 0 And Len(Trim(UnitPriceTxt.Text)) > 0) Then
				PurchasedLotPrice = CSng(TotalPriceTxt.Text) / CInt(QtyTxt.Text)
				If UnitCostDecimalPlaces = 2 Then UnitPriceTxt.Text = Format(PurchasedLotPrice, "##,###,##0.00")
				If UnitCostDecimalPlaces = 3 Then UnitPriceTxt.Text = Format(PurchasedLotPrice, "##,###,##0.000")
				If UnitCostDecimalPlaces = 4 Then UnitPriceTxt.Text = Format(PurchasedLotPrice, "##,###,##0.0000")
			End If
			TotalPriceTxt.Text = Format(CSng(UnitPriceTxt.Text) * CInt(QtyTxt.Text), "##,###,##0.00")
			
			If LanguageFlag = 0 Then EditCmd.Text = "Edit Line Item"
			If LanguageFlag = 1 Then EditCmd.Text = "Editar Tema"
			NewCmd.Enabled = True
			' For users other than SP, each button follows its flag in the first Passwords row of
			' RightsDs, and CreateSalesOrderCmd follows the SalesEditLineItem right.
			If UCase(GlobalPassword) <> SP Then
				NewCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("SalesNew")
				AddCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("SalesAddLineItem")
				EditCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("SalesEditLineItem")
				DelCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("SalesDeleteLineItem")
				DeleteSalesOrderCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("SalesCancelSalesOrder")
				CreateSalesOrderCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("SalesEditLineItem")
			Else 
				NewCmd.Enabled = True
				AddCmd.Enabled = True
				EditCmd.Enabled = True
				DelCmd.Enabled = True
				DeleteSalesOrderCmd.Enabled = True
				CreateSalesOrderCmd.Enabled = True
			End If
			PrintSOCmd.Enabled = True
			SearchLst.Enabled = True
			SearchAndSelectPartNumsCmd.Visible = False
			SearchByFrame.Enabled = True
			EnterTxt.Enabled = True
			' Fields are disabled before LoadDataInfoAry packs them into DataInfoAry. The update
			' finds its row by AutoNumber at StockNumLst.SelectedIndex in the Proposal table of
			' SODs, so it relies on the list order matching that table's row order.
			Call DisableTxt()
			Call LoadDataInfoAry()

            'UPDATE PROPOSAL
            CSOInfo.UpdateProposal_InvInfo(DataInfoAry, SalesOrderTxt.Text, TmpStockNum, TmpManfPartNum, WarehouseCmb.Text, SODs.Tables("Proposal").Rows(StockNumLst.SelectedIndex).Item("AutoNumber"))
            If WebShoppingCartFlag = 1 Then
                AccountNumLbl.Visible = True
                AccountNumCmb.Visible = False
			End If

			' The proposal is redisplayed from the saved data, and the stock label shown while
			' editing is hidden again.
			Call GetAndDispProposalNumScreen(SalesOrderTxt.Text)
			
			QtyInStkLbl.Visible = False
			
		End If
	End Sub
End Class
