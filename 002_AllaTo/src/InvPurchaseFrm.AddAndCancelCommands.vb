Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Friend Class InvPurchaseFrm
	Inherits System.Windows.Forms.Form
	
	Private Sub AddCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles AddCmd.Click
		Dim Response As MsgBoxResult
		Dim WhereClause As String
        Dim MultiWarehouseReceiveForm As New MultiWarehouseReceiveFrm
		Dim aLastNum As New VIC.LastNumInfo
        Dim aPurchaseInfo As New VIC.PurchaseInfo
        Dim aSerialInfo As New VIC.SerialNumberInfo
        Dim RetMsgBoxResult As MsgBoxResult
		WhereClause = ""
		Dim TmpBin As String
		TmpBin = ""
        Dim Ds As DataSet
		If CategoryCmb.Text = "AssemblyBOM" Then
			If PoNumLst.Visible = True And PoNumLst.Text = "Assembly" Then Exit Sub
			If PoNumTxt.Visible = True And PoNumTxt.Text = "Assembly" Then Exit Sub
		End If
		If PoNumLst.Visible = False And PoNumTxt.Visible = False Then Exit Sub
		If StockNumOpt.Checked = True Or BuyerOpt.Checked = True Or ManfNumOpt.Checked = True Or BuyerOpt.Checked = True Then
			If VB.Len(VB.Trim(PoNumLst.Text)) = 0 Then Exit Sub
		End If
		If PartNameOpt.Checked = True Or AllOpenPOOpt.Checked = True Then
            If VB.Len(VB.Trim(PoNumTxt.Text)) = 0 Then Exit Sub
		End If
		If CancelLbl.Visible = True Then Exit Sub
		If PaidInFullChk.Checked = True Then
		
			If GlobalS.LanguageFlag = 0 Then RetMsgBoxResult = MsgBox("This Purchase Order has been Paid in Full With Invoice # " & InvoiceNumTxt.Text, MsgBoxStyle.Critical, "Cannot Add Line Items")
            If GlobalS.LanguageFlag = 1 Then RetMsgBoxResult = MsgBox("Esta orden de compra ha sido pagada en Full Con Factura #" & InvoiceNumTxt.Text, MsgBoxStyle.Critical, "No se puede añadir partidas")
			Return
		End If
		
		If AddCmd.Text = "Add Line Item" Or AddCmd.Text = "Añadir Linea" Then
			
			GlobalS.DisplayGridFlag = True
			ReturnToVendorCmd.Enabled = False
			CancelCurrentCmd.Visible = True
			WarehouseCmb.Enabled = False
			GlobalS.MinMaxHasBeenSetFlag = False
			OkToCloseScreenFlag = False
			If GlobalS.LanguageFlag = 0 Then AddCmd.Text = "Done"
            If GlobalS.LanguageFlag = 1 Then AddCmd.Text = "Completo"
			NewCmd.Enabled = False
			EditCmd.Enabled = False
			ReceiveCmd.Enabled = False
			DelCmd.Enabled = False
			SearchLst.Enabled = False
			AddCategoryCmd.Visible = True
			AddNewCostCodeCmd.Visible = True
			PrintPOCmd.Enabled = False
			EmailPoCmd.Enabled = False
			PrintPoRecvCmd.Enabled = False
			EnterTxt.Enabled = False
			SearchByFrame.Enabled = False
			Add2ndSourceCmd.Enabled = False
			AddEditInvoiceNumCmd.Enabled = False
			DeletePurchaseOrderCmd.Enabled = False
			ShowForm()
			If GlobalS.MultiWarehouseFlag = 0 Then
				BinLocationTxt.Visible = False
			Else
				MultiBinLocationTxt.Text = ""
			End If
			PoNumLst.Visible = False
			StockNumLst.Visible = False
			ReceiveFrame.Visible = False
			EnableTxt()
			CheckNumTxt.ReadOnly = True
			ShippingAccountNumCmb.Enabled = False
			ShipOnAccountChk.Enabled = False
			CreditCardNumTxt.ReadOnly = True
			CreditCardExpTxt.ReadOnly = True
			DropShipChk.Enabled = False
			PoNumTxt.ReadOnly = True
			PoDateTxt.Enabled = False
			BuyerCmb.Enabled = False
			TermsCmb.Enabled = False
			ShipViaCmb.Enabled = False
			ServiceCmb.Enabled = False
			ShippingCompanyTxt.ReadOnly = True
			FobPointCmb.Enabled = False
			SupplierNameCmb.Enabled = False
			ShippingCostTxt.ReadOnly = True
			TrackingNumTxt.ReadOnly = True
			ShipToRTxt.ReadOnly = True
			Picture1.Visible = False
			If PoNumOpt.Checked = True Or PartNameOpt.Checked = True Or AllOpenPOOpt.Checked = True Or SupplierPartNumOpt.Checked = True Then WhereClause = VB.Trim(PoNumTxt.Text)
			If StockNumOpt.Checked = True Or BuyerOpt.Checked = True Or ManfNumOpt.Checked = True Or PartNameOpt.Checked = True Or BuyerOpt.Checked = True Then WhereClause = VB.Trim(PoNumLst.Text)
			If GlobalS.AutoStockNum = 0 Then
				StockNumTxt.ReadOnly = False
				StockNumTxt.Text = ""
				GlobalS.UsedLastStockNum = True
			End If
			If GlobalS.AutoStockNum = 1 Then
				GetNewNumberCmd.Visible = True
				StockNumTxt.ReadOnly = True
				StockNumTxt.Text = ""
			End If
			If GlobalS.AutoStockNum = 2 Then
				GetNewNumberCmd.Visible = False
				StockNumTxt.ReadOnly = True
				StockNumTxt.Text = ""
				ManfPartNumCmb.Enabled = False
				ManfPartNumCmb.Text = ""
				SearchAndSelectPartNumsCmd.Visible = True
				ManfPartNumCmb.Items.Clear()
				ManfPartNumCmb.DropDownStyle = ComboBoxStyle.DropDownList
			End If
            Ds = aPurchaseInfo.GetPoLastItemNum(WhereClause)
			GlobalS.PoLineItemCntr = Ds.Tables("PoLastItemNum").Rows(0).Item("LastItemNum") + 1
			ManfNameCmb.Text = ""
			PartDescriptionTxt.Text = ""
			CommentsRTxt.Text = ""
			ManfPartNumCmb.Text = ""
			PartDateCodeTxt.Text = ""
			CycleCountCodeTxt.Text = ""
			RevNumTxt.Text = ""
			NonInvItemChk.CheckState = System.Windows.Forms.CheckState.Unchecked
			WeightTxt.Text = "0"
			CategoryCmb.Text = ""
			SubCategoryCmb.Text = ""
			VendorInternalPartNumTxt.Text = ""
			QtyTxt.Text = "0"
			If GlobalS.UnitCostDecimalPlaces = 2 Then UnitCostTxt.Text = "0.00"
			If GlobalS.UnitCostDecimalPlaces = 3 Then UnitCostTxt.Text = "0.000"
			If GlobalS.UnitCostDecimalPlaces = 4 Then UnitCostTxt.Text = "0.0000"
			TotalCostTxt.Text = "0.00"
			VendorInternalPartNumTxt.Focus()
			UsageLocationTxt.Text = ""
			ReOrderQtyTxt.Text = "0"
			MarkedUpSellPriceTxt.Text = "0.00"
			SellPriceTxt.Text = "0.00"
			Price1Txt.Text = "0.00"
			Price2Txt.Text = "0.00"
			Price3Txt.Text = "0.00"
			Price4Txt.Text = "0.00"
			Price5Txt.Text = "0.00"
			Price6Txt.Text = "0.00"
			If GlobalS.SerializedInvFlag = 1 Then SerializedChk.CheckState = System.Windows.Forms.CheckState.Unchecked
			SetupTextBoxColors()
			
		Else
			
			If AddCmd.Text = "Done" Or AddCmd.Text = "Completo" Then
				If CheckForAllGoodData = False Then
					If GlobalS.AutoStockNum = 1 Then
						GetNewNumberCmd.Visible = True
						StockNumTxt.Text = ""
					End If
					Exit Sub
				End If
				Cursor = System.Windows.Forms.Cursors.WaitCursor
				
				If GlobalS.MultiWarehouseFlag = 0 Then
					If GlobalS.AutoReceive = 1 Then
						If GlobalS.LanguageFlag = 0 Then GlobalS.QtyToRecv = InputBox("Enter Quantity", "Quantity To Receive", QtyTxt.Text)
                        If GlobalS.LanguageFlag = 1 Then GlobalS.QtyToRecv = InputBox("Digite la cantidad", "Cantidad a recibir", QtyTxt.Text)
						
						GlobalS.OkToReceiveFlag = True
						If IsNumeric(GlobalS.QtyToRecv) = False Then
							GlobalS.QtyToRecv = "0"
							GlobalS.OkToReceiveFlag = False
						End If
						If VB.Len(VB.Trim(GlobalS.QtyToRecv)) < 1 Then
							GlobalS.QtyToRecv = "0"
							GlobalS.OkToReceiveFlag = False
						End If
						If GlobalS.LanguageFlag = 0 Then TmpBin = InputBox("Enter Bin Location", "Stock Location", "")
                        If GlobalS.LanguageFlag = 1 Then TmpBin = InputBox("Ingrese Localización", "Localización", "")
						If VB.Len(VB.Trim(TmpBin)) > 20 Then TmpBin = VB.Left(TmpBin, 20)
						GlobalS.TmpBinLocation = ""
						Dim i As Integer
						For i = 1 To VB.Len(VB.Trim(TmpBin))
							GlobalS.TmpBinLocation = GlobalS.TmpBinLocation & GlobalS.CheckAndFixSQLChar4(VB.Mid(TmpBin, i, 1))
						Next 
						' serial numbers required below
						If GlobalS.SerializedInvFlag = 1 And SerializedChk.CheckState = System.Windows.Forms.CheckState.Checked And CInt(GlobalS.QtyToRecv) > 0 Then
                            aSerialInfo.LoadSerialNumberTable(StockNumTxt.Text, ManfPartNumCmb.Text, PoNumTxt.Text, GlobalS.QtyToRecv, "", "")
							GlobalS.GlobalStockNum = StockNumTxt.Text
							GlobalS.GlobalManfPartNum = ManfPartNumCmb.Text
							GlobalS.GlobalPurchaseOrderNum = PoNumTxt.Text
							GlobalS.SerialNumberEditFlag = 1
							GlobalS.DoneFlag = False
							SerialNumbersPurchaseAddFrm.DefInstance.SaveAndClose.Visible = True
							SerialNumbersPurchaseAddFrm.DefInstance.CancelCmd.Visible = True
							SerialNumbersPurchaseAddFrm.DefInstance.ShowDialog()
							If GlobalS.DoneFlag = False Then
								If GlobalS.LanguageFlag = 0 Then RetMsgBoxResult = MsgBox("You Canceled Adding Serial Numbers" & vbCr & "The Receive Will also be Canceled", MsgBoxStyle.Information, "Receive Not Processed")
                                If GlobalS.LanguageFlag = 1 Then RetMsgBoxResult = MsgBox("Usted cancelado la adición de números de serie" & vbCr & "Recibe el ser cancelada", MsgBoxStyle.Information, "Recibe no transformados")
								Cursor = System.Windows.Forms.Cursors.Default
                                GoTo NoAutoReceive
							End If
						End If
					Else
						GlobalS.OkToReceiveFlag = False
					End If
				Else
					GlobalS.OkToReceiveFlag = False
				End If
				
				AddPurchaseItem()
                aPurchaseInfo.SetPoQbImportStatus(PoNumTxt.Text, 0)
				If (GlobalS.MultiWarehouseFlag = 1) And (GlobalS.AutoReceive = 1) And Not GlobalS.CancelFlag And (NonInvItemChk.CheckState = System.Windows.Forms.CheckState.Unchecked) Then
					GlobalS.GlobalStockNum = StockNumTxt.Text
					GlobalS.GlobalManfPartNum = ManfPartNumCmb.Text
					GlobalS.GlobalPurchaseOrderNum = PoNumTxt.Text
					GlobalS.GlobalPurchaseOrderQty = CInt(QtyTxt.Text)
					GlobalS.GlobalPartDescription = PartDescriptionTxt.Text
					GlobalS.GlobalPurchaseComments = CommentsRTxt.Text
                    GlobalS.GlobalAutoNum = aPurchaseInfo.GetLastAutoNumber()
					Try
						GlobalS.GlobalPurchaseUnitCost = CSng(UnitCostTxt.Text)
					Catch ex As Exception
                        ' Because there exist values in UnitCostTxt where it cannot be converted into float.
					End Try
						
					GlobalS.GlobalTotalQtyNeedToReceive = CInt(QtyTxt.Text)
					Cursor = System.Windows.Forms.Cursors.WaitCursor
                    Try
                        MultiWarehouseReceiveForm.ShowDialog()
                    Catch ex As Exception
                        MultiWarehouseReceiveForm = New MultiWarehouseReceiveFrm
                        MultiWarehouseReceiveForm.ShowDialog()
                    End Try
                    Try
                        MultiWarehouseReceiveForm = Nothing
                    Catch ex As Exception
                    End Try
					Cursor = System.Windows.Forms.Cursors.Default
					If GlobalS.CancelFlag = True Then Exit Sub
					If GlobalS.GlobalTotalQtyToRecieve = 0 Then Exit Sub
					GlobalS.QtyToRecv = GlobalS.GlobalTotalQtyToRecieve
					aPurchaseInfo.ReceiveLineItem1((GlobalS.GlobalAutoNum), CInt(GlobalS.QtyToRecv))
				End If
				Cursor = System.Windows.Forms.Cursors.Default
				If GlobalS.LanguageFlag = 0 Then Response = MsgBox("Enter Another Line Item", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Question")
                If GlobalS.LanguageFlag = 1 Then Response = MsgBox("Introduzca otra partida", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Pregunta")
				If Response = MsgBoxResult.Yes Then
					CancelCurrentCmd.Visible = True
					If GlobalS.AutoStockNum = 0 Then
						StockNumTxt.ReadOnly = False
						StockNumTxt.Text = ""
					End If
					If GlobalS.AutoStockNum = 1 Then
						GetNewNumberCmd.Visible = True
						StockNumTxt.ReadOnly = True
						StockNumTxt.Text = ""
					End If
					If GlobalS.AutoStockNum = 2 Then
						GetNewNumberCmd.Visible = False
						StockNumTxt.ReadOnly = True
						StockNumTxt.Text = ""
						ManfPartNumCmb.Enabled = False
						ManfPartNumCmb.Text = ""
						SearchAndSelectPartNumsCmd.Visible = True
						ManfPartNumCmb.Items.Clear()
						ManfPartNumCmb.DropDownStyle = ComboBoxStyle.DropDownList
					End If
					GlobalS.PoLineItemCntr = GlobalS.PoLineItemCntr + 1
					ManfNameCmb.Text = ""
					CommentsRTxt.Text = ""
					AddCategoryCmd.Visible = True
					AddNewCostCodeCmd.Visible = True
					PartDescriptionTxt.Text = ""
					ManfPartNumCmb.Text = ""
					PartDateCodeTxt.Text = ""
					CycleCountCodeTxt.Text = ""
					RevNumTxt.Text = ""
					WeightTxt.Text = "0"
					CategoryCmb.Text = ""
					SubCategoryCmb.Text = ""
					VendorInternalPartNumTxt.Text = ""
					QtyTxt.Text = "0"
					PurchaseUnitsLbl.Text = "Each"
					InventoryUnitsLbl.Text = "Each"
					PurchaseUnit_InventoryUnitLbl.Text = "1"
					If GlobalS.UnitCostDecimalPlaces = 2 Then UnitCostTxt.Text = "0.00"
					If GlobalS.UnitCostDecimalPlaces = 3 Then UnitCostTxt.Text = "0.000"
					If GlobalS.UnitCostDecimalPlaces = 4 Then UnitCostTxt.Text = "0.0000"
					TotalCostTxt.Text = "0.00"
					UsageLocationTxt.Text = ""
					ReOrderQtyTxt.Text = "0"
					MarkedUpSellPriceTxt.Text = "0.00"
					SellPriceTxt.Text = "0.00"
					Price1Txt.Text = "0.00"
					Price2Txt.Text = "0.00"
					Price3Txt.Text = "0.00"
					Price4Txt.Text = "0.00"
					Price5Txt.Text = "0.00"
					Price6Txt.Text = "0.00"
					SerializedChk.CheckState = System.Windows.Forms.CheckState.Unchecked
				Else
NoAutoReceive: 
					If GlobalS.LanguageFlag = 0 Then AddCmd.Text = "Add Line Item"
                    If GlobalS.LanguageFlag = 1 Then AddCmd.Text = "Añadir Linea"
					WarehouseCmb.Enabled = True
					If VB.UCase(GlobalS.GlobalPassword) <> GlobalS.SP Then
						NewCmd.Enabled = GlobalS.RightsDs.Tables("Passwords").Rows(0).Item("PurchaseNew")
						Add2ndSourceCmd.Enabled = GlobalS.RightsDs.Tables("Passwords").Rows(0).Item("PurchaseNew")
						AddCmd.Enabled = GlobalS.RightsDs.Tables("Passwords").Rows(0).Item("PurchaseAddLineItem")
						EditCmd.Enabled = GlobalS.RightsDs.Tables("Passwords").Rows(0).Item("PurchaseEditLineItem")
						DelCmd.Enabled = GlobalS.RightsDs.Tables("Passwords").Rows(0).Item("PurchaseDeleteLineItem")
						ReceiveCmd.Enabled = GlobalS.RightsDs.Tables("Passwords").Rows(0).Item("PurchaseReceiveLineItem")
						ReturnToVendorCmd.Enabled = GlobalS.RightsDs.Tables("Passwords").Rows(0).Item("PurchaseReceiveLineItem")
						AddEditInvoiceNumCmd.Enabled = GlobalS.RightsDs.Tables("Passwords").Rows(0).Item("PurchaseCancelPo")
						DeletePurchaseOrderCmd.Enabled = GlobalS.RightsDs.Tables("Passwords").Rows(0).Item("PurchaseDeleteLineItem")
						EmailPoCmd.Enabled = GlobalS.RightsDs.Tables("Passwords").Rows(0).Item("BOEmailPurchase")
					Else
						NewCmd.Enabled = True
						EditCmd.Enabled = True
						AddCmd.Enabled = True
						DelCmd.Enabled = True
						ReceiveCmd.Enabled = True
						ReturnToVendorCmd.Enabled = True
						Add2ndSourceCmd.Enabled = True
						AddEditInvoiceNumCmd.Enabled = True
						DeletePurchaseOrderCmd.Enabled = True
						EmailPoCmd.Enabled = True
					End If
					SearchLst.Enabled = True
					EnterTxt.Enabled = True
					SearchByFrame.Enabled = True
					ReceiveFrame.Visible = True
					PrintPOCmd.Enabled = True
					PrintPoRecvCmd.Enabled = True
					DisableTxt()
					If PoNumOpt.Checked = True Then
						StockNumLst.Visible = True
						StockNumTxt.Visible = False
						PoNumLst.Visible = False
					End If
					GlobalS.NeedToClearFlag = True
					SetupTextBoxColors()
					SearchAndSelectPartNumsCmd.Visible = False
					SetCustomFieldsCmd.Visible = False
					CheckNumTxt.BackColor = System.Drawing.Color.White
					CreditCardExpTxt.BackColor = System.Drawing.Color.White
					TrackingNumTxt.BackColor = System.Drawing.Color.White
					GetAndDispPONumScreen(PoNumTxt.Text)
				End If
				
			End If
		End If
		
	End Sub
	
	Private Sub AddNewVendorCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles AddNewVendorCmd.Click
        Dim VendorInfoDs As DataSet
		Dim VendorIndexCntr As Integer
		Dim SupplierForm As New SupplierFrm
		Dim aVendor As New VIC.VendorInfo
		
		If GlobalS.ProgramType = "Inventory" Or GlobalS.ProgramType = "Inventory/Sales" Or GlobalS.ProgramType = "Inventory/Sales/MRP" Then
			If GlobalS.FindIfWindowOpen("Supplier Scan Screen") = True Then Exit Sub
		End If
		If GlobalS.DonationModeFlag = 1 Then
			If GlobalS.FindIfWindowOpen("Donor Scan Screen") = True Then Exit Sub
		End If
		
		Cursor = System.Windows.Forms.Cursors.WaitCursor
		Try
			SupplierForm.ShowDialog()
		Catch ex As Exception
			SupplierForm = New SupplierFrm
			SupplierForm.ShowDialog()
		End Try
		Try
			SupplierForm = Nothing
		Catch exCleanUp As Exception
		End Try
		Cursor = System.Windows.Forms.Cursors.Default
		
        VendorInfoDs = aVendor.GetAllVendorInfo()
		SupplierNameCmb.Items.Clear()
		SupplierNameCmb.Items.Add("")
		For VendorIndexCntr = 1 To VendorInfoDs.Tables("Supplier").Rows.Count
			SupplierNameCmb.Items.Add(VendorInfoDs.Tables("Supplier").Rows(VendorIndexCntr - 1).Item("SupplierName"))
		Next 
	End Sub
	
	Private Sub BinLocationTxt_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles BinLocationTxt.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		If KeyAscii <> 32 AndAlso GlobalS.CheckAndFixSQLChar2(KeyAscii) = 32 Then eventArgs.Handled = True
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	
	Private Sub CancelCurrentCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CancelCurrentCmd.Click
		Dim WhereClause As String
		PoNumOpt.Checked = True
		If GlobalS.FindIfWindowOpen("Reorder List of Parts Menu") = True Then ReorderListOfPartsFrm.DefInstance.Close()
		If GlobalS.LanguageFlag = 0 Then NewCmd.Text = "New"
        If GlobalS.LanguageFlag = 1 Then NewCmd.Text = "Nuevo"
		If GlobalS.LanguageFlag = 0 Then AddCmd.Text = "Add Line Item"
        If GlobalS.LanguageFlag = 1 Then AddCmd.Text = "Añadir Linea"
		If GlobalS.LanguageFlag = 0 Then EditCmd.Text = "Edit Line Item"
        If GlobalS.LanguageFlag = 1 Then EditCmd.Text = "Editar Linea"
		WarehouseCmb.Enabled = True
		If VB.UCase(GlobalS.GlobalPassword) <> GlobalS.SP Then
			NewCmd.Enabled = GlobalS.RightsDs.Tables("Passwords").Rows(0).Item("PurchaseNew")
			Add2ndSourceCmd.Enabled = GlobalS.RightsDs.Tables("Passwords").Rows(0).Item("PurchaseNew")
			AddCmd.Enabled = GlobalS.RightsDs.Tables("Passwords").Rows(0).Item("PurchaseAddLineItem")
			EditCmd.Enabled = GlobalS.RightsDs.Tables("Passwords").Rows(0).Item("PurchaseEditLineItem")
			DelCmd.Enabled = GlobalS.RightsDs.Tables("Passwords").Rows(0).Item("PurchaseDeleteLineItem")
			ReceiveCmd.Enabled = GlobalS.RightsDs.Tables("Passwords").Rows(0).Item("PurchaseReceiveLineItem")
			ReturnToVendorCmd.Enabled = GlobalS.RightsDs.Tables("Passwords").Rows(0).Item("PurchaseReceiveLineItem")
			AddEditInvoiceNumCmd.Enabled = GlobalS.RightsDs.Tables("Passwords").Rows(0).Item("PurchaseCancelPo")
			DeletePurchaseOrderCmd.Enabled = GlobalS.RightsDs.Tables("Passwords").Rows(0).Item("PurchaseDeleteLineItem")
			EmailPoCmd.Enabled = GlobalS.RightsDs.Tables("Passwords").Rows(0).Item("BOEmailPurchase")
		Else
			NewCmd.Enabled = True
			EditCmd.Enabled = True
			AddCmd.Enabled = True
			DelCmd.Enabled = True
			ReceiveCmd.Enabled = True
			ReturnToVendorCmd.Enabled = True
			Add2ndSourceCmd.Enabled = True
			AddEditInvoiceNumCmd.Enabled = True
			DeletePurchaseOrderCmd.Enabled = True
			EmailPoCmd.Enabled = True
		End If
        AddNewVendorCmd.Visible = False
		AddCategoryCmd.Visible = False
		AddNewCostCodeCmd.Visible = False
		SearchLst.Enabled = True
		EnterTxt.Enabled = True
		SearchByFrame.Enabled = True
		PrintPOCmd.Enabled = True
		PrintPoRecvCmd.Enabled = True
        ReceiveFrame.Visible = True
		DisableTxt()
		StockNumTxt.Visible = True
		GlobalS.NeedToClearFlag = True
		WhereClause = "'" & PoNumTxt.Text & "%'"
		GetAndDispPONumScreen(PoNumTxt.Text)
		Cursor = System.Windows.Forms.Cursors.Default
	End Sub
	
End Class
