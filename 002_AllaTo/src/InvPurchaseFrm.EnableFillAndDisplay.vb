' Part of the purchase form that unlocks its edit controls, colours them by whether they are
' editable, fills the category and cost-code lists, and loads purchases either by PO number or by
' stock number. Both loaders run ShowForm and DisableTxt first, fill the form-level PoDDS, list
' the matching rows, show row 0 through DisplayPo and finish with SetupTextBoxColors, which reads
' the ReadOnly/Enabled state set by EnableTxt or DisableTxt and so must run after them.
' GetNewItemFromReorderList treats CreatePurchaseReorderPurchaseOrderDT as a queue: it copies the
' first row into the form and then removes it. Feature flags such as WebShoppingCartFlag and
' IncludeRetailSellPrice gate the same controls in EnableTxt and in SetupTextBoxColors.
Partial Friend Class InvPurchaseFrm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Puts the form into edit mode: text boxes are unlocked through ReadOnly and combos and check
    ''' boxes through Enabled, and SetupTextBoxColors tests that same property for each control, so
    ''' a control moved from one style to the other must change in both methods. PoNumTxt and
    ''' StockNumTxt are not touched here, so their state comes from elsewhere.
    ''' </summary>
    Public Sub EnableTxt()

        ViewCustomFieldsCmd.Visible = False
        ' With SerializedInvFlag other than 1 the check box keeps whatever Enabled state it
        ' already had, so it is not forced off either.
        If SerializedInvFlag = 1 Then
            SerializedChk.Enabled = True
        End If
        SetUnitsCmd.Enabled = True
        ShipOnAccountChk.Enabled = True
        DropShipChk.Enabled = True

        MinMaxCmd.Visible = True

        UsageLocationTxt.ReadOnly = False
        ReOrderQtyTxt.ReadOnly = False
        CategoryCmb.Enabled = True
        SubCategoryCmb.Enabled = True
        BinLocationTxt.ReadOnly = False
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
        ' DropDown style lets the user type a manufacturer that is not already in the list.
        ManfNameCmb.DropDownStyle = ComboBoxStyle.DropDown
        ManfNameCmb.Enabled = True
        PartDescriptionTxt.ReadOnly = False
        ' When AutoStockNum is 2 the manufacturer part number combo keeps its existing style and
        ' Enabled state, so it is not opened for typing; SetupTextBoxColors then colours it from
        ' that untouched state.
        If AutoStockNum <> 2 Then
            ManfPartNumCmb.DropDownStyle = ComboBoxStyle.DropDown
            ManfPartNumCmb.Enabled = True
        End If
        PartDateCodeTxt.ReadOnly = False
        CycleCountCodeTxt.ReadOnly = False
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

        ' The web cart fields are unlocked only when WebShoppingCartFlag is exactly 1; any other
        ' value leaves them as they were.
        If WebShoppingCartFlag = 1 Then
            CartSizeTxt.ReadOnly = False
            CartColorTxt.ReadOnly = False
            CartStyleTxt.ReadOnly = False
            ExtenedDescriptiontTxt.ReadOnly = False
            ProductRootNum.ReadOnly = False
        End If

        ' Retail sell prices become editable only with IncludeRetailSellPrice equal to 1, the same
        ' test SetupTextBoxColors uses for their colours.
        If IncludeRetailSellPrice = 1 Then
            SellPriceTxt.ReadOnly = False
            MarkedUpSellPriceTxt.ReadOnly = False
        End If

        Price1Txt.ReadOnly = False
        Price2Txt.ReadOnly = False
        Price3Txt.ReadOnly = False
        Price4Txt.ReadOnly = False
        Price5Txt.ReadOnly = False
        Price6Txt.ReadOnly = False

        ' The taxable check box is enabled only when sales tax is in use; the non-inventory check
        ' box below is enabled in every case.
        If UseSalesTaxFlag = 1 Then
            TaxableChk.Enabled = True
        End If
        NonInvItemChk.Enabled = True

    End Sub

    ''' <summary>
    ''' Colours every tracked control from its current editable state: an editable control gets
    ''' PaleGoldenrod or LightYellow, a fixed shade for each control, and a locked one gets
    ''' SystemColors.Window. It sets no state of its own, so it has to be called again after any
    ''' EnableTxt or DisableTxt call, as the two loaders do last.
    ''' </summary>
    Public Sub SetupTextBoxColors()

        ' PoNumTxt and StockNumTxt are coloured here even though EnableTxt never changes their
        ' ReadOnly, so their colour follows whatever set them elsewhere.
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

        If CycleCountCodeTxt.ReadOnly = False Then
            CycleCountCodeTxt.BackColor = Color.LightYellow
        Else
            CycleCountCodeTxt.BackColor = SystemColors.Window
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

        ' Under the same flag test as EnableTxt; when the flag is not 1 these cart controls keep
        ' their previous colours.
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

        ' Sell price colours are refreshed only with IncludeRetailSellPrice equal to 1; otherwise
        ' they are left unchanged.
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

        ' The six price boxes are coloured in every case, matching EnableTxt, which unlocks them
        ' without a flag.
        If Price1Txt.ReadOnly = False Then
            Price1Txt.BackColor = Color.PaleGoldenrod
        Else
            Price1Txt.BackColor = SystemColors.Window
        End If
        If Price2Txt.ReadOnly = False Then
            Price2Txt.BackColor = Color.PaleGoldenrod
        Else
            Price2Txt.BackColor = SystemColors.Window
        End If
        If Price3Txt.ReadOnly = False Then
            Price3Txt.BackColor = Color.PaleGoldenrod
        Else
            Price3Txt.BackColor = SystemColors.Window
        End If
        If Price4Txt.ReadOnly = False Then
            Price4Txt.BackColor = Color.PaleGoldenrod
        Else
            Price4Txt.BackColor = SystemColors.Window
        End If
        If Price5Txt.ReadOnly = False Then
            Price5Txt.BackColor = Color.PaleGoldenrod
        Else
            Price5Txt.BackColor = SystemColors.Window
        End If
        If Price6Txt.ReadOnly = False Then
            Price6Txt.BackColor = Color.PaleGoldenrod
        Else
            Price6Txt.BackColor = SystemColors.Window
        End If

    End Sub


    ''' <summary>
    ''' Rebuilds the category combo as a leading blank entry followed by each category name except
    ''' "AssemblyBOM". For example, rows Tools, AssemblyBOM, Cable give the items "", Tools, Cable.
    ''' </summary>
    Public Sub FillCategoryCmb()
        Dim GetCategoryOb As New VIC.CategoryInfo
        Dim CategoryDDS As DataSet = GetCategoryOb.GetAllInfo
        Dim i As Integer
        ' With no categories the method returns before Clear, so the combo keeps its previous
        ' items rather than being emptied.
        If CategoryDDS.Tables("Category").Rows.Count = 0 Then
            Exit Sub
        Else
            CategoryCmb.Items.Clear()
            CategoryCmb.Items.Add("")
            ' The counter runs from 1 to the row count, so i - 1 is the zero-based row index.
            For i = 1 To CategoryDDS.Tables("Category").Rows.Count
                If CategoryDDS.Tables("Category").Rows(i - 1).Item("CategoryName") <> "AssemblyBOM" Then
                    CategoryCmb.Items.Add(CategoryDDS.Tables("Category").Rows(i - 1).Item("CategoryName"))
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the cost-code combo with a blank first entry and one item per row. Unlike
    ''' FillCategoryCmb it clears before reading, so an empty table leaves only the blank entry.
    ''' </summary>
    Public Sub FillCostCodeCmb()

        Dim GetCostCodesOb As New VIC.CostCodesInfo
        CostCodeCmb.Items.Clear()

        Dim CostCodesDDS As DataSet = GetCostCodesOb.GetAllInfo
        Dim i As Integer

        CostCodeCmb.Items.Add("")
        For i = 1 To CostCodesDDS.Tables("CostCodes").Rows.Count
            CostCodeCmb.Items.Add(CostCodesDDS.Tables("CostCodes").Rows(i - 1).Item("CostCode"))
        Next

    End Sub

    ''' <summary>
    ''' Shows the purchase order PONum: the PO number appears in the text box and the list holds one
    ''' stock number per row of that PO. The steps run as select option, show, lock, query, fill
    ''' list, display row 0, recolour.
    ''' </summary>
    Public Sub GetAndDispPONumScreen(ByVal PONum As String)
        Dim GetPurchaseOb As New VIC.PurchaseInfo

        PoNumOpt.Checked = True
        ShowForm()

        DisableTxt()

        PoNumLst.Visible = False
        PoNumTxt.Visible = True
        StockNumLst.Visible = True
        StockNumTxt.Visible = False

        ' The result is kept in the form-level PoDDS rather than a local, so the rows stay
        ' available after this method returns.
        PoDDS = GetPurchaseOb.GetPurchaseInfo(PONum, "PONum", "")

        StockNumLst.Items.Clear()

        Dim TotalRows As Integer = PoDDS.Tables("Purchase").Rows.Count

        ' With no matching rows only the cursor is reset; the list stays empty, DisplayPo is not
        ' called and the colours are not refreshed.
        If TotalRows = 0 Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' DoNotExecFlag is True only while the list is filled and its first item selected, then
        ' cleared, so any code that reads the flag can tell these changes apart from user
        ' selections.
        DoNotExecFlag = True
        Dim i As Integer
        For i = 1 To TotalRows
            StockNumLst.Items.Add(PoDDS.Tables("Purchase").Rows(i - 1).Item("StockNum"))
        Next

        ' Item i - 1 in the list comes from row i - 1, so selecting index 0 matches the row 0 that
        ' is pictured and displayed below.
        StockNumLst.SelectedIndex = 0
        DoNotExecFlag = False

        ' The picture is looked up by the first row's stock number, with surrounding spaces
        ' removed.
        PictureFilename = Trim(PoDDS.Tables("Purchase").Rows(0).Item("StockNum"))
        Image.FindImage(Picture1, PictureFilename)

        DisplayPo(0)

        SetupTextBoxColors()

    End Sub

    ''' <summary>
    ''' Does the same as GetAndDispPONumScreen, reversed: the stock number goes in the text box and
    ''' the list holds one PO number per purchase row for that item. Here the option button is set
    ''' after ShowForm and DisableTxt rather than before.
    ''' </summary>
    Public Sub GetAndDispStockNumScreen(ByVal StockNum As String)
        Dim GetPurchaseOb As New VIC.PurchaseInfo

        ShowForm()
        DisableTxt()

        PoNumLst.Visible = True
        PoNumTxt.Visible = False
        StockNumLst.Visible = False
        StockNumTxt.Visible = True

        StockNumOpt.Checked = True

        PoDDS = GetPurchaseOb.GetPurchaseInfo(StockNum, "Stock #", "")

        ' AndAlso keeps Rows(0) from being read when there are no rows. When the first row's PoNum
        ' is "Assembly" the button frame is disabled. It is re-enabled in every other case,
        ' including an empty result, because this runs before the row check below.
        If PoDDS.Tables("Purchase").Rows.Count > 0 AndAlso PoDDS.Tables("Purchase").Rows(0).Item("PoNum") = "Assembly" Then
            ButtonFrame.Enabled = False
        Else
            ButtonFrame.Enabled = True
        End If


        PoNumLst.Items.Clear()

        Dim TotalRows As Integer = PoDDS.Tables("Purchase").Rows.Count

        ' As in the PO-number path, an empty result leaves the list empty and skips the display
        ' and recolouring.
        If TotalRows = 0 Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        DoNotExecFlag = True
        Dim i As Integer
        For i = 1 To TotalRows
            PoNumLst.Items.Add(PoDDS.Tables("Purchase").Rows(i - 1).Item("PONum"))
        Next

        PoNumLst.SelectedIndex = 0
        DoNotExecFlag = False

        ' The picture comes from the StockNum column of row 0, which holds the same item for every
        ' row of this query.
        PictureFilename = Trim(PoDDS.Tables("Purchase").Rows(0).Item("StockNum"))
        Image.FindImage(Picture1, PictureFilename)

        DisplayPo(0)

        SetupTextBoxColors()

    End Sub

    ''' <summary>
    ''' Pulls the next item from the reorder table into the form and consumes it. Every non-null
    ''' column of row 0 is copied into its control; a null column leaves whatever the control
    ''' already held. Quantities and costs are then coerced to numbers, a total is derived when
    ''' missing, and the row is deleted. On an empty table nothing runs and the function returns the
    ''' default False.
    ''' </summary>
    Public Function GetNewItemFromReorderList() As Boolean


        ' Counted before the first row is deleted further down, so it still includes the row
        ' consumed by this call.
        Dim TotalRows As Integer = CreatePurchaseReorderPurchaseOrderDT.Rows.Count



        If CreatePurchaseReorderPurchaseOrderDT.Rows.Count > 0 Then


            If CheckNull(CreatePurchaseReorderPurchaseOrderDT.Rows(0).Item("SupplierName")) = False Then
                SupplierNameCmb.Text = CreatePurchaseReorderPurchaseOrderDT.Rows(0).Item("SupplierName")
            End If


            If CheckNull(CreatePurchaseReorderPurchaseOrderDT.Rows(0).Item("VendorInternalPartNum")) = False Then
                VendorInternalPartNumTxt.Text = CreatePurchaseReorderPurchaseOrderDT.Rows(0).Item("VendorInternalPartNum")
            End If


            If CheckNull(CreatePurchaseReorderPurchaseOrderDT.Rows(0).Item("ManfPartNum")) = False Then
                ' The part number combo is reduced to exactly one entry, this row's value, which
                ' is then selected so it shows as the text.
                ManfPartNumCmb.Items.Clear()
                ManfPartNumCmb.Items.Add(CreatePurchaseReorderPurchaseOrderDT.Rows(0).Item("ManfPartNum"))
                ManfPartNumCmb.SelectedIndex = 0
            End If

            If CheckNull(CreatePurchaseReorderPurchaseOrderDT.Rows(0).Item("StockNum")) = False Then
                StockNumTxt.Text = CreatePurchaseReorderPurchaseOrderDT.Rows(0).Item("StockNum")
            End If

            If CheckNull(CreatePurchaseReorderPurchaseOrderDT.Rows(0).Item("ManfName")) = False Then
                ManfNameCmb.Text = CreatePurchaseReorderPurchaseOrderDT.Rows(0).Item("ManfName")
            End If

            If CheckNull(CreatePurchaseReorderPurchaseOrderDT.Rows(0).Item("PartDescription")) = False Then
                PartDescriptionTxt.Text = CreatePurchaseReorderPurchaseOrderDT.Rows(0).Item("PartDescription")
            End If


            ' The buyer becomes the logged-in user unless that user is "Administrator", in which
            ' case the buyer combo keeps its current text.
            If CurrentUser <> "Administrator" Then
                BuyerCmb.Text = CurrentUser
            End If


            If CheckNull(CreatePurchaseReorderPurchaseOrderDT.Rows(0).Item("PartDateCode")) = False Then
                PartDateCodeTxt.Text = CreatePurchaseReorderPurchaseOrderDT.Rows(0).Item("PartDateCode")
            End If


            If CheckNull(CreatePurchaseReorderPurchaseOrderDT.Rows(0).Item("RevNum")) = False Then
                RevNumTxt.Text = CreatePurchaseReorderPurchaseOrderDT.Rows(0).Item("RevNum")
            End If

            If CheckNull(CreatePurchaseReorderPurchaseOrderDT.Rows(0).Item("Category")) = False Then
                CategoryCmb.Text = CreatePurchaseReorderPurchaseOrderDT.Rows(0).Item("Category")
            End If

            If CheckNull(CreatePurchaseReorderPurchaseOrderDT.Rows(0).Item("SubCategory")) = False Then
                SubCategoryCmb.Text = CreatePurchaseReorderPurchaseOrderDT.Rows(0).Item("SubCategory")
            End If

            If CheckNull(CreatePurchaseReorderPurchaseOrderDT.Rows(0).Item("UsageLocation")) = False Then
                UsageLocationTxt.Text = CreatePurchaseReorderPurchaseOrderDT.Rows(0).Item("UsageLocation")
            End If

            ' Unit cost is formatted to UnitCostDecimalPlaces digits, for example 12.5 with 3
            ' places gives "12.500" and 0.5 with 2 gives "0.50". Any setting other than 2, 3 or 4
            ' leaves the box text unchanged.
            If CheckNull(CreatePurchaseReorderPurchaseOrderDT.Rows(0).Item("UnitCost")) = False Then
                If UnitCostDecimalPlaces = 2 Then
                    UnitCostTxt.Text = Format(CreatePurchaseReorderPurchaseOrderDT.Rows(0).Item("UnitCost"), "##############0.00")
                End If

                If UnitCostDecimalPlaces = 3 Then
                    UnitCostTxt.Text = Format(CreatePurchaseReorderPurchaseOrderDT.Rows(0).Item("UnitCost"), "##############0.000")
                End If

                If UnitCostDecimalPlaces = 4 Then
                    UnitCostTxt.Text = Format(CreatePurchaseReorderPurchaseOrderDT.Rows(0).Item("UnitCost"), "##############0.0000")
                End If


            End If

            If CheckNull(CreatePurchaseReorderPurchaseOrderDT.Rows(0).Item("ReorderQty")) = False Then
                ReOrderQtyTxt.Text = CreatePurchaseReorderPurchaseOrderDT.Rows(0).Item("ReorderQty")
            End If

            If CheckNull(CreatePurchaseReorderPurchaseOrderDT.Rows(0).Item("BinLocation")) = False Then
                BinLocationTxt.Text = CreatePurchaseReorderPurchaseOrderDT.Rows(0).Item("BinLocation")
            End If

            If CheckNull(CreatePurchaseReorderPurchaseOrderDT.Rows(0).Item("CycleCountCode")) = False Then
                CycleCountCodeTxt.Text = CreatePurchaseReorderPurchaseOrderDT.Rows(0).Item("CycleCountCode")
            End If

            ' LastPurchaseQty is shown as a whole number with no separators, so 25 becomes "25"
            ' and a fractional 2.6 is rounded to "3".
            If CheckNull(CreatePurchaseReorderPurchaseOrderDT.Rows(0).Item("LastPurchaseQty")) = False Then
                QtyTxt.Text = Format(CreatePurchaseReorderPurchaseOrderDT.Rows(0).Item("LastPurchaseQty"), "##############0")
            End If

            ' Non-numeric text is replaced with zeros so that the CSng and CInt conversions below
            ' do not fail. The unit cost zero follows the same decimal setting as above.
            If Not IsNumeric(TotalCostTxt.Text) Then
                TotalCostTxt.Text = "0.00"
            End If

            If Not IsNumeric(UnitCostTxt.Text) Then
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

            If Not IsNumeric(QtyTxt.Text) Then
                QtyTxt.Text = "0"
            End If

            ' A total is derived only when the current total is zero and both quantity and unit
            ' cost are positive. For example, quantity 10 and unit cost 1.25 give "12.50". An
            ' existing non-zero total is kept.
            If CSng(TotalCostTxt.Text) = 0 And CInt(QtyTxt.Text) > 0 And CSng(UnitCostTxt.Text) > 0 Then
                TotalCostTxt.Text = Format(CInt(QtyTxt.Text) * CSng(UnitCostTxt.Text), "##########0.00")
            End If
            ' Focus passes through UnitCostTxt and ends on QtyTxt, so the quantity is the field
            ' left ready for entry.
            UnitCostTxt.Focus()
            QtyTxt.Focus()

            ' Unlike the loaders, the picture is looked up with the stock number text as it
            ' stands, without trimming.
            Image.FindImage(Picture1, StockNumTxt.Text)

            ' Delete alone only marks the row, and it would stay at index 0 and throw when its
            ' fields were read. AcceptChanges removes it, so the next call reads the following
            ' reorder item.
            CreatePurchaseReorderPurchaseOrderDT.Rows(0).Delete()
            CreatePurchaseReorderPurchaseOrderDT.AcceptChanges()


            ' TotalRows still holds the count taken before the delete. Both branches click the
            ' refresh button on the ReorderListOfPartsFrm default instance, so the reorder list is
            ' refreshed after each item is taken.
            If TotalRows > 0 Then
                Call ReorderListOfPartsFrm.DefInstance.RefreshCmd.PerformClick()
                Return True
            Else
                Call ReorderListOfPartsFrm.DefInstance.RefreshCmd.PerformClick()
                Return False
            End If

        End If


    End Function

End Class
