' Loads one row of the "Sales" table in SODs into the form's controls, using CheckNull so that
' null columns show as empty text. It then runs two lookups. The first finds the last purchase for
' the displayed stock number to get the unit cost and fill TmpPurchaseDateShip and
' TmpPurchaseShippingCost. The second reads totals, invoice number and paid status for the
' displayed sales order number. Several parts of the display depend on GlobalS settings: the
' number of decimal places, sales tax, the web cart, the language and automatic item numbering.
' StockNumTxt and SalesOrderTxt must be filled from the row before the lookups that read their
' text run.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Partial Friend Class InvSalesOrderFrm
	Inherits System.Windows.Forms.Form
	
	
	''' <summary>
	''' RowNum indexes SODs.Tables("Sales").Rows directly, so it must be a valid row index of that
	''' table. Option Strict Off lets the row's Object values be assigned to Text, Checked and
	''' Boolean comparisons through implicit conversion.
	''' </summary>
	Public Sub DisplaySo(ByVal RowNum As Integer)
		
		Dim TmpQuerySO As New VIC.PurchaseInfo
		Dim PItem As New VIC.SalesInfo
		Dim AADb As New VIC.AssemblyInfo
		
		Dim PurReq_ds As DataSet
		Dim TmpSalesLastItemNum As DataSet
		Dim i As Integer
		Dim b As Integer
		Dim MyValues() As String
		
        ' The wait cursor covers the database lookups below and is put back to the default at the
        ' end of the method.
        Me.Cursor = Cursors.WaitCursor

        ' The stored item number is shown only when automatic item numbering is off (0). Otherwise
        ' ItemNumTxt keeps whatever it already holds. The format "#########0" prints a whole
        ' number with no grouping, so 1234 shows as "1234" and 0 as "0".
        If GlobalS.SalesOrderAutoItemNum = 0 Then
            If CheckNull(SODs.Tables("Sales").Rows(RowNum).Item("ItemNum")) = False Then
                ItemNumTxt.Text = VB.Format(SODs.Tables("Sales").Rows(RowNum).Item("ItemNum"), "#########0")
            Else
            End If
        End If

        ' Cleared for every row so that a row without serial numbers does not keep the previous
        ' row's serial text.
        GlobalS.SampleFrameDisplayInfo = ""

        Dim tmpSerialNumber As String

        If CheckNull(SODs.Tables("Sales").Rows(RowNum).Item("SerialNumber")) = False Then
            tmpSerialNumber = SODs.Tables("Sales").Rows(RowNum).Item("SerialNumber")
        Else
            tmpSerialNumber = ""
        End If

        If Len(Trim(tmpSerialNumber)) > 0 Then
            ' Display the serial numbers in the picture box located on the serial number frame
            MyValues = tmpSerialNumber.Split(":")
            ' Serial numbers are stored colon-separated. For "A1:A2", Split gives two entries and
            ' b = 1, so the loop appends "A1" and "A2", each followed by a carriage return.
            b = MyValues.GetUpperBound(0)
            ' The header puts the stock number and manufacturer part number on separate lines. A
            ' blank line then separates them from the serial list.
            GlobalS.SampleFrameDisplayInfo = "Stock # " & SODs.Tables("Sales").Rows(RowNum).Item("StockNum") & Chr(13) & "Manf Part # " & SODs.Tables("Sales").Rows(RowNum).Item("ManfPartNum")
            GlobalS.SampleFrameDisplayInfo &= vbCr & vbCr
            For i = 0 To b
                GlobalS.SampleFrameDisplayInfo &= MyValues(i) & vbCr
            Next
        End If

        ' Both branches hide PartRevCmb and show RevNumTxt, so in this display the revision always
        ' appears in the text box.
        If CheckNull(SODs.Tables("Sales").Rows(RowNum).Item("RevNum")) = False Then
            RevNumTxt.Text = SODs.Tables("Sales").Rows(RowNum).Item("RevNum")
            PartRevCmb.Visible = False
            RevNumTxt.Visible = True
        Else
            RevNumTxt.Text = ""
            PartRevCmb.Visible = False
            RevNumTxt.Visible = True
        End If

        If CheckNull(SODs.Tables("Sales").Rows(RowNum).Item("BatchCode")) = False Then
            BatchCodeTxt.Text = SODs.Tables("Sales").Rows(RowNum).Item("BatchCode")
        Else
            BatchCodeTxt.Text = ""
        End If

        If CheckNull(SODs.Tables("Sales").Rows(RowNum).Item("SalesOrderNum")) = False Then
            SalesOrderTxt.Text = SODs.Tables("Sales").Rows(RowNum).Item("SalesOrderNum")
        Else
            SalesOrderTxt.Text = ""
        End If

        If CheckNull(SODs.Tables("Sales").Rows(RowNum).Item("CustomerName")) = False Then
            ' If the combo does not take the assigned name (for example, because the name is not
            ' among its items), the read-back differs. The name is then added to the items and
            ' assigned again so it shows.
            CustomerNameCmb.Text = SODs.Tables("Sales").Rows(RowNum).Item("CustomerName")
            If CustomerNameCmb.Text <> SODs.Tables("Sales").Rows(RowNum).Item("CustomerName") Then
                CustomerNameCmb.Items.Add(SODs.Tables("Sales").Rows(RowNum).Item("CustomerName"))
                CustomerNameCmb.Text = SODs.Tables("Sales").Rows(RowNum).Item("CustomerName")
            End If
        End If

        If CheckNull(SODs.Tables("Sales").Rows(RowNum).Item("CustomerOrderNum")) = False Then
            CustomerOrderTxt.Text = SODs.Tables("Sales").Rows(RowNum).Item("CustomerOrderNum")
        Else
            CustomerOrderTxt.Text = ""
        End If

        If CheckNull(SODs.Tables("Sales").Rows(RowNum).Item("Amendment")) = False Then
            AmendmentTxt.Text = SODs.Tables("Sales").Rows(RowNum).Item("Amendment")
        Else
            AmendmentTxt.Text = ""
        End If

        If CheckNull(SODs.Tables("Sales").Rows(RowNum).Item("SODate")) = False Then
            ' ComputerDateFormat is the shared date pattern used for every date shown in this
            ' method.
            DateTxt.Text = VB.Format(SODs.Tables("Sales").Rows(RowNum).Item("SODate"), ComputerDateFormat)
        Else
            DateTxt.Text = ""
        End If

        If CheckNull(SODs.Tables("Sales").Rows(RowNum).Item("StockNum")) = False Then
            StockNumTxt.Text = SODs.Tables("Sales").Rows(RowNum).Item("StockNum")
        Else
            StockNumTxt.Text = ""
        End If

        ' The picture is looked up by stock number, so this must follow the StockNumTxt
        ' assignment.
        GlobalS.PictureFilename = StockNumTxt.Text
        Image.FindImage(Picture1, GlobalS.PictureFilename)

        If CheckNull(SODs.Tables("Sales").Rows(RowNum).Item("SalesPerson")) = False Then
            SalesPersonCmb.Text = SODs.Tables("Sales").Rows(RowNum).Item("SalesPerson")
            If SalesPersonCmb.Text <> SODs.Tables("Sales").Rows(RowNum).Item("SalesPerson") Then
                SalesPersonCmb.Items.Add(SODs.Tables("Sales").Rows(RowNum).Item("SalesPerson"))
                SalesPersonCmb.Text = SODs.Tables("Sales").Rows(RowNum).Item("SalesPerson")
            End If
        End If

        If CheckNull(SODs.Tables("Sales").Rows(RowNum).Item("Service")) = False Then
            ServiceCmb.Text = SODs.Tables("Sales").Rows(RowNum).Item("Service")
        Else
            ServiceCmb.Text = ""
        End If

        If CheckNull(SODs.Tables("Sales").Rows(RowNum).Item("ShipVia")) = False Then
            ShipViaCmb.Text = SODs.Tables("Sales").Rows(RowNum).Item("ShipVia")
        Else
            ShipViaCmb.Text = ""
        End If

        If CheckNull(SODs.Tables("Sales").Rows(RowNum).Item("FobPoint")) = False Then
            FobPointCmb.Text = SODs.Tables("Sales").Rows(RowNum).Item("FobPoint")
        Else
            FobPointCmb.Text = ""
        End If

        If CheckNull(SODs.Tables("Sales").Rows(RowNum).Item("Terms")) = False Then
            TermsCmb.Text = SODs.Tables("Sales").Rows(RowNum).Item("Terms")
        Else
            TermsCmb.Text = ""
        End If

        If CheckNull(SODs.Tables("Sales").Rows(RowNum).Item("PartDescription")) = False Then
            PartDescriptionLbl.Text = SODs.Tables("Sales").Rows(RowNum).Item("PartDescription")
        Else
            PartDescriptionLbl.Text = ""
        End If
        If CheckNull(SODs.Tables("Sales").Rows(RowNum).Item("ManfPartNum")) = False Then
            ManfPartNumTxt.Text = SODs.Tables("Sales").Rows(RowNum).Item("ManfPartNum")
        Else
            ManfPartNumTxt.Text = ""
        End If

        If CheckNull(SODs.Tables("Sales").Rows(RowNum).Item("Comment")) = False Then
            CommentsRTxt.Text = SODs.Tables("Sales").Rows(RowNum).Item("Comment")
        Else
            CommentsRTxt.Text = ""
        End If

        ' TextLbl1 is a shared caption for the payment field. It reads "Credit Card #" here but
        ' may be relabelled by the terms check below.
        If CheckNull(SODs.Tables("Sales").Rows(RowNum).Item("CreditCardNum")) = False Then
            CreditCardNumTxt.Visible = True
            CreditCardNumTxt.Text = Trim(SODs.Tables("Sales").Rows(RowNum).Item("CreditCardNum"))
            TextLbl1.Text = "Credit Card #"
        Else
            CreditCardNumTxt.Visible = False
            CreditCardNumTxt.Text = ""
            TextLbl1.Text = ""
        End If

        If CheckNull(SODs.Tables("Sales").Rows(RowNum).Item("CreditCardExp")) = False Then
            CreditCardExpTxt.Visible = True
            CreditCardExpTxt.Text = Trim(SODs.Tables("Sales").Rows(RowNum).Item("CreditCardExp"))
        Else
            CreditCardExpTxt.Visible = False
            CreditCardExpTxt.Text = ""
        End If

        If CheckNull(SODs.Tables("Sales").Rows(RowNum).Item("CustomerInternalPartNum")) = False Then
            CustomerInternalStockNumTxt.Text = SODs.Tables("Sales").Rows(RowNum).Item("CustomerInternalPartNum")
        Else
            CustomerInternalStockNumTxt.Text = ""
        End If

        If CheckNull(SODs.Tables("Sales").Rows(RowNum).Item("CheckNum")) = False Then
            CheckNumTxt.Text = SODs.Tables("Sales").Rows(RowNum).Item("CheckNum")
        Else
            CheckNumTxt.Text = ""
        End If

        If CheckNull(SODs.Tables("Sales").Rows(RowNum).Item("ShippingAccountNum")) = False Then
            ShippingAccountNumTxt.Text = SODs.Tables("Sales").Rows(RowNum).Item("ShippingAccountNum")
        Else
            ShippingAccountNumTxt.Text = ""
        End If

        ' Read without a CheckNull guard and converted implicitly to Boolean.
        BilltoDifferentAccountChk.Checked = SODs.Tables("Sales").Rows(RowNum).Item("ShipOnDifferentAccount")

        ' Runs after TermsCmb and the credit card fields are set. For the three check terms, the
        ' credit card box is hidden and the caption switched to "Check #" even when a card number
        ' exists. CreditCardExpTxt's visibility is not changed by this step.
        If TermsCmb.Text = "COD Company Check" Or TermsCmb.Text = "COD Cashiers Check" Or TermsCmb.Text = "Check" Then
            CreditCardNumTxt.Visible = False
            CheckNumTxt.Visible = True
            TextLbl1.Text = "Check #"
        Else
            CheckNumTxt.Visible = False
        End If

        WePayShippingChk.Checked = SODs.Tables("Sales").Rows(RowNum).Item("WePayShipping")

        ' The shipping company controls are made visible only for "Truck". For other carriers,
        ' this method leaves their visibility as it was.
        If ShipViaCmb.Text = "Truck" Then
            ShippingCompanyLbl.Visible = True
            ShippingCompanyTxt.Visible = True
        Else

        End If

        ' For a drop-ship item, the ship-to box and label are shown with the stored address, or
        ' empty if the address is null. Otherwise both are hidden and the check box is cleared.
        If SODs.Tables("Sales").Rows(RowNum).Item("DropShipItem") = True Then
            DropShipChk.Checked = True
            ShipToRTxt.Text = ""
            If CheckNull(SODs.Tables("Sales").Rows(RowNum).Item("DropShipAddress")) = False Then
                ShipToRTxt.Text = SODs.Tables("Sales").Rows(RowNum).Item("DropShipAddress")
            Else
                ShipToRTxt.Text = ""
            End If
            ShipToRTxt.Visible = True
            ShipToLbl.Visible = True
        Else
            ShipToRTxt.Visible = False
            ShipToLbl.Visible = False
            DropShipChk.Checked = False
        End If

        ' The shipping company text is filled whether or not its controls are visible.
        If CheckNull(SODs.Tables("Sales").Rows(RowNum).Item("ShippingCompany")) = False Then
            ShippingCompanyTxt.Text = SODs.Tables("Sales").Rows(RowNum).Item("ShippingCompany")
        Else
            ShippingCompanyTxt.Text = ""
        End If

        QtyTxt.Text = VB.Format(SODs.Tables("Sales").Rows(RowNum).Item("Qty"), "##########0")


        ' Only 2, 3 or 4 decimal places are handled; any other setting leaves UnitPriceTxt
        ' unchanged. For example, 1234.5 with 2 places shows "1,234.50" and 12.5 with 3 places
        ' shows "12.500".
        If GlobalS.UnitCostDecimalPlaces = 2 Then
            UnitPriceTxt.Text = VB6.Format(SODs.Tables("Sales").Rows(RowNum).Item("UnitPrice"), "##,###,##0.00")
        End If
        If GlobalS.UnitCostDecimalPlaces = 3 Then
            UnitPriceTxt.Text = VB6.Format(SODs.Tables("Sales").Rows(RowNum).Item("UnitPrice"), "##,###,##0.000")
        End If
        If GlobalS.UnitCostDecimalPlaces = 4 Then
            UnitPriceTxt.Text = VB6.Format(SODs.Tables("Sales").Rows(RowNum).Item("UnitPrice"), "##,###,##0.0000")
        End If

        ' Shipping cost and total price always use two decimal places, whatever the unit-cost
        ' setting.
        ShippingCostTxt.Text = VB.Format(SODs.Tables("Sales").Rows(RowNum).Item("ShippingCost"), "##,###,##0.00")

        TotalPriceTxt.Text = VB.Format(SODs.Tables("Sales").Rows(RowNum).Item("TotalPrice"), "##,###,##0.00")

        If CheckNull(SODs.Tables("Sales").Rows(RowNum).Item("DateShip")) = False Then
            DateShipTxt.Text = VB.Format(SODs.Tables("Sales").Rows(RowNum).Item("DateShip"), ComputerDateFormat)
        Else
            DateShipTxt.Text = ""
        End If

        If CheckNull(SODs.Tables("Sales").Rows(RowNum).Item("DateDue")) = False Then
            DateDueTxt.Text = VB.Format(SODs.Tables("Sales").Rows(RowNum).Item("DateDue"), ComputerDateFormat)
        Else
            DateDueTxt.Text = ""
        End If

        If CheckNull(SODs.Tables("Sales").Rows(RowNum).Item("TrackingNum")) = False Then
            TrackingNumTxt.Text = SODs.Tables("Sales").Rows(RowNum).Item("TrackingNum")
        Else
            TrackingNumTxt.Text = ""
        End If

        ' ******************************************************
        ' Check for use of sales tax
        ' ******************************************************
        If GlobalS.UseSalesTaxFlag = 1 Then
            ' The taxable box is set only when sales tax is in use; otherwise it keeps its
            ' previous state.
            If SODs.Tables("Sales").Rows(RowNum).Item("Taxable") = True Then
                TaxableChk.Checked = True
            Else
                TaxableChk.Checked = False
            End If
        End If


        '*** TO GET UNIT COST
        PurReq_ds = TmpQuerySO.GetLastPurchaseInfo(StockNumTxt.Text)

        ' Only the first row of the "Purchase" table is read. When there are no rows, the else
        ' branch fills zero costs instead.
        If PurReq_ds.Tables("Purchase").Rows.Count > 0 Then

            ' See if item is an assembly or not
            If PurReq_ds.Tables("Purchase").Rows(0).Item("PONum") = "Assembly" Then
                ' When the last purchase row has PONum "Assembly", its TotalCost is shown and the
                ' caption becomes "Unit Cost W/Labor". Otherwise the cost comes from GetItemCost
                ' and the caption is "Unit Cost".
                If GlobalS.UnitCostDecimalPlaces = 2 Then
                    UnitCostLbl.Text = VB.Format(PurReq_ds.Tables("Purchase").Rows(0).Item("TotalCost"), "##,###,##0.00")
                End If
                If GlobalS.UnitCostDecimalPlaces = 3 Then
                    UnitCostLbl.Text = VB.Format(PurReq_ds.Tables("Purchase").Rows(0).Item("TotalCost"), "##,###,##0.000")
                End If
                If GlobalS.UnitCostDecimalPlaces = 4 Then
                    UnitCostLbl.Text = VB.Format(PurReq_ds.Tables("Purchase").Rows(0).Item("TotalCost"), "##,###,##0.0000")
                End If
                Label27.Text = "Unit Cost W/Labor"
            Else

                If GlobalS.UnitCostDecimalPlaces = 2 Then
                    ' GetItemCost is called only inside the branch that matches the decimal
                    ' setting, so at most one call is made.
                    UnitCostLbl.Text = VB6.Format(TmpQuerySO.GetItemCost(StockNumTxt.Text), "##,###,##0.00")
                End If
                If GlobalS.UnitCostDecimalPlaces = 3 Then
                    UnitCostLbl.Text = VB6.Format(TmpQuerySO.GetItemCost(StockNumTxt.Text), "##,###,##0.000")
                End If
                If GlobalS.UnitCostDecimalPlaces = 4 Then
                    UnitCostLbl.Text = VB6.Format(TmpQuerySO.GetItemCost(StockNumTxt.Text), "##,###,##0.0000")
                End If
                Label27.Text = "Unit Cost"
            End If
            ' These two values are kept in form-level fields and are not shown by this method.
            TmpPurchaseDateShip = VB.Format(PurReq_ds.Tables("Purchase").Rows(0).Item("DateShip"), ComputerDateFormat)
            TmpPurchaseShippingCost = PurReq_ds.Tables("Purchase").Rows(0).Item("ShippingCost")
        Else
            ' ****** there was no unit cost for a given item
            If GlobalS.UnitCostDecimalPlaces = 2 Then
                UnitCostLbl.Text = "0.00"
            End If
            If GlobalS.UnitCostDecimalPlaces = 3 Then
                UnitCostLbl.Text = "0.000"
            End If
            If GlobalS.UnitCostDecimalPlaces = 4 Then
                UnitCostLbl.Text = "0.0000"
            End If
            ' Without a purchase row, the purchase ship date defaults to today and the purchase
            ' shipping cost to zero.
            TmpPurchaseDateShip = VB.Format(VB.Now, ComputerDateFormat)
            TmpPurchaseShippingCost = 0.0#
        End If

        GrossItemProfitLbl.Text = VB.Format(SODs.Tables("Sales").Rows(RowNum).Item("GrossItemProfit"), "##,###,##0.00")

        ' The order-level figures are looked up by the sales order number shown in SalesOrderTxt,
        ' which was filled from the row above. Only the first row of the result is used.
        TmpSalesLastItemNum = PItem.GetSalesLastItemInfo(SalesOrderTxt.Text)

        If TmpSalesLastItemNum.Tables("SalesLastItemNum").Rows.Count > 0 Then
            TotalSalesCostLbl.Text = VB.Format(TmpSalesLastItemNum.Tables("SalesLastItemNum").Rows(0).Item("SalesOrderTotalCost"), "##,###,##0.00")
            TotalGrossProfitlbl.Text = VB.Format(TmpSalesLastItemNum.Tables("SalesLastItemNum").Rows(0).Item("TotalGrossProfit"), "##,###,##0.00")
            If CheckNull(TmpSalesLastItemNum.Tables("SalesLastItemNum").Rows(0).Item("InvoiceNum")) = False Then
                InvoiceNumTxt.Text = TmpSalesLastItemNum.Tables("SalesLastItemNum").Rows(0).Item("InvoiceNum")
            Else
                InvoiceNumTxt.Text = ""
            End If
            If CheckNull(TmpSalesLastItemNum.Tables("SalesLastItemNum").Rows(0).Item("SalesFooter")) = False Then
                SalesFooterRTxt.Text = TmpSalesLastItemNum.Tables("SalesLastItemNum").Rows(0).Item("SalesFooter")
            Else
                SalesFooterRTxt.Text = ""
            End If
            ' A paid order colours the invoice label, panel, caption and check box MediumSeaGreen;
            ' an unpaid order colours them DarkGray.
            PaidInFullChk.Checked = TmpSalesLastItemNum.Tables("SalesLastItemNum").Rows(0).Item("PaidInFull")
            If PaidInFullChk.Checked = True Then
                InvoiceNumLbl.BackColor = System.Drawing.Color.MediumSeaGreen
                InvoicePanel.BackColor = System.Drawing.Color.MediumSeaGreen
                PaidInfullLbl.BackColor = System.Drawing.Color.MediumSeaGreen
                PaidInFullChk.BackColor = System.Drawing.Color.MediumSeaGreen
            Else
                InvoiceNumLbl.BackColor = System.Drawing.Color.DarkGray
                InvoicePanel.BackColor = System.Drawing.Color.DarkGray
                PaidInfullLbl.BackColor = System.Drawing.Color.DarkGray
                PaidInFullChk.BackColor = System.Drawing.Color.DarkGray
            End If
        Else
            ' With no order-level row, the totals show "0.00", the invoice number is cleared and
            ' the paid indicators are set to the unpaid gray.
            TotalSalesCostLbl.Text = "0.00"
            TotalGrossProfitlbl.Text = "0.00"
            InvoiceNumTxt.Text = ""
            PaidInFullChk.Checked = False
            InvoiceNumLbl.BackColor = System.Drawing.Color.DarkGray
            InvoicePanel.BackColor = System.Drawing.Color.DarkGray
            PaidInfullLbl.BackColor = System.Drawing.Color.DarkGray
            PaidInFullChk.BackColor = System.Drawing.Color.DarkGray

        End If


        ' ******************************************************
        ' Check for use of sales tax
        ' ******************************************************
        If GlobalS.UseSalesTaxFlag = 1 Then
            ' The tax total is fetched by sales order number and formatted with two decimals and
            ' no thousands grouping, so 1234.5 shows as "1234.50".
            TotalSalesTaxLbl.Text = VB.Format(PItem.GetSOTotalSalesTax(SalesOrderTxt.Text), "########0.00")
        Else
            TotalSalesTaxLbl.Text = "0.00"
        End If

        ' The issue-status frame and the account number are handled only when the web shopping
        ' cart is enabled; otherwise the frame is hidden.
        If GlobalS.WebShoppingCartFlag = 1 Then
            If GlobalS.CartBarcodeReqMode = 0 Then
                ' The account number controls are shown only when CartBarcodeReqMode is 0, with
                ' empty text if the column is null.
                AccountNumLbl.Visible = True
                AccountNumLbl1.Visible = True
                If CheckNull(SODs.Tables("Sales").Rows(RowNum).Item("AccountNumber")) = False Then
                    AccountNumLbl.Text = SODs.Tables("Sales").Rows(RowNum).Item("AccountNumber")
                Else
                    AccountNumLbl.Text = ""
                End If
            End If

            ' Check to see if all items are issued
            PItem.CheckAndMarkAllItemsIssued(SalesOrderTxt.Text)
            ' See if item has been issued
            If GlobalS.LanguageFlag = 0 Then
                ' The order-wide issued result is read after the CheckAndMarkAllItemsIssued call
                ' above for the same sales order number. "YES" in green and "NO" in red are used
                ' for language 0.
                If PItem.GetAllItemsIssued(SalesOrderTxt.Text) = True Then
                    AllItemsIssuedLbl.Text = "YES"
                    AllItemsIssuedLbl.ForeColor = Drawing.Color.Green
                Else
                    AllItemsIssuedLbl.Text = "NO"
                    AllItemsIssuedLbl.ForeColor = Drawing.Color.Red
                End If
                ' The per-row ItemIssued flag is shown separately from the order-wide result, so
                ' one line can read "YES" while the order reads "NO".
                If SODs.Tables("Sales").Rows(RowNum).Item("ItemIssued") = True Then
                    ItemIssuedLbl.Text = "YES"
                    ItemIssuedLbl.ForeColor = Drawing.Color.Green
                Else
                    ItemIssuedLbl.Text = "NO"
                    ItemIssuedLbl.ForeColor = Drawing.Color.Red
                End If
            End If
            ' Language 1 shows "Si" for yes and keeps "NO" for no. Any other language value leaves
            ' both issued labels unchanged.
            If GlobalS.LanguageFlag = 1 Then
                If PItem.GetAllItemsIssued(SalesOrderTxt.Text) = True Then
                    AllItemsIssuedLbl.Text = "Si"
                    AllItemsIssuedLbl.ForeColor = Drawing.Color.Green
                Else
                    AllItemsIssuedLbl.Text = "NO"
                    AllItemsIssuedLbl.ForeColor = Drawing.Color.Red
                End If
                If SODs.Tables("Sales").Rows(RowNum).Item("ItemIssued") = True Then
                    ItemIssuedLbl.Text = "Si"
                    ItemIssuedLbl.ForeColor = Drawing.Color.Green
                Else
                    ItemIssuedLbl.Text = "NO"
                    ItemIssuedLbl.ForeColor = Drawing.Color.Red
                End If
            End If
            ' The frame is shown only after its labels have been filled for the current row.
            CartIssueStatusFrame.Visible = True
        Else
            CartIssueStatusFrame.Visible = False
        End If

        ' Set to True once the row has been loaded into the controls, just before the cursor is
        ' restored.
        NeedToClearFlag = True
        Me.Cursor = System.Windows.Forms.Cursors.Default
        
        Exit Sub
		
	End Sub
End Class
