' Wraps QuickBooks qbXML requests through the QBFC session manager: adding a sales-tax item,
' checking whether an item or account exists by full name, listing active accounts and sales-tax
' codes, adding inventory or non-inventory items, and adding a purchase order. Every method
' follows the same pattern: it clears the shared request set, appends one request, sends it with
' DoRequests, and reads either the first response's StatusCode or the response XML loaded into a
' DataSet. Callers pass the same session manager and request set to every method, so each call
' replaces whatever the previous call queued. Account names and sales-tax code names come from
' ReadQbConfigConfig, and item details come from the inventory lookup.
Imports System.IO
Imports Interop.QBFC6
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility

Namespace PRIDANIA
Partial Public Class QuickBooksInfo
    ''' <summary>
    ''' Adds a sales-tax item named after the state and returns True only if QuickBooks accepts it.
    ''' Any exception, including a failed DoRequests, gives False.
    ''' </summary>
    Public Function AddItemSalesTax(ByVal qbSessionManager As QBSessionManager, ByVal msgSetRequest As IMsgSetRequest, ByVal SalesTaxState As String, ByVal CustomerSalesTaxPercentage As Single) As Boolean
        Try
            ' The request set is shared between calls, so it is cleared first; otherwise the
            ' previous call's requests would be sent again.
            msgSetRequest.ClearRequests()
            msgSetRequest.Attributes.OnError = ENRqOnError.roeContinue
            Dim itemSalesTaxAdd As IItemSalesTaxAdd = msgSetRequest.AppendItemSalesTaxAddRq
            itemSalesTaxAdd.Name.SetValue(SalesTaxState)
            itemSalesTaxAdd.ItemDesc.SetValue("Sales Tax")
            itemSalesTaxAdd.IsActive.SetValue(True)
            ' The rate is formatted to five decimals before it is set, so 7.123456 becomes
            ' "7.12346".
            itemSalesTaxAdd.TaxRate.SetValue(Format(CustomerSalesTaxPercentage, "#########0.00000"))
            ' The tax vendor is referenced by a name built from the state, so "TX" gives "TX TAX
            ' AGENCY". A vendor with that full name has to exist for the add to succeed.
            itemSalesTaxAdd.TaxVendorRef.FullName.SetValue(SalesTaxState & " TAX AGENCY")
            Dim msgSetResponse As IMsgSetResponse = qbSessionManager.DoRequests(msgSetRequest)
            ' Only one request was appended, so the first response is the only one to check.
            Dim response As IResponse = msgSetResponse.ResponseList.GetAt(0)
            If response.StatusCode <> 0 Then
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function


    ''' <summary>
    ''' Returns True when an item query filtered on the exact full name comes back with status 0. A
    ''' nonzero status, an empty response or any exception gives False.
    ''' </summary>
    Public Function CheckForItem(ByVal qbSessionManager As QBSessionManager, ByVal msgSetRequest As IMsgSetRequest, ByVal Number As String) As Boolean
        Dim myDataSet As New DataSet, msgSetResponse As IMsgSetResponse
        Try
            msgSetRequest.ClearRequests()
            msgSetRequest.Attributes.OnError = ENRqOnError.roeContinue
            Dim ItemQueryRq As IItemQuery = msgSetRequest.AppendItemQueryRq
            'set filters for query
            ItemQueryRq.ORListQuery.FullNameList.Add(Number)

            msgSetResponse = qbSessionManager.DoRequests(msgSetRequest)
            If msgSetResponse Is Nothing Or msgSetResponse.ResponseList Is Nothing Or msgSetResponse.ResponseList.Count <= 0 Then
                Return False
            End If
            Dim strSR As New StringReader(msgSetResponse.ToXMLString)
            ' The response XML is loaded into a DataSet, and the query's result element becomes
            ' the table ItemQueryRs, whose first row carries statusCode.
            myDataSet.ReadXml(strSR, XmlReadMode.Auto)

            ' statusCode is read from XML as text, and VB converts it for the numeric comparison.
            ' A missing table or row raises an exception, which returns False.
            If myDataSet.Tables("ItemQueryRs").Rows(0)("statusCode") <> 0 Then
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function
    ''' <summary>
    ''' Works the same way as CheckForItem, but runs an account query by full name and reads the
    ''' status from the AccountQueryRs table.
    ''' </summary>
    Public Function CheckForAccountNumber(ByVal qbSessionManager As QBSessionManager, ByVal msgSetRequest As IMsgSetRequest, ByVal Number As String) As Boolean
        Dim myDataSet As New DataSet, msgSetResponse As IMsgSetResponse
        Try
            msgSetRequest.ClearRequests()
            msgSetRequest.Attributes.OnError = ENRqOnError.roeContinue
            Dim oAcctQuery As IAccountQuery = msgSetRequest.AppendAccountQueryRq
            'set filters for query
            oAcctQuery.ORAccountListQuery.FullNameList.Add(Number)

            msgSetResponse = qbSessionManager.DoRequests(msgSetRequest)
            If msgSetResponse Is Nothing Or msgSetResponse.ResponseList Is Nothing Or msgSetResponse.ResponseList.Count <= 0 Then
                Return False
            End If
            Dim strSR As New StringReader(msgSetResponse.ToXMLString)
            myDataSet.ReadXml(strSR, XmlReadMode.Auto)

            If myDataSet.Tables("AccountQueryRs").Rows(0)("statusCode") <> 0 Then
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function
    ''' <summary>
    ''' Returns a DataSet built from an account query for active accounts. Every path returns the
    ''' same DataSet, so on failure it may be empty or may hold a response with a nonzero
    ''' statusCode. Callers must check the contents themselves.
    ''' </summary>
    Public Function ReadAllAccountNumbers(ByVal qbSessionManager As QBSessionManager, ByVal msgSetRequest As IMsgSetRequest) As DataSet
        Dim myDataSet As New DataSet, msgSetResponse As IMsgSetResponse
        Try
            msgSetRequest.ClearRequests()
            msgSetRequest.Attributes.OnError = ENRqOnError.roeContinue
            Dim oAcctQuery As IAccountQuery = msgSetRequest.AppendAccountQueryRq
            'set filters for query
            oAcctQuery.ORAccountListQuery.AccountListFilter.ActiveStatus.SetValue(ENActiveStatus.asActiveOnly)
            ' Filters by a name range whose lower bound is "!", instead of listing names, combined
            ' with the active-only filter above.
            oAcctQuery.ORAccountListQuery.AccountListFilter.ORNameFilter.NameRangeFilter.FromName.SetValue("!")
            msgSetResponse = qbSessionManager.DoRequests(msgSetRequest)
            If msgSetResponse Is Nothing Or msgSetResponse.ResponseList Is Nothing Or msgSetResponse.ResponseList.Count <= 0 Then
                Return myDataSet
            End If
            Dim strSR As New StringReader(msgSetResponse.ToXMLString)
            myDataSet.ReadXml(strSR, XmlReadMode.Auto)

            ' Both branches return the parsed DataSet, so this status check does not change the
            ' result.
            If myDataSet.Tables("AccountQueryRs").Rows(0)("statusCode") <> 0 Then
                Return myDataSet
            End If
            Return myDataSet
        Catch ex As Exception
            Return myDataSet
        End Try
    End Function

    ''' <summary>
    ''' Works like ReadAllAccountNumbers but queries active sales-tax codes with the same "!"
    ''' name-range lower bound. The result tables come from the SalesTaxCodeQueryRs response.
    ''' </summary>
    Public Function ReadAllTaxCodes(ByVal qbSessionManager As QBSessionManager, ByVal msgSetRequest As IMsgSetRequest) As DataSet
        Dim myDataSet As New DataSet, msgSetResponse As IMsgSetResponse
        Try
            msgSetRequest.ClearRequests()
            msgSetRequest.Attributes.OnError = ENRqOnError.roeContinue
            Dim salesTaxQueryRq As ISalesTaxCodeQuery = msgSetRequest.AppendSalesTaxCodeQueryRq
            'set filters for query
            salesTaxQueryRq.ORListQuery.ListFilter.ActiveStatus.SetValue(ENActiveStatus.asActiveOnly)
            salesTaxQueryRq.ORListQuery.ListFilter.ORNameFilter.NameRangeFilter.FromName.SetValue("!")
            msgSetResponse = qbSessionManager.DoRequests(msgSetRequest)
            If msgSetResponse Is Nothing Or msgSetResponse.ResponseList Is Nothing Or msgSetResponse.ResponseList.Count <= 0 Then
                Return myDataSet
            End If
            Dim strSR As New StringReader(msgSetResponse.ToXMLString)
            myDataSet.ReadXml(strSR, XmlReadMode.Auto)

            If myDataSet.Tables("SalesTaxCodeQueryRs").Rows(0)("statusCode") <> 0 Then
                Return myDataSet
            End If
            Return myDataSet
        Catch ex As Exception
            Return myDataSet
        End Try
    End Function

    ''' <summary>
    ''' Creates a QuickBooks item named ItemNum, as an inventory or non-inventory item, from the
    ''' local inventory record for StockNum. StatusMsg returns the response's statusMessage, or an
    ''' exception message. The Boolean is True only when the first response has status 0.
    ''' </summary>
    Public Function AddItem(ByVal qbSessionManager As QBSessionManager, ByVal msgSetRequest As IMsgSetRequest, ByVal ItemNum As String,
    ByVal StockNum As String, ByVal SupplierName As String, ByVal UnitCost As Double, ByVal Taxable As Boolean, ByRef StatusMsg As String, Optional ByVal Description As String = "") As Boolean
        Dim IntAccount As String, COGSAccount As String, AssetAccount As String, ExpenseAccount As String, TaxableSalesTax As String,
             NonTaxableSalesTax As String
        Dim QbSetting2 As String, QbSetting4 As String, QbSetting6 As String, QbSetting8 As String,
            QbSetting13 As String, QbSetting14 As String, QbSetting15 As String, QbSetting16 As String, QbSetting17 As String,
            QbSetting18 As Integer, UseInvCost As Boolean, UsePartNum As Boolean
        Dim msgSetResponse As IMsgSetResponse, SalesPrice As Single, PartDescription As String, ReOrderQty As Integer,
            ItemType As String
        Dim myDataSet As New DataSet
        Dim GetPridaniaPartInfo As New InventoryInfo
        Dim GetCon As New ConnectionStrings
        Dim iRs As System.Data.DataSet
        ' ReadQbConfigConfig fills its arguments by position, so the order of these eighteen
        ' variables decides which configured account or tax code each one receives.
        GetCon.ReadQbConfigConfig(COGSAccount, QbSetting2, IntAccount, QbSetting4,
                                  AssetAccount, QbSetting6, ExpenseAccount, QbSetting8,
                                  UsePartNum, UseInvCost, TaxableSalesTax, NonTaxableSalesTax,
                                  QbSetting13, QbSetting14, QbSetting15, QbSetting16, QbSetting17, QbSetting18)

        iRs = GetPridaniaPartInfo.GetInfo(StockNum)
        ' When the stock number has a local inventory record, its NonInventory flag picks the item
        ' type and its description, reorder quantity and selling price are used. When there is no
        ' record, the item is non-inventory with the caller's Description, no reorder point and a
        ' zero price.
        If iRs.Tables("Inventory").Rows.Count > 0 Then
            If iRs.Tables("Inventory").Rows(0)("NonInventory") = False Then
                ItemType = "Inventory"
            Else
                ItemType = "NonInventory"
            End If
            ' A null PartDescription becomes an empty string, so the later length check leaves the
            ' purchase and sales descriptions unset.
            If CheckNull(iRs.Tables("Inventory").Rows(0)("PartDescription")) = False Then
                PartDescription = iRs.Tables("Inventory").Rows(0)("PartDescription")
            Else
                PartDescription = ""
            End If
            ReOrderQty = iRs.Tables("Inventory").Rows(0)("ReOrderQty")
            SalesPrice = iRs.Tables("Inventory").Rows(0)("OemSellingPrice")
        Else
            ItemType = "NonInventory"
            PartDescription = Description
            ReOrderQty = 0
            SalesPrice = 0.0
        End If
        Try
            msgSetRequest.ClearRequests()
            msgSetRequest.Attributes.OnError = ENRqOnError.roeContinue
            ' Inventory items need asset, COGS and income accounts and start with zero quantity on
            ' hand. Non-inventory items use the SalesAndPurchase aggregate with income and expense
            ' accounts instead.
            If ItemType = "Inventory" Then
                Dim oItemInvAdd As IItemInventoryAdd = msgSetRequest.AppendItemInventoryAddRq
                'Add fields to oItemInvAdd
                oItemInvAdd.AssetAccountRef.FullName.SetValue(AssetAccount)
                oItemInvAdd.COGSAccountRef.FullName.SetValue(COGSAccount)
                oItemInvAdd.IncomeAccountRef.FullName.SetValue(IntAccount)
                ' The inventory date is today's date formatted with the application's configured
                ' date format.
                oItemInvAdd.InventoryDate.SetValue(Format(Now, GlobalS.ComputerDateFormat))
                oItemInvAdd.IsActive.SetValue(True)
                oItemInvAdd.Name.SetValue(ItemNum)
                oItemInvAdd.PrefVendorRef.FullName.SetValue(SupplierName)
                oItemInvAdd.PurchaseCost.SetValue(Format(UnitCost, "#########0.00000"))
                If Len(Trim(PartDescription)) > 0 Then
                    oItemInvAdd.PurchaseDesc.SetValue(PartDescription)
                    oItemInvAdd.SalesDesc.SetValue(PartDescription)
                End If
                ' A sales-tax code reference is sent only when UseSalesTaxFlag equals 1. The
                ' Taxable argument then chooses between the configured taxable and non-taxable
                ' code names.
                If UseSalesTaxFlag = 1 Then
                    If Taxable Then
                        oItemInvAdd.SalesTaxCodeRef.FullName.SetValue(TaxableSalesTax)
                    Else
                        oItemInvAdd.SalesTaxCodeRef.FullName.SetValue(NonTaxableSalesTax)
                    End If
                End If
                oItemInvAdd.QuantityOnHand.SetValue(0.0)
                oItemInvAdd.ReorderPoint.SetValue(ReOrderQty)
                oItemInvAdd.SalesPrice.SetValue(Format(SalesPrice, "#########0.00000"))
            Else
                ItemType = "NonInventory"
                Dim ItemNonInvAdd As IItemNonInventoryAdd
                'Adds IntuitItemNonInventoryAddRq aggregate and inserts into request msg set
                ItemNonInvAdd = msgSetRequest.AppendItemNonInventoryAddRq()
                'Populate required fields
                ItemNonInvAdd.Name.SetValue(ItemNum)
                'WE ARE SELECTIVELY INCLUDING OPTIONAL FIELDS
                'SalesAndPurchase   USING AN AGGREGATE
                'income account
                ItemNonInvAdd.ORSalesPurchase.SalesAndPurchase.IncomeAccountRef.FullName.SetValue(IntAccount)
                'prefered vendor
                ItemNonInvAdd.ORSalesPurchase.SalesAndPurchase.PrefVendorRef.FullName.SetValue(SupplierName)
                'purchase cost
                ItemNonInvAdd.ORSalesPurchase.SalesAndPurchase.PurchaseCost.SetValue(Format(UnitCost, "#########0.00000"))
                ' Descriptions are set only when they contain something other than spaces, so
                ' blank text does not overwrite QuickBooks defaults.
                If Len(Trim(PartDescription)) > 0 Then
                    'purchase description
                    ItemNonInvAdd.ORSalesPurchase.SalesAndPurchase.PurchaseDesc.SetValue(PartDescription)
                    'sales description
                    ItemNonInvAdd.ORSalesPurchase.SalesAndPurchase.SalesDesc.SetValue(PartDescription)
                End If
                'sales price
                ItemNonInvAdd.ORSalesPurchase.SalesAndPurchase.SalesPrice.SetValue(Format(SalesPrice, "#########0.00000"))
                ItemNonInvAdd.ORSalesPurchase.SalesAndPurchase.ExpenseAccountRef.FullName.SetValue(ExpenseAccount)
                'sales tax code
                If UseSalesTaxFlag = 1 Then
                    If Taxable Then
                        ItemNonInvAdd.SalesTaxCodeRef.FullName.SetValue(TaxableSalesTax)
                    Else
                        ItemNonInvAdd.SalesTaxCodeRef.FullName.SetValue(NonTaxableSalesTax)
                    End If
                End If

            End If


            'Perform request
            msgSetResponse = qbSessionManager.DoRequests(msgSetRequest)
            ' GetAt(0) is taken before the XML is parsed, so its StatusCode decides the return
            ' value even if reading the message below fails.
            Dim response As IResponse = msgSetResponse.ResponseList.GetAt(0)
            Dim strSR As New StringReader(msgSetResponse.ToXMLString)
            myDataSet.ReadXml(strSR, XmlReadMode.Auto)
            ' The response table name depends on the item type, for example ItemInventoryAddRs for
            ' inventory items. A missing table or statusMessage column puts the exception text in
            ' StatusMsg without changing the outcome.
            Try
                If ItemType = "Inventory" Then
                    StatusMsg = myDataSet.Tables("ItemInventoryAddRs").Rows(0)("statusMessage")
                Else
                    StatusMsg = myDataSet.Tables("ItemNonInventoryAddRs").Rows(0)("statusMessage")
                End If
            Catch ex As Exception
                StatusMsg = ex.Message
            End Try


            If response.StatusCode <> 0 Then
                Return False
            End If
        Catch ex As Exception
            StatusMsg = ex.Message
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Builds one purchase order from the Purchase table. Header fields come from row 0, and every
    ''' row, including row 0, becomes a line item. Returns True only when QuickBooks accepts the
    ''' order. After a successful add, the parsed response is passed on with the PO number.
    ''' </summary>
    Public Function AddPurchase(ByVal qbSessionManager As QBSessionManager, ByVal msgSetRequest As IMsgSetRequest, ByVal PurchaseDs As System.Data.DataSet, ByVal SupplierName As String) As Boolean
        Dim ExpenseAccount As String, AssetAccount As String, COGSAccount As String,
        iAccount As String, TaxableSalesTax As String, NonTaxableSalesTax As String,
        UseInvCost As Boolean, UsePartNum As Boolean, ItemName As String
        Dim QbSetting2 As String, QbSetting4 As String, QbSetting6 As String, QbSetting8 As String,
            QbSetting13 As String, QbSetting14 As String, QbSetting15 As String, QbSetting16 As String, QbSetting17 As String,
            QbSetting18 As Integer

        Dim GetCon As New ConnectionStrings, UpperBound As Integer
        Dim msgSetResponse As IMsgSetResponse
        GetCon.ReadQbConfigConfig(COGSAccount, QbSetting2, iAccount, QbSetting4,
                                  AssetAccount, QbSetting6, ExpenseAccount, QbSetting8,
                                  UsePartNum, UseInvCost, TaxableSalesTax, NonTaxableSalesTax,
                                  QbSetting13, QbSetting14, QbSetting15, QbSetting16, QbSetting17, QbSetting18)

        Try
            msgSetRequest.ClearRequests()
            msgSetRequest.Attributes.OnError = ENRqOnError.roeContinue
            Dim itemPOAdd As IPurchaseOrderAdd = msgSetRequest.AppendPurchaseOrderAddRq
            'populate purchase order header fields
            itemPOAdd.RefNumber.SetValue(PurchaseDs.Tables("Purchase").Rows(0)("PONum"))
            itemPOAdd.TxnDate.SetValue(PurchaseDs.Tables("Purchase").Rows(0)("PoDate"))
            If CheckNull(PurchaseDs.Tables("Purchase").Rows(0)("FobPoint")) = False Then
                ' FOB is cut to 13 characters and Memo to 4095, so longer local text is truncated
                ' instead of being rejected.
                itemPOAdd.FOB.SetValue(Left(PurchaseDs.Tables("Purchase").Rows(0)("FobPoint"), 13))
            End If
            If CheckNull(PurchaseDs.Tables("Purchase").Rows(0)("Comment")) = False Then
                itemPOAdd.Memo.SetValue(Left(PurchaseDs.Tables("Purchase").Rows(0)("Comment"), 4095))
            End If
            itemPOAdd.VendorRef.FullName.SetValue(SupplierName)
            If CheckNull(PurchaseDs.Tables("Purchase").Rows(0)("ShipVia")) = False Then
                itemPOAdd.ShipMethodRef.FullName.SetValue(PurchaseDs.Tables("Purchase").Rows(0)("ShipVia"))
            End If
            If CheckNull(PurchaseDs.Tables("Purchase").Rows(0)("Terms")) = False Then
                itemPOAdd.TermsRef.FullName.SetValue(PurchaseDs.Tables("Purchase").Rows(0)("Terms"))
            End If
            itemPOAdd.IsToBePrinted.SetValue(False)
            ' A drop-ship order sends the stored drop-ship address as up to five address lines.
            ' Any other order ships to the company's own name, street and city/state/zip, taken
            ' from class-level fields.
            If PurchaseDs.Tables("Purchase").Rows(0)("DropShipItem") = True Then
                Dim Address1 As String = "", Address2 As String = "", Address3 As String = "", Address4 As String = "",
                    Address5 As String = ""
                If CheckNull(PurchaseDs.Tables("Purchase").Rows(0)("DropShipAddress")) = False Then
                    Dim i As Integer,
                     ParseAddr As String = PurchaseDs.Tables("Purchase").Rows(0)("DropShipAddress")
                    Dim NewAddr As String, AddrArr() As String
                    NewAddr = ""
                    ' Every line-feed character is removed so that only carriage returns separate
                    ' lines. For example, "A" CR LF "B" CR LF "C" becomes "A" CR "B" CR "C", and
                    ' splitting it gives three parts with UpperBound 2.
                    For i = 1 To Len(ParseAddr)
                        If Mid(ParseAddr, i, 1) <> Chr(10) Then
                            NewAddr = NewAddr & Mid(ParseAddr, i, 1)
                        End If
                    Next i
                    AddrArr = NewAddr.Split(Chr(13))
                    UpperBound = AddrArr.GetUpperBound(0)
                    ' An address of more than five lines sends its first five.
                    If UpperBound = 0 Then
                        ' Each address line is cut to 41 characters.
                        Address1 = Left(AddrArr(0), 41)
                    End If
                    If UpperBound = 1 Then
                        Address1 = Left(AddrArr(0), 41)
                        Address2 = Left(AddrArr(1), 41)
                    End If
                    If UpperBound = 2 Then
                        Address1 = Left(AddrArr(0), 41)
                        Address2 = Left(AddrArr(1), 41)
                        Address3 = Left(AddrArr(2), 41)
                    End If
                    If UpperBound = 3 Then
                        Address1 = Left(AddrArr(0), 41)
                        Address2 = Left(AddrArr(1), 41)
                        Address3 = Left(AddrArr(2), 41)
                        Address4 = Left(AddrArr(3), 41)
                    End If
                    If UpperBound >= 4 Then
                        Address1 = Left(AddrArr(0), 41)
                        Address2 = Left(AddrArr(1), 41)
                        Address3 = Left(AddrArr(2), 41)
                        Address4 = Left(AddrArr(3), 41)
                        Address5 = Left(AddrArr(4), 41)
                    End If

                    ' Lines that are empty after trimming are not sent, so a blank line between
                    ' two text lines leaves that address field unset, and later lines keep their
                    ' positions.
                    If Len(Trim(Address1)) > 0 Then
                        itemPOAdd.ShipAddress.Addr1.SetValue(Address1)
                    End If
                    If Len(Trim(Address2)) > 0 Then
                        itemPOAdd.ShipAddress.Addr2.SetValue(Address2)
                    End If
                    If Len(Trim(Address3)) > 0 Then
                        itemPOAdd.ShipAddress.Addr3.SetValue(Address3)
                    End If
                    If Len(Trim(Address4)) > 0 Then
                        itemPOAdd.ShipAddress.Addr4.SetValue(Address4)
                    End If
                    If Len(Trim(Address5)) > 0 Then
                        itemPOAdd.ShipAddress.Addr5.SetValue(Address5)
                    End If
                End If
            Else
                ' The third line combines city, state and zip as "City, ST  Zip", with two spaces
                ' before the zip.
                itemPOAdd.ShipAddress.Addr1.SetValue(CompanyName1)
                itemPOAdd.ShipAddress.Addr2.SetValue(CompanyStreet)
                itemPOAdd.ShipAddress.Addr3.SetValue(CompanyCity & ", " & CompanyState & "  " & CompanyZip)
            End If
            Dim lineItemIndex As Integer
            ' If both UseInvCost and UsePartNum are set, the manufacturer part number wins because
            ' it is assigned second. If neither is set, ItemName keeps the value it had before.
            For lineItemIndex = 0 To PurchaseDs.Tables("Purchase").Rows.Count - 1
                If UsePartNum = True Then
                    ItemName = PurchaseDs.Tables("Purchase").Rows(lineItemIndex)("StockNum")
                End If
                If UseInvCost = True Then
                    ItemName = PurchaseDs.Tables("Purchase").Rows(lineItemIndex)("ManfPartNum")
                End If
                ' Append adds a new line, and GetAt(lineItemIndex) then reaches that same line.
                ' This works only because ClearRequests left the new order's line list empty, so
                ' list positions match row indexes.
                itemPOAdd.ORPurchaseOrderLineAddList.Append().PurchaseOrderLineAdd.ItemRef.FullName.SetValue(ItemName)
                itemPOAdd.ORPurchaseOrderLineAddList.GetAt(lineItemIndex).PurchaseOrderLineAdd.Quantity.SetValue(PurchaseDs.Tables("Purchase").Rows(lineItemIndex)("Qty"))
                ' The line rate is the row's UnitCost formatted to five decimals. Quantity is the
                ' row's Qty, passed unchanged.
                itemPOAdd.ORPurchaseOrderLineAddList.GetAt(lineItemIndex).PurchaseOrderLineAdd.Rate.SetValue(Format(PurchaseDs.Tables("Purchase").Rows(lineItemIndex)("UnitCost"), "########0.00000"))

            Next
            'Perform request
            msgSetResponse = qbSessionManager.DoRequests(msgSetRequest)
            Dim response As IResponse = msgSetResponse.ResponseList.GetAt(0)
            ' An exception anywhere above, or a nonzero status, returns False before the response
            ' is parsed. A non-drop-ship order never reaches the code below when it fails.
            If response.StatusCode <> 0 Then
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
        ' Runs only after a successful add. The response XML is parsed into a DataSet and handed
        ' to SetVicTxId_EditSequence_s with the PoNum of row 0.
        Dim strSR As New StringReader(msgSetResponse.ToXMLString)
        Dim myDataSet As New DataSet
        myDataSet.ReadXml(strSR, XmlReadMode.Auto)
        SetVicTxId_EditSequence_s(myDataSet, PurchaseDs.Tables("Purchase").Rows(0)("PoNum"))
        Return True
    End Function


End Class
End Namespace
