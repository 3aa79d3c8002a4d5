Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Imports System.IO
Imports AllaTo.PRIDANIA

' The quotation screen shows, edits and prints quotes the way the purchase screen does with
' purchase orders; these members follow InvPurchaseFrm's, read from the Quotation table.
Partial Friend Class InvQuotationFrm
    Inherits System.Windows.Forms.Form

    Public Sub LoadServiceCmb()

        ' This is the only test made without Trim, so surrounding spaces stop a match.
        If ShipViaCmb.Text = "Fedex" Then
            ShippingCompanyLbl.Visible = False
            ShippingCompanyTxt.Visible = False
            ShippingCompanyTxt.Text = ""
            ' Each carrier branch clears the list before adding, so switching carriers never mixes
            ' services.
            ServiceCmb.Items.Clear()
            ServiceCmb.Items.Add("Ground")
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
            ServiceCmb.Visible = True
            TrackingNumTxt.Visible = True

        End If

        If Trim(ShipViaCmb.Text) = "UPS" Then
            ServiceCmb.Items.Clear()
            ShippingCompanyLbl.Visible = False
            ShippingCompanyTxt.Visible = False
            ShippingCompanyTxt.Text = ""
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
            ServiceCmb.Visible = True
            TrackingNumTxt.Visible = True
        End If

        ' Truck is the only carrier that shows the company box, and its typed text is kept rather
        ' than cleared.
        If Trim(ShipViaCmb.Text) = "Truck" Then
            ShippingCompanyLbl.Visible = True
            ShippingCompanyTxt.Visible = True
            ServiceCmb.Items.Clear()
            ServiceCmb.Items.Add("Overnight")
            ServiceCmb.Items.Add("Same Day")
            ServiceCmb.Items.Add("Pre Pay and Add")
            ServiceCmb.Items.Add("2 Day")
            ServiceCmb.Items.Add("3 Day")
            ServiceCmb.Items.Add("3-5 Day")
            ServiceCmb.Items.Add("5-7 Day")
            ServiceCmb.Visible = True
            TrackingNumTxt.Visible = True
        End If

        ' Hides the shipping fields but leaves the previous service items in the list.
        If Trim(ShipViaCmb.Text) = "Pick-up" Or Trim(ShipViaCmb.Text) = "Drop-off" Then
            TrackingNumTxt.Visible = False
            ServiceCmb.Visible = False
            ShippingCompanyLbl.Visible = False
            ShippingCompanyTxt.Visible = False

        End If

        If Trim(ShipViaCmb.Text) = "DHL" Then
            ServiceCmb.Items.Clear()
            ShippingCompanyLbl.Visible = False
            ShippingCompanyTxt.Visible = False
            ShippingCompanyTxt.Text = ""
            ServiceCmb.Items.Add("Same Day")
            ServiceCmb.Items.Add("Next Day")
            ServiceCmb.Items.Add("2 Day")

            ServiceCmb.Visible = True

            TrackingNumTxt.Visible = True

        End If
        If Trim(ShipViaCmb.Text) = "Other" Then
            ServiceCmb.Items.Clear()
            ShippingCompanyLbl.Visible = False
            ShippingCompanyTxt.Visible = False
            ShippingCompanyTxt.Text = ""
            ServiceCmb.Items.Add("First Class Post")
            ServiceCmb.Items.Add("Special Delivery")
            ServiceCmb.Items.Add("Recorded Delivery")
            ServiceCmb.Items.Add("Consolidated Air Freight")
            ServiceCmb.Items.Add("Sea Freight")
            ServiceCmb.Items.Add("Next Day")
            ServiceCmb.Items.Add("2 Day")
            ServiceCmb.Items.Add("Before 12")
            ServiceCmb.Items.Add("Before 10")
            ServiceCmb.Items.Add("Before  9")
            ServiceCmb.Items.Add("Pre Pay and Add")
            ServiceCmb.Visible = True
            TrackingNumTxt.Visible = True
        End If
        If Trim(ShipViaCmb.Text) = "WILL CALL" Then
            ServiceCmb.Items.Clear()
            ' A single blank item stays in the hidden list.
            ServiceCmb.Items.Add("")
            ServiceCmb.Visible = False
            ShippingCompanyLbl.Visible = False
            ShippingCompanyTxt.Visible = False
            TrackingNumTxt.Visible = False
            ShippingCompanyTxt.Text = ""
        End If

        If Trim(ShipViaCmb.Text) = "Best Way" Then
            ServiceCmb.Items.Clear()
            ShippingCompanyLbl.Visible = False
            ShippingCompanyTxt.Visible = False
            ShippingCompanyTxt.Text = ""
            ServiceCmb.Items.Add("Standard")
            ServiceCmb.Visible = True
            TrackingNumTxt.Visible = True
        End If
        If Trim(ShipViaCmb.Text) = "Unishippers" Then
            ServiceCmb.Items.Clear()
            ShippingCompanyLbl.Visible = False
            ShippingCompanyTxt.Visible = False
            ShippingCompanyTxt.Text = ""
            ServiceCmb.Items.Add("Standard")
            ServiceCmb.Visible = True
            TrackingNumTxt.Visible = True
        End If
        If Trim(ShipViaCmb.Text) = "Bax Global" Then
            ServiceCmb.Items.Clear()
            ShippingCompanyLbl.Visible = False
            ShippingCompanyTxt.Visible = False
            ShippingCompanyTxt.Text = ""
            ServiceCmb.Items.Add("Freight")
            ServiceCmb.Visible = True
            TrackingNumTxt.Visible = True

        End If
        If Trim(ShipViaCmb.Text) = "Cntrl Transport" Then
            ServiceCmb.Items.Clear()
            ShippingCompanyLbl.Visible = False
            ShippingCompanyTxt.Visible = False
            ShippingCompanyTxt.Text = ""
            ServiceCmb.Items.Add("Freight")
            ServiceCmb.Visible = True
            TrackingNumTxt.Visible = True
        End If
        If Trim(ShipViaCmb.Text) = "Roadway Express" Then
            ServiceCmb.Items.Clear()
            ShippingCompanyLbl.Visible = False
            ShippingCompanyTxt.Visible = False
            ShippingCompanyTxt.Text = ""
            ServiceCmb.Items.Add("Freight")
            ServiceCmb.Visible = True
            TrackingNumTxt.Visible = True
        End If

    End Sub

    Public Sub EnableTxt()

        ' Fields behind a flag are unlocked only when that flag is 1. Any other value leaves them
        ' in their previous state.
        If SerializedInvFlag = 1 Then
            SerializedChk.Enabled = True
        End If
        SetUnitsCmd.Enabled = True
        ShipOnAccountChk.Enabled = True
        DropShipChk.Enabled = True

        UsageLocationTxt.ReadOnly = False
        ReOrderQtyTxt.ReadOnly = False
        CategoryCmb.Enabled = True
        SubCategoryCmb.Enabled = True
        DateShipTxt.ReadOnly = False
        LeadTimeTxt.ReadOnly = False
        CheckNumTxt.ReadOnly = False
        ShippingAccountNumCmb.Enabled = True
        CostCodeCmb.Enabled = True
        VendorInternalPartNumTxt.ReadOnly = False
        CreditCardNumTxt.ReadOnly = False
        CreditCardExpTxt.ReadOnly = False
        ShippingCompanyTxt.ReadOnly = False
        ShipToRTxt.ReadOnly = False

        ServiceCmb.Enabled = True
        SupplierNameCmb.Enabled = True
        PoDateTxt.Enabled = True
        ' DropDown style lets text be typed that is not in the list, which the reorder prefill
        ' relies on.
        ManfNameCmb.DropDownStyle = ComboBoxStyle.DropDown
        ManfNameCmb.Enabled = True
        PartDescriptionTxt.ReadOnly = False
        ' When AutoStockNum is 2, the manufacturer part number combo keeps its current style and
        ' state.
        If AutoStockNum <> 2 Then
            ManfPartNumCmb.DropDownStyle = ComboBoxStyle.DropDown
            ManfPartNumCmb.Enabled = True
        End If
        PartDateCodeTxt.ReadOnly = False
        RevNumTxt.ReadOnly = False
        WeightTxt.ReadOnly = False
        BuyerCmb.Enabled = True
        QtyTxt.ReadOnly = False
        UnitCostTxt.ReadOnly = False
        ShippingCostTxt.ReadOnly = False
        CommentsRTxt.ReadOnly = False
        TotalCostTxt.ReadOnly = False
        DateShipTxt.ReadOnly = False
        LeadTimeTxt.ReadOnly = False

        TermsCmb.Enabled = True
        ShipViaCmb.Enabled = True
        FobPointCmb.Enabled = True

        TrackingNumTxt.ReadOnly = False

        If WebShoppingCartFlag = 1 Then
            CartSizeTxt.ReadOnly = False
            CartColorTxt.ReadOnly = False
            CartStyleTxt.ReadOnly = False
            ExtenedDescriptiontTxt.ReadOnly = False
            ProductRootNum.ReadOnly = False
        End If

        If IncludeRetailSellPrice = 1 Then
            SellPriceTxt.ReadOnly = False
            MarkedUpSellPriceTxt.ReadOnly = False
        End If

        If UseSalesTaxFlag = 1 Then
            TaxableChk.Enabled = True
        End If
        NonInvItemChk.Enabled = True

    End Sub

	Public Sub ShowForm()

		' Shipping fields appear only when the setting is exactly 1.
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
		RevNumTxt.Visible = True
		WeightTxt.Visible = True
		BuyerCmb.Visible = True
		Picture1.Visible = True
		QtyTxt.Visible = True
		UnitCostTxt.Visible = True
		CommentsRTxt.Visible = True
		TotalCostTxt.Visible = True
		TotalPoCostLbl.Visible = True

		If GlobalS.MultiWarehouseFlag = 1 Then
			Label27.Visible = False
			' This overrides the earlier line that showed the reorder quantity, so in
			' multi-warehouse mode it stays hidden; the order of these lines matters.
			ReOrderQtyTxt.Visible = False
		Else
		End If

		If GlobalS.WebShoppingCartFlag = 1 Then
			CartFrame.Visible = True
			CartFrame1.Visible = True

			' Each cart field is hidden when the item has no such attribute; the flags start as
			' False unless set elsewhere in the class.
			If ItemHasColorFlag = False Then CartColorTxt.Visible = False
			If ItemHasSizeFlag = False Then CartSizeTxt.Visible = False
			If ItemHasStyleFlag = False Then CartStyleTxt.Visible = False

			' With no color, size or style, the inner frame is hidden and the outer frame's
			' caption is cleared.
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

		If GlobalS.UseSalesTaxFlag = 1 Then
			TotalSalesTaxLbl.Visible = True
			TaxableChk.Visible = True

		End If
		NonInvItemChk.Visible = True
	End Sub

    Public Sub SetupTextBoxColors()

        If PoNumTxt.ReadOnly = False Then
            PoNumTxt.BackColor = Color.PaleGoldenrod
        Else
            PoNumTxt.BackColor = SystemColors.Window
        End If

        If UsageLocationTxt.ReadOnly = False Then
            UsageLocationTxt.BackColor = Color.LightYellow
        Else
            UsageLocationTxt.BackColor = SystemColors.Window
        End If

        If ReOrderQtyTxt.ReadOnly = False Then
            ReOrderQtyTxt.BackColor = Color.PaleGoldenrod
        Else
            ReOrderQtyTxt.BackColor = SystemColors.Window
        End If

        If CategoryCmb.Enabled = True Then
            CategoryCmb.BackColor = Color.LightYellow
        Else
            CategoryCmb.BackColor = SystemColors.Window
        End If

        If SubCategoryCmb.Enabled = True Then
            SubCategoryCmb.BackColor = Color.LightYellow
        Else
            SubCategoryCmb.BackColor = SystemColors.Window
        End If

        If DateShipTxt.ReadOnly = False Then
            DateShipTxt.BackColor = Color.PaleGoldenrod
        Else
            DateShipTxt.BackColor = SystemColors.Window
        End If

        If LeadTimeTxt.ReadOnly = False Then
            LeadTimeTxt.BackColor = Color.PaleGoldenrod
        Else
            LeadTimeTxt.BackColor = SystemColors.Window
        End If

        If CheckNumTxt.ReadOnly = False Then
            CheckNumTxt.BackColor = Color.PaleGoldenrod
        Else
            CheckNumTxt.BackColor = SystemColors.Window
        End If

        If ShippingAccountNumCmb.Enabled = True Then
            ShippingAccountNumCmb.BackColor = Color.LightYellow
        Else
            ShippingAccountNumCmb.BackColor = SystemColors.Window
        End If

        If CostCodeCmb.Enabled = True Then
            CostCodeCmb.BackColor = Color.LightYellow
        Else
            CostCodeCmb.BackColor = SystemColors.Window
        End If

        If VendorInternalPartNumTxt.ReadOnly = False Then
            VendorInternalPartNumTxt.BackColor = Color.LightYellow
        Else
            VendorInternalPartNumTxt.BackColor = SystemColors.Window
        End If

        If CreditCardNumTxt.ReadOnly = False Then
            CreditCardNumTxt.BackColor = Color.PaleGoldenrod
        Else
            CreditCardNumTxt.BackColor = SystemColors.Window
        End If

        If ShippingCompanyTxt.ReadOnly = False Then
            ShippingCompanyTxt.BackColor = Color.LightYellow
        Else
            ShippingCompanyTxt.BackColor = SystemColors.Window
        End If

        If ShipToRTxt.ReadOnly = False Then
            ShipToRTxt.BackColor = Color.LightYellow
        Else
            ShipToRTxt.BackColor = SystemColors.Window
        End If

        If ServiceCmb.Enabled = True Then
            ServiceCmb.BackColor = Color.PaleGoldenrod
        Else
            ServiceCmb.BackColor = SystemColors.Window
        End If

        If SupplierNameCmb.Enabled = True Then
            SupplierNameCmb.BackColor = Color.PaleGoldenrod
        Else
            SupplierNameCmb.BackColor = SystemColors.Window
        End If

        If PoDateTxt.Enabled = True Then
            PoDateTxt.BackColor = Color.PaleGoldenrod
        Else
            PoDateTxt.BackColor = SystemColors.Window
        End If

        ' StockNumTxt and PoNumTxt are not unlocked in EnableTxt, so their colour reflects
        ' whatever state was set elsewhere.
        If StockNumTxt.ReadOnly = False Then
            StockNumTxt.BackColor = Color.PaleGoldenrod
        Else
            StockNumTxt.BackColor = SystemColors.Window
        End If

        If ManfNameCmb.Enabled = True Then
            ManfNameCmb.BackColor = Color.LightYellow
        Else
            ManfNameCmb.BackColor = SystemColors.Window
        End If

        If PartDescriptionTxt.ReadOnly = False Then
            PartDescriptionTxt.BackColor = Color.LightYellow
        Else
            PartDescriptionTxt.BackColor = SystemColors.Window
        End If

        If ManfPartNumCmb.Enabled = True Then
            ManfPartNumCmb.BackColor = Color.PaleGoldenrod
        Else
            ManfPartNumCmb.BackColor = SystemColors.Window
        End If

        If PartDateCodeTxt.ReadOnly = False Then
            PartDateCodeTxt.BackColor = Color.LightYellow
        Else
            PartDateCodeTxt.BackColor = SystemColors.Window
        End If

        If RevNumTxt.ReadOnly = False Then
            RevNumTxt.BackColor = Color.LightYellow
        Else
            RevNumTxt.BackColor = SystemColors.Window
        End If

        If WeightTxt.ReadOnly = False Then
            WeightTxt.BackColor = Color.PaleGoldenrod
        Else
            WeightTxt.BackColor = SystemColors.Window
        End If

        If BuyerCmb.Enabled = True Then
            BuyerCmb.BackColor = Color.PaleGoldenrod
        Else
            BuyerCmb.BackColor = SystemColors.Window
        End If

        If QtyTxt.ReadOnly = False Then
            QtyTxt.BackColor = Color.PaleGoldenrod
        Else
            QtyTxt.BackColor = SystemColors.Window
        End If

        If UnitCostTxt.ReadOnly = False Then
            UnitCostTxt.BackColor = Color.PaleGoldenrod
        Else
            UnitCostTxt.BackColor = SystemColors.Window
        End If

        If ShippingCostTxt.ReadOnly = False Then
            ShippingCostTxt.BackColor = Color.LightYellow
        Else
            ShippingCostTxt.BackColor = SystemColors.Window
        End If

        If CommentsRTxt.ReadOnly = False Then
            CommentsRTxt.BackColor = Color.LightYellow
        Else
            CommentsRTxt.BackColor = SystemColors.Window
        End If

        If TotalCostTxt.ReadOnly = False Then
            TotalCostTxt.BackColor = Color.PaleGoldenrod
        Else
            TotalCostTxt.BackColor = SystemColors.Window
        End If

        If DateShipTxt.ReadOnly = False Then
            DateShipTxt.BackColor = Color.PaleGoldenrod
        Else
            DateShipTxt.BackColor = SystemColors.Window
        End If

        If LeadTimeTxt.ReadOnly = False Then
            LeadTimeTxt.BackColor = Color.PaleGoldenrod
        Else
            LeadTimeTxt.BackColor = SystemColors.Window
        End If

        If TermsCmb.Enabled = True Then
            TermsCmb.BackColor = Color.PaleGoldenrod
        Else
            TermsCmb.BackColor = SystemColors.Window
        End If
        If ShipViaCmb.Enabled = True Then
            ShipViaCmb.BackColor = Color.PaleGoldenrod
        Else
            ShipViaCmb.BackColor = SystemColors.Window
        End If
        If FobPointCmb.Enabled = True Then
            FobPointCmb.BackColor = Color.PaleGoldenrod
        Else
            FobPointCmb.BackColor = SystemColors.Window
        End If

        If TrackingNumTxt.ReadOnly = False Then
            TrackingNumTxt.BackColor = Color.LightYellow
        Else
            TrackingNumTxt.BackColor = SystemColors.Window
        End If

        ' Cart fields are recoloured only when the cart flag is 1. Otherwise their colours stay as
        ' they were.
        If WebShoppingCartFlag = 1 Then
            If CartSizeTxt.ReadOnly = False Then
                CartSizeTxt.BackColor = Color.LightYellow
            Else
                CartSizeTxt.BackColor = SystemColors.Window
            End If

            If CartColorTxt.ReadOnly = False Then
                CartColorTxt.BackColor = Color.LightYellow
            Else
                CartColorTxt.BackColor = SystemColors.Window
            End If
            If CartStyleTxt.ReadOnly = False Then
                CartStyleTxt.BackColor = Color.LightYellow
            Else
                CartStyleTxt.BackColor = SystemColors.Window
            End If
            If ExtenedDescriptiontTxt.ReadOnly = False Then
                ExtenedDescriptiontTxt.BackColor = Color.LightYellow
            Else
                ExtenedDescriptiontTxt.BackColor = SystemColors.Window
            End If

            If ProductRootNum.ReadOnly = False Then
                ProductRootNum.BackColor = Color.LightYellow
            Else
                ProductRootNum.BackColor = SystemColors.Window
            End If
        End If

        ' Sell price fields are recoloured only when retail sell price is on, matching how
        ' EnableTxt unlocks them.
        If IncludeRetailSellPrice = 1 Then

            If SellPriceTxt.ReadOnly = False Then
                SellPriceTxt.BackColor = Color.PaleGoldenrod
            Else
                SellPriceTxt.BackColor = SystemColors.Window
            End If

            If MarkedUpSellPriceTxt.ReadOnly = False Then
                MarkedUpSellPriceTxt.BackColor = Color.PaleGoldenrod
            Else
                MarkedUpSellPriceTxt.BackColor = SystemColors.Window
            End If
        End If

    End Sub

    Public Sub FillCategoryCmb()
        Dim GetCategoryOb As New VIC.CategoryInfo
        Dim CategoryDDS As DataSet = GetCategoryOb.GetAllInfo
        Dim i As Integer
        ' An empty category table leaves the combo unchanged, because the exit comes before Clear.
        If CategoryDDS.Tables("Category").Rows.Count = 0 Then
            Exit Sub
        Else
            CategoryCmb.Items.Clear()
            ' The blank first entry lets the category be left unset.
            CategoryCmb.Items.Add("")
            For i = 1 To CategoryDDS.Tables("Category").Rows.Count
                ' Rows are 0-based while the loop counts from 1. "AssemblyBOM" is never offered as
                ' a category.
                If CategoryDDS.Tables("Category").Rows(i - 1).Item("CategoryName") <> "AssemblyBOM" Then
                    CategoryCmb.Items.Add(CategoryDDS.Tables("Category").Rows(i - 1).Item("CategoryName"))
                End If
            Next
        End If
    End Sub

    Public Sub GetAndDispPONumScreen(ByVal PONum As String)
        Dim GetPurchaseOb As New VIC.QuotationInfo

        PoNumOpt.Checked = True
        ' In PO view the PO number is a text box and the stock numbers on that PO are a list.
        ' Stock view below reverses this.
        ShowForm()

        DisableTxt()

        PoNumLst.Visible = False
        PoNumTxt.Visible = True
        StockNumLst.Visible = True
        StockNumTxt.Visible = False

        PoDDS = GetPurchaseOb.GetQuotationInfo(PONum, "QuoteNum", "")

        StockNumLst.Items.Clear()

        Dim TotalRows As Integer = PoDDS.Tables("Quotation").Rows.Count

        ' With no purchases found, the cursor is reset and the method leaves with an empty list,
        ' skipping the image, the display and the colours.
        If TotalRows = 0 Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' The flag is raised while the list is filled and its index set, so handlers that test it
        ' do nothing. The first purchase is then shown explicitly through DisplayPo(0).
        DoNotExecFlag = True
        Dim i As Integer
        For i = 1 To TotalRows
            StockNumLst.Items.Add(PoDDS.Tables("Quotation").Rows(i - 1).Item("StockNum"))
        Next

        StockNumLst.SelectedIndex = 0
        DoNotExecFlag = False

        ' The image is looked up by the trimmed stock number of row 0, the same row that
        ' DisplayPo(0) shows.
        PictureFilename = Trim(PoDDS.Tables("Quotation").Rows(0).Item("StockNum"))
        Image.FindImage(Picture1, PictureFilename)

        DisplayPo(0)

        SetupTextBoxColors()

    End Sub

    Public Sub DisplayPo(ByVal RowNum As Integer)

        ' RowNum is zero-based. With 5 rows, RowNum 4 shows the last row and RowNum 5 returns at
        ' once. An empty table returns for any RowNum of 0 or more.
        If RowNum + 1 > PoDDS.Tables("Quotation").Rows.Count Then Exit Sub

        Dim DS As DataSet
        Dim Employee As EmployeeInfo
        Dim Inventory As New InventoryInfo
        Dim msg As MsgBoxResult
        Dim Purchase As New QuotationInfo
        Dim Vendor As New AllaTo.PRIDANIA.VendorInfo
        Employee = New EmployeeInfo

        If Not GlobalS.CheckNull(PoDDS.Tables("Quotation").Rows(RowNum)("StockNum")) Then
            StockNumTxt.Text = PoDDS.Tables("Quotation").Rows(RowNum)("StockNum")
        Else
            StockNumTxt.Text = ""
        End If

        If Not GlobalS.CheckNull(PoDDS.Tables("Quotation").Rows(RowNum)("QuoteNum")) Then
            PoNumTxt.Text = PoDDS.Tables("Quotation").Rows(RowNum)("QuoteNum")
        Else
            PoNumTxt.Text = ""
        End If

        If Not GlobalS.CheckNull(PoDDS.Tables("Quotation").Rows(RowNum)("SupplierName")) Then
            ' If the assignment throws, a message titled with the supplier name is shown (only for
            ' LanguageFlag 0 or 1). The name is then added to the list so the row still displays
            ' it.
            Try
                SupplierNameCmb.Text = PoDDS.Tables("Quotation").Rows(RowNum)("SupplierName")
            Catch ex As System.Exception
                If GlobalS.LanguageFlag = 0 Then
                    msg = MsgBox("Supplier Name Not Found In Supplier Database", MsgBoxStyle.Critical, PoDDS.Tables("Quotation").Rows(RowNum)("SupplierName"))
                End If
                If GlobalS.LanguageFlag = 1 Then
                    msg = MsgBox("Anunciante nombre no se encuentra en la base de datos de proveedores", MsgBoxStyle.Critical, PoDDS.Tables("Quotation").Rows(RowNum)("SupplierName"))
                End If
                SupplierNameCmb.Items.Add(PoDDS.Tables("Quotation").Rows(RowNum)("SupplierName"))
                SupplierNameCmb.Text = PoDDS.Tables("Quotation").Rows(RowNum)("SupplierName")
            End Try
        End If

        If Not GlobalS.CheckNull(PoDDS.Tables("Quotation").Rows(RowNum)("CostCode")) Then
            CostCodeCmb.Text = PoDDS.Tables("Quotation").Rows(RowNum)("CostCode")
        End If

        ' When the combo keeps no text after the assignment, the stored code is added as an item
        ' and assigned again. This lets a code that is missing from the list still show.
        If CostCodeCmb.Text = "" And GlobalS.CheckNull(PoDDS.Tables("Quotation").Rows(RowNum)("CostCode")) = False Then
            CostCodeCmb.Items.Add(PoDDS.Tables("Quotation").Rows(RowNum)("CostCode"))
            CostCodeCmb.Text = PoDDS.Tables("Quotation").Rows(RowNum)("CostCode")
        End If

        If Not GlobalS.CheckNull(PoDDS.Tables("Quotation").Rows(RowNum)("BuyForWhich")) Then
            RevNumTxt.Text = PoDDS.Tables("Quotation").Rows(RowNum)("BuyForWhich")
        Else
            RevNumTxt.Text = ""
        End If

        If Not GlobalS.CheckNull(PoDDS.Tables("Quotation").Rows(RowNum)("QuoteDate")) Then
            Try
                ' A stored date outside the picker's MinDate to MaxDate range makes the assignment
                ' throw. The error is ignored, so the picker keeps the previous row's date.
                PoDateTxt.Text = PoDDS.Tables("Quotation").Rows(RowNum)("QuoteDate")
            Catch ex As System.Exception

            End Try
        End If

        If Not GlobalS.CheckNull(PoDDS.Tables("Quotation").Rows(RowNum)("ManfName")) Then
            ManfNameCmb.Items.Clear()
            ManfNameCmb.Items.Add(PoDDS.Tables("Quotation").Rows(RowNum)("ManfName"))
            ManfNameCmb.Text = PoDDS.Tables("Quotation").Rows(RowNum)("ManfName")
            ManfNameAsciiCheck = ManfNameCmb.Text
        Else
            ManfNameCmb.Text = ""
            If Len(Trim(ManfNameCmb.Text)) > 0 Then
                ManfNameCmb.Items.Add("")
                ManfNameCmb.Text = ""
            End If
        End If

        If Not GlobalS.CheckNull(PoDDS.Tables("Quotation").Rows(RowNum)("PartDescription")) Then
            PartDescriptionTxt.Text = PoDDS.Tables("Quotation").Rows(RowNum)("PartDescription")
        Else
            PartDescriptionTxt.Text = ""
        End If

        If Not GlobalS.CheckNull(PoDDS.Tables("Quotation").Rows(RowNum)("ManfPartNum")) Then
            ManfPartNumCmb.Items.Clear()
            ManfPartNumCmb.Items.Add(PoDDS.Tables("Quotation").Rows(RowNum)("ManfPartNum"))
            ManfPartNumCmb.Text = PoDDS.Tables("Quotation").Rows(RowNum)("ManfPartNum")
            ManfPartNumAsciiCheck = ManfPartNumCmb.Text
        Else
            ManfPartNumCmb.Items.Clear()
            ManfPartNumCmb.Text = ""
        End If

        If Not GlobalS.CheckNull(PoDDS.Tables("Quotation").Rows(RowNum)("PartDateCode")) Then
            PartDateCodeTxt.Text = PoDDS.Tables("Quotation").Rows(RowNum)("PartDateCode")
        Else
            PartDateCodeTxt.Text = ""
        End If

        If Not GlobalS.CheckNull(PoDDS.Tables("Quotation").Rows(RowNum)("Weight")) Then
            ' The pattern shows 12.5 as "12.50". A null weight shows as "0", without decimals.
            WeightTxt.Text = Format(PoDDS.Tables("Quotation").Rows(RowNum)("Weight"), "#######0.00")
        Else
            WeightTxt.Text = "0"
        End If

        ' SingleLotBid, DropShipItem, ShipOnOurAccount, Taxable, LineItemClosed and POCanceled are
        ' compared to True without a null check. Each must hold a Boolean in every row.
        If PoDDS.Tables("Quotation").Rows(RowNum)("SingleLotBid") = True Then
            NonInvItemChk.CheckState = System.Windows.Forms.CheckState.Checked
        Else
            NonInvItemChk.CheckState = System.Windows.Forms.CheckState.Unchecked
        End If

        If Not GlobalS.CheckNull(PoDDS.Tables("Quotation").Rows(RowNum)("Buyer")) Then
            BuyerCmb.Text = PoDDS.Tables("Quotation").Rows(RowNum)("Buyer")
        End If

        ' This uses the same fallback as the cost code: a buyer missing from the list is added,
        ' then selected.
        If BuyerCmb.Text = "" AndAlso GlobalS.CheckNull(PoDDS.Tables("Quotation").Rows(RowNum)("Buyer")) = False Then
            BuyerCmb.Items.Add(PoDDS.Tables("Quotation").Rows(RowNum)("Buyer"))
            BuyerCmb.Text = PoDDS.Tables("Quotation").Rows(RowNum)("Buyer")
        End If

        ' The pattern shows whole numbers only, so a quantity of 12.6 shows as "13".
        QtyTxt.Text = VB6.Format(PoDDS.Tables("Quotation").Rows(RowNum)("Qty"), "##########0")

        ' Only 2, 3 and 4 decimal places are handled. Any other setting leaves UnitCostTxt with
        ' the previous row's text. At 3 places, 1234.5 shows as "1,234.500".
        If GlobalS.UnitCostDecimalPlaces = 2 Then UnitCostTxt.Text = VB6.Format(PoDDS.Tables("Quotation").Rows(RowNum)("UnitCost"), "##,###,##0.00")
        If GlobalS.UnitCostDecimalPlaces = 3 Then UnitCostTxt.Text = VB6.Format(PoDDS.Tables("Quotation").Rows(RowNum)("UnitCost"), "##,###,##0.000")
        If GlobalS.UnitCostDecimalPlaces = 4 Then UnitCostTxt.Text = VB6.Format(PoDDS.Tables("Quotation").Rows(RowNum)("UnitCost"), "##,###,##0.0000")

        ' The pattern groups thousands and rounds to cents, so 1234567.891 shows as
        ' "1,234,567.89".
        ShippingCostTxt.Text = VB6.Format(PoDDS.Tables("Quotation").Rows(RowNum)("ShippingCost"), "##,###,##0.00")
        TotalCostTxt.Text = VB6.Format(PoDDS.Tables("Quotation").Rows(RowNum)("TotalCost"), "##,###,##0.00")

        If Not GlobalS.CheckNull(PoDDS.Tables("Quotation").Rows(RowNum)("Comment")) Then
            CommentsRTxt.Text = PoDDS.Tables("Quotation").Rows(RowNum)("Comment")
        Else
            CommentsRTxt.Text = ""
        End If

        If Not GlobalS.CheckNull(PoDDS.Tables("Quotation").Rows(RowNum)("DateShip")) Then
            DateShipTxt.Text = Format(PoDDS.Tables("Quotation").Rows(RowNum)("DateShip"), GlobalS.ComputerDateFormat)
        Else
            DateShipTxt.Text = ""
        End If

        ' LeadTime is assigned without a null check, so the column must be non-null.
        LeadTimeTxt.Text = PoDDS.Tables("Quotation").Rows(RowNum)("LeadTime")

        ' The shipping and payment fields are only refreshed when IncludePOShippingInfo is 1.
        ' Otherwise they keep the previous row's values.
        If GlobalS.IncludePOShippingInfo = 1 Then

            If Not GlobalS.CheckNull(PoDDS.Tables("Quotation").Rows(RowNum)("Terms")) Then
                TermsCmb.Text = PoDDS.Tables("Quotation").Rows(RowNum)("Terms")
            Else
                ' A single space is the blank choice. If the combo does not take it, the space is
                ' added as an item and assigned again.
                TermsCmb.Text = " "
                If Not TermsCmb.Text = " " Then
                    TermsCmb.Items.Add(" ")
                    TermsCmb.Text = " "
                End If
            End If

            If Not GlobalS.CheckNull(PoDDS.Tables("Quotation").Rows(RowNum)("ShipVia")) Then
                ShipViaCmb.Text = PoDDS.Tables("Quotation").Rows(RowNum)("ShipVia")
            Else
                ShipViaCmb.Text = " "
                If Not ShipViaCmb.Text = " " Then
                    ShipViaCmb.Items.Add(" ")
                    ShipViaCmb.Text = " "
                End If
            End If

            If Not GlobalS.CheckNull(PoDDS.Tables("Quotation").Rows(RowNum)("FobPoint")) Then
                FobPointCmb.Text = PoDDS.Tables("Quotation").Rows(RowNum)("FobPoint")
            Else
                FobPointCmb.Text = " "
                If Not FobPointCmb.Text = " " Then
                    FobPointCmb.Items.Add(" ")
                    FobPointCmb.Text = " "
                End If
            End If

            ' These only ever turn controls on or off in one direction. Another ShipVia value does
            ' not undo them in this method, so visibility can carry over from a previous row.
            If ShipViaCmb.Text = "Truck" Then
                ShippingCompanyLbl.Visible = True
                ShippingCompanyTxt.Visible = True
            End If

            If ShipViaCmb.Text = "Drop-off" Or ShipViaCmb.Text = "Pick-up" Then
                ServiceCmb.Visible = False
            End If

            ' The COD terms switch the payment field to check number and relabel it. Any other
            ' terms hide the check field but leave CreditCardNumTxt's visibility unchanged.
            If TermsCmb.Text = "COD Company Check" Or TermsCmb.Text = "COD Cashiers Check" Then
                CreditCardNumTxt.Visible = False
                CheckNumTxt.Visible = True
                If GlobalS.LanguageFlag = 0 Then TextLbl1.Text = "Check #"
                If GlobalS.LanguageFlag = 1 Then TextLbl1.Text = "Cheque #"
            Else
                CheckNumTxt.Visible = False
            End If

            ' The service list is loaded before the stored Service is applied, so the text is
            ' matched against the current items.
            LoadServiceCmb()

            If Not GlobalS.CheckNull(PoDDS.Tables("Quotation").Rows(RowNum)("Service")) Then
                ServiceCmb.Text = PoDDS.Tables("Quotation").Rows(RowNum)("Service")
            Else
                ServiceCmb.Text = " "
                If Not ServiceCmb.Text = " " Then
                    ServiceCmb.Items.Add(" ")
                    ServiceCmb.Text = " "
                End If
            End If

            If Not GlobalS.CheckNull(PoDDS.Tables("Quotation").Rows(RowNum)("TrackingNum")) Then
                TrackingNumTxt.Text = PoDDS.Tables("Quotation").Rows(RowNum)("TrackingNum")
            Else
                TrackingNumTxt.Text = ""
            End If

            If Not GlobalS.CheckNull(PoDDS.Tables("Quotation").Rows(RowNum)("CheckNum")) Then
                CheckNumTxt.Text = PoDDS.Tables("Quotation").Rows(RowNum)("CheckNum")
            Else
                CheckNumTxt.Text = ""
            End If

            ' This runs after the COD check block, so a stored card number wins. It hides
            ' CheckNumTxt and relabels TextLbl1 even when the terms are COD.
            If Not GlobalS.CheckNull(PoDDS.Tables("Quotation").Rows(RowNum)("CreditCardNum")) Then
                CreditCardNumTxt.Visible = True
                CheckNumTxt.Visible = False
                If GlobalS.LanguageFlag = 0 Then TextLbl1.Text = "Credit Card #"
                If GlobalS.LanguageFlag = 1 Then TextLbl1.Text = "Crédito Tarjeta #"
                If Not GlobalS.CheckNull(PoDDS.Tables("Quotation").Rows(RowNum)("CreditCardNum")) Then
                    CreditCardNumTxt.Text = Trim(PoDDS.Tables("Quotation").Rows(RowNum)("CreditCardNum"))
                Else
                    CreditCardNumTxt.Text = ""
                End If
            End If

            If Not GlobalS.CheckNull(PoDDS.Tables("Quotation").Rows(RowNum)("CreditCardExp")) Then
                CreditCardExpTxt.Visible = True
                If Not GlobalS.CheckNull(PoDDS.Tables("Quotation").Rows(RowNum)("CreditCardExp")) Then
                    CreditCardExpTxt.Text = PoDDS.Tables("Quotation").Rows(RowNum)("CreditCardExp")
                Else
                    CreditCardExpTxt.Text = ""
                End If
            End If

            If Not GlobalS.CheckNull(PoDDS.Tables("Quotation").Rows(RowNum)("ShippingCompany")) Then
                ShippingCompanyTxt.Text = PoDDS.Tables("Quotation").Rows(RowNum)("ShippingCompany")
            Else
                ShippingCompanyTxt.Text = ""
            End If

            If PoDDS.Tables("Quotation").Rows(RowNum)("DropShipItem") = True Then
                DropShipChk.CheckState = System.Windows.Forms.CheckState.Checked
                ShipToRTxt.Text = ""
                If Not GlobalS.CheckNull(PoDDS.Tables("Quotation").Rows(RowNum)("DropShipAddress")) Then
                    ShipToRTxt.Text = PoDDS.Tables("Quotation").Rows(RowNum)("DropShipAddress")
                Else
                    ShipToRTxt.Text = ""
                End If
                ShipToRTxt.Visible = True
                ShipToLbl.Visible = True
            Else
                ShipToRTxt.Visible = False
                ShipToLbl.Visible = False
                DropShipChk.CheckState = System.Windows.Forms.CheckState.Unchecked
            End If

            If PoDDS.Tables("Quotation").Rows(RowNum)("ShipOnOurAccount") = True Then
                ShipOnAccountChk.CheckState = System.Windows.Forms.CheckState.Checked
                ShippingAccountNumCmb.Visible = True
                If Not GlobalS.CheckNull(PoDDS.Tables("Quotation").Rows(RowNum)("ShippingAccountNum")) Then
                    ShippingAccountNumCmb.Text = PoDDS.Tables("Quotation").Rows(RowNum)("ShippingAccountNum")
                Else
                    ShippingAccountNumCmb.Text = ""
                End If
            Else
                ShipOnAccountChk.CheckState = System.Windows.Forms.CheckState.Unchecked
                ShippingAccountNumCmb.Visible = False
            End If
        End If

        If Not GlobalS.CheckNull(PoDDS.Tables("Quotation").Rows(RowNum)("VendorInternalPartNum")) Then
            VendorInternalPartNumTxt.Text = PoDDS.Tables("Quotation").Rows(RowNum)("VendorInternalPartNum")
        Else
            VendorInternalPartNumTxt.Text = ""
        End If

        ' TaxableChk is left untouched when sales tax is off.
        If GlobalS.UseSalesTaxFlag = 1 Then
            If PoDDS.Tables("Quotation").Rows(RowNum)("Taxable") = True Then
                TaxableChk.CheckState = System.Windows.Forms.CheckState.Checked
            Else
                TaxableChk.CheckState = System.Windows.Forms.CheckState.Unchecked
            End If
        End If

        ' The inventory lookup needs a non-empty stock number. Only the first inventory row is
        ' read.
        If Len(StockNumTxt.Text) > 0 Then
            DS = Inventory.GetInventoryStockNumInfo(StockNumTxt.Text)
            If DS.Tables("Inventory").Rows.Count > 0 Then

                If GlobalS.MultiWarehouseFlag = 1 Then

                Else

                    ReOrderQtyTxt.Text = VB6.Format(DS.Tables("Inventory").Rows(0)("ReOrderQty"), "#######0")
                End If

                If Not GlobalS.CheckNull(DS.Tables("Inventory").Rows(0)("UsageLocation")) Then
                    UsageLocationTxt.Text = DS.Tables("Inventory").Rows(0)("UsageLocation")
                Else
                    UsageLocationTxt.Text = ""
                End If

                If Not GlobalS.CheckNull(DS.Tables("Inventory").Rows(0)("PurchaseUnits")) Then
                    PurchaseUnitsLbl.Text = DS.Tables("Inventory").Rows(0)("PurchaseUnits")
                Else
                    PurchaseUnitsLbl.Text = ""
                End If

                If Not GlobalS.CheckNull(DS.Tables("Inventory").Rows(0)("InventoryUnits")) Then
                    InventoryUnitsLbl.Text = DS.Tables("Inventory").Rows(0)("InventoryUnits")
                Else
                    InventoryUnitsLbl.Text = ""
                End If

                If Not GlobalS.CheckNull(DS.Tables("Inventory").Rows(0)("Purchase_InventoryUnits")) Then
                    ' The pattern has no "0" digit, so a ratio of 12 shows "12" and a ratio of 0
                    ' shows an empty label.
                    PurchaseUnit_InventoryUnitLbl.Text = Format(DS.Tables("Inventory").Rows(0)("Purchase_InventoryUnits"), "############")
                Else
                    PurchaseUnit_InventoryUnitLbl.Text = ""
                End If

                If Not GlobalS.CheckNull(DS.Tables("Inventory").Rows(0)("Category")) Then
                    CategoryCmb.Text = DS.Tables("Inventory").Rows(0)("Category")
                    ' Same fallback as the cost code: a category missing from the list is added,
                    ' then selected.
                    If CategoryCmb.Text = "" Then
                        CategoryCmb.Items.Add(DS.Tables("Inventory").Rows(0)("Category"))
                        CategoryCmb.Text = DS.Tables("Inventory").Rows(0)("Category")
                    End If
                    ' Subcategories are loaded for this category before SubCategory is set below.
                    ' Swapping the two steps would match the subcategory against the old list.
                    LoadSubCategoryCmb(CategoryCmb.Text)
                Else
                    CategoryCmb.Text = ""
                End If

                If Not GlobalS.CheckNull(DS.Tables("Inventory").Rows(0)("SubCategory")) Then
                    SubCategoryCmb.Text = DS.Tables("Inventory").Rows(0)("SubCategory")
                Else
                    SubCategoryCmb.Text = ""
                End If

                ' SerializedChk and the serial-number button are left as they were when serialized
                ' inventory is off.
                If GlobalS.SerializedInvFlag = 1 Then
                    If DS.Tables("Inventory").Rows(0)("Serialized") = True Then
                        SerializedChk.CheckState = System.Windows.Forms.CheckState.Checked
                    Else
                        SerializedChk.CheckState = System.Windows.Forms.CheckState.Unchecked
                    End If
                End If

                If GlobalS.WebShoppingCartFlag = 1 Then
                    ' The first failing field ends the block silently. The cart fields after it
                    ' keep the previous row's values.
                    Try
                        If Not GlobalS.CheckNull(DS.Tables("Inventory").Rows(0)("ItemSize")) Then
                            CartSizeTxt.Text = Trim(DS.Tables("Inventory").Rows(0)("ItemSize"))
                        Else
                            CartSizeTxt.Text = ""
                        End If

                        If Not GlobalS.CheckNull(DS.Tables("Inventory").Rows(0)("ItemColor")) Then
                            CartColorTxt.Text = Trim(DS.Tables("Inventory").Rows(0)("ItemColor"))
                        Else
                            CartColorTxt.Text = ""
                        End If

                        If Not GlobalS.CheckNull(DS.Tables("Inventory").Rows(0)("ItemStyle")) Then
                            CartStyleTxt.Text = Trim(DS.Tables("Inventory").Rows(0)("ItemStyle"))
                        Else
                            CartStyleTxt.Text = ""
                        End If

                        If Not GlobalS.CheckNull(DS.Tables("Inventory").Rows(0)("ExtenedDescription")) Then
                            ExtenedDescriptiontTxt.Text = Trim(DS.Tables("Inventory").Rows(0)("ExtenedDescription"))
                        Else
                            ExtenedDescriptiontTxt.Text = ""
                        End If

                        If Not GlobalS.CheckNull(DS.Tables("Inventory").Rows(0)("ProductRootNum")) Then
                            ProductRootNum.Text = Trim(DS.Tables("Inventory").Rows(0)("ProductRootNum"))
                        Else
                            ProductRootNum.Text = ""
                        End If
                    Catch ex As System.Exception

                    End Try
                End If

                ' Null prices show "0.00". Any exception stops the remaining price fields without
                ' a message.
                Try

                Catch ex As System.Exception

                End Try

                ' The inventory custom text uses GlobalS indexes 1 to 5. These are only refreshed
                ' when an inventory row exists.
                If Not GlobalS.CheckNull(DS.Tables("Inventory").Rows(0)("CustomTxt1")) Then
                    GlobalS.GlobalCustomTxt(1) = DS.Tables("Inventory").Rows(0)("CustomTxt1")
                Else
                    GlobalS.GlobalCustomTxt(1) = ""
                End If

                If Not GlobalS.CheckNull(DS.Tables("Inventory").Rows(0)("CustomTxt2")) Then
                    GlobalS.GlobalCustomTxt(2) = DS.Tables("Inventory").Rows(0)("CustomTxt2")
                Else
                    GlobalS.GlobalCustomTxt(2) = ""
                End If

                If Not GlobalS.CheckNull(DS.Tables("Inventory").Rows(0)("CustomTxt3")) Then
                    GlobalS.GlobalCustomTxt(3) = DS.Tables("Inventory").Rows(0)("CustomTxt3")
                Else
                    GlobalS.GlobalCustomTxt(3) = ""
                End If

                If Not GlobalS.CheckNull(DS.Tables("Inventory").Rows(0)("CustomTxt4")) Then
                    GlobalS.GlobalCustomTxt(4) = DS.Tables("Inventory").Rows(0)("CustomTxt4")
                Else
                    GlobalS.GlobalCustomTxt(4) = ""
                End If

                If Not GlobalS.CheckNull(DS.Tables("Inventory").Rows(0)("CustomTxt5")) Then
                    GlobalS.GlobalCustomTxt(5) = DS.Tables("Inventory").Rows(0)("CustomTxt5")
                Else
                    GlobalS.GlobalCustomTxt(5) = ""
                End If

                ' Both prices start at "0.00", so they read zero when IncludeRetailSellPrice is
                ' off.
                SellPriceTxt.Text = "0.00"
                MarkedUpSellPriceTxt.Text = "0.00"

                If GlobalS.IncludeRetailSellPrice = 1 Then
                    If Not GlobalS.CheckNull(DS.Tables("Inventory").Rows(0)("OemSellingPrice")) Then
                        SellPriceTxt.Text = VB6.Format(DS.Tables("Inventory").Rows(0)("OemSellingPrice"), "###########0.00")
                    Else
                        SellPriceTxt.Text = "0.00"
                    End If

                    ' The marked-up price comes from the purchase row, not the inventory row, but
                    ' it is still only shown when an inventory row was found.
                    If Not GlobalS.CheckNull(PoDDS.Tables("Quotation").Rows(RowNum)("MarkedUpSellingPrice")) Then
                        MarkedUpSellPriceTxt.Text = VB6.Format(PoDDS.Tables("Quotation").Rows(RowNum)("MarkedUpSellingPrice"), "###########0.00")
                    Else
                        MarkedUpSellPriceTxt.Text = "0.00"
                    End If

                End If

            End If
        End If

        'Sales Tax and PO Total Cost
        DS = Purchase.GetQuoteLastItemNum(PoNumTxt.Text)
        If DS.Tables("QuoteLastItemNum").Rows.Count > 0 Then
            ' The sales tax label is only updated when sales tax is in use. The no-row branch
            ' below zeroes it regardless of that setting.
            If GlobalS.UseSalesTaxFlag = 1 Then TotalSalesTaxLbl.Text = VB6.Format(DS.Tables("QuoteLastItemNum").Rows(0)("TotalSalesTax"), "########0.00")
            TotalPoCostLbl.Text = VB6.Format(DS.Tables("QuoteLastItemNum").Rows(0)("QuoteTotalCost"), "##,###,##0.00")
            If Not GlobalS.CheckNull(DS.Tables("QuoteLastItemNum").Rows(0)("QuoteFooter")) Then
                QuoteFooterRTxt.Text = DS.Tables("QuoteLastItemNum").Rows(0)("QuoteFooter")
            Else
                QuoteFooterRTxt.Text = ""
            End If

        Else
            ' With no PO total row, every PO-level field is reset so nothing from the previous
            ' order remains.
            TotalPoCostLbl.Text = "0.00"
            TotalSalesTaxLbl.Text = "0.00"
        End If

        ' These detail controls are always made visible at the end, whatever the flags.
        ManfNameCmb.Visible = True
        ManfPartNumCmb.Visible = True
        PartDateCodeTxt.Visible = True
        RevNumTxt.Visible = True
        WeightTxt.Visible = True

        ' These back colors are restored to white on every row load, so a color set earlier does
        ' not carry over.
        CheckNumTxt.BackColor = Color.White
        CreditCardExpTxt.BackColor = Color.White
        TrackingNumTxt.BackColor = Color.White

        GlobalS.NeedToClearFlag = True

    End Sub

    Public Sub DisplayPo_AutoNumber(ByVal AutoNum As Integer)
        Dim Purchase As New VIC.QuotationInfo

        PoDDS = Purchase.GetQuotationInfo(CStr(AutoNum), "AutoNumber", "")
        DisplayPo(0)
    End Sub

    Public Sub ClearShippingTerms()

        TermsCmb.Text = ""
        ' If the text did not clear, an empty item is added so the empty text can be selected.
        If Len(Trim(TermsCmb.Text)) > 0 Then
            TermsCmb.Items.Add("")
            TermsCmb.Text = ""
        End If

        FobPointCmb.Text = ""
        If Len(Trim(FobPointCmb.Text)) > 0 Then
            FobPointCmb.Items.Add("")
            FobPointCmb.Text = ""
        End If

        ShipViaCmb.Text = ""
        If Len(Trim(ShipViaCmb.Text)) > 0 Then
            ShipViaCmb.Items.Add("")
            ShipViaCmb.Text = ""
        End If

        ServiceCmb.Text = ""
        If Len(Trim(ServiceCmb.Text)) > 0 Then
            ServiceCmb.Items.Add("")
            ServiceCmb.Text = ""
        End If

        ' Payment and carrier detail fields are hidden along with the terms.
        ShippingCompanyTxt.Visible = False
        ShippingCompanyLbl.Visible = False
        TrackingNumTxt.Visible = False
        CheckNumTxt.Visible = False
        TextLbl1.Text = ""
        CreditCardExpTxt.Visible = False
        ExpDateLbl.Visible = False

    End Sub

    Public Sub LoadPrintPo()
        If Len(Trim(PoNumTxt.Text)) = 0 Then
            Exit Sub
        End If

        Dim ImageFile As String
        Dim Found As Boolean
        Dim TheDs As DataSet
        Dim EInfo As VIC.EmployeeInfo
        Dim Emaddress As String
        Dim Pi As VIC.QuotationInfo = New VIC.QuotationInfo
        EInfo = New VIC.EmployeeInfo
        Dim FileNum As Integer
        Dim FS As System.IO.FileStream
        Dim II As VIC.InventoryInfo
        Dim SupplierName As String
        Dim BLOB() As Byte
        Dim nRow As DataRow
        Dim RowColl As DataRowCollection
        Dim POTotal As String
        Dim VI As VIC.VendorInfo = New VIC.VendorInfo
        II = New VIC.InventoryInfo
        Dim PaytermGrade As String
        Dim VendorAddressmemo As String
        Dim Vendorphone As String
        Dim VendorFax As String
        Dim VendorContactName As String
        Dim SalesTax As Single
        Dim PoDS As DataSet

        VendorAddressmemo = ""
        VendorContactName = ""
        Vendorphone = ""
        VendorFax = ""
        POTotal = ""
        Emaddress = ""
        PaytermGrade = ""
        ' A new blank table is built on each call, so rows from an earlier supplier never carry
        ' over.
        PrintPoDt = Pi.CreateBlankQuote()
        ' The form's own Purchase set is kept here and put back at the end, so reloading it for
        ' one supplier does not replace what the grid is showing.
        PoDS = PoDDS
        Cursor = Cursors.WaitCursor
        ' The PO number on screen supplies every lookup below.
        SupplierName = PoNumTxt.Text
        PoDDS = Pi.GetQuotationInfo(SupplierName, "PONumShipDate", "")
        ' Sales tax is fetched only when the flag is 1. Otherwise every row carries 0.
        If UseSalesTaxFlag = 1 Then
            SalesTax = Pi.GetQuoteTotalSalesTax((SupplierName))
        Else
            SalesTax = 0
        End If
        ' This reads the first row of the reloaded table. The supplier taken from the grid must
        ' therefore have at least one purchase row. The empty check at the top covers only the
        ' form's own table.
        Emaddress = EInfo.GetEmailAddress(PoDDS.Tables("Quotation").Rows(0)("Buyer"))
        TheDs = VI.GetSingleInfo(PoDDS.Tables("Quotation").Rows(0)("SupplierName"))
        If TheDs.Tables("Supplier").Rows.Count > 0 Then
            If CheckNull(TheDs.Tables("Supplier").Rows(0)("AddressMemo")) = False Then
                VendorAddressmemo = TheDs.Tables("Supplier").Rows(0)("AddressMemo")
            End If
            If CheckNull(TheDs.Tables("Supplier").Rows(0)("Phone")) = False Then
                Vendorphone = TheDs.Tables("Supplier").Rows(0)("Phone")
            End If
            If CheckNull(TheDs.Tables("Supplier").Rows(0)("Fax")) = False Then
                VendorFax = TheDs.Tables("Supplier").Rows(0)("Fax")
            End If
            If CheckNull(TheDs.Tables("Supplier").Rows(0)("ContactName")) = False Then
                VendorContactName = TheDs.Tables("Supplier").Rows(0)("ContactName")
            End If
            ' Grades 0, 1 and 2 map to Green, Yellow and Red. Any other value leaves the payment
            ' grade as an empty string.
            If TheDs.Tables("Supplier").Rows(0)("Grade") = 0 Then
                PaytermGrade = "Green"
            End If
            If TheDs.Tables("Supplier").Rows(0)("Grade") = 1 Then
                PaytermGrade = "Yellow"
            End If
            If TheDs.Tables("Supplier").Rows(0)("Grade") = 2 Then
                PaytermGrade = "Red"
            End If
        Else
            ' With no supplier record, each supplier field prints "Not Found" instead of staying
            ' blank.
            VendorAddressmemo = "Not Found"
            Vendorphone = "Not Found"
            VendorFax = "Not Found"
            VendorContactName = "Not Found"
            PaytermGrade = "Not Found"
        End If
        POTotal = Pi.GetQuoteTotalCost((SupplierName))

        ImageFile = CompanyLogo
        FileNum = FreeFile()
        ImageFile = SystemImageDir & ImageFile & PictureType
        Found = File.Exists(ImageFile)
        ' When the configured logo file is missing, the SCRATCH1 image in the same folder and of
        ' the same picture type is used instead.
        If Found = 0 Then
            ImageFile = SystemImageDir & "SCRATCH1" & PictureType
        End If
        FileNum = FreeFile()
        ' The image is read once, and the same byte array is stored in every row's CompanyLogo
        ' column.
        FS = New System.IO.FileStream(ImageFile, System.IO.FileMode.OpenOrCreate, System.IO.FileAccess.Read)
        ReDim BLOB(FS.Length - 1)
        FS.Read(BLOB, 0, FS.Length)
        FS.Close()
        RowColl = PrintPoDt.Rows

        ' Each purchase row yields one print row. For example, 3 purchase rows give ItemNum values
        ' 1, 2 and 3, in the order the rows were returned.
        For X As Integer = 1 To PoDDS.Tables("Quotation").Rows.Count

            nRow = PrintPoDt.NewRow()
            nRow("PONum") = PoDDS.Tables("Quotation").Rows(X - 1)("QuoteNum")
            nRow("SupplierName") = PoDDS.Tables("Quotation").Rows(X - 1)("SupplierName")
            nRow("PoDate") = PoDDS.Tables("Quotation").Rows(X - 1)("QuoteDate")
            nRow("SingleLotBid") = PoDDS.Tables("Quotation").Rows(X - 1)("SingleLotBid")
            nRow("StockNum") = PoDDS.Tables("Quotation").Rows(X - 1)("StockNum")
            If CheckNull(PoDDS.Tables("Quotation").Rows(X - 1)("ManfName")) = False Then
                nRow("ManfName") = PoDDS.Tables("Quotation").Rows(X - 1)("ManfName")
            End If
            If CheckNull(PoDDS.Tables("Quotation").Rows(X - 1)("PartDescription")) = False Then
                nRow("PartDescription") = PoDDS.Tables("Quotation").Rows(X - 1)("PartDescription")
            End If
            nRow("ManfPartNum") = PoDDS.Tables("Quotation").Rows(X - 1)("ManfPartNum")
            If CheckNull(PoDDS.Tables("Quotation").Rows(X - 1)("PartDateCode")) = False Then
                nRow("PartDateCode") = PoDDS.Tables("Quotation").Rows(X - 1)("PartDateCode")
            End If
            nRow("Buyer") = PoDDS.Tables("Quotation").Rows(X - 1)("Buyer")
            nRow("Qty") = PoDDS.Tables("Quotation").Rows(X - 1)("Qty")
            nRow("UnitCost") = PoDDS.Tables("Quotation").Rows(X - 1)("UnitCost")
            nRow("ShippingCost") = PoDDS.Tables("Quotation").Rows(X - 1)("ShippingCost")

            ' Line comments reach the printout only when the comments flag is 1.
            If PrintPoCommentsFlag = 1 Then
                If CheckNull(PoDDS.Tables("Quotation").Rows(X - 1)("Comment")) = False Then
                    nRow("Comment") = PoDDS.Tables("Quotation").Rows(X - 1)("Comment")
                End If
            End If
            nRow("TotalCost") = PoDDS.Tables("Quotation").Rows(X - 1)("TotalCost")
            nRow("DateShip") = Format(PoDDS.Tables("Quotation").Rows(X - 1)("DateShip"), ComputerDateFormat)
            If CheckNull(PoDDS.Tables("Quotation").Rows(X - 1)("Terms")) = False Then
                nRow("Terms") = PoDDS.Tables("Quotation").Rows(X - 1)("Terms")
            End If

            If CheckNull(PoDDS.Tables("Quotation").Rows(X - 1)("ShipVia")) = False Then
                nRow("ShipVia") = PoDDS.Tables("Quotation").Rows(X - 1)("ShipVia")
            End If
            If CheckNull(PoDDS.Tables("Quotation").Rows(X - 1)("Service")) = False Then
                nRow("Service") = PoDDS.Tables("Quotation").Rows(X - 1)("Service")
            End If
            If CheckNull(PoDDS.Tables("Quotation").Rows(X - 1)("ShippingCompany")) = False Then
                nRow("ShippingCompany") = PoDDS.Tables("Quotation").Rows(X - 1)("ShippingCompany")
            End If
            If CheckNull(PoDDS.Tables("Quotation").Rows(X - 1)("TrackingNum")) = False Then
                nRow("TrackingNum") = PoDDS.Tables("Quotation").Rows(X - 1)("TrackingNum")
            End If
            If CheckNull(PoDDS.Tables("Quotation").Rows(X - 1)("FobPoint")) = False Then
                nRow("FobPoint") = PoDDS.Tables("Quotation").Rows(X - 1)("FobPoint")
            End If
            nRow("DropShipItem") = PoDDS.Tables("Quotation").Rows(X - 1)("DropShipItem")
            ' A quotation has no cancel, shipping-paid or on-time flags; the print table needs them set.
            nRow("POCanceled") = False
            nRow("GPShippingPaid") = False
            nRow("OnTime") = False

            ' Lines that are not drop-shipped get fixed billing text. Drop-ship lines with a null
            ' address leave the column empty.
            If PoDDS.Tables("Quotation").Rows(X - 1)("DropShipItem") = True Then
                If CheckNull(PoDDS.Tables("Quotation").Rows(X - 1)("DropShipAddress")) = False Then
                    nRow("DropShipAddress") = PoDDS.Tables("Quotation").Rows(X - 1)("DropShipAddress")
                End If
            Else
                nRow("DropShipAddress") = "SAME AS BILLING ADDRESS"
            End If

            If CheckNull(PoDDS.Tables("Quotation").Rows(X - 1)("CreditCardNum")) = False Then
                nRow("CreditCardNum") = PoDDS.Tables("Quotation").Rows(X - 1)("CreditCardNum")
            End If
            If CheckNull(PoDDS.Tables("Quotation").Rows(X - 1)("CreditCardExp")) = False Then
                nRow("CreditCardExp") = PoDDS.Tables("Quotation").Rows(X - 1)("CreditCardExp")
            End If
            If CheckNull(PoDDS.Tables("Quotation").Rows(X - 1)("BuyForWhich")) = False Then
                nRow("BuyForWhich") = PoDDS.Tables("Quotation").Rows(X - 1)("BuyForWhich")
            End If
            If CheckNull(PoDDS.Tables("Quotation").Rows(X - 1)("BuyForWho")) = False Then
                nRow("BuyForWho") = PoDDS.Tables("Quotation").Rows(X - 1)("BuyForWho")
            End If

            nRow("ShipOnOurAccount") = PoDDS.Tables("Quotation").Rows(X - 1)("ShipOnOurAccount")
            If CheckNull(PoDDS.Tables("Quotation").Rows(X - 1)("ShippingAccountNum")) = False Then
                nRow("ShippingAccountNum") = PoDDS.Tables("Quotation").Rows(X - 1)("ShippingAccountNum")
            End If
            If CheckNull(PoDDS.Tables("Quotation").Rows(X - 1)("VendorInternalPartNum")) = False Then
                nRow("VendorInternalPartNum") = PoDDS.Tables("Quotation").Rows(X - 1)("VendorInternalPartNum")
            End If
            If CheckNull(PoDDS.Tables("Quotation").Rows(X - 1)("CheckNum")) = False Then
                nRow("CheckNum") = PoDDS.Tables("Quotation").Rows(X - 1)("CheckNum")
            End If
            If CheckNull(PoDDS.Tables("Quotation").Rows(X - 1)("Weight")) = False Then
                nRow("Weight") = PoDDS.Tables("Quotation").Rows(X - 1)("Weight")
            End If
            nRow("WePayShipping") = PoDDS.Tables("Quotation").Rows(X - 1)("WePayShipping")
            If CheckNull(PoDDS.Tables("Quotation").Rows(X - 1)("LeadTime")) = False Then
                nRow("LeadTime") = PoDDS.Tables("Quotation").Rows(X - 1)("LeadTime")
            End If
            If CheckNull(PoDDS.Tables("Quotation").Rows(X - 1)("CostCode")) = False Then
                nRow("CostCode") = PoDDS.Tables("Quotation").Rows(X - 1)("CostCode")
            End If

            nRow("ItemNum") = X
            ' A quote prints its own footer in the P.O. footer column.
            If CheckNull(QuoteFooterRTxt.Text) = False Then
                nRow("POFooterMemo") = QuoteFooterRTxt.Text
            End If

            ' The PO total, the logo, the company and supplier details and the tax repeat on every
            ' row. The report can then take header values from any line.
            nRow("TotalPoCost") = POTotal
            nRow("CompanyLogo") = BLOB
            If CheckNull(CompanyName1) = False Then
                nRow("CompanyName") = CompanyName1
            End If
            If CheckNull(CompanyStreet) = False Then
                nRow("CompanyStreet") = CompanyStreet
            End If
            If CheckNull(CompanyCity) = False Then
                nRow("CompanyCity") = CompanyCity
            End If
            If CheckNull(CompanyState) = False Then
                nRow("CompanyState") = CompanyState
            End If
            If CheckNull(CompanyZip) = False Then
                nRow("CompanyZip") = CompanyZip
            End If
            If CheckNull(CompanyPhone) = False Then
                nRow("CompanyPhone") = CompanyPhone
            End If
            If CheckNull(CompanyFax) = False Then
                nRow("CompanyFax") = CompanyFax
            End If
            If CheckNull(Emaddress) = False Then
                nRow("EmailAddress") = Emaddress
            End If
            If CheckNull(VendorAddressmemo) = False Then
                nRow("SupplierAddressMemo") = VendorAddressmemo
            End If
            If CheckNull(PaytermGrade) = False Then
                nRow("Grade") = PaytermGrade
            End If
            If CheckNull(Vendorphone) = False Then
                nRow("SupplierPhone") = Vendorphone
            End If
            If CheckNull(VendorFax) = False Then
                nRow("SupplierFax") = VendorFax
            End If
            If CheckNull(VendorContactName) = False Then
                nRow("SupplierContactName") = VendorContactName
            End If
            nRow("SalesTax") = SalesTax

            ' Inventory is looked up by manufacturer part number for each line, and only the first
            ' match is used. With no match, Category, SubCategory and PurchaseUnits stay empty.
            TheDs = II.GetInventoryManfPartNumInfo(PoDDS.Tables("Quotation").Rows(X - 1)("ManfPartNum"))
            If TheDs.Tables("Inventory").Rows.Count > 0 Then
                If CheckNull(TheDs.Tables("Inventory").Rows(0)("Category")) = False Then
                    nRow("Category") = TheDs.Tables("Inventory").Rows(0)("Category")
                End If
                If CheckNull(TheDs.Tables("Inventory").Rows(0)("SubCategory")) = False Then
                    nRow("SubCategory") = TheDs.Tables("Inventory").Rows(0)("SubCategory")
                End If
                If CheckNull(TheDs.Tables("Inventory").Rows(0)("PurchaseUnits")) = False Then
                    nRow("PurchaseUnits") = TheDs.Tables("Inventory").Rows(0)("PurchaseUnits")
                End If
            End If
            RowColl.Add(nRow)
        Next
        ' All added rows are marked unchanged, so the table holds no pending inserts when it is
        ' handed on for printing.
        PrintPoDt.AcceptChanges()

        ' This restores the form's dataset that was saved before the supplier-specific reload.
        PoDDS = PoDS
    End Sub

End Class
