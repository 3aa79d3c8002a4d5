' Builds one QuickBooks sales receipt from a DataSet whose "Sales" table holds one row per line
' item, with the header fields taken from the first row. The salesperson is checked first and
' created in QuickBooks if needed. The memo, header, ship-to address and line items are then
' composed into a single QBFC request, which is sent with DoRequests. The XML response supplies
' the status message and the success check. On success, the response is passed to
' SetVicTxId_EditSequence_Sales, keyed by the sales order number.
Imports Interop.QBFC6
Imports System.IO

Namespace PRIDANIA
Partial Public Class QuickBooksInfo

#Region "AddSales_Receipt"
	''' <summary>
	''' Returns True only when the request was sent and the first response has status code 0.
	''' Otherwise it returns False, and StatusMsg holds either the QuickBooks status message or the
	''' text of the caught exception. The "Sales" table must have at least one row, because header
	''' values are read from Rows(0).
	''' </summary>
	Public Function AddSales_Receipt(ByVal qbSessionManager As QBSessionManager, ByVal msgSetRequest As IMsgSetRequest, ByVal SalesDs As DataSet, ByVal CustomerName As String, ByVal SalestaxState As String, ByRef StatusMsg As String) As Boolean
		'add new sales receipt to quickbooks
		Dim ItemDescr As String
		Dim ShipAddr1 As String
		Dim ShipAddr2 As String
		Dim ShipAddr3 As String
		Dim ShipAddr4 As String
		Dim ShipAddr5 As String
		Dim addr() As String
		Dim Memo As String
		Dim I As Integer
		Dim Invdetails As String
		Dim parts As String

        Dim InventoryFrm As New InventoryInfo

        'Get QuickBooks settings
        Dim BrinoLinSettings As New ConnectionStrings
        Dim QBServer As String
        Dim QBFile As String
        Dim QBLang As String
        Dim QBUType As String
        Dim CompFName As String
        Dim CompLName As String
        Dim QBReg As String
        Dim QBConnType As String

        Dim ldsSales As New DataSet
        Dim ldsPridania As New DataSet

        Dim UseStockNum As Boolean
        Dim UseManfPartNum As Boolean

        Dim QBDefaultSalesTax As String
        Dim QBDefaultASalesTax As String
        Dim QBDefaultPayMeth As String
        Dim QBDefaultCOSAcct As String
        Dim QBDefaultIncAcct As String
        Dim QBDefaultAssetAcct As String
        Dim QBDefaultDate As String
        Dim QBListCount As Integer

        Dim NumList As Integer
        Dim responseMsgSet As IMsgSetResponse

        ' Among the settings read here, UseStockNum and UseManfPartNum decide which column names
        ' each line's item, and the two default tax codes are used for taxable and non-taxable
        ' lines.
        BrinoLinSettings.ReadQbConfigConfig(QBServer, QBFile, QBLang, QBUType, CompFName, CompLName, QBReg, QBConnType, UseStockNum, UseManfPartNum, QBDefaultSalesTax, QBDefaultASalesTax, QBDefaultPayMeth, QBDefaultCOSAcct, QBDefaultIncAcct, QBDefaultAssetAcct, QBDefaultDate, QBListCount)

        ' The sales rep check and creation only happen when the employee was not found. If the
        ' employee already exists, no sales rep is added here.
        If CheckNull(SalesDs.Tables("Sales").Rows(0)("SalesPerson")) = False Then
            If CheckForEmployeeName(qbSessionManager, msgSetRequest, CType(SalesDs.Tables("Sales").Rows(0)("SalesPerson"), String)) = False Then
                'create Employee
                AddEmployee(qbSessionManager, msgSetRequest, SalesDs.Tables("Sales").Rows(0)("SalesPerson"))
                If CheckForSalesRep(qbSessionManager, msgSetRequest, CType(SalesDs.Tables("Sales").Rows(0)("SalesPerson"), String)) = False Then
                    AddSalesRep(qbSessionManager, msgSetRequest, SalesDs.Tables("Sales").Rows(0)("SalesPerson"))
                End If
            End If
        End If
        ' Joins the Comment of every row with no separator and skips null comments, so "Rush" and
        ' "Fragile" become "RushFragile".
        Memo = ""
        For I = 1 To SalesDs.Tables("Sales").Rows.Count
            If CheckNull(SalesDs.Tables("Sales").Rows(I - 1)("Comment")) = False Then
                Memo = Memo + SalesDs.Tables("Sales").Rows(I - 1)("Comment")
            End If
        Next

		Try
			' Request to Add Sales Receipt to Quickbooks
			msgSetRequest.ClearRequests()
			Dim SalesRq As ISalesReceiptAdd
			msgSetRequest.Attributes.OnError = ENRqOnError.roeContinue
			SalesRq = msgSetRequest.AppendSalesReceiptAddRq()
			SalesRq.RefNumber.SetValue(SalesDs.Tables("Sales").Rows(0)("SalesOrderNum"))
			SalesRq.TxnDate.SetValue(SalesDs.Tables("Sales").Rows(0)("SODate"))
            If CheckNull(SalesDs.Tables("Sales").Rows(0)("FobPoint")) = False Then
                ' Header text is cut to fixed lengths before being set: FOB to 13 characters, Memo
                ' to 4095 and CheckNumber to 25.
                SalesRq.FOB.SetValue(Left(SalesDs.Tables("Sales").Rows(0)("FobPoint"), 13))
            End If
            If Len(Trim(Memo)) > 0 Then SalesRq.Memo.SetValue(Left(Memo, 4095)) 'trim to 4095 charatcter max
            SalesRq.CustomerRef.FullName.SetValue(CustomerName)
            If CheckNull(SalesDs.Tables("Sales").Rows(0)("ShipVia")) = False Then SalesRq.ShipMethodRef.FullName.SetValue(SalesDs.Tables("Sales").Rows(0)("ShipVia"))
            If CheckNull(SalesDs.Tables("Sales").Rows(0)("Terms")) = False Then SalesRq.PaymentMethodRef.FullName.SetValue(SalesDs.Tables("Sales").Rows(0)("Terms"))
            If Len(Trim(SalestaxState)) > 0 Then
                'customer always buys items taxable
                SalesRq.ItemSalesTaxRef.FullName.SetValue(SalestaxState)
            End If
            If CheckNull(SalesDs.Tables("Sales").Rows(0)("CheckNum")) = False Then SalesRq.CheckNumber.SetValue(Left(SalesDs.Tables("Sales").Rows(0)("CheckNum"), 25))
            If CheckNull(SalesDs.Tables("Sales").Rows(0)("DateShip")) = False Then SalesRq.ShipDate.SetValue(SalesDs.Tables("Sales").Rows(0)("DateShip"))
            ' DueDate is filled from the same DateShip value as ShipDate.
            If CheckNull(SalesDs.Tables("Sales").Rows(0)("DateShip")) = False Then SalesRq.DueDate.SetValue(SalesDs.Tables("Sales").Rows(0)("DateShip")) 'no due date entry in sales so set equal ship date
            If CheckNull(SalesDs.Tables("Sales").Rows(0)("SalesPerson")) = False Then
                SalesRq.SalesRepRef.FullName.SetValue(CType(SalesDs.Tables("Sales").Rows(0)("SalesPerson"), String))
            End If
            SalesRq.IsToBePrinted.SetValue(False)

            'ship to address here
            If SalesDs.Tables("Sales").Rows(0)("DropShipItem") = True Then
                If CheckNull(SalesDs.Tables("Sales").Rows(0)("DropShipAddress")) = False Then
                    ShipAddr1 = ""
                    ShipAddr2 = ""
                    ShipAddr3 = ""
                    ShipAddr4 = ""
                    ShipAddr5 = ""
                    Invdetails = SalesDs.Tables("Sales").Rows(0)("DropShipAddress")
                    'strip out \n only want \r
                    parts = ""
                    ' Removes every line feed so that CR LF pairs become a single CR, which the
                    ' split below then uses as the line separator. For example, "A" CR LF "B" CR
                    ' LF "C" becomes three elements, so NumList is 2 and three lines are filled.
                    For I = 1 To Len(Invdetails)
                        If Mid(Invdetails, I, 1) <> vbLf Then
                            parts = parts + (Mid(Invdetails, I, 1))
                        End If
                    Next
                    Invdetails = parts
                    addr = Invdetails.Split(vbCr)
                    ' NumList is the upper bound, so 0 means one address line. With six or more
                    ' lines the first five are sent.
                    NumList = addr.GetUpperBound(0)  'zero based so add one to get count
                    If NumList = 0 Then
                        ShipAddr1 = Left(addr(0), 41)
                    End If
                    If NumList = 1 Then
                        ShipAddr1 = Left(addr(0), 41)
                        ShipAddr2 = Left(addr(1), 41)
                    End If
                    If NumList = 2 Then
                        ShipAddr1 = Left(addr(0), 41)
                        ShipAddr2 = Left(addr(1), 41)
                        ShipAddr3 = Left(addr(2), 41)
                    End If
                    If NumList = 3 Then
                        ShipAddr1 = Left(addr(0), 41)
                        ShipAddr2 = Left(addr(1), 41)
                        ShipAddr3 = Left(addr(2), 41)
                        ShipAddr4 = Left(addr(3), 41)
                    End If
                    If NumList >= 4 Then
                        ShipAddr1 = Left(addr(0), 41)
                        ShipAddr2 = Left(addr(1), 41)
                        ShipAddr3 = Left(addr(2), 41)
                        ShipAddr4 = Left(addr(3), 41)
                        ShipAddr5 = Left(addr(4), 41)
                    End If
                    ' Lines that are blank after trimming are not sent. For instance, the empty
                    ' element produced by a trailing CR is skipped.
                    If Len(Trim(ShipAddr1)) > 0 Then SalesRq.ShipAddress.Addr1.SetValue(ShipAddr1)
                    If Len(Trim(ShipAddr2)) > 0 Then SalesRq.ShipAddress.Addr2.SetValue(ShipAddr2)
                    If Len(Trim(ShipAddr3)) > 0 Then SalesRq.ShipAddress.Addr3.SetValue(ShipAddr3)
                    If Len(Trim(ShipAddr4)) > 0 Then SalesRq.ShipAddress.Addr4.SetValue(ShipAddr4)
                    If Len(Trim(ShipAddr5)) > 0 Then SalesRq.ShipAddress.Addr5.SetValue(ShipAddr5)
                End If
            Else
                SalesRq.ShipAddress.Addr1.SetValue(CompanyName1)
                SalesRq.ShipAddress.Addr2.SetValue(CompanyStreet)
                SalesRq.ShipAddress.Addr3.SetValue(CompanyCity + ", " + CompanyState + "  " + CompanyZip)
            End If

            'add sales detail to sales receipt
            For I = 0 To SalesDs.Tables("Sales").Rows.Count - 1
                If UseStockNum Then ItemDescr = SalesDs.Tables("Sales").Rows(I)("StockNum") 'use stock number
                ' When both settings are on, the manufacturer part number wins because it is
                ' assigned last.
                If UseManfPartNum Then ItemDescr = SalesDs.Tables("Sales").Rows(I)("ManfPartNum") 'use manfacturer part number
                SalesRq.ORSalesReceiptLineAddList.Append().SalesReceiptLineAdd.ItemRef.FullName.SetValue(ItemDescr)
                SalesRq.ORSalesReceiptLineAddList.GetAt(I).SalesReceiptLineAdd.Quantity.SetValue(SalesDs.Tables("Sales").Rows(I)("Qty"))

                ' Amount is UnitPrice times Qty, formatted to two decimals and converted back to a
                ' Double. For example, 3 × 2.50 gives "7.50", which becomes 7.5.
                SalesRq.ORSalesReceiptLineAddList.GetAt(I).SalesReceiptLineAdd.Amount.SetValue(CDbl(Format(SalesDs.Tables("Sales").Rows(I)("UnitPrice") * SalesDs.Tables("Sales").Rows(I)("Qty"), "########0.00")))
                ' Per-line tax codes are only set when UseSalesTaxFlag is 1. Taxable rows get
                ' QBDefaultSalesTax and all other rows get QBDefaultASalesTax.
                If GlobalS.UseSalesTaxFlag = 1 Then
                    If SalesDs.Tables("Sales").Rows(I)("Taxable") = True Then
                        SalesRq.ORSalesReceiptLineAddList.GetAt(I).SalesReceiptLineAdd.SalesTaxCodeRef.FullName.SetValue(QBDefaultSalesTax)
                    Else
                        SalesRq.ORSalesReceiptLineAddList.GetAt(I).SalesReceiptLineAdd.SalesTaxCodeRef.FullName.SetValue(QBDefaultASalesTax)
                    End If
                End If
            Next

            ' Do the request and get the response message set object
            responseMsgSet = qbSessionManager.DoRequests(msgSetRequest)
            'write response to dataset
            Dim srBill As StringReader = New StringReader(responseMsgSet.ToXMLString())
            ' If the response has no SalesReceiptAddRs table or statusMessage column, the
            ' exception text becomes StatusMsg and execution continues. The status code check
            ' below still decides the result.
            ldsPridania.ReadXml(srBill, XmlReadMode.Auto)
            Try
                StatusMsg = ldsPridania.Tables("SalesReceiptAddRs").Rows(0)("statusMessage")
            Catch ex As Exception
                StatusMsg = ex.Message
            End Try


            'how do I tell what is being returned.. may or may have added our request; check "statusCode"
            '0 = ok
            Dim response As IResponse = responseMsgSet.ResponseList.GetAt(0)
            ' Any nonzero code returns False before the record update, leaving StatusMsg as set
            ' above.
            If response.StatusCode <> 0 Then Return False

        Catch ex As Exception
            StatusMsg = ex.Message
            Return False
        End Try

        'write quickbooks response back to pridania sales to get txid and editsequence
        'write response to dataset
        Dim sr As StringReader = New StringReader(responseMsgSet.ToXMLString())
        ldsSales.ReadXml(sr, XmlReadMode.Auto)
        'update quicbooks secific fields in sales record
        SetVicTxId_EditSequence_Sales(ldsSales, SalesDs.Tables("Sales").Rows(0)("SalesOrderNum"))

        Return True

    End Function
#End Region

End Class
End Namespace
