' Prepares and drives a purchase-order form. ShowForm unhides the entry controls and shows some
' groups only when global setting flags equal 1 (shipping info, multi-warehouse, web cart, retail
' sell price, sales tax). UnCancelPo loads the PO's lines and recreates inventory records for
' lines whose stock number has no inventory record. It then uncancels the PO and redisplays it.
' The click handlers either set global search values before opening the second-source dialog, or
' reload the category list after the category dialog closes.
Option Strict Off
Option Explicit On
Partial Friend Class InvPurchaseFrm
    Inherits System.Windows.Forms.Form

	Public Sub ShowForm()

		CommentPopupCmd.Visible = True
		' Shipping controls are shown only when IncludePOShippingInfo is exactly 1; otherwise they
		' keep their current visibility.
		If IncludePOShippingInfo = 1 Then
			ServiceCmb.Visible = True
			TermsCmb.Visible = True
			ShipViaCmb.Visible = True
			FobPointCmb.Visible = True
			TrackingNumTxt.Visible = True
		End If

		UnitsFrame.Visible = True
		DateShipTxt.Visible = True
		LeadTimeTxt.Visible = True
		CategoryCmb.Visible = True
		SubCategoryCmb.Visible = True
		UsageLocationTxt.Visible = True
		ReOrderQtyTxt.Visible = True
		VendorInternalPartNumTxt.Visible = True
		ShippingCostTxt.Visible = True
		CostCodeCmb.Visible = True
		PoNumTxt.Visible = True
		PoNumLst.Visible = True
		SupplierNameCmb.Visible = True
		PoDateTxt.Visible = True
		StockNumTxt.Visible = True
		StockNumLst.Visible = True
		ManfNameCmb.Visible = True
		PartDescriptionTxt.Visible = True
		PartDescriptionTxt.Visible = True
		ManfPartNumCmb.Visible = True
		PartDateCodeTxt.Visible = True
		CycleCountCodeTxt.Visible = True
		RevNumTxt.Visible = True
		WeightTxt.Visible = True
		BuyerCmb.Visible = True
		Picture1.Visible = True
		QtyTxt.Visible = True
		UnitCostTxt.Visible = True
		CommentsRTxt.Visible = True
		TotalCostTxt.Visible = True
		TotalPoCostLbl.Visible = True

		ReceiveFrame.Visible = True

		' In multi-warehouse mode the multi-bin box and warehouse frame replace the single bin
		' box, and the reorder quantity box shown above is hidden again along with Label27.
		If GlobalS.MultiWarehouseFlag = 1 Then
			MultiBinLocationTxt.Visible = True
			Warehouseframe.Visible = True
			Label27.Visible = False
			ReOrderQtyTxt.Visible = False
		Else
			BinLocationTxt.Visible = True
		End If

		If GlobalS.WebShoppingCartFlag = 1 Then
			CartFrame.Visible = True
			CartFrame1.Visible = True

			If ItemHasColorFlag = False Then CartColorTxt.Visible = False
			If ItemHasSizeFlag = False Then CartSizeTxt.Visible = False
			If ItemHasStyleFlag = False Then CartStyleTxt.Visible = False

			' If the item has no color, size or style, the attribute sub-frame is hidden and the
			' cart frame caption is cleared.
			If ItemHasColorFlag = False And ItemHasSizeFlag = False And ItemHasStyleFlag = False Then
				CartFrame1.Visible = False
				CartFrame.Text = ""
			End If

		End If

		If GlobalS.IncludeRetailSellPrice = 1 Then
			SellPriceFrame.Visible = True
			SellPriceTxt.Visible = True
			MarkedUpSellPriceTxt.Visible = True
		End If
		Price1Txt.Visible = True
		Price2Txt.Visible = True
		Price3Txt.Visible = True
		Price4Txt.Visible = True
		Price5Txt.Visible = True
		Price6Txt.Visible = True

		If GlobalS.UseSalesTaxFlag = 1 Then
			TotalSalesTaxLbl.Visible = True
			TaxableChk.Visible = True

		End If
		NonInvItemChk.Visible = True
	End Sub
	Public Sub UnCancelPo()

		Dim PurchaseDS As DataSet
		Dim InvDS As DataSet

		Dim PurchaseH As VIC.PurchaseInfo = New VIC.PurchaseInfo
		Dim InvData As VIC.InventoryInfo = New VIC.InventoryInfo
		Dim Id, PurchUnits As Integer
		Dim SearchStr As String
		Dim StockNum As String

		' The PO number comes from whichever control is currently visible, the list or the text
		' box.
		If PoNumLst.Visible = True Then
			SearchStr = PoNumLst.Text
		Else
			SearchStr = PoNumTxt.Text
		End If

		PurchaseDS = PurchaseH.GetPurchaseInfo(SearchStr, "PONum", "")

		' With no purchase rows there is nothing to restore, so the PO is not uncanceled at all.
		If PurchaseDS.Tables("Purchase").Rows.Count = 0 Then
			Exit Sub
		End If

		' Id runs from 1 to Count, so Rows(Id - 1) walks the zero-based rows; for example, 3 rows
		' are read at indexes 0, 1 and 2.
		For Id = 1 To PurchaseDS.Tables("Purchase").Rows.Count
			StockNum = PurchaseDS.Tables("Purchase").Rows(Id - 1).Item("StockNum")

			InvDS = InvData.GetInventoryStockNumInfo(StockNum)

			' Only stock numbers missing from inventory are recreated; existing inventory items
			' are left untouched.
			If InvDS.Tables("Inventory").Rows.Count = 0 Then

				If CheckNull(PurchaseDS.Tables("Purchase").Rows(Id - 1).Item("StockNum")) = False Then
					TmpStockNum = PurchaseDS.Tables("Purchase").Rows(Id - 1).Item("StockNum")
					If CheckNull(PurchaseDS.Tables("Purchase").Rows(Id - 1).Item("ManfPartNum")) = False Then
						TmpManfPartNum = PurchaseDS.Tables("Purchase").Rows(Id - 1).Item("ManfPartNum")
						' The purchase-to-inventory unit factor comes from the label; text that
						' cannot convert to an integer falls back to 1.
						Try
							PurchUnits = CInt(PurchaseUnit_InventoryUnitLbl.Text)
						Catch excep As Exception
							PurchUnits = 1
						End Try


						If CheckNull(PurchaseDS.Tables("Purchase").Rows(Id - 1).Item("PartDescription")) = False Then
							TmpPartDescription = PurchaseDS.Tables("Purchase").Rows(Id - 1).Item("PartDescription")
						End If
						If CheckNull(PurchaseDS.Tables("Purchase").Rows(Id - 1).Item("ManfName")) = False Then
							TmpManfName = PurchaseDS.Tables("Purchase").Rows(Id - 1).Item("ManfName")
						End If
						If CheckNull(PurchaseDS.Tables("Purchase").Rows(Id - 1).Item("PartDateCode")) = False Then
							TmpPartDateCode = PurchaseDS.Tables("Purchase").Rows(Id - 1).Item("PartDateCode")
						End If
						' The new item takes its unit names and six prices from the current form,
						' and most other fields get fixed placeholder values such as "NA" or 0.
						InvData.AddNewInventoryItemInfo(TmpStockNum, TmpManfPartNum, TmpManfName, TmpPartDescription, "", TmpPartDateCode, "", 0, "", "0", 0, 0, "", "", "NA", "NA", "NA", "0", False, "0", 0, "", "", PurchaseUnitsLbl.Text, InventoryUnitsLbl.Text, PurchUnits, Price1Txt.Text, Price2Txt.Text, Price3Txt.Text, Price4Txt.Text, Price5Txt.Text, Price6Txt.Text, "", "", "", "", "", "")
					End If
				End If

			End If

		Next Id
		' The PO is uncanceled only after the inventory items are restored, and then the screen is
		' reloaded for the same PO number.
		PurchaseH.UnCancelPoInfo(SearchStr)
		GetAndDispPONumScreen(SearchStr)

	End Sub

    Private Sub Add2ndSourceCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Add2ndSourceCmd.Click


        ' A PO shown as "Assembly" gets no second source.
        If PoNumLst.Text = "Assembly" Or PoNumTxt.Text = "Assembly" Then
            Exit Sub
        End If

        ' Both search globals are cleared first so values from an earlier call are not passed on.
        GlobalS.GlobalStockSearchNum = ""
        GlobalS.GlobalManfPartSearchNum = ""

        If StockNumTxt.Visible = True And Len(Trim(StockNumTxt.Text)) > 0 Then GlobalS.GlobalStockSearchNum = StockNumTxt.Text
        ' When both stock controls are visible and filled, the list wins because it is assigned
        ' last.
        If StockNumLst.Visible = True And Len(Trim(StockNumLst.Text)) > 0 Then GlobalS.GlobalStockSearchNum = StockNumLst.Text
        If ManfPartNumCmb.Visible = True And Len(Trim(ManfPartNumCmb.Text)) > 0 Then GlobalS.GlobalManfPartSearchNum = ManfPartNumCmb.Text

        ' The dialog opens only when both a stock number and a manufacturer part number are
        ' non-blank.
        If Len(Trim(GlobalS.GlobalStockSearchNum)) > 0 And Len(Trim(ManfPartNumCmb.Text)) > 0 Then
            SecondSourceFrm.DefInstance.ShowDialog()
        End If
    End Sub

    '********************************************************************
    'Description: This procedure is used for add Category
    '********************************************************************
    Private Sub AddCategoryCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles AddCategoryCmd.Click

        Dim CatFrm As New CategoryFrm
        Dim CatData As New VIC.CategoryInfo

        ' No new category form is opened while a window with this title is already open.
        If GlobalS.FindIfWindowOpen("Category Scan Form") = True Then
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor

        ' If ShowDialog throws, a fresh CategoryFrm is created and shown once more.
        Try
            CatFrm.ShowDialog()
        Catch ex As Exception
            CatFrm = New CategoryFrm
            CatFrm.ShowDialog()
        End Try

        Try
            CatFrm = Nothing
        Catch ex As Exception

        End Try

        Me.Cursor = Cursors.Default
        ' The combo is refilled after the dialog closes, so categories added there appear in the
        ' list.
        FillCategoryCmb()
    End Sub

End Class
