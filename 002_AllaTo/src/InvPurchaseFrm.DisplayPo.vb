' Loads one purchase-order line into the inventory purchase form: DisplayPo copies a row of the
' "Purchase" table in PoDDS into the form's controls, then fills in details from the inventory
' record and from the PO-wide totals. Control runs top to bottom with no early exit after the
' row-range check. Purchase-row fields go in first, with the shipping and payment group only when
' GlobalS.IncludePOShippingInfo is 1, and the custom text fields are written into GlobalS arrays
' rather than controls. StockNumTxt and PoNumTxt are set early because their text later becomes
' the key for InventoryInfo.GetInventoryStockNumInfo and PurchaseInfo.GetPoLastItemNum. In
' multi-warehouse mode WarehouseCmb must already hold a warehouse name before the call, because
' its text is used to build inventory column names.
#Region "IMPORTS"

Imports System
Imports System.Drawing.Printing
Imports AllaTo.PRIDANIA
Imports Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility

#End Region

#Region "INVPURCHASEFRM"

Partial Friend Class InvPurchaseFrm
    Inherits System.Windows.Forms.Form

#Region "METHOD DISPLAYPO"

    ''' <summary>
    ''' RowNum is a zero-based index into PoDDS.Tables("Purchase").Rows. A nullable text column
    ''' either becomes the row's value or a blank or default, so stepping from one row to another
    ''' does not leave the previous row's text behind. The exceptions are noted where they occur.
    ''' </summary>
    Public Sub DisplayPo(ByVal RowNum As Integer)

        ' For an index past the end, the method returns before touching any control, so the form
        ' keeps showing the previous line. With 3 rows, RowNum 2 gives 3 > 3, which is false, and
        ' the row loads; RowNum 3 gives 4 > 3 and exits. Only the upper end is checked here.
        If RowNum + 1 > PoDDS.Tables("Purchase").Rows.Count Then Exit Sub

        ' DS is reused: first it holds the inventory lookup for the stock number, then the
        ' PO-level lookup for the sales tax, total and invoice details.
        Dim DS As DataSet
        Dim Employee As EmployeeInfo
        Dim Inventory As New InventoryInfo
        Dim msg As MsgBoxResult
        Dim Purchase As New PurchaseInfo
        Dim Vendor As New AllaTo.PRIDANIA.VendorInfo
        Employee = New EmployeeInfo

        ' GlobalS.CheckNull guards each nullable column before it is assigned to a Text property.
        ' A null value then takes the Else branch and gets a blank, instead of reaching the
        ' control directly.
        If Not GlobalS.CheckNull(PoDDS.Tables("Purchase").Rows(RowNum)("StockNum")) Then
            StockNumTxt.Text = PoDDS.Tables("Purchase").Rows(RowNum)("StockNum")
        Else
            StockNumTxt.Text = ""
        End If

        If Not GlobalS.CheckNull(PoDDS.Tables("Purchase").Rows(RowNum)("PONum")) Then
            PoNumTxt.Text = PoDDS.Tables("Purchase").Rows(RowNum)("PONum")
        Else
            PoNumTxt.Text = ""
        End If

        If Not GlobalS.CheckNull(PoDDS.Tables("Purchase").Rows(RowNum)("SupplierName")) Then
            ' Assigning the supplier name inside Try means that if the assignment throws, the user
            ' is told and the name is still shown, by adding it to the list and assigning it
            ' again.
            Try
                SupplierNameCmb.Text = PoDDS.Tables("Purchase").Rows(RowNum)("SupplierName")
            Catch ex As System.Exception
                ' LanguageFlag 0 gives the English message and 1 the Spanish one. The supplier
                ' name from the row is used as the message box title. With any other flag value no
                ' message appears, but the item is still added below.
                If GlobalS.LanguageFlag = 0 Then
                    msg = MsgBox("Supplier Name Not Found In Supplier Database", MsgBoxStyle.Critical, PoDDS.Tables("Purchase").Rows(RowNum)("SupplierName"))
                End If
                If GlobalS.LanguageFlag = 1 Then
                    msg = MsgBox("Anunciante nombre no se encuentra en la base de datos de proveedores", MsgBoxStyle.Critical, PoDDS.Tables("Purchase").Rows(RowNum)("SupplierName"))
                End If
                SupplierNameCmb.Items.Add(PoDDS.Tables("Purchase").Rows(RowNum)("SupplierName"))
                SupplierNameCmb.Text = PoDDS.Tables("Purchase").Rows(RowNum)("SupplierName")
            End Try
        End If

        ' There is no Else here, so a null CostCode leaves whatever text the combo already had
        ' from the previous row.
        If Not GlobalS.CheckNull(PoDDS.Tables("Purchase").Rows(RowNum)("CostCode")) Then
            CostCodeCmb.Text = PoDDS.Tables("Purchase").Rows(RowNum)("CostCode")
        End If

        ' If the combo did not take the value, its Text is still empty. The code then adds the
        ' stored code as a list item and assigns it again, so a code not in the loaded list still
        ' appears.
        If CostCodeCmb.Text = "" And GlobalS.CheckNull(PoDDS.Tables("Purchase").Rows(RowNum)("CostCode")) = False Then
            CostCodeCmb.Items.Add(PoDDS.Tables("Purchase").Rows(RowNum)("CostCode"))
            CostCodeCmb.Text = PoDDS.Tables("Purchase").Rows(RowNum)("CostCode")
        End If

        ' The BuyForWhich column is the one shown in RevNumTxt.
        If Not GlobalS.CheckNull(PoDDS.Tables("Purchase").Rows(RowNum)("BuyForWhich")) Then
            RevNumTxt.Text = PoDDS.Tables("Purchase").Rows(RowNum)("BuyForWhich")
        Else
            RevNumTxt.Text = ""
        End If

        If Not GlobalS.CheckNull(PoDDS.Tables("Purchase").Rows(RowNum)("PoDate")) Then
            ' If the picker rejects the stored date, the exception is swallowed and PoDateTxt
            ' keeps its previous value.
            Try
                PoDateTxt.Value = PoDDS.Tables("Purchase").Rows(RowNum)("PoDate")
            Catch ex As System.Exception

            End Try
        End If

        If Not GlobalS.CheckNull(PoDDS.Tables("Purchase").Rows(RowNum)("ManfName")) Then
            ' The list is cleared and refilled with only the stored name, so the combo can show
            ' exactly that text. ManfNameAsciiCheck keeps a copy of the loaded text.
            ManfNameCmb.Items.Clear()
            ManfNameCmb.Items.Add(PoDDS.Tables("Purchase").Rows(RowNum)("ManfName"))
            ManfNameCmb.Text = PoDDS.Tables("Purchase").Rows(RowNum)("ManfName")
            ManfNameAsciiCheck = ManfNameCmb.Text
        Else
            ManfNameCmb.Text = ""
            ' The add-and-reassign only runs if the combo's text is still non-blank after being
            ' set to "".
            If Len(Trim(ManfNameCmb.Text)) > 0 Then
                ManfNameCmb.Items.Add("")
                ManfNameCmb.Text = ""
            End If
        End If

        If Not GlobalS.CheckNull(PoDDS.Tables("Purchase").Rows(RowNum)("PartDescription")) Then
            PartDescriptionTxt.Text = PoDDS.Tables("Purchase").Rows(RowNum)("PartDescription")
        Else
            PartDescriptionTxt.Text = ""
        End If

        If Not GlobalS.CheckNull(PoDDS.Tables("Purchase").Rows(RowNum)("ManfPartNum")) Then
            ManfPartNumCmb.Items.Clear()
            ManfPartNumCmb.Items.Add(PoDDS.Tables("Purchase").Rows(RowNum)("ManfPartNum"))
            ManfPartNumCmb.Text = PoDDS.Tables("Purchase").Rows(RowNum)("ManfPartNum")
            ManfPartNumAsciiCheck = ManfPartNumCmb.Text
        Else
            ' Unlike the manufacturer name, a null part number also clears the item list, not just
            ' the text.
            ManfPartNumCmb.Items.Clear()
            ManfPartNumCmb.Text = ""
        End If

        If Not GlobalS.CheckNull(PoDDS.Tables("Purchase").Rows(RowNum)("PartDateCode")) Then
            PartDateCodeTxt.Text = PoDDS.Tables("Purchase").Rows(RowNum)("PartDateCode")
        Else
            PartDateCodeTxt.Text = ""
        End If

        If Not GlobalS.CheckNull(PoDDS.Tables("Purchase").Rows(RowNum)("Weight")) Then
            ' For example, a weight of 12.5 shows as "12.50". A null weight shows as "0", without
            ' decimals.
            WeightTxt.Text = Format(PoDDS.Tables("Purchase").Rows(RowNum)("Weight"), "#######0.00")
        Else
            WeightTxt.Text = "0"
        End If

        ' SingleLotBid has no null check, so the column must hold a Boolean. Its value drives
        ' NonInvItemChk.
        If PoDDS.Tables("Purchase").Rows(RowNum)("SingleLotBid") = True Then
            NonInvItemChk.CheckState = System.Windows.Forms.CheckState.Checked
        Else
            NonInvItemChk.CheckState = System.Windows.Forms.CheckState.Unchecked
        End If

        ' As with CostCode, a null Buyer has no Else and leaves the previous text. The fallback
        ' below adds a stored buyer that is missing from the list.
        If Not GlobalS.CheckNull(PoDDS.Tables("Purchase").Rows(RowNum)("Buyer")) Then
            BuyerCmb.Text = PoDDS.Tables("Purchase").Rows(RowNum)("Buyer")
        End If

        If BuyerCmb.Text = "" AndAlso GlobalS.CheckNull(PoDDS.Tables("Purchase").Rows(RowNum)("Buyer")) = False Then
            BuyerCmb.Items.Add(PoDDS.Tables("Purchase").Rows(RowNum)("Buyer"))
            BuyerCmb.Text = PoDDS.Tables("Purchase").Rows(RowNum)("Buyer")
        End If

        ' The pattern has no decimal places, so the quantity is rounded to a whole number: 12.6
        ' shows as "13".
        QtyTxt.Text = VB6.Format(PoDDS.Tables("Purchase").Rows(RowNum)("Qty"), "##########0")

        ' Only the values 2, 3 and 4 are handled. For example, 1234.5 with 3 places shows as
        ' "1,234.500". Any other setting leaves UnitCostTxt unchanged.
        If GlobalS.UnitCostDecimalPlaces = 2 Then UnitCostTxt.Text = VB6.Format(PoDDS.Tables("Purchase").Rows(RowNum)("UnitCost"), "##,###,##0.00")
        If GlobalS.UnitCostDecimalPlaces = 3 Then UnitCostTxt.Text = VB6.Format(PoDDS.Tables("Purchase").Rows(RowNum)("UnitCost"), "##,###,##0.000")
        If GlobalS.UnitCostDecimalPlaces = 4 Then UnitCostTxt.Text = VB6.Format(PoDDS.Tables("Purchase").Rows(RowNum)("UnitCost"), "##,###,##0.0000")

        ' Shipping and total cost always use two decimals with thousands grouping, whatever the
        ' unit-cost setting. For example, 1500 shows as "1,500.00".
        ShippingCostTxt.Text = VB6.Format(PoDDS.Tables("Purchase").Rows(RowNum)("ShippingCost"), "##,###,##0.00")
        TotalCostTxt.Text = VB6.Format(PoDDS.Tables("Purchase").Rows(RowNum)("TotalCost"), "##,###,##0.00")

        If Not GlobalS.CheckNull(PoDDS.Tables("Purchase").Rows(RowNum)("Comment")) Then
            CommentsRTxt.Text = PoDDS.Tables("Purchase").Rows(RowNum)("Comment")
        Else
            CommentsRTxt.Text = ""
        End If

        If Not GlobalS.CheckNull(PoDDS.Tables("Purchase").Rows(RowNum)("DateShip")) Then
            ' Ship date and the three receive dates below are all shown in
            ' GlobalS.ComputerDateFormat, so they share one display format.
            DateShipTxt.Text = Format(PoDDS.Tables("Purchase").Rows(RowNum)("DateShip"), GlobalS.ComputerDateFormat)
        Else
            DateShipTxt.Text = ""
        End If

        ' LeadTime is assigned without a null check, so the column must hold a value for this line
        ' to succeed.
        LeadTimeTxt.Text = PoDDS.Tables("Purchase").Rows(RowNum)("LeadTime")

        ' When this setting is not 1, the whole shipping and payment group is skipped. Those
        ' controls then keep whatever the previous row or the form left in them.
        If GlobalS.IncludePOShippingInfo = 1 Then

            If Not GlobalS.CheckNull(PoDDS.Tables("Purchase").Rows(RowNum)("Terms")) Then
                TermsCmb.Text = PoDDS.Tables("Purchase").Rows(RowNum)("Terms")
            Else
                ' A null value is shown as a single space. If the combo does not accept " ", a " "
                ' item is added first and the text is assigned again, so the combo shows a blank
                ' entry.
                TermsCmb.Text = " "
                If Not TermsCmb.Text = " " Then
                    TermsCmb.Items.Add(" ")
                    TermsCmb.Text = " "
                End If
            End If

            If Not GlobalS.CheckNull(PoDDS.Tables("Purchase").Rows(RowNum)("ShipVia")) Then
                ShipViaCmb.Text = PoDDS.Tables("Purchase").Rows(RowNum)("ShipVia")
            Else
                ShipViaCmb.Text = " "
                If Not ShipViaCmb.Text = " " Then
                    ShipViaCmb.Items.Add(" ")
                    ShipViaCmb.Text = " "
                End If
            End If

            If Not GlobalS.CheckNull(PoDDS.Tables("Purchase").Rows(RowNum)("FobPoint")) Then
                FobPointCmb.Text = PoDDS.Tables("Purchase").Rows(RowNum)("FobPoint")
            Else
                FobPointCmb.Text = " "
                If Not FobPointCmb.Text = " " Then
                    FobPointCmb.Items.Add(" ")
                    FobPointCmb.Text = " "
                End If
            End If

            ' These visibility rules only switch controls one way. "Truck" shows the
            ' shipping-company fields but nothing here hides them for other carriers, and
            ' "Drop-off" or "Pick-up" hides ServiceCmb but nothing here shows it again.
            If ShipViaCmb.Text = "Truck" Then
                ShippingCompanyLbl.Visible = True
                ShippingCompanyTxt.Visible = True
            End If

            If ShipViaCmb.Text = "Drop-off" Or ShipViaCmb.Text = "Pick-up" Then
                ServiceCmb.Visible = False
            End If

            ' The two COD check terms switch the shared TextLbl1 label to the check caption and
            ' show the check-number box instead of the card box. Any other terms hide the
            ' check-number box.
            If TermsCmb.Text = "COD Company Check" Or TermsCmb.Text = "COD Cashiers Check" Then
                CreditCardNumTxt.Visible = False
                CheckNumTxt.Visible = True
                If GlobalS.LanguageFlag = 0 Then TextLbl1.Text = "Check #"
                If GlobalS.LanguageFlag = 1 Then TextLbl1.Text = "Cheque #"
            Else
                CheckNumTxt.Visible = False
            End If

            ' LoadServiceCmb runs before ServiceCmb.Text is assigned, so the assignment below
            ' works against whatever items it loads.
            LoadServiceCmb()

            If Not GlobalS.CheckNull(PoDDS.Tables("Purchase").Rows(RowNum)("Service")) Then
                ServiceCmb.Text = PoDDS.Tables("Purchase").Rows(RowNum)("Service")
            Else
                ServiceCmb.Text = " "
                If Not ServiceCmb.Text = " " Then
                    ServiceCmb.Items.Add(" ")
                    ServiceCmb.Text = " "
                End If
            End If

            If Not GlobalS.CheckNull(PoDDS.Tables("Purchase").Rows(RowNum)("TrackingNum")) Then
                TrackingNumTxt.Text = PoDDS.Tables("Purchase").Rows(RowNum)("TrackingNum")
            Else
                TrackingNumTxt.Text = ""
            End If

            If Not GlobalS.CheckNull(PoDDS.Tables("Purchase").Rows(RowNum)("CheckNum")) Then
                CheckNumTxt.Text = PoDDS.Tables("Purchase").Rows(RowNum)("CheckNum")
            Else
                CheckNumTxt.Text = ""
            End If

            ' This runs after the Terms decision above, so a stored card number wins. It shows the
            ' card box, hides the check box and relabels TextLbl1, even when the terms were COD.
            If Not GlobalS.CheckNull(PoDDS.Tables("Purchase").Rows(RowNum)("CreditCardNum")) Then
                CreditCardNumTxt.Visible = True
                CheckNumTxt.Visible = False
                If GlobalS.LanguageFlag = 0 Then TextLbl1.Text = "Credit Card #"
                If GlobalS.LanguageFlag = 1 Then TextLbl1.Text = "Crédito Tarjeta #"
                If Not GlobalS.CheckNull(PoDDS.Tables("Purchase").Rows(RowNum)("CreditCardNum")) Then
                    CreditCardNumTxt.Text = Trim(PoDDS.Tables("Purchase").Rows(RowNum)("CreditCardNum"))
                Else
                    CreditCardNumTxt.Text = ""
                End If
            End If

            ' The expiry box is only made visible here, never hidden, so a row without an expiry
            ' keeps the visibility left by earlier rows.
            If Not GlobalS.CheckNull(PoDDS.Tables("Purchase").Rows(RowNum)("CreditCardExp")) Then
                CreditCardExpTxt.Visible = True
                If Not GlobalS.CheckNull(PoDDS.Tables("Purchase").Rows(RowNum)("CreditCardExp")) Then
                    CreditCardExpTxt.Text = PoDDS.Tables("Purchase").Rows(RowNum)("CreditCardExp")
                Else
                    CreditCardExpTxt.Text = ""
                End If
            End If

            If Not GlobalS.CheckNull(PoDDS.Tables("Purchase").Rows(RowNum)("ShippingCompany")) Then
                ShippingCompanyTxt.Text = PoDDS.Tables("Purchase").Rows(RowNum)("ShippingCompany")
            Else
                ShippingCompanyTxt.Text = ""
            End If

            ' DropShipItem must hold a Boolean. A drop-ship line shows the ship-to address box and
            ' label. Otherwise both are hidden, and the address text is left as it was.
            If PoDDS.Tables("Purchase").Rows(RowNum)("DropShipItem") = True Then
                DropShipChk.CheckState = System.Windows.Forms.CheckState.Checked
                ShipToRTxt.Text = ""
                If Not GlobalS.CheckNull(PoDDS.Tables("Purchase").Rows(RowNum)("DropShipAddress")) Then
                    ShipToRTxt.Text = PoDDS.Tables("Purchase").Rows(RowNum)("DropShipAddress")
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

            ' ShipOnOurAccount must hold a Boolean. It controls whether the shipping account combo
            ' is shown and filled.
            If PoDDS.Tables("Purchase").Rows(RowNum)("ShipOnOurAccount") = True Then
                ShipOnAccountChk.CheckState = System.Windows.Forms.CheckState.Checked
                ShippingAccountNumCmb.Visible = True
                If Not GlobalS.CheckNull(PoDDS.Tables("Purchase").Rows(RowNum)("ShippingAccountNum")) Then
                    ShippingAccountNumCmb.Text = PoDDS.Tables("Purchase").Rows(RowNum)("ShippingAccountNum")
                Else
                    ShippingAccountNumCmb.Text = ""
                End If
            Else
                ShipOnAccountChk.CheckState = System.Windows.Forms.CheckState.Unchecked
                ShippingAccountNumCmb.Visible = False
            End If
        End If

        If Not GlobalS.CheckNull(PoDDS.Tables("Purchase").Rows(RowNum)("VendorInternalPartNum")) Then
            VendorInternalPartNumTxt.Text = PoDDS.Tables("Purchase").Rows(RowNum)("VendorInternalPartNum")
        Else
            VendorInternalPartNumTxt.Text = ""
        End If

        ' The three receive quantities are formatted as whole numbers and are not null-checked.
        QtyRecv1Lbl.Text = VB6.Format(PoDDS.Tables("Purchase").Rows(RowNum)("QtyRecv1"), "##########0")
        QtyRecv2Lbl.Text = VB6.Format(PoDDS.Tables("Purchase").Rows(RowNum)("QtyRecv2"), "##########0")
        QtyRecv3Lbl.Text = VB6.Format(PoDDS.Tables("Purchase").Rows(RowNum)("QtyRecv3"), "##########0")

        ' The Taxable checkbox is only synced when sales tax is in use. Otherwise it keeps its
        ' previous state.
        If GlobalS.UseSalesTaxFlag = 1 Then
            If PoDDS.Tables("Purchase").Rows(RowNum)("Taxable") = True Then
                TaxableChk.CheckState = System.Windows.Forms.CheckState.Checked
            Else
                TaxableChk.CheckState = System.Windows.Forms.CheckState.Unchecked
            End If
        End If

        If Not GlobalS.CheckNull(PoDDS.Tables("Purchase").Rows(RowNum)("DateRecv1")) Then
            DateRecv1Lbl.Text = Format(PoDDS.Tables("Purchase").Rows(RowNum)("DateRecv1"), GlobalS.ComputerDateFormat)
        Else
            DateRecv1Lbl.Text = ""
        End If

        If Not GlobalS.CheckNull(PoDDS.Tables("Purchase").Rows(RowNum)("DateRecv2")) Then
            DateRecv2Lbl.Text = Format(PoDDS.Tables("Purchase").Rows(RowNum)("DateRecv2"), GlobalS.ComputerDateFormat)
        Else
            DateRecv2Lbl.Text = ""
        End If

        If Not GlobalS.CheckNull(PoDDS.Tables("Purchase").Rows(RowNum)("DateRecv3")) Then
            DateRecv3Lbl.Text = Format(PoDDS.Tables("Purchase").Rows(RowNum)("DateRecv3"), GlobalS.ComputerDateFormat)
        Else
            DateRecv3Lbl.Text = ""
        End If

        ' LineItemClosed must hold a Boolean. It sets the closed checkbox for every row.
        If PoDDS.Tables("Purchase").Rows(RowNum)("LineItemClosed") = True Then
            LineItemClosedChk.CheckState = System.Windows.Forms.CheckState.Checked
        Else
            LineItemClosedChk.CheckState = System.Windows.Forms.CheckState.Unchecked
        End If

        ' The four purchase fields and four line fields go into GlobalS arrays at indexes 1 to 4,
        ' not into controls on this form. They are overwritten, or blanked, every time a row is
        ' shown.
        If Not GlobalS.CheckNull(PoDDS.Tables("Purchase").Rows(RowNum)("PurchaseTextField1")) Then
            GlobalS.GlobalCustomPurchaseTxt(1) = PoDDS.Tables("Purchase").Rows(RowNum)("PurchaseTextField1")
        Else
            GlobalS.GlobalCustomPurchaseTxt(1) = ""
        End If

        If Not GlobalS.CheckNull(PoDDS.Tables("Purchase").Rows(RowNum)("PurchaseTextField2")) Then
            GlobalS.GlobalCustomPurchaseTxt(2) = PoDDS.Tables("Purchase").Rows(RowNum)("PurchaseTextField2")
        Else
            GlobalS.GlobalCustomPurchaseTxt(2) = ""
        End If

        If Not GlobalS.CheckNull(PoDDS.Tables("Purchase").Rows(RowNum)("PurchaseTextField3")) Then
            GlobalS.GlobalCustomPurchaseTxt(3) = PoDDS.Tables("Purchase").Rows(RowNum)("PurchaseTextField3")
        Else
            GlobalS.GlobalCustomPurchaseTxt(3) = ""
        End If

        If Not GlobalS.CheckNull(PoDDS.Tables("Purchase").Rows(RowNum)("PurchaseTextField4")) Then
            GlobalS.GlobalCustomPurchaseTxt(4) = PoDDS.Tables("Purchase").Rows(RowNum)("PurchaseTextField4")
        Else
            GlobalS.GlobalCustomPurchaseTxt(4) = ""
        End If

        If Not GlobalS.CheckNull(PoDDS.Tables("Purchase").Rows(RowNum)("PurchaseLineTextField1")) Then
            GlobalS.GlobalCustomPurchaseLineTxt(1) = PoDDS.Tables("Purchase").Rows(RowNum)("PurchaseLineTextField1")
        Else
            GlobalS.GlobalCustomPurchaseLineTxt(1) = ""
        End If

        If Not GlobalS.CheckNull(PoDDS.Tables("Purchase").Rows(RowNum)("PurchaseLineTextField2")) Then
            GlobalS.GlobalCustomPurchaseLineTxt(2) = PoDDS.Tables("Purchase").Rows(RowNum)("PurchaseLineTextField2")
        Else
            GlobalS.GlobalCustomPurchaseLineTxt(2) = ""
        End If

        If Not GlobalS.CheckNull(PoDDS.Tables("Purchase").Rows(RowNum)("PurchaseLineTextField3")) Then
            GlobalS.GlobalCustomPurchaseLineTxt(3) = PoDDS.Tables("Purchase").Rows(RowNum)("PurchaseLineTextField3")
        Else
            GlobalS.GlobalCustomPurchaseLineTxt(3) = ""
        End If

        If Not GlobalS.CheckNull(PoDDS.Tables("Purchase").Rows(RowNum)("PurchaseLineTextField4")) Then
            GlobalS.GlobalCustomPurchaseLineTxt(4) = PoDDS.Tables("Purchase").Rows(RowNum)("PurchaseLineTextField4")
        Else
            GlobalS.GlobalCustomPurchaseLineTxt(4) = ""
        End If


        'Bin Locations
        BinLocationTxt.Text = ""
        ' Only the two bin-location boxes are cleared up front. The other inventory-driven fields
        ' below keep their previous values when the stock number is empty or matches no inventory
        ' row.
        MultiBinLocationTxt.Text = ""

        ' StockNumTxt was filled from the purchase row at the top, so an empty stock number skips
        ' the inventory lookup entirely.
        If Len(StockNumTxt.Text) > 0 Then
            DS = Inventory.GetInventoryStockNumInfo(StockNumTxt.Text)
            If DS.Tables("Inventory").Rows.Count > 0 Then

                If GlobalS.MultiWarehouseFlag = 1 Then
                    ' The column name is built from the selected warehouse. For example, a
                    ' warehouse "Main" reads "MainBinLocation", "MainReOrderQty" and "MainMaxQty".
                    ' WarehouseCmb.Text must therefore match a column prefix in the inventory
                    ' table.
                    If Not GlobalS.CheckNull(DS.Tables("Inventory").Rows(0)(WarehouseCmb.Text + "BinLocation")) Then
                        MultiBinLocationTxt.Text = DS.Tables("Inventory").Rows(0)(WarehouseCmb.Text + "BinLocation")
                    Else
                        MultiBinLocationTxt.Text = ""
                    End If

                    MultiReOrderQtyTxt.Text = VB6.Format(DS.Tables("Inventory").Rows(0)(WarehouseCmb.Text + "ReOrderQty"), "#######0")
                    MultiMaxQtyTxt.Text = VB6.Format(DS.Tables("Inventory").Rows(0)(WarehouseCmb.Text + "MaxQty"), "#######0")
                Else
                    ' In single-warehouse mode the plain BinLocation and ReOrderQty columns are
                    ' used instead, and no max quantity is shown.
                    If Not GlobalS.CheckNull(DS.Tables("Inventory").Rows(0)("BinLocation")) Then
                        BinLocationTxt.Text = DS.Tables("Inventory").Rows(0)("BinLocation")
                    Else
                        BinLocationTxt.Text = ""
                    End If

                    ReOrderQtyTxt.Text = VB6.Format(DS.Tables("Inventory").Rows(0)("ReOrderQty"), "#######0")
                End If

                If Not GlobalS.CheckNull(DS.Tables("Inventory").Rows(0)("UsageLocation")) Then
                    UsageLocationTxt.Text = DS.Tables("Inventory").Rows(0)("UsageLocation")
                Else
                    UsageLocationTxt.Text = ""
                End If

                If Not GlobalS.CheckNull(DS.Tables("Inventory").Rows(0)("CycleCountCode")) Then
                    CycleCountCodeTxt.Text = DS.Tables("Inventory").Rows(0)("CycleCountCode")
                Else
                    CycleCountCodeTxt.Text = ""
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
                    ' The pattern has only "#" placeholders, so a factor of 24 shows as "24",
                    ' while a zero factor shows as an empty string.
                    PurchaseUnit_InventoryUnitLbl.Text = Format(DS.Tables("Inventory").Rows(0)("Purchase_InventoryUnits"), "############")
                Else
                    PurchaseUnit_InventoryUnitLbl.Text = ""
                End If

                If Not GlobalS.CheckNull(DS.Tables("Inventory").Rows(0)("Category")) Then
                    CategoryCmb.Text = DS.Tables("Inventory").Rows(0)("Category")
                    ' This is the same fallback as for cost code and buyer: a category missing
                    ' from the list is added and assigned again. LoadSubCategoryCmb then runs with
                    ' the final category, before SubCategoryCmb.Text is set below.
                    If CategoryCmb.Text = "" Then
                        CategoryCmb.Items.Add(DS.Tables("Inventory").Rows(0)("Category"))
                        CategoryCmb.Text = DS.Tables("Inventory").Rows(0)("Category")
                    End If
                    LoadSubCategoryCmb(CategoryCmb.Text)
                Else
                    CategoryCmb.Text = ""
                End If

                If Not GlobalS.CheckNull(DS.Tables("Inventory").Rows(0)("SubCategory")) Then
                    SubCategoryCmb.Text = DS.Tables("Inventory").Rows(0)("SubCategory")
                Else
                    SubCategoryCmb.Text = ""
                End If

                ' The Serialized checkbox and the serial-numbers button are only updated when
                ' serialized inventory is enabled, and Serialized must then hold a Boolean.
                If GlobalS.SerializedInvFlag = 1 Then
                    If DS.Tables("Inventory").Rows(0)("Serialized") = True Then
                        SerializedChk.CheckState = System.Windows.Forms.CheckState.Checked
                        SerialNumbersCmd.Visible = True
                    Else
                        SerializedChk.CheckState = System.Windows.Forms.CheckState.Unchecked
                        SerialNumbersCmd.Visible = False
                    End If
                End If

                If GlobalS.WebShoppingCartFlag = 1 Then
                    ' Any exception in the shopping-cart fields is swallowed. Fields after the
                    ' failing one keep their previous text, while fields before it are already
                    ' updated.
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

                ' The same swallow-and-continue rule applies to the six price levels. A null price
                ' shows "0.00", and a stored 19.9 shows "19.90".
                Try

                    If Not GlobalS.CheckNull(DS.Tables("Inventory").Rows(0)("Price1")) Then
                        Price1Txt.Text = VB6.Format(DS.Tables("Inventory").Rows(0)("Price1"), "###########0.00")
                    Else
                        Price1Txt.Text = "0.00"
                    End If

                    If Not GlobalS.CheckNull(DS.Tables("Inventory").Rows(0)("Price2")) Then
                        Price2Txt.Text = VB6.Format(DS.Tables("Inventory").Rows(0)("Price2"), "###########0.00")
                    Else
                        Price2Txt.Text = "0.00"
                    End If

                    If Not GlobalS.CheckNull(DS.Tables("Inventory").Rows(0)("Price3")) Then
                        Price3Txt.Text = VB6.Format(DS.Tables("Inventory").Rows(0)("Price3"), "###########0.00")
                    Else
                        Price3Txt.Text = "0.00"
                    End If

                    If Not GlobalS.CheckNull(DS.Tables("Inventory").Rows(0)("Price4")) Then
                        Price4Txt.Text = VB6.Format(DS.Tables("Inventory").Rows(0)("Price4"), "###########0.00")
                    Else
                        Price4Txt.Text = "0.00"
                    End If

                    If Not GlobalS.CheckNull(DS.Tables("Inventory").Rows(0)("Price5")) Then
                        Price5Txt.Text = VB6.Format(DS.Tables("Inventory").Rows(0)("Price5"), "###########0.00")
                    Else
                        Price5Txt.Text = "0.00"
                    End If

                    If Not GlobalS.CheckNull(DS.Tables("Inventory").Rows(0)("Price6")) Then
                        Price6Txt.Text = VB6.Format(DS.Tables("Inventory").Rows(0)("Price6"), "###########0.00")
                    Else
                        Price6Txt.Text = "0.00"
                    End If

                Catch ex As System.Exception

                End Try

                ' The five inventory custom texts also go into a GlobalS array at indexes 1 to 5,
                ' blanked when null. The shared state therefore always reflects the last stock
                ' number shown.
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

                ' Both sell prices start at "0.00", so they read zero whenever the
                ' retail-sell-price option is off. This reset only happens when an inventory row
                ' was found.
                SellPriceTxt.Text = "0.00"
                MarkedUpSellPriceTxt.Text = "0.00"

                If GlobalS.IncludeRetailSellPrice = 1 Then
                    If Not GlobalS.CheckNull(DS.Tables("Inventory").Rows(0)("OemSellingPrice")) Then
                        SellPriceTxt.Text = VB6.Format(DS.Tables("Inventory").Rows(0)("OemSellingPrice"), "###########0.00")
                    Else
                        SellPriceTxt.Text = "0.00"
                    End If

                    ' The marked-up price comes from the purchase row, while the OEM selling price
                    ' above comes from the inventory record.
                    If Not GlobalS.CheckNull(PoDDS.Tables("Purchase").Rows(RowNum)("MarkedUpSellingPrice")) Then
                        MarkedUpSellPriceTxt.Text = VB6.Format(PoDDS.Tables("Purchase").Rows(RowNum)("MarkedUpSellingPrice"), "###########0.00")
                    Else
                        MarkedUpSellPriceTxt.Text = "0.00"
                    End If

                End If

            End If
        End If

        'Sales Tax and PO Total Cost
        DS = Purchase.GetPoLastItemNum(PoNumTxt.Text)
        ' This query is keyed by the PO number shown in PoNumTxt, and only its first row is read.
        ' Sales tax is only shown when sales tax is in use, while the PO total is always shown.
        If DS.Tables("PoLastItemNum").Rows.Count > 0 Then
            If GlobalS.UseSalesTaxFlag = 1 Then TotalSalesTaxLbl.Text = VB6.Format(DS.Tables("PoLastItemNum").Rows(0)("TotalSalesTax"), "########0.00")
            TotalPoCostLbl.Text = VB6.Format(DS.Tables("PoLastItemNum").Rows(0)("PoTotalCost"), "##,###,##0.00")
            If Not GlobalS.CheckNull(DS.Tables("PoLastItemNum").Rows(0)("InvoiceNum")) Then
                InvoiceNumTxt.Text = DS.Tables("PoLastItemNum").Rows(0)("InvoiceNum")
            Else
                InvoiceNumTxt.Text = ""
            End If

            ' PaidInFull is assigned straight to Checked, so the column must hold a Boolean. The
            ' color block below then reads the checkbox rather than the column.
            PaidInFullChk.Checked = DS.Tables("PoLastItemNum").Rows(0)("PaidInFull")

            ' Paid invoices turn the invoice label, panel, caption and checkbox MediumSeaGreen.
            ' Unpaid ones turn them DarkGray.
            If PaidInFullChk.Checked = True Then
                InvoiceNumLbl.BackColor = Color.MediumSeaGreen
                InvoicePanel.BackColor = Color.MediumSeaGreen
                PaidInfullLbl.BackColor = Color.MediumSeaGreen
                PaidInFullChk.BackColor = Color.MediumSeaGreen
            Else
                InvoiceNumLbl.BackColor = Color.DarkGray
                InvoicePanel.BackColor = Color.DarkGray
                PaidInfullLbl.BackColor = Color.DarkGray
                PaidInFullChk.BackColor = Color.DarkGray
            End If

        Else
            ' When no PO-level row exists, totals show "0.00", the invoice number is blanked, and
            ' the invoice area is reset to the unpaid gray look.
            TotalPoCostLbl.Text = "0.00"
            TotalSalesTaxLbl.Text = "0.00"
            InvoiceNumTxt.Text = ""
            PaidInFullChk.Checked = False
            InvoiceNumLbl.BackColor = Color.DarkGray
            InvoicePanel.BackColor = Color.DarkGray
            PaidInfullLbl.BackColor = Color.DarkGray
            PaidInFullChk.BackColor = Color.DarkGray
        End If

        ' These part-detail fields are made visible for every row, regardless of the flags checked
        ' above.
        ManfNameCmb.Visible = True
        ManfPartNumCmb.Visible = True
        PartDateCodeTxt.Visible = True
        CycleCountCodeTxt.Visible = True
        RevNumTxt.Visible = True
        WeightTxt.Visible = True

        ' POCanceled must hold a Boolean. CancelLbl follows it in both directions.
        If PoDDS.Tables("Purchase").Rows(RowNum)("POCanceled") = True Then
            CancelLbl.Visible = True
        Else
            CancelLbl.Visible = False
        End If

        ' These three boxes are reset to white on every display, replacing any other background
        ' set on them elsewhere.
        CheckNumTxt.BackColor = Color.White
        CreditCardExpTxt.BackColor = Color.White
        TrackingNumTxt.BackColor = Color.White

        ' GlobalS.NeedToClearFlag is set to True at the end of every display that gets past the
        ' row-range check.
        GlobalS.NeedToClearFlag = True

        ' The warehouse frame is only shown here in multi-warehouse mode. Nothing in this method
        ' hides it otherwise.
        If GlobalS.MultiWarehouseFlag = 1 Then
            Warehouseframe.Visible = True
        End If

    End Sub

#End Region

End Class

#End Region
