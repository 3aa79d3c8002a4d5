' Resets and locks the entry controls of the quotation form. ClearTxt puts fields back to blank or
' zero defaults. DisableTxt turns the same kind of fields read-only or disabled, and hides the
' add-category and add-cost-code buttons. Both read the form's shared flags
' (UnitCostDecimalPlaces, WebShoppingCartFlag, SerializedInvFlag, IncludeRetailSellPrice,
' UseSalesTaxFlag) to decide which controls to touch, so those flags must be set before either is
' called.
Partial Class InvQuotationFrm
    Inherits System.Windows.Forms.Form

    Public Sub ClearTxt()
        ' Units reset to "Each" on both sides with a conversion ratio of 1, so one purchase unit
        ' equals one inventory unit.
        PurchaseUnitsLbl.Text = "Each"
        InventoryUnitsLbl.Text = "Each"
        PurchaseUnit_InventoryUnitLbl.Text = "1"
        UsageLocationTxt.Text = ""
        ReOrderQtyTxt.Text = "0"
        CategoryCmb.Text = ""
        SubCategoryCmb.Text = ""
        ShipOnAccountChk.CheckState = CheckState.Unchecked
        CheckNumTxt.Text = ""
        VendorInternalPartNumTxt.Text = ""
        CreditCardNumTxt.Text = ""
        CreditCardExpTxt.Text = ""
        UsageLocationTxt.Text = ""
        ShippingCompanyTxt.Text = ""
        ServiceCmb.Text = ""
        DropShipChk.CheckState = CheckState.Unchecked
        ShipToRTxt.Text = ""
        PoNumTxt.Text = ""
        StockNumTxt.Text = ""
        ManfNameCmb.Text = ""
        PartDescriptionTxt.Text = ""
        PartDescriptionTxt.Text = ""
        ManfPartNumCmb.Text = ""
        PartDateCodeTxt.Text = ""
        RevNumTxt.Text = ""
        WeightTxt.Text = "0"
        QtyTxt.Text = "0"
        ' The zero's precision follows UnitCostDecimalPlaces, for example 3 gives "0.000"; any
        ' value other than 2, 3 or 4 matches none of these lines and leaves UnitCostTxt holding
        ' its previous text.
        If UnitCostDecimalPlaces = 2 Then UnitCostTxt.Text = "0.00"
        If UnitCostDecimalPlaces = 3 Then UnitCostTxt.Text = "0.000"
        If UnitCostDecimalPlaces = 4 Then UnitCostTxt.Text = "0.0000"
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
        ' Cart fields are cleared only when the flag is exactly 1; any other value leaves whatever
        ' they held.
        If WebShoppingCartFlag = 1 Then
            CartSizeTxt.Text = ""
            CartColorTxt.Text = ""
            CartStyleTxt.Text = ""
            ExtenedDescriptiontTxt.Text = ""
            ProductRootNum.Text = ""
        End If
        ' Sell prices are always reset here, while DisableTxt locks them only when
        ' IncludeRetailSellPrice is 1.
        SellPriceTxt.Text = "0.00"
        MarkedUpSellPriceTxt.Text = "0.00"
        NonInvItemChk.CheckState = CheckState.Unchecked
    End Sub


    ''' <summary>
    ''' Only locks controls and never changes their values, so calling ClearTxt first gives an
    ''' empty, read-only form.
    ''' </summary>
    Public Sub DisableTxt()
        SetUnitsCmd.Enabled = False
        ' The serialized checkbox is locked only when serialized inventory is in use (flag 1);
        ' otherwise its enabled state is left as it was.
        If SerializedInvFlag = 1 Then SerializedChk.Enabled = False
        QuoteFooterRTxt.ReadOnly = True
        UsageLocationTxt.ReadOnly = True
        ReOrderQtyTxt.ReadOnly = True
        CategoryCmb.Enabled = False
        SubCategoryCmb.Enabled = False
        ShipOnAccountChk.Enabled = False
        CheckNumTxt.ReadOnly = True
        ShippingAccountNumCmb.Enabled = False
        CostCodeCmb.Enabled = False
        VendorInternalPartNumTxt.ReadOnly = True
        ' These buttons are hidden rather than disabled, so they stay out of view until other code
        ' shows them again.
        AddNewCostCodeCmd.Visible = False
        AddCategoryCmd.Visible = False
        CreditCardNumTxt.ReadOnly = True
        CreditCardExpTxt.ReadOnly = True
        ShippingCompanyTxt.ReadOnly = True
        ShippingCompanyTxt.ReadOnly = True
        ServiceCmb.Enabled = False
        DropShipChk.Enabled = False
        ShipToRTxt.ReadOnly = True
        PoNumTxt.ReadOnly = True
        SupplierNameCmb.Enabled = False
        PoDateTxt.ReadOnly = True
        StockNumTxt.ReadOnly = True
        ' Switching to DropDownList stops the combo from taking typed text, in addition to
        ' disabling it.
        ManfNameCmb.DropDownStyle = ComboBoxStyle.DropDownList
        ManfNameCmb.Enabled = False
        PartDescriptionTxt.ReadOnly = True
        PartDescriptionTxt.ReadOnly = True
        ManfPartNumCmb.DropDownStyle = ComboBoxStyle.DropDownList
        ManfPartNumCmb.Enabled = False
        PartDateCodeTxt.ReadOnly = True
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
        If WebShoppingCartFlag = 1 Then
            CartSizeTxt.ReadOnly = True
            CartColorTxt.ReadOnly = True
            CartStyleTxt.ReadOnly = True
            ExtenedDescriptiontTxt.ReadOnly = True
            ProductRootNum.ReadOnly = True
        End If
        If IncludeRetailSellPrice = 1 Then
            SellPriceTxt.ReadOnly = True
            MarkedUpSellPriceTxt.ReadOnly = True
        End If
        ' The taxable checkbox is locked only when sales tax is in use (flag 1).
        If UseSalesTaxFlag = 1 Then TaxableChk.Enabled = False
        NonInvItemChk.Enabled = False
        GetDefaulfQuoteFooterCmd.Enabled = False
        SaveDefaultQuoteFooter.Enabled = False
    End Sub

End Class
