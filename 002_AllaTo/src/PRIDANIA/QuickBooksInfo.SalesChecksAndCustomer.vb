' Queries QuickBooks through a QBFC session for a sales receipt, invoice or sales order with a
' given reference number, and adds a new customer built from a locally loaded customer record.
' Every method takes the caller's session manager and message set request. Each one clears the
' request, appends one request, sends it with DoRequests and reads the reply by parsing the
' response XML into a DataSet. The check methods report True only when the first row of the
' matching response table has status code zero, and they treat every failure as False. AddCustomer
' loads the customer's details through CustomerInfo, copies them into the add request and passes
' QuickBooks' status message back through StatusMsg.
Imports Interop.QBFC6
Imports System.IO
Namespace PRIDANIA
Partial Public Class QuickBooksInfo

    ''' <summary>
    ''' Returns True only when the query for sales receipts with RefNumber SoNum comes back with
    ''' status code zero. A Nothing response, an empty response list, a nonzero status or any
    ''' exception all give False.
    ''' </summary>
    Public Function CheckForSalesReceipt(ByVal qbSessionManager As Interop.QBFC6.QBSessionManager, ByVal msgSetRequest As Interop.QBFC6.IMsgSetRequest, ByVal SoNum As String) As Boolean
        Dim ds As New DataSet
        Dim msgSetResponse As IMsgSetResponse
        Dim sr As StringReader

        ' The request object comes from the caller and may still hold requests from an earlier
        ' call, so it is emptied first; otherwise those requests would be sent again alongside
        ' this query.
        Try
            ' Add the request to the message set request.
            msgSetRequest.ClearRequests()

            ' With roeStop, QuickBooks stops at the first failing request in the set; here the set
            ' holds just this one query.
            msgSetRequest.Attributes.OnError = ENRqOnError.roeStop

            Dim salesReceiptQueryRq As ISalesReceiptQuery = msgSetRequest.AppendSalesReceiptQueryRq()

            'Set initial request parameters
            salesReceiptQueryRq.ORTxnQuery.RefNumberList.Add(SoNum)

            ' Only RefNumber is asked back, which keeps the reply small, since only the status is
            ' read from it.
            salesReceiptQueryRq.IncludeRetElementList.Add("RefNumber")

            'Do Requests
            msgSetResponse = qbSessionManager.DoRequests(msgSetRequest)

            ' Or evaluates both sides, so a Nothing response throws on ResponseList and reaches
            ' the Catch; either way the result is False.
            If msgSetResponse Is Nothing Or msgSetResponse.ResponseList Is Nothing Then
                Return False
            End If
            If msgSetResponse.ResponseList.Count <= 0 Then
                Return False
            End If

            ' The whole response is parsed as XML into a DataSet, where the SalesReceiptQueryRs
            ' element becomes a table and its status attributes become columns of that table.
            sr = New StringReader(msgSetResponse.ToXMLString)
            ds.ReadXml(sr, XmlReadMode.Auto)

            ' The statusCode cell holds text from the XML and is compared with zero through
            ' late-bound conversion. If the table is absent or has no rows, the lookup throws and
            ' the Catch returns False.
            If ds.Tables("SalesReceiptQueryRs").Rows(0).Item("statusCode") <> 0 Then
                Return False
            End If

            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Follows the same flow as CheckForSalesReceipt but for invoices; the result comes from the
    ''' statusCode of the InvoiceQueryRs table.
    ''' </summary>
    Public Function CheckForInvoice(ByVal qbSessionManager As Interop.QBFC6.QBSessionManager, ByVal msgSetRequest As Interop.QBFC6.IMsgSetRequest, ByVal SoNum As String) As Boolean
        Dim ds As New DataSet
        Dim msgSetResponse As IMsgSetResponse
        Dim sr As StringReader

        Try
            ' Add the request to the message set request.
            msgSetRequest.ClearRequests()

            msgSetRequest.Attributes.OnError = ENRqOnError.roeStop

            ' The RefNumber filter below is added through CObj, so ORTxnQuery is resolved by late
            ' binding at run time, and a failure there lands in the Catch as False.
            Dim invoiceQueryRq As IInvoiceQuery = msgSetRequest.AppendInvoiceQueryRq()

            'Set initial request parameters
            CObj(invoiceQueryRq).ORTxnQuery.RefNumberList.Add(SoNum)

            invoiceQueryRq.IncludeRetElementList.Add("RefNumber")

            'Do Requests
            msgSetResponse = qbSessionManager.DoRequests(msgSetRequest)

            If msgSetResponse Is Nothing Or msgSetResponse.ResponseList Is Nothing Then
                Return False
            End If
            If msgSetResponse.ResponseList.Count <= 0 Then
                Return False
            End If

            sr = New StringReader(msgSetResponse.ToXMLString)
            ds.ReadXml(sr, XmlReadMode.Auto)

            If ds.Tables("InvoiceQueryRs").Rows(0).Item("statusCode") <> 0 Then
                Return False
            End If

            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Sales order counterpart of the two checks above, read from the SalesOrderQueryRs table, with
    ''' the RefNumber filter also set through a late-bound CObj call.
    ''' </summary>
    Public Function CheckForSalesOrder(ByVal qbSessionManager As Interop.QBFC6.QBSessionManager, ByVal msgSetRequest As Interop.QBFC6.IMsgSetRequest, ByVal SoNum As String) As Boolean
        Dim ds As New DataSet
        Dim msgSetResponse As IMsgSetResponse
        Dim sr As StringReader

        Try
            ' Add the request to the message set request.
            msgSetRequest.ClearRequests()

            msgSetRequest.Attributes.OnError = ENRqOnError.roeStop

            Dim salesOrderQueryRq As ISalesOrderQuery = msgSetRequest.AppendSalesOrderQueryRq()

            'Set initial request parameters
            CObj(salesOrderQueryRq).ORTxnQuery.RefNumberList.Add(SoNum)

            salesOrderQueryRq.IncludeRetElementList.Add("RefNumber")

            'Do Requests
            msgSetResponse = qbSessionManager.DoRequests(msgSetRequest)

            If msgSetResponse Is Nothing Or msgSetResponse.ResponseList Is Nothing Then
                Return False
            End If
            If msgSetResponse.ResponseList.Count <= 0 Then
                Return False
            End If

            sr = New StringReader(msgSetResponse.ToXMLString)
            ds.ReadXml(sr, XmlReadMode.Auto)

            If ds.Tables("SalesOrderQueryRs").Rows(0).Item("statusCode") <> 0 Then
                Return False
            End If

            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Creates a QuickBooks customer from the local customer record and returns True when
    ''' QuickBooks accepts it. StatusMsg receives QuickBooks' status message or an exception's text.
    ''' If no local record is found, it returns the default False with StatusMsg empty.
    ''' </summary>
    Public Function AddCustomer(ByVal qbSessionManager As Interop.QBFC6.QBSessionManager, ByVal msgSetRequest As Interop.QBFC6.IMsgSetRequest, ByVal CustomerName As String, ByRef StatusMsg As String) As Boolean
        Dim c As New CustomerInfo
        Dim ds As DataSet
        Dim msgSetResponse As IMsgSetResponse
        Dim LineCount As Integer
        Dim Ds1 As New DataSet
        Dim sr As StringReader

        ' StatusMsg is ByRef, so the caller's variable is reset before any path returns.
        StatusMsg = ""

        Dim CustomerShort As String
        ' A trailing _C is dropped for the lookup and the company name. For example, ACME_C gives
        ' ACME, while the full ACME_C is still used as the QuickBooks customer name.
        If Microsoft.VisualBasic.Right(CustomerName, 2) = "_C" Then
            CustomerShort = Microsoft.VisualBasic.Left(CustomerName, Len(CustomerName) - 2)
        Else
            CustomerShort = CustomerName
        End If

        ' This lookup sits outside the Try, so any exception from GetSingleInfo, or from a missing
        ' Customer table, reaches the caller instead of setting StatusMsg.
        ds = c.GetSingleInfo(CustomerShort)

        ' Exit Function here returns the Boolean default, False.
        If ds.Tables("Customer").Rows.Count = 0 Then
            Exit Function
        End If

        Try

            ' Add the request to the message set request.
            msgSetRequest.ClearRequests()

            msgSetRequest.Attributes.OnError = ENRqOnError.roeStop

            Dim customerAddRq As ICustomerAdd = msgSetRequest.AppendCustomerAddRq()

            'Set initial request parameters
            customerAddRq.Name.SetValue(Microsoft.VisualBasic.Left(CustomerName, 41))
            ' Both the customer name and the company name are cut to at most 41 characters before
            ' being set.
            customerAddRq.CompanyName.SetValue(Microsoft.VisualBasic.Left(CustomerShort, 41))

            ' The billing address is sent only when GlobalS.CheckNull returns False for the
            ' BillingAddressMemo column.
            If GlobalS.CheckNull(ds.Tables("Customer").Rows(0).Item("BillingAddressMemo")) = False Then

                'Customer Billing Address
                Dim BillLine1 As String = ""
                Dim BillLine2 As String = ""
                Dim BillLine3 As String = ""
                Dim BillLine4 As String = ""
                Dim BillLine5 As String = ""


                Dim AddressString As String
                Dim TempString As String

                AddressString = CStr(ds.Tables("Customer").Rows(0).Item("BillingAddressMemo"))
                TempString = ""

                ' Line feeds are removed so that CRLF breaks reduce to a bare CR, the only
                ' separator used by the Split below. For example, "1 Main St" CRLF "Suite 2"
                ' becomes two parts, while an address broken by LF alone stays one joined line.
                For i = 1 To Len(AddressString)
                    If Mid(AddressString, i, 1) <> Chr(10) Then
                        TempString = TempString & Mid(AddressString, i, 1)
                    End If
                Next

                Dim BillingAddress As String() = TempString.Split(Chr(13))

                ' GetUpperBound gives the number of parts minus one, so LineCount 2 means three
                ' lines. With up to five parts, the matching branch fills that many lines, each
                ' cut to 41 characters. Six or more parts match no branch, leave every line blank
                ' and set no address line.
                LineCount = BillingAddress.GetUpperBound(0)

                If LineCount = 0 Then
                    BillLine1 = Microsoft.VisualBasic.Left(BillingAddress(0), 41)
                End If
                If LineCount = 1 Then
                    BillLine1 = Microsoft.VisualBasic.Left(BillingAddress(0), 41)
                    BillLine2 = Microsoft.VisualBasic.Left(BillingAddress(1), 41)
                End If
                If LineCount = 2 Then
                    BillLine1 = Microsoft.VisualBasic.Left(BillingAddress(0), 41)
                    BillLine2 = Microsoft.VisualBasic.Left(BillingAddress(1), 41)
                    BillLine3 = Microsoft.VisualBasic.Left(BillingAddress(2), 41)
                End If
                If LineCount = 3 Then
                    BillLine1 = Microsoft.VisualBasic.Left(BillingAddress(0), 41)
                    BillLine2 = Microsoft.VisualBasic.Left(BillingAddress(1), 41)
                    BillLine3 = Microsoft.VisualBasic.Left(BillingAddress(2), 41)
                    BillLine4 = Microsoft.VisualBasic.Left(BillingAddress(3), 41)
                End If
                If LineCount = 4 Then
                    BillLine1 = Microsoft.VisualBasic.Left(BillingAddress(0), 41)
                    BillLine2 = Microsoft.VisualBasic.Left(BillingAddress(1), 41)
                    BillLine3 = Microsoft.VisualBasic.Left(BillingAddress(2), 41)
                    BillLine4 = Microsoft.VisualBasic.Left(BillingAddress(3), 41)
                    BillLine5 = Microsoft.VisualBasic.Left(BillingAddress(4), 41)
                End If


                ' Blank or whitespace-only lines are skipped, so an empty line leaves its Addr
                ' field unset; only the first four lines are passed, to Addr1 through Addr4.
                If Len(Trim(BillLine1)) > 0 Then customerAddRq.BillAddress.Addr1.SetValue(BillLine1)
                If Len(Trim(BillLine2)) > 0 Then customerAddRq.BillAddress.Addr2.SetValue(BillLine2)
                If Len(Trim(BillLine3)) > 0 Then customerAddRq.BillAddress.Addr3.SetValue(BillLine3)
                If Len(Trim(BillLine4)) > 0 Then customerAddRq.BillAddress.Addr4.SetValue(BillLine4)
            End If
            ' The shipping address goes through the same CR split, 41-character cut and blank-line
            ' skip as the billing address, read from the ShippingAddressMemo column.
            If GlobalS.CheckNull(ds.Tables("Customer").Rows(0).Item("ShippingAddressMemo")) = False Then
                'Customer Shipping Address
                Dim ShipLine1 As String = ""
                Dim ShipLine2 As String = ""
                Dim ShipLine3 As String = ""
                Dim ShipLine4 As String = ""
                Dim ShipLine5 As String = ""


                Dim AddressString As String = CStr(ds.Tables("Customer").Rows(0).Item("ShippingAddressMemo"))
                Dim TempString As String = ""

                For i = 1 To Len(AddressString)
                    If Mid(AddressString, i, 1) <> Chr(10) Then
                        TempString = TempString & Mid(AddressString, i, 1)
                    End If
                Next

                Dim ShippingAddress As String() = TempString.Split(Chr(13))


                LineCount = ShippingAddress.GetUpperBound(0)

                If LineCount = 0 Then
                    ShipLine1 = Microsoft.VisualBasic.Left(ShippingAddress(0), 41)
                End If
                If LineCount = 1 Then
                    ShipLine1 = Microsoft.VisualBasic.Left(ShippingAddress(0), 41)
                    ShipLine2 = Microsoft.VisualBasic.Left(ShippingAddress(1), 41)
                End If
                If LineCount = 2 Then
                    ShipLine1 = Microsoft.VisualBasic.Left(ShippingAddress(0), 41)
                    ShipLine2 = Microsoft.VisualBasic.Left(ShippingAddress(1), 41)
                    ShipLine3 = Microsoft.VisualBasic.Left(ShippingAddress(2), 41)
                End If
                If LineCount = 3 Then
                    ShipLine1 = Microsoft.VisualBasic.Left(ShippingAddress(0), 41)
                    ShipLine2 = Microsoft.VisualBasic.Left(ShippingAddress(1), 41)
                    ShipLine3 = Microsoft.VisualBasic.Left(ShippingAddress(2), 41)
                    ShipLine4 = Microsoft.VisualBasic.Left(ShippingAddress(3), 41)
                End If
                If LineCount = 4 Then
                    ShipLine1 = Microsoft.VisualBasic.Left(ShippingAddress(0), 41)
                    ShipLine2 = Microsoft.VisualBasic.Left(ShippingAddress(1), 41)
                    ShipLine3 = Microsoft.VisualBasic.Left(ShippingAddress(2), 41)
                    ShipLine4 = Microsoft.VisualBasic.Left(ShippingAddress(3), 41)
                    ShipLine5 = Microsoft.VisualBasic.Left(ShippingAddress(4), 41)
                End If


                If Len(Trim(ShipLine1)) > 0 Then customerAddRq.ShipAddress.Addr1.SetValue(ShipLine1)
                If Len(Trim(ShipLine2)) > 0 Then customerAddRq.ShipAddress.Addr2.SetValue(ShipLine2)
                If Len(Trim(ShipLine3)) > 0 Then customerAddRq.ShipAddress.Addr3.SetValue(ShipLine3)
                If Len(Trim(ShipLine4)) > 0 Then customerAddRq.ShipAddress.Addr4.SetValue(ShipLine4)
            End If
            ' Contact, phone, fax and email are copied from the record without truncation, each
            ' only when CheckNull returns False for its column.
            If GlobalS.CheckNull(ds.Tables("Customer").Rows(0).Item("ContactName")) = False Then customerAddRq.Contact.SetValue(ds.Tables("Customer").Rows(0).Item("ContactName"))
            If GlobalS.CheckNull(ds.Tables("Customer").Rows(0).Item("Phone")) = False Then customerAddRq.Phone.SetValue(ds.Tables("Customer").Rows(0).Item("Phone"))
            If GlobalS.CheckNull(ds.Tables("Customer").Rows(0).Item("Fax")) = False Then customerAddRq.Fax.SetValue(ds.Tables("Customer").Rows(0).Item("Fax"))
            If GlobalS.CheckNull(ds.Tables("Customer").Rows(0).Item("EmailAddress")) = False Then customerAddRq.Email.SetValue(ds.Tables("Customer").Rows(0).Item("EmailAddress"))
            ' A new customer is created active, with a zero opening balance dated at the current
            ' local time.
            customerAddRq.OpenBalance.SetValue(0)
            customerAddRq.OpenBalanceDate.SetValue(Now)
            customerAddRq.IsActive.SetValue(True)


            ' Do Requests.
            msgSetResponse = qbSessionManager.DoRequests(msgSetRequest)

            ' Only the first response is read, which matches the single CustomerAdd request
            ' appended above.
            Dim response As IResponse = msgSetResponse.ResponseList.GetAt(0)
            ' The status text is taken from the CustomerAddRs table of the parsed XML. If that
            ' lookup fails, the exception message takes its place, and this does not change the
            ' result.
            sr = New StringReader(msgSetResponse.ToXMLString)
            Ds1.ReadXml(sr, XmlReadMode.Auto)
            Try
                StatusMsg = Ds1.Tables.Item("CustomerAddRs").Rows(0).Item("statusMessage")
            Catch ex As Exception
                StatusMsg = ex.Message
            End Try

            ' The return value follows the response's StatusCode: a nonzero code leaves the
            ' function with False, while StatusMsg keeps QuickBooks' message.
            If response.StatusCode <> 0 Then
                Exit Function
            End If
        Catch ex As Exception
            ' Any failure while building or sending the request, including a Nothing response,
            ' ends here with its message in StatusMsg.
            StatusMsg = ex.Message
            Return False
        End Try
        ' This is reached only when QuickBooks reported status code zero for the add.
        Return True
    End Function

End Class
End Namespace
