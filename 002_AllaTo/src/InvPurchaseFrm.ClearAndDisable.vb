' Resets and locks the purchase-order entry controls on this form, with each routine working
' directly on the form's controls and reading settings from GlobalS. ClearForm hides most data
' fields and resets their contents; ClearTxt resets the same kind of values but leaves visibility
' alone; DisableTxt turns the fields into a read-only view and shows the custom-fields button.
' Which controls each routine touches depends on GlobalS flags such as IncludePOShippingInfo,
' UnitCostDecimalPlaces, MultiWarehouseFlag, WebShoppingCartFlag and UseSalesTaxFlag. ClearForm
' also resets GlobalS.NeedToClearFlag and may move keyboard focus to EnterTxt.
Partial Friend Class InvPurchaseFrm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Hides and blanks the entry controls. The shipping section is handled by two separate blocks
    ''' keyed on IncludePOShippingInfo, so any value other than 0 or 1 skips both and leaves those
    ''' controls as they were.
    ''' </summary>
    Public Sub ClearForm()
        ViewCustomFieldsCmd.Visible = False
        SearchAndSelectPartNumsCmd.Visible = False
        SetCustomFieldsCmd.Visible = False
        CommentPopupCmd.Visible = False

        ' With shipping info switched on, the inputs are hidden and emptied, but their captions
        ' and the two shipping check boxes stay visible. CostCodeCmb text is cleared only in this
        ' branch.
        If GlobalS.IncludePOShippingInfo = 1 Then

            CheckNumTxt.Visible = False
            CheckNumTxt.Text = ""
            ShippingAccountNumCmb.Visible = False
            CostCodeCmb.Visible = False
            CostCodeCmb.Text = ""
            ShipOnAccountChk.CheckState = System.Windows.Forms.CheckState.Unchecked
            CreditCardNumTxt.Visible = False
            CreditCardNumTxt.Text = ""
            CreditCardExpTxt.Visible = False
            CreditCardExpTxt.Text = ""
            ShippingCompanyTxt.Visible = False
            ShippingCompanyTxt.Text = ""
            ShippingCompanyLbl.Visible = False
            ServiceCmb.Visible = False
            ShippingCompanyTxt.Visible = False
            DropShipChk.CheckState = System.Windows.Forms.CheckState.Unchecked
            ShipToRTxt.Visible = False
            ShipToLbl.Visible = False
            DateShipTxt.Visible = False
            LeadTimeTxt.Visible = False
            ' Lead time goes back to "0" rather than empty, in line with the other numeric fields
            ' such as quantity and weight.
            LeadTimeTxt.Text = "0"
            DateShipTxt.Text = ""
            TermsCmb.Visible = False
            ShipViaCmb.Visible = False
            FobPointCmb.Visible = False
            TrackingNumTxt.Visible = False

        End If

        ' With shipping info switched off, the same inputs are hidden, and their captions and
        ' check boxes are hidden as well. CostCodeCmb is not emptied here; it is only hidden
        ' further down.
        If GlobalS.IncludePOShippingInfo = 0 Then


            CheckNumTxt.Visible = False
            CheckNumTxt.Text = ""
            ShippingAccountNumCmb.Visible = False
            ShipOnAccountChk.CheckState = System.Windows.Forms.CheckState.Unchecked
            CreditCardNumTxt.Visible = False
            CreditCardNumTxt.Text = ""
            CreditCardExpTxt.Visible = False
            CreditCardExpTxt.Text = ""
            ShippingCompanyTxt.Visible = False
            ShippingCompanyTxt.Text = ""
            ShippingCompanyLbl.Visible = False
            ServiceCmb.Visible = False
            ShippingCompanyTxt.Visible = False
            DropShipChk.CheckState = System.Windows.Forms.CheckState.Unchecked
            ShipToRTxt.Visible = False
            ShipToLbl.Visible = False
            DateShipTxt.Visible = False
            LeadTimeTxt.Visible = False
            LeadTimeTxt.Text = "0"
            DateShipTxt.Text = ""
            TermsCmb.Visible = False
            ShipViaCmb.Visible = False
            FobPointCmb.Visible = False
            TrackingNumTxt.Visible = False

            Label20.Visible = False
            TextLbl1.Visible = False
            ExpDateLbl.Visible = False
            Label21.Visible = False
            Label19.Visible = False
            ShippingCompanyLbl.Visible = False
            Label10.Visible = False
            Label11.Visible = False
            ShipOnAccountChk.Visible = False
            DropShipChk.Visible = False
            ShipToLbl.Visible = False

        End If

        UnitsFrame.Visible = False
        CategoryCmb.Visible = False
        CategoryCmb.Text = ""
        SubCategoryCmb.Visible = False
        SubCategoryCmb.Text = ""
        UsageLocationTxt.Visible = False
        UsageLocationTxt.Text = ""
        PoNumTxt.Visible = False
        PoNumTxt.Text = ""
        PoNumLst.Visible = False
        PoNumLst.Items.Clear()
        SupplierNameCmb.Visible = False
        CancelLbl.Visible = False
        PoDateTxt.Visible = False
        CostCodeCmb.Visible = False
        VendorInternalPartNumTxt.Visible = False
        VendorInternalPartNumTxt.Text = ""
        StockNumTxt.Visible = False
        StockNumTxt.Text = ""
        StockNumLst.Visible = False
        StockNumLst.Items.Clear()
        ManfNameCmb.Visible = False
        ManfNameCmb.Text = ""
        PartDescriptionTxt.Visible = False
        PartDescriptionTxt.Text = ""
        ManfPartNumCmb.Visible = False
        ManfPartNumCmb.Text = ""
        PartDateCodeTxt.Visible = False
        CycleCountCodeTxt.Visible = False
        RevNumTxt.Visible = False
        PartDateCodeTxt.Text = ""
        CycleCountCodeTxt.Text = ""
        WeightTxt.Visible = False
        WeightTxt.Text = "0"
        BuyerCmb.Visible = False
        Picture1.Visible = False
        QtyTxt.Visible = False
        QtyTxt.Text = "0"
        UnitCostTxt.Visible = False



        ' Only 2, 3 and 4 decimal places are handled. For example, 3 gives "0.000", while a value
        ' of 5 matches no branch and leaves whatever unit cost was already shown.
        If GlobalS.UnitCostDecimalPlaces = 2 Then
            UnitCostTxt.Text = "0.00"
        End If
        If GlobalS.UnitCostDecimalPlaces = 3 Then
            UnitCostTxt.Text = "0.000"
        End If

        If GlobalS.UnitCostDecimalPlaces = 4 Then
            UnitCostTxt.Text = "0.0000"
        End If

        ShippingCostTxt.Visible = False
        ShippingCostTxt.Text = "0.00"
        CommentsRTxt.Visible = False
        CommentsRTxt.Text = ""
        UsageLocationTxt.Visible = False
        UsageLocationTxt.Text = ""
        ReOrderQtyTxt.Visible = False
        ReOrderQtyTxt.Text = "0"
        TotalCostTxt.Visible = False
        TotalCostTxt.Text = ""
        TotalPoCostLbl.Visible = False
        TotalPoCostLbl.Text = "0.00"
        ' The receive-history labels are emptied here, whereas ClearTxt sets the three quantities
        ' to "0".
        ReceiveFrame.Visible = False
        QtyRecv1Lbl.Text = ""
        QtyRecv2Lbl.Text = ""
        QtyRecv3Lbl.Text = ""
        DateRecv1Lbl.Text = ""
        DateRecv2Lbl.Text = ""
        DateRecv3Lbl.Text = ""

        ' Only the bin-location control that matches the warehouse mode is hidden; the other one
        ' is not touched.
        If GlobalS.MultiWarehouseFlag = 1 Then
            MultiBinLocationTxt.Visible = False
        Else
            BinLocationTxt.Visible = False
        End If

        ' The cart and sales-tax controls are touched only when their feature flag is 1, and the
        ' taxable box is also unchecked.
        If GlobalS.WebShoppingCartFlag = 1 Then
            CartFrame.Visible = False
            CartFrame1.Visible = False
        End If

        If GlobalS.UseSalesTaxFlag = 1 Then
            TotalSalesTaxLbl.Visible = False
            TaxableChk.Visible = False
            TaxableChk.CheckState = System.Windows.Forms.CheckState.Unchecked
        End If

        SellPriceFrame.Visible = False
        SellPriceTxt.Visible = False
        MarkedUpSellPriceTxt.Visible = False
        Price1Txt.Visible = False
        Price2Txt.Visible = False
        Price3Txt.Visible = False
        Price4Txt.Visible = False
        Price5Txt.Visible = False
        Price6Txt.Visible = False
        NonInvItemChk.CheckState = System.Windows.Forms.CheckState.Unchecked
        NonInvItemChk.Visible = False

        ' Focus goes back to EnterTxt only when it can actually take typing, meaning it is visible
        ' and not read-only.
        If EnterTxt.Visible = True And EnterTxt.ReadOnly = False Then
            EnterTxt.Focus()
        End If

        ' Marks the form as already cleared for any code that checks GlobalS.NeedToClearFlag.
        GlobalS.NeedToClearFlag = False

        ' The warehouse frame is hidden only in multi-warehouse mode, and this happens after the
        ' focus step.
        If GlobalS.MultiWarehouseFlag = 1 Then
            Warehouseframe.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Resets field values without changing visibility or read-only state. Some defaults differ
    ''' from ClearForm: the received quantities become "0" and the total cost becomes "0.00" instead
    ''' of empty.
    ''' </summary>
    Public Sub ClearTxt()
        QtyRecv1Lbl.Text = "0"
        QtyRecv2Lbl.Text = "0"
        QtyRecv3Lbl.Text = "0"
        ' Units fall back to "Each" with a conversion of "1", meaning one purchase unit equals one
        ' inventory unit.
        PurchaseUnitsLbl.Text = "Each"
        InventoryUnitsLbl.Text = "Each"
        PurchaseUnit_InventoryUnitLbl.Text = "1"
        DateRecv1Lbl.Text = ""
        DateRecv2Lbl.Text = ""
        DateRecv3Lbl.Text = ""
        UsageLocationTxt.Text = ""
        ReOrderQtyTxt.Text = "0"
        CategoryCmb.Text = ""
        SubCategoryCmb.Text = ""
        LineItemClosedChk.CheckState = System.Windows.Forms.CheckState.Unchecked
        ' BinLocationTxt is emptied in both warehouse modes, while MultiBinLocationTxt is left as
        ' it is.
        BinLocationTxt.Text = ""
        ShipOnAccountChk.CheckState = System.Windows.Forms.CheckState.Unchecked
        CheckNumTxt.Text = ""
        VendorInternalPartNumTxt.Text = ""
        CreditCardNumTxt.Text = ""
        CreditCardExpTxt.Text = ""
        UsageLocationTxt.Text = ""
        ShippingCompanyTxt.Text = ""
        ServiceCmb.Text = ""
        DropShipChk.CheckState = System.Windows.Forms.CheckState.Unchecked
        ShipToRTxt.Text = ""
        PoNumTxt.Text = ""
        StockNumTxt.Text = ""
        ManfNameCmb.Text = ""
        PartDescriptionTxt.Text = ""
        PartDescriptionTxt.Text = ""
        ManfPartNumCmb.Text = ""
        PartDateCodeTxt.Text = ""
        CycleCountCodeTxt.Text = ""
        RevNumTxt.Text = ""
        WeightTxt.Text = "0"
        QtyTxt.Text = "0"


        ' The same 2, 3 or 4 decimal-place rule as in ClearForm applies here, so any other setting
        ' keeps the previous unit cost text.
        If GlobalS.UnitCostDecimalPlaces = 2 Then
            UnitCostTxt.Text = "0.00"
        End If
        If GlobalS.UnitCostDecimalPlaces = 3 Then
            UnitCostTxt.Text = "0.000"
        End If

        If GlobalS.UnitCostDecimalPlaces = 4 Then
            UnitCostTxt.Text = "0.0000"
        End If

        ShippingCostTxt.Text = "0.00"
        CommentsRTxt.Text = ""
        TotalCostTxt.Text = "0.00"
        TotalPoCostLbl.Text = "0.00"
        DateShipTxt.Text = ""
        LeadTimeTxt.Text = "0"
        TermsCmb.Text = ""
        ShipViaCmb.Text = ""
        FobPointCmb.Text = ""
        TrackingNumTxt.Text = ""
        ' The cart text boxes are reset only when the web shopping cart feature is on.
        If GlobalS.WebShoppingCartFlag = 1 Then

            CartSizeTxt.Text = ""
            CartColorTxt.Text = ""
            CartStyleTxt.Text = ""
            ExtenedDescriptiontTxt.Text = ""
            ProductRootNum.Text = ""

        End If
        ' The sell price and all six price tiers reset to "0.00" whether or not retail sell prices
        ' are enabled.
        SellPriceTxt.Text = "0.00"
        MarkedUpSellPriceTxt.Text = "0.00"


        Price1Txt.Text = "0.00"
        Price2Txt.Text = "0.00"
        Price3Txt.Text = "0.00"
        Price4Txt.Text = "0.00"
        Price5Txt.Text = "0.00"
        Price6Txt.Text = "0.00"
        NonInvItemChk.CheckState = System.Windows.Forms.CheckState.Unchecked

    End Sub

    ''' <summary>
    ''' Puts the current record into a view-only state. Text boxes become ReadOnly, so they stay
    ''' visible and their text can still be selected, while combo boxes, check boxes and buttons are
    ''' disabled or hidden. Neither values nor field visibility change, except that
    ''' ViewCustomFieldsCmd is shown, which ClearForm hides.
    ''' </summary>
    Public Sub DisableTxt()

        ViewCustomFieldsCmd.Visible = True

        ' SerializedChk is locked only when serialized inventory is enabled.
        If GlobalS.SerializedInvFlag = 1 Then
            SerializedChk.Enabled = False
        End If

        SetUnitsCmd.Enabled = False
        UsageLocationTxt.ReadOnly = True
        ReOrderQtyTxt.ReadOnly = True
        CategoryCmb.Enabled = False
        SubCategoryCmb.Enabled = False
        ' The add and min/max buttons are hidden rather than disabled, so they disappear from the
        ' locked view.
        AddNewCostCodeCmd.Visible = False
        AddCategoryCmd.Visible = False
        MinMaxCmd.Visible = False
        BinLocationTxt.ReadOnly = True
        ShipOnAccountChk.Enabled = False
        CheckNumTxt.ReadOnly = True
        ShippingAccountNumCmb.Enabled = False
        CostCodeCmb.Enabled = False
        VendorInternalPartNumTxt.ReadOnly = True
        CreditCardNumTxt.ReadOnly = True
        CreditCardExpTxt.ReadOnly = True
        ShippingCompanyTxt.ReadOnly = True
        ShippingCompanyTxt.ReadOnly = True
        ServiceCmb.Enabled = False
        DropShipChk.Enabled = False
        ShipToRTxt.ReadOnly = True
        PoNumTxt.ReadOnly = True
        SupplierNameCmb.Enabled = False
        PoDateTxt.Enabled = False
        StockNumTxt.ReadOnly = True
        ' Setting DropDownList stops free typing on top of disabling the box. Making these combos
        ' editable again means restoring both the style and Enabled.
        ManfNameCmb.DropDownStyle = ComboBoxStyle.DropDownList
        ManfNameCmb.Enabled = False
        PartDescriptionTxt.ReadOnly = True
        PartDescriptionTxt.ReadOnly = True
        ManfPartNumCmb.DropDownStyle = ComboBoxStyle.DropDownList
        ManfPartNumCmb.Enabled = False
        PartDateCodeTxt.ReadOnly = True
        CycleCountCodeTxt.ReadOnly = True
        RevNumTxt.ReadOnly = True
        WeightTxt.ReadOnly = True
        BuyerCmb.Enabled = False
        QtyTxt.ReadOnly = True
        UnitCostTxt.ReadOnly = True
        ShippingCostTxt.ReadOnly = True
        CommentsRTxt.ReadOnly = True
        TotalCostTxt.ReadOnly = True
        DateShipTxt.ReadOnly = True
        LeadTimeTxt.ReadOnly = True
        TermsCmb.Enabled = False
        ShipViaCmb.Enabled = False
        FobPointCmb.Enabled = False
        TrackingNumTxt.ReadOnly = True

        If GlobalS.WebShoppingCartFlag = 1 Then

            CartSizeTxt.ReadOnly = True
            CartColorTxt.ReadOnly = True
            CartStyleTxt.ReadOnly = True
            ExtenedDescriptiontTxt.ReadOnly = True
            ProductRootNum.ReadOnly = True

        End If

        ' The sell-price boxes are locked only when retail sell prices are enabled, while
        ' Price1Txt to Price6Txt are always locked.
        If GlobalS.IncludeRetailSellPrice = 1 Then
            SellPriceTxt.ReadOnly = True
            MarkedUpSellPriceTxt.ReadOnly = True
        End If

        Price1Txt.ReadOnly = True
        Price2Txt.ReadOnly = True
        Price3Txt.ReadOnly = True
        Price4Txt.ReadOnly = True
        Price5Txt.ReadOnly = True
        Price6Txt.ReadOnly = True

        ' TaxableChk is disabled only when sales tax is in use, but NonInvItemChk is disabled in
        ' every case.
        If GlobalS.UseSalesTaxFlag = 1 Then
            TaxableChk.Enabled = False
        End If
        NonInvItemChk.Enabled = False
    End Sub
End Class
