' Sends QBFC requests to QuickBooks: it adds new lines to an existing QuickBooks purchase order,
' looks up purchase orders, sales receipts, invoices, sales orders and items by reference number
' or full name, and posts item receipts for quantities received locally but not yet in QuickBooks.
' Each method takes an open QBSessionManager and a shared IMsgSetRequest, clears that request
' first and sets continue-on-error, so one request object can be passed from call to call without
' leftover requests. The lookup methods turn the response XML into a DataSet with ReadXml and
' return that DataSet even when the call failed, so callers must check its tables themselves.
' CheckAndReceiveLineItem_s builds on GetQbPoInfo and the locally stored PO data, comparing them
' line by line before it sends receipts.
Imports System.IO
Imports Interop.QBFC6

Namespace PRIDANIA
Partial Public Class QuickBooksInfo

    ''' <summary>
    ''' Modifies the QuickBooks purchase order for the first row's PoNum. Lines that already carry a
    ''' TxnLineID are kept and the rest are appended as new lines; the returned TxnID and
    ''' EditSequence are then stored locally. Returns True only when QuickBooks accepts the change.
    ''' A non-zero status or any exception gives False and skips the local update. SupplierName is
    ''' not read here.
    ''' </summary>
    Public Function AddPurchaseLineItem(ByVal qbSessionManager As QBSessionManager, ByVal msgSetRequest As IMsgSetRequest, ByVal PurchaseDs As DataSet, ByVal SupplierName As String) As Boolean
        Dim Connection As New ConnectionStrings
        Dim PurchaseInfo As New PurchaseInfo
        Dim dsPridaniaReturn As New DataSet
        Dim dsPridaniaPoInfo As DataSet
        ' The local PO lines drive the loop below, and PurchaseDs rows are read at the same index,
        ' so row n of each set is treated as the same line.
        dsPridaniaPoInfo = PurchaseInfo.GetPurchaseInfo(PurchaseDs.Tables("Purchase").Rows(0)("PoNum"), "PONumAutoNum", "")
        ' A mod request must name the transaction by TxnID and carry the EditSequence QuickBooks
        ' last issued for it; a stale EditSequence makes QuickBooks reject the whole change, which
        ' is the 3200 case handled below.
        Dim sPridaniaTxnIdFromOrderAccepted As String = PurchaseInfo.GetPridaniaTxnID(PurchaseDs.Tables("Purchase").Rows(0)("PoNum"))
        Dim sPridaniaEditSequence As String = PurchaseInfo.GetPridaniaEditSequence(PurchaseDs.Tables("Purchase").Rows(0)("PoNum"))
        Dim strAccountName As String
        Dim strAccountFullName As String
        Dim strInventoryAccountName As String
        Dim strInventoryAccountFullName As String
        Dim strJobAccountName As String
        Dim strJobAccountFullName As String
        Dim strJobName As String
        Dim strSalesIncomeLineAccount As String
        Dim strCostOfGoodsSoldLineAccount As String
        Dim strAssetLineAccount As String
        Dim intMaxJobName As Integer
        Dim strJobNameCombination As String
        Dim strSerialNumCustFieldName As String
        Dim strSerialNumCustFieldValue As String
        Dim strLotNumberCustFieldName As String
        Dim strLotNumberCustFieldValue As String
        Dim blnUseSupplierItemNumber As Boolean
        Dim blnUseManfItemNumber As Boolean

        'Read PridaniaProfile Variables
        Connection.ReadQbConfigConfig(strAccountName, _
                                        strAccountFullName, strInventoryAccountName, strInventoryAccountFullName, _
                                        strJobAccountName, strJobAccountFullName, strJobName, _
                                        strSalesIncomeLineAccount, _
                                        blnUseSupplierItemNumber, blnUseManfItemNumber, _
                                        strCostOfGoodsSoldLineAccount, strAssetLineAccount, _
                                        strJobNameCombination, _
                                        strSerialNumCustFieldName, strSerialNumCustFieldValue, _
                                        strLotNumberCustFieldName, strLotNumberCustFieldValue, _
                                        intMaxJobName)
        Dim iCurrentRow As Integer
        Dim purchase As IPurchaseOrderMod
        Dim purchaseLineItemAdd As IPurchaseOrderLineMod
        Dim oMsgSetResponse As IMsgSetResponse
        Dim oPurchaseResponse As IResponse
        Dim strQbItemNumber As String

        Try
            ' Clearing drops any request left in the shared message set by an earlier call, so
            ' DoRequests below sends only this modification.
            msgSetRequest.ClearRequests()
            msgSetRequest.Attributes.OnError = ENRqOnError.roeContinue
            purchase = msgSetRequest.AppendPurchaseOrderModRq()
            purchase.TxnID.SetValue(sPridaniaTxnIdFromOrderAccepted)
            purchase.EditSequence.SetValue(sPridaniaEditSequence)
            purchase.IsToBePrinted.SetValue(False)

            ' Existing lines are repeated in the mod request with their TxnLineID because a
            ' purchase order mod that carries a line list removes any line left out of that list.
            For iCurrentRow = 1 To dsPridaniaPoInfo.Tables("Purchase").Rows.Count
                ' A line with a stored TxnLineID already exists in QuickBooks, so only its ID is
                ' sent, and its item, quantity and rate are left unchanged.
                If Not CheckNull(dsPridaniaPoInfo.Tables("Purchase").Rows(iCurrentRow - 1)("TxnLineID")) Then
                    purchaseLineItemAdd = purchase.ORPurchaseOrderLineModList.Append.PurchaseOrderLineMod
                    purchaseLineItemAdd.TxnLineID.SetValue(dsPridaniaPoInfo.Tables("Purchase").Rows(iCurrentRow - 1)("TxnLineID"))
                Else

                    purchaseLineItemAdd = purchase.ORPurchaseOrderLineModList.Append.PurchaseOrderLineMod
                    ' TxnLineID -1 makes QuickBooks add this line as a new one instead of matching
                    ' an existing line.
                    purchaseLineItemAdd.TxnLineID.SetValue(-1)
                    If blnUseSupplierItemNumber = True Then
                        strQbItemNumber = PurchaseDs.Tables("Purchase").Rows(iCurrentRow - 1)("StockNum")

                    End If
                    ' The two flags are checked separately, so when both are set the manufacturer
                    ' part number overwrites the supplier stock number; the chosen value must
                    ' match an item's FullName in QuickBooks.
                    If blnUseManfItemNumber = True Then
                        strQbItemNumber = PurchaseDs.Tables("Purchase").Rows(iCurrentRow - 1)("ManfPartNum")

                    End If

                    purchaseLineItemAdd.ItemRef.FullName.SetValue(strQbItemNumber)
                    purchaseLineItemAdd.Quantity.SetValue(PurchaseDs.Tables("Purchase").Rows(iCurrentRow - 1)("Qty"))
                    ' The cost is formatted to five decimals, so 12.3456789 becomes "12.34568" and
                    ' 0.5 becomes "0.50000"; Visual Basic converts that string back to a number
                    ' for SetValue.
                    purchaseLineItemAdd.Rate.SetValue(Format(PurchaseDs.Tables("Purchase").Rows(iCurrentRow - 1)("UnitCost"), "########0.00000"))

                End If

            Next

            ' DoRequests sends the message set through the open session and waits for the reply;
            ' the response list holds one response per appended request, so index 0 is this
            ' purchase order mod.
            oMsgSetResponse = qbSessionManager.DoRequests(msgSetRequest)
            oPurchaseResponse = oMsgSetResponse.ResponseList.GetAt(0)

            If oPurchaseResponse.StatusCode <> 0 Then

                ' The code treats status 3200 as an out-of-date order, as its message says: the PO
                ' changed in QuickBooks after its EditSequence was stored, and the user is told to
                ' synchronize it by hand. Other non-zero statuses return False without any
                ' message.
                If oPurchaseResponse.StatusCode = 3200 Then
                    Dim result As MsgBoxResult = MsgBox("The Purchase Order # " + PurchaseDs.Tables("Purchase").Rows(0)("PoNum") + " is Out of Date" + vbCr + "This Purchase Order may have been edited inside Quick Books" + vbCr + "You will need to manually Synchronize this P.O. on Both Systems" + vbCr + "Then go to Utilites and Select Synchronize PRIDANIA P.O. to Quick Books P.O.", MsgBoxStyle.Critical, "Cannot Process this Request")

                End If
                AddPurchaseLineItem = False
                Exit Function
            End If
        Catch ex As Exception
            ' Any exception returns False without reporting it, for example a missing table or
            ' column in either data set, or an error raised by the QuickBooks call.
            AddPurchaseLineItem = False
            Exit Function

        End Try
        ' This point is reached only after a zero status. The full response XML is loaded into a
        ' DataSet so that the new TxnID and EditSequence can be saved for the next modification of
        ' this PO.
        Dim swXML As System.IO.StringReader = New IO.StringReader(oMsgSetResponse.ToXMLString())
        dsPridaniaReturn.ReadXml(swXML)
        SetVicTxId_EditSequence_s(dsPridaniaReturn, PurchaseDs.Tables("Purchase").Rows(0)("PoNum")) 'This function updates the TxnId and the Sequence Number from Quick Books to the Pridania Database
        AddPurchaseLineItem = True
    End Function

    ''' <summary>
    ''' Returns True when a purchase order with reference number PoNum is found and the query status
    ''' is 0; an empty response, a non-zero status or any exception gives False.
    ''' </summary>
    Public Function CheckForPO(ByVal qbSessionManager As QBSessionManager, ByVal msgSetRequest As IMsgSetRequest, ByVal PoNum As String) As Boolean
        Dim oMsgSetResponse As IMsgSetResponse
        Dim dsPridaniaReturn As New DataSet
        Try

            msgSetRequest.ClearRequests()
            msgSetRequest.Attributes.OnError = ENRqOnError.roeContinue

            ' Set the request
            Dim qryPO As IPurchaseOrderQuery
            qryPO = msgSetRequest.AppendPurchaseOrderQueryRq()
            ' RefNumberList filters on the reference number, so PoNum must be the order's
            ' RefNumber in QuickBooks.
            qryPO.ORTxnQuery.RefNumberList.Add(PoNum)

            ' Returned elements are limited to RefNumber because only the status is read here, not
            ' the order's contents.
            qryPO.IncludeRetElementList.Add("RefNumber")

            ' Do the request and get the response message set in XML format
            oMsgSetResponse = qbSessionManager.DoRequests(msgSetRequest)

            ' Or evaluates every operand, so a Nothing response throws on the second test and ends
            ' in the Catch, which also returns False.
            If oMsgSetResponse Is Nothing Or oMsgSetResponse.ResponseList Is Nothing Or oMsgSetResponse.ResponseList.Count <= 0 Then
                Return False
            End If

            Dim _sr As System.IO.StringReader = New IO.StringReader(oMsgSetResponse.ToXMLString())
            dsPridaniaReturn.ReadXml(_sr)
            ' ReadXml names tables after XML elements, so the query response element becomes table
            ' PurchaseOrderQueryRs with its statusCode attribute as a column; row 0 belongs to the
            ' only query sent.
            If dsPridaniaReturn.Tables("PurchaseOrderQueryRs").Rows(0)("statusCode") <> 0 Then
                Return False
            End If
            CheckForPO = True
        Catch ex As Exception
            CheckForPO = False
            Exit Function

        End Try

    End Function
    ''' <summary>
    ''' Returns the PurchaseOrderQuery response for PoNum as a DataSet. Line items are included, so
    ''' the order's lines come back as PurchaseOrderLineRet rows, which CheckAndReceiveLineItem_s
    ''' reads. Every path returns the same DataSet object: it is empty when nothing came back or an
    ''' exception occurred before ReadXml, and it is filled when parsing succeeded.
    ''' </summary>
    Public Function GetQbPoInfo(ByVal qbSessionManager As QBSessionManager, ByVal msgSetRequest As IMsgSetRequest, ByVal PoNum As String) As DataSet
        Dim oMsgSetResponse As IMsgSetResponse
        Dim dsPridaniaReturn As New DataSet
        Try

            msgSetRequest.ClearRequests()
            msgSetRequest.Attributes.OnError = ENRqOnError.roeContinue

            ' Set the request
            Dim qryPO As IPurchaseOrderQuery
            qryPO = msgSetRequest.AppendPurchaseOrderQueryRq()
            qryPO.ORTxnQuery.RefNumberList.Add(PoNum)
            qryPO.IncludeLineItems.SetValue(True)
            ' Do the request and get the response message set in XML format
            oMsgSetResponse = qbSessionManager.DoRequests(msgSetRequest)

            If oMsgSetResponse Is Nothing Or oMsgSetResponse.ResponseList Is Nothing Or oMsgSetResponse.ResponseList.Count <= 0 Then
                GetQbPoInfo = dsPridaniaReturn
                Exit Function
            End If

            Dim _sr As System.IO.StringReader = New IO.StringReader(oMsgSetResponse.ToXMLString())
            dsPridaniaReturn.ReadXml(_sr)
            ' Both branches return the filled DataSet, and this check only ends the function
            ' early, so a caller must read statusCode itself to tell success from a rejected
            ' query.
            If dsPridaniaReturn.Tables("PurchaseOrderQueryRs").Rows(0)("statusCode") <> 0 Then
                GetQbPoInfo = dsPridaniaReturn
                Exit Function
            End If
            GetQbPoInfo = dsPridaniaReturn
        Catch ex As Exception
            GetQbPoInfo = dsPridaniaReturn
            Exit Function

        End Try

    End Function

    ''' <summary>
    ''' Looks up a sales receipt by reference number SoNum with its lines and returns the parsed
    ''' response under the same return rules as GetQbPoInfo.
    ''' </summary>
    Public Function GetQbSalesReceiptInfo(ByVal qbSessionManager As QBSessionManager, ByVal msgSetRequest As IMsgSetRequest, ByVal SoNum As String) As DataSet
        Dim oMsgSetResponse As IMsgSetResponse
        Dim dsPridaniaReturn As New DataSet
        Try

            msgSetRequest.ClearRequests()
            msgSetRequest.Attributes.OnError = ENRqOnError.roeContinue

            ' Set the request
            Dim qrySales As ISalesReceiptQuery
            qrySales = msgSetRequest.AppendSalesReceiptQueryRq()

            qrySales.ORTxnQuery.RefNumberList.Add(SoNum)
            qrySales.IncludeLineItems.SetValue(True)

            ' Do the request and get the response message set in XML format
            oMsgSetResponse = qbSessionManager.DoRequests(msgSetRequest)

            If oMsgSetResponse Is Nothing Or oMsgSetResponse.ResponseList Is Nothing Or oMsgSetResponse.ResponseList.Count <= 0 Then
                GetQbSalesReceiptInfo = dsPridaniaReturn
                Exit Function
            End If
            Dim _sr As System.IO.StringReader = New IO.StringReader(oMsgSetResponse.ToXMLString())
            ' Before parsing, the raw response XML is also written to SalesReceiptInfo.xml, a path
            ' relative to the process's current directory. A StreamWriter opened this way
            ' overwrites the file on each call. If the file cannot be opened, the Catch returns
            ' the still-empty DataSet.
            Dim _sw As StreamWriter = New StreamWriter("SalesReceiptInfo.xml")
            _sw.Write(oMsgSetResponse.ToXMLString())
            _sw.Close()
            dsPridaniaReturn.ReadXml(_sr)
            ' A non-zero status returns the same filled DataSet as the success path does.
            If dsPridaniaReturn.Tables("SalesReceiptQueryRs").Rows(0)("statusCode") <> 0 Then
                GetQbSalesReceiptInfo = dsPridaniaReturn
                Exit Function
            End If
            GetQbSalesReceiptInfo = dsPridaniaReturn
        Catch ex As Exception
            GetQbSalesReceiptInfo = dsPridaniaReturn
            Exit Function

        End Try

    End Function

    ''' <summary>
    ''' Queries an invoice by reference number with its line items and returns the parsed response
    ''' the same way as GetQbSalesReceiptInfo, but without writing the file copy.
    ''' </summary>
    Public Function GetQbInvoiceInfo(ByVal qbSessionManager As QBSessionManager, ByVal msgSetRequest As IMsgSetRequest, ByVal SoNum As String) As DataSet
        Dim oMsgSetResponse As IMsgSetResponse
        Dim dsPridaniaReturn As New DataSet
        Dim qrySales As IInvoiceQuery
        Dim _sr As System.IO.StringReader
        Try

            msgSetRequest.ClearRequests()
            msgSetRequest.Attributes.OnError = ENRqOnError.roeContinue

            ' Set the request
            qrySales = msgSetRequest.AppendInvoiceQueryRq()

            ' Casting to Object makes this call late-bound, so ORTxnQuery and RefNumberList are
            ' looked up at run time, and a missing member raises an exception that ends in the
            ' Catch.
            CObj(qrySales).ORTxnQuery.RefNumberList.Add(SoNum)
            qrySales.IncludeLineItems.SetValue(True)

            ' Do the request and get the response message set in XML format
            oMsgSetResponse = qbSessionManager.DoRequests(msgSetRequest)

            If oMsgSetResponse Is Nothing Or oMsgSetResponse.ResponseList Is Nothing Or oMsgSetResponse.ResponseList.Count <= 0 Then
                GetQbInvoiceInfo = dsPridaniaReturn
                Exit Function
            End If

            _sr = New IO.StringReader(oMsgSetResponse.ToXMLString())
            dsPridaniaReturn.ReadXml(_sr)
            If dsPridaniaReturn.Tables("InvoiceQueryRs").Rows(0)("statusCode") <> 0 Then
                GetQbInvoiceInfo = dsPridaniaReturn
                Exit Function
            End If
            GetQbInvoiceInfo = dsPridaniaReturn
        Catch ex As Exception
            GetQbInvoiceInfo = dsPridaniaReturn
            Exit Function

        End Try

    End Function

    ''' <summary>
    ''' Returns the SalesOrderQuery response for the given reference number, lines included, under
    ''' the same rules as the other lookups; the status is read from table SalesOrderQueryRs.
    ''' </summary>
    Public Function GetQbSalesOrderInfo(ByVal qbSessionManager As QBSessionManager, ByVal msgSetRequest As IMsgSetRequest, ByVal SoNum As String) As DataSet
        Dim oMsgSetResponse As IMsgSetResponse
        Dim dsPridaniaReturn As New DataSet
        Dim qrySales As ISalesOrderQuery
        Dim _sr As System.IO.StringReader
        Try

            msgSetRequest.ClearRequests()
            msgSetRequest.Attributes.OnError = ENRqOnError.roeContinue

            ' Set the request
            qrySales = msgSetRequest.AppendSalesOrderQueryRq()

            CObj(qrySales).ORTxnQuery.RefNumberList.Add(SoNum)
            qrySales.IncludeLineItems.SetValue(True)

            ' Do the request and get the response message set in XML format
            oMsgSetResponse = qbSessionManager.DoRequests(msgSetRequest)

            If oMsgSetResponse Is Nothing Or oMsgSetResponse.ResponseList Is Nothing Or oMsgSetResponse.ResponseList.Count <= 0 Then
                GetQbSalesOrderInfo = dsPridaniaReturn
                Exit Function
            End If

            _sr = New IO.StringReader(oMsgSetResponse.ToXMLString())
            dsPridaniaReturn.ReadXml(_sr)
            If dsPridaniaReturn.Tables("SalesOrderQueryRs").Rows(0)("statusCode") <> 0 Then
                GetQbSalesOrderInfo = dsPridaniaReturn
                Exit Function
            End If
            GetQbSalesOrderInfo = dsPridaniaReturn
        Catch ex As Exception
            GetQbSalesOrderInfo = dsPridaniaReturn
            Exit Function

        End Try

    End Function
    ''' <summary>
    ''' Looks up an inventory item by its full name (Number) and returns the parsed response. An
    ''' item that is not found still produces a DataSet, and its statusCode reports the miss.
    ''' </summary>
    Public Function GetQbInventoryItemInfo(ByVal qbSessionManager As QBSessionManager, ByVal msgSetRequest As IMsgSetRequest, ByVal Number As String) As DataSet
        Dim oMsgSetResponse As IMsgSetResponse
        Dim dsPridaniaReturn As New DataSet
        Try

            msgSetRequest.ClearRequests()
            msgSetRequest.Attributes.OnError = ENRqOnError.roeContinue

            ' Set the request
            Dim qryItem As IItemInventoryQuery
            qryItem = msgSetRequest.AppendItemInventoryQueryRq()

            ' FullNameList matches the item's full name exactly as QuickBooks stores it.
            qryItem.ORListQuery.FullNameList.Add(Number)

            ' Do the request and get the response message set in XML format
            oMsgSetResponse = qbSessionManager.DoRequests(msgSetRequest)

            If oMsgSetResponse Is Nothing Or oMsgSetResponse.ResponseList Is Nothing Or oMsgSetResponse.ResponseList.Count <= 0 Then
                GetQbInventoryItemInfo = dsPridaniaReturn
                Exit Function
            End If

            Dim _sr As System.IO.StringReader = New IO.StringReader(oMsgSetResponse.ToXMLString())
            dsPridaniaReturn.ReadXml(_sr)
            ' If the named table or its first row is absent, this line throws, and the Catch
            ' returns the DataSet that ReadXml already filled, so that path and the success path
            ' hand back the same data.
            If dsPridaniaReturn.Tables("ItemInventoryQuery").Rows(0)("statusCode") <> 0 Then
                GetQbInventoryItemInfo = dsPridaniaReturn
                Exit Function
            End If
            GetQbInventoryItemInfo = dsPridaniaReturn
        Catch ex As Exception
            GetQbInventoryItemInfo = dsPridaniaReturn
            Exit Function

        End Try
    End Function

    ''' <summary>
    ''' Looks up a non-inventory item by full name and returns the parsed response under the same
    ''' rules as GetQbInventoryItemInfo; the status comes from table ItemNonInventoryQueryRs.
    ''' </summary>
    Public Function GetQbNonInventoryItemInfo(ByVal qbSessionManager As QBSessionManager, ByVal msgSetRequest As IMsgSetRequest, ByVal Number As String) As DataSet
        Dim oMsgSetResponse As IMsgSetResponse
        Dim dsPridaniaReturn As New DataSet
        Try

            msgSetRequest.ClearRequests()
            msgSetRequest.Attributes.OnError = ENRqOnError.roeContinue

            ' Set the request
            Dim qryItem As IItemNonInventoryQuery
            qryItem = msgSetRequest.AppendItemNonInventoryQueryRq()

            qryItem.ORListQuery.FullNameList.Add(Number)

            ' Do the request and get the response message set in XML format
            oMsgSetResponse = qbSessionManager.DoRequests(msgSetRequest)

            If oMsgSetResponse Is Nothing Or oMsgSetResponse.ResponseList Is Nothing Or oMsgSetResponse.ResponseList.Count <= 0 Then
                GetQbNonInventoryItemInfo = dsPridaniaReturn
                Exit Function
            End If

            Dim _sr As System.IO.StringReader = New IO.StringReader(oMsgSetResponse.ToXMLString())
            dsPridaniaReturn.ReadXml(_sr)
            If dsPridaniaReturn.Tables("ItemNonInventoryQueryRs").Rows(0)("statusCode") <> 0 Then
                GetQbNonInventoryItemInfo = dsPridaniaReturn
                Exit Function
            End If
            GetQbNonInventoryItemInfo = dsPridaniaReturn
        Catch ex As Exception
            GetQbNonInventoryItemInfo = dsPridaniaReturn
            Exit Function

        End Try
    End Function
    ''' <summary>
    ''' Reports whether a non-inventory item named Number exists. It sends the same query as
    ''' GetQbNonInventoryItemInfo but keeps only a yes or no: True for a zero status, and False for
    ''' a not-found status, an empty response or any exception.
    ''' </summary>
    Public Function CheckNonInventoryItem(ByVal qbSessionManager As QBSessionManager, ByVal msgSetRequest As IMsgSetRequest, ByVal Number As String) As Boolean
        Dim oMsgSetResponse As IMsgSetResponse
        Dim dsPridaniaReturn As New DataSet
        Try

            msgSetRequest.ClearRequests()
            msgSetRequest.Attributes.OnError = ENRqOnError.roeContinue

            ' Set the request
            Dim qryItem As IItemNonInventoryQuery
            qryItem = msgSetRequest.AppendItemNonInventoryQueryRq()

            qryItem.ORListQuery.FullNameList.Add(Number)

            ' Do the request and get the response message set in XML format
            oMsgSetResponse = qbSessionManager.DoRequests(msgSetRequest)

            If oMsgSetResponse Is Nothing Or oMsgSetResponse.ResponseList Is Nothing Or oMsgSetResponse.ResponseList.Count <= 0 Then
                CheckNonInventoryItem = False
                Exit Function
            End If

            Dim _sr As System.IO.StringReader = New IO.StringReader(oMsgSetResponse.ToXMLString())
            dsPridaniaReturn.ReadXml(_sr)
            If dsPridaniaReturn.Tables("ItemNonInventoryQueryRs").Rows(0)("statusCode") <> 0 Then
                CheckNonInventoryItem = False
                Exit Function
            End If
            CheckNonInventoryItem = True
        Catch ex As Exception
            CheckNonInventoryItem = False
            Exit Function

        End Try
    End Function

    ''' <summary>
    ''' Brings QuickBooks receiving in line with local receiving for one PO. Each line received
    ''' locally beyond what QuickBooks shows gets an item receipt line linked to that PO line, and
    ''' the lines are grouped by receiving date into receipts for SupplierNameToAdd. Afterwards,
    ''' lines that were closed locally short of their ordered quantity are passed to
    ''' CloseQBPoLineItem. Returns True when nothing needed receiving or the first receipt response
    ''' had status 0; otherwise it returns False.
    ''' </summary>
    Public Function CheckAndReceiveLineItem_s(ByVal qbSessionManager As QBSessionManager, ByVal msgSetRequest As IMsgSetRequest, ByVal PoNum As String, ByVal SupplierNameToAdd As String) As Boolean
        Dim blnFoundChange As Boolean = False 'so as not to error out on not adding line items to item receipt
        Dim PurchaseInfo As New PurchaseInfo
        Dim dsPridaniaPoInfo As DataSet
        Dim dsQbPoInfo As New DataSet
        ' CreateBlankDT supplies the work table, which must have the six columns written below.
        Dim dtNew As DataTable = CreateBlankDT()
        Dim dtRowNew As DataRow
        Dim dtrows As DataRowCollection = dtNew.Rows
        Dim DateTordered As Date
        Dim TotalQtyReceived As Integer
        Dim itemReceiptAdd As IItemReceiptAdd
        Dim ItemLineAdd As IORItemLineAdd
        Dim iCurrentRow As Integer
        Dim QBTotalQtyReceived As Integer
        Dim sPridaniaTxnIdFromOrderAccepted As String
        Dim oMsgSetResponse As IMsgSetResponse
        Dim oPurchaseResponse As IResponse

        Try
            ' GetQbPoInfo clears msgSetRequest and sends its own query first, which is why the
            ' request is cleared again below before any receipts are appended.
            dsQbPoInfo = GetQbPoInfo(qbSessionManager, msgSetRequest, PoNum)
            dsPridaniaPoInfo = PurchaseInfo.GetPurchaseInfo(PoNum, "PONumAutoNum", "")
            sPridaniaTxnIdFromOrderAccepted = PurchaseInfo.GetPridaniaTxnID(PoNum)

            msgSetRequest.ClearRequests()
            msgSetRequest.Attributes.OnError = ENRqOnError.roeContinue
            ' With no local lines there is nothing to compare, and the call reports False rather
            ' than success.
            If dsPridaniaPoInfo.Tables("Purchase").Rows.Count = 0 Then
                CheckAndReceiveLineItem_s = False
                Exit Function
            End If
            ' Lines are paired by position, so the counts must match. If GetQbPoInfo returned no
            ' line table, this lookup throws and the Catch returns False.
            If dsPridaniaPoInfo.Tables("Purchase").Rows.Count <> dsQbPoInfo.Tables("PurchaseOrderLineRet").Rows.Count Then
                CheckAndReceiveLineItem_s = False 'if number of line items have changed by some freak occurance (ie: line item deleted while 
                ' purchase order adjustments with multiple changes decides to change too
                Exit Function
            End If
            For iCurrentRow = 1 To dsPridaniaPoInfo.Tables("Purchase").Rows.Count ' iterates resulting returned dataset
                ' Only pairs whose TxnLineIDs agree at the same index are compared; a mismatched
                ' pair is skipped without failing the call.
                If dsPridaniaPoInfo.Tables("Purchase").Rows(iCurrentRow - 1)("TxnLineID") = dsQbPoInfo.Tables("PurchaseOrderLineRet").Rows(iCurrentRow - 1)("TxnLineID") Then
                    ' The local received quantity is the sum of the three receiving slots, for
                    ' example 4 + 3 + 0 = 7.
                    TotalQtyReceived = dsPridaniaPoInfo.Tables("Purchase").Rows(iCurrentRow - 1)("QtyRecv1") + dsPridaniaPoInfo.Tables("Purchase").Rows(iCurrentRow - 1)("QtyRecv2") + dsPridaniaPoInfo.Tables("Purchase").Rows(iCurrentRow - 1)("QtyRecv3") 'sets total received
                    ' Each later non-null date overwrites the earlier one, so the receipt date is
                    ' the latest filled slot (DateRecv3, then DateRecv2, then DateRecv1). If all
                    ' three are null, DateTordered keeps the value from the previous line, or
                    ' Date's default value on the first line.
                    If CheckNull(dsPridaniaPoInfo.Tables("Purchase").Rows(iCurrentRow - 1)("DateRecv1")) = False Then 'Ensures that dateToRecv is not null
                        DateTordered = CDate(dsPridaniaPoInfo.Tables("Purchase").Rows(iCurrentRow - 1)("DateRecv1"))
                    End If
                    If CheckNull(dsPridaniaPoInfo.Tables("Purchase").Rows(iCurrentRow - 1)("DateRecv2")) = False Then 'Ensures that dateToRecv is not null
                        DateTordered = CDate(dsPridaniaPoInfo.Tables("Purchase").Rows(iCurrentRow - 1)("DateRecv2"))
                    End If
                    If CheckNull(dsPridaniaPoInfo.Tables("Purchase").Rows(iCurrentRow - 1)("DateRecv3")) = False Then 'Ensures that dateToRecv is not null
                        DateTordered = CDate(dsPridaniaPoInfo.Tables("Purchase").Rows(iCurrentRow - 1)("DateRecv3"))
                    End If

                    ' ReceivedQuantity is QuickBooks' own running total for this PO line.
                    QBTotalQtyReceived = dsQbPoInfo.Tables("PurchaseOrderLineRet").Rows(iCurrentRow - 1)("ReceivedQuantity")
                    ' IsManuallyClosed is compared with the text "false" because ReadXml loads XML
                    ' values as strings. A line qualifies only when more has been received locally
                    ' than in QuickBooks and QuickBooks has not closed it: local 7 against
                    ' QuickBooks 4 qualifies, while 4 against 4 does not.
                    If TotalQtyReceived > QBTotalQtyReceived And dsQbPoInfo.Tables("PurchaseOrderLineRet").Rows(iCurrentRow - 1)("IsManuallyClosed") = "false" Then

                        blnFoundChange = True
                        dtRowNew = dtNew.NewRow
                        dtRowNew("TotalPridaniaReceived") = TotalQtyReceived
                        dtRowNew("TotalQBReceived") = QBTotalQtyReceived
                        dtRowNew("TxnLineID") = dsPridaniaPoInfo.Tables("Purchase").Rows(iCurrentRow - 1)("TxnLineID")
                        dtRowNew("DateToRecv") = DateTordered
                        dtRowNew("PridaniaLineItemClosed") = dsPridaniaPoInfo.Tables("Purchase").Rows(iCurrentRow - 1)("LineItemClosed")
                        dtRowNew("PridaniaPurchaseQty") = dsPridaniaPoInfo.Tables("Purchase").Rows(iCurrentRow - 1)("Qty")

                        dtrows.Add(dtRowNew)
                    End If
                End If

            Next

            ' AcceptChanges marks the added rows as unchanged; dtNew.Rows keeps them in the order
            ' they were added.
            dtNew.AcceptChanges()
            Dim strLastDateToRecv As String
            dtNew.DefaultView.Sort = "DateToRecv"
            ' The rows are read through dtNew.Rows in insertion order. A new item receipt starts
            ' whenever a row's formatted date differs from the previous row's, so dates A, A, B
            ' give two receipts and dates A, B, A give three.
            For iCurrentRow = 1 To dtNew.Rows.Count
                If strLastDateToRecv <> Format(dtNew.Rows(iCurrentRow - 1)("DateToRecv"), ComputerDateFormat) Then
                    itemReceiptAdd = msgSetRequest.AppendItemReceiptAddRq 'First Line Item to Auto Recv Must be added Here!

                    itemReceiptAdd.VendorRef.FullName.SetValue(SupplierNameToAdd)
                    itemReceiptAdd.TxnDate.SetValue(CDate(dtNew.Rows(iCurrentRow - 1)("DateToRecv")))

                End If
                strLastDateToRecv = Format(dtNew.Rows(iCurrentRow - 1)("DateToRecv"), ComputerDateFormat)
                ' The line goes into the receipt created most recently. Because strLastDateToRecv
                ' starts unset, the first row always opens a receipt before any line is appended.
                ItemLineAdd = itemReceiptAdd.ORItemLineAddList.Append
                With ItemLineAdd.ItemLineAdd
                    ' Linking to the PO transaction and its line makes QuickBooks record this
                    ' quantity as received against that PO line.
                    .LinkToTxn.TxnID.SetValue(sPridaniaTxnIdFromOrderAccepted)
                    .LinkToTxn.TxnLineID.SetValue(dtNew.Rows(iCurrentRow - 1)("TxnLineID"))
                    ' Only the difference is received: local 7 minus QuickBooks 4 sends a quantity
                    ' of 3.
                    .Quantity.SetValue(dtNew.Rows(iCurrentRow - 1)("TotalPridaniaReceived") - dtNew.Rows(iCurrentRow - 1)("TotalQBReceived"))
                End With
            Next
            ' With no qualifying lines, no receipt was appended, so nothing is sent and the call
            ' reports success.
            If blnFoundChange = False Then
                CheckAndReceiveLineItem_s = True
                Exit Function
            End If
            oMsgSetResponse = qbSessionManager.DoRequests(msgSetRequest)

            If oMsgSetResponse Is Nothing Or oMsgSetResponse.ResponseList Is Nothing Or oMsgSetResponse.ResponseList.Count <= 0 Then

                CheckAndReceiveLineItem_s = False
                Exit Function
            End If
            ' The result is taken from response 0, the first receipt in the set.
            oPurchaseResponse = oMsgSetResponse.ResponseList.GetAt(0)

            If oPurchaseResponse.StatusCode <> 0 Then
                CheckAndReceiveLineItem_s = False
                Exit Function
            End If

            For iCurrentRow = 1 To dtNew.Rows.Count 'Runs again hopfully at some point to catch any lineItemclosures...This needed to be done as a second look
                'because it cannot be done at the same time the items are being closed,if other lineitems for this particular PO
                'have yet to be processed (recvd and closed if required).
                If dtNew.Rows(iCurrentRow - 1)("TotalPridaniaReceived") < dtNew.Rows(iCurrentRow - 1)("PridaniaPurchaseQty") And dtNew.Rows(iCurrentRow - 1)("PridaniaLineItemClosed") = True Then

                    ' Example: ordered 10, received 7 in total, and closed locally, so
                    ' CloseQBPoLineItem is called with this line's TxnLineID. Only rows that
                    ' qualified for a receipt above are considered here.
                    CloseQBPoLineItem(qbSessionManager, msgSetRequest, dsPridaniaPoInfo, dtNew.Rows(iCurrentRow - 1)("TxnLineID"))
                End If

            Next
            ' True is returned once every qualifying row has been passed to CloseQBPoLineItem.
            CheckAndReceiveLineItem_s = True
        Catch ex As Exception
            CheckAndReceiveLineItem_s = False
            Exit Function

        End Try

    End Function

End Class
End Namespace
