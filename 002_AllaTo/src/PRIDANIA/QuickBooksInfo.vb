' Looks up and creates list entries (vendors, customers, standard terms, payment methods, ship
' methods and sales tax items) in a QuickBooks company file through the QBFC6 interop. Every
' method takes a session manager and a request set from the caller, clears that set, appends one
' request, sets it to continue on error, sends it with DoRequests and reduces the reply to a
' Boolean. Query methods load the reply XML into a DataSet and read statusCode from the first row
' of the matching *QueryRs table; add methods read StatusCode from the first response object.
' Because each call clears the shared request set, calls must run one after another, and anything
' appended before a call is discarded. AddSupplier chains CheckForTerms and AddTerms before
' building its vendor request, so the terms entry exists before the vendor refers to it.
Imports System.IO
Namespace PRIDANIA
Partial Public Class QuickBooksInfo

    ''' <summary>
    ''' Returns True only when the vendor query for this exact full name comes back with status 0.
    ''' Any nonzero status, a missing table or any exception gives False, so a failed lookup looks
    ''' the same as an absent name.
    ''' </summary>
    Public Function CheckForSupplierName(ByVal qbSessionManager As Interop.QBFC6.QBSessionManager, ByVal msgSetRequest As Interop.QBFC6.IMsgSetRequest, ByVal SupplierName As String) As Boolean

        Dim vendorquery As Interop.QBFC6.IVendorQuery
        Dim ds As New DataSet
        Try
            'Create a request within the request set
            msgSetRequest.ClearRequests()
            ' roeContinue makes QuickBooks keep processing the set after an error. With a single
            ' request, a failure shows up in the response status instead of stopping the set.
            msgSetRequest.Attributes.OnError = Interop.QBFC6.ENRqOnError.roeContinue
            vendorquery = msgSetRequest.AppendVendorQueryRq()

            ' FullNameList filters on the whole name, not a prefix or partial match.
            vendorquery.ORVendorListQuery.FullNameList.Add(SupplierName)
            Dim msgSetResponse As Interop.QBFC6.IMsgSetResponse
            msgSetResponse = qbSessionManager.DoRequests(msgSetRequest)
            ' VB's Or evaluates every operand. If the response is Nothing, reading ResponseList
            ' throws, and the Catch below still returns False.
            If msgSetResponse Is Nothing Or msgSetResponse.ResponseList Is Nothing Or msgSetResponse.ResponseList.Count <= 0 Then Return False
            Dim sr As StringReader = New StringReader(msgSetResponse.ToXMLString())
            ' XmlReadMode.Auto infers tables from the element names. The VendorQueryRs element
            ' becomes a table, and its statusCode attribute becomes a column.
            ds.ReadXml(sr, System.Data.XmlReadMode.Auto)
            ' There is one request, so the table has one row. statusCode arrives as text, and the
            ' late-bound comparison converts it to a number: "0" passes, while "1" returns False.
            If ds.Tables("VendorQueryRs").Rows(0)("statusCode") <> 0 Then Return False
            Return True
        Catch ex As Exception
            Return False
        End Try

    End Function


    ''' <summary>
    ''' Same query pattern as CheckForSupplierName, applied to customers. The status is read from
    ''' the CustomerQueryRs table, and True means status 0.
    ''' </summary>
    Public Function CheckForCustomerName(ByVal qbSessionManager As Interop.QBFC6.QBSessionManager, ByVal msgSetRequest As Interop.QBFC6.IMsgSetRequest, ByVal CustomerName As String) As Boolean

        Dim customerQuery As Interop.QBFC6.ICustomerQuery
        Dim ds As New DataSet
        Try
            'Create a request within the request set
            msgSetRequest.ClearRequests()
            msgSetRequest.Attributes.OnError = Interop.QBFC6.ENRqOnError.roeContinue
            customerQuery = msgSetRequest.AppendCustomerQueryRq()

            customerQuery.ORCustomerListQuery.FullNameList.Add(CustomerName)
            Dim msgSetResponse As Interop.QBFC6.IMsgSetResponse
            msgSetResponse = qbSessionManager.DoRequests(msgSetRequest)
            If msgSetResponse Is Nothing Or msgSetResponse.ResponseList Is Nothing Or msgSetResponse.ResponseList.Count <= 0 Then Return False
            Dim sr As StringReader = New StringReader(msgSetResponse.ToXMLString())
            ds.ReadXml(sr, System.Data.XmlReadMode.Auto)
            If ds.Tables("CustomerQueryRs").Rows(0)("statusCode") <> 0 Then Return False
            Return True
        Catch ex As Exception
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Adds a vendor built from the stored supplier record. A name ending in "_S" is looked up
    ''' without the suffix, but the full name, suffix included, becomes the vendor Name. For
    ''' example, "Acme_S" reads record "Acme" and creates vendor "Acme_S" with company "Acme".
    ''' StatusMsg receives the reply's statusMessage or an exception message, and True means status
    ''' 0.
    ''' </summary>
    Public Function AddSupplier(ByVal qbSessionManager As Interop.QBFC6.QBSessionManager, ByVal msgSetRequest As Interop.QBFC6.IMsgSetRequest, ByVal SupplierName As String, ByRef StatusMsg As String) As Boolean

        Dim vendoradd As Interop.QBFC6.IVendorAdd
        Dim vendorinfoclass As New VendorInfo
        Dim ds As DataSet
        Dim RealSupplierName As String
        Dim ds2 As New DataSet
        StatusMsg = ""
        ' Only a trailing "_S" is removed. A name that merely contains "_S" elsewhere is used
        ' unchanged.
        If Microsoft.VisualBasic.Right(SupplierName, 2) = "_S" Then
            RealSupplierName = Microsoft.VisualBasic.Left(SupplierName, Len(SupplierName) - 2)
        Else
            RealSupplierName = SupplierName
        End If
        ' This lookup and the terms step below sit outside the Try. Exceptions from them,
        ' including a result with no Supplier table, reach the caller instead of becoming False.
        ds = vendorinfoclass.GetSingleInfo(RealSupplierName)
        If ds.Tables("Supplier").Rows.Count > 0 Then
            ' Terms are only ensured when the Terms column passes CheckNull. The vendor request
            ' later refers to this terms entry by full name.
            If CheckNull(ds.Tables("Supplier").Rows(0)("Terms")) = False Then
                Dim ta As Boolean
                ' CheckForTerms and AddTerms each clear msgSetRequest, so they must finish before
                ' the vendor request is appended below. AddTerms' result is not checked. If it
                ' fails, the vendor add reports the failure through its own status.
                ta = CheckForTerms(qbSessionManager, msgSetRequest, ds.Tables("Supplier").Rows(0)("Terms"))
                If ta = False Then
                    AddTerms(qbSessionManager, msgSetRequest, ds.Tables("Supplier").Rows(0)("Terms"))
                End If
            End If
        End If

        Try

            ' Clearing again drops the terms request left in the shared set by the calls above.
            msgSetRequest.ClearRequests()
            msgSetRequest.Attributes.OnError = Interop.QBFC6.ENRqOnError.roeContinue
            vendoradd = msgSetRequest.AppendVendorAddRq()

            ' Each name is cut to its first 41 characters. A 40-character name plus "_S" is 42
            ' characters long, so it is sent with its final "S" cut off.
            vendoradd.Name.SetValue(Microsoft.VisualBasic.Left(SupplierName, 41))
            vendoradd.CompanyName.SetValue(Microsoft.VisualBasic.Left(RealSupplierName, 41))
            vendoradd.NameOnCheck.SetValue(Microsoft.VisualBasic.Left(RealSupplierName, 41))
            If ds.Tables("Supplier").Rows.Count > 0 Then
                If CheckNull(ds.Tables("Supplier").Rows(0)("AddressMemo")) = False Then

                    Dim Addr1 As String = "", Addr2 As String = "", Addr3 As String = "", Addr4 As String = "", Addr5 As String = ""
                    Dim i As Integer
                    ' The memo holds the whole address as one multi-line string, which the next
                    ' steps split into separate address lines.
                    Dim TempAddress As String = ds.Tables("Supplier").Rows(0)("AddressMemo")
                    Dim TempAddress2 As String = ""
                    ' Every LF character is removed, so CRLF line ends become plain CR. For
                    ' example, "12 Main St" & vbCrLf & "Springfield" becomes "12 Main St" & vbCr &
                    ' "Springfield". A lone LF break disappears and joins its two lines.
                    For i = 1 To Len(TempAddress)
                        If Mid(TempAddress, i, 1) <> Chr(10) Then
                            TempAddress2 += Mid(TempAddress, i, 1)
                        End If
                    Next
                    ' Splitting on CR gives one element per line. A trailing CR adds an empty last
                    ' element, which the blank checks below skip.
                    Dim StringArray() As String = TempAddress2.Split(Chr(13))
                    Dim uboundtemp As Integer
                    ' The upper bound is the line count minus one, so values 0 to 4 cover one to
                    ' five lines, each cut to 41 characters. With six or more lines no branch
                    ' matches, all Addr variables stay empty, and no address is sent.
                    uboundtemp = StringArray.GetUpperBound(0)
                    If uboundtemp = 0 Then
                        Addr1 = Left(StringArray(0), 41)
                    End If
                    If uboundtemp = 1 Then
                        Addr1 = Left(StringArray(0), 41)
                        Addr2 = Left(StringArray(1), 41)
                    End If
                    If uboundtemp = 2 Then
                        Addr1 = Left(StringArray(0), 41)
                        Addr2 = Left(StringArray(1), 41)
                        Addr3 = Left(StringArray(2), 41)
                    End If
                    If uboundtemp = 3 Then
                        Addr1 = Left(StringArray(0), 41)
                        Addr2 = Left(StringArray(1), 41)
                        Addr3 = Left(StringArray(2), 41)
                        Addr4 = Left(StringArray(3), 41)
                    End If
                    If uboundtemp = 4 Then
                        Addr1 = Left(StringArray(0), 41)
                        Addr2 = Left(StringArray(1), 41)
                        Addr3 = Left(StringArray(2), 41)
                        Addr4 = Left(StringArray(3), 41)
                        Addr5 = Left(StringArray(4), 41)
                    End If

                    ' Only lines with non-blank text are set. An empty or whitespace-only line
                    ' leaves that address field unset rather than sending spaces.
                    If Len(Trim(Addr1)) > 0 Then vendoradd.VendorAddress.Addr1.SetValue(Addr1)
                    If Len(Trim(Addr2)) > 0 Then vendoradd.VendorAddress.Addr2.SetValue(Addr2)
                    If Len(Trim(Addr3)) > 0 Then vendoradd.VendorAddress.Addr3.SetValue(Addr3)
                    If Len(Trim(Addr4)) > 0 Then vendoradd.VendorAddress.Addr4.SetValue(Addr4)
                End If
                ' Each contact field is copied only when its column passes CheckNull, so absent
                ' values leave the field unset.
                If CheckNull(ds.Tables("Supplier").Rows(0)("ContactName")) = False Then vendoradd.Contact.SetValue(ds.Tables("Supplier").Rows(0)("ContactName"))
                If CheckNull(ds.Tables("Supplier").Rows(0)("Phone")) = False Then vendoradd.Phone.SetValue(ds.Tables("Supplier").Rows(0)("Phone"))
                If CheckNull(ds.Tables("Supplier").Rows(0)("Fax")) = False Then vendoradd.Fax.SetValue(ds.Tables("Supplier").Rows(0)("Fax"))
                If CheckNull(ds.Tables("Supplier").Rows(0)("EmailAddress")) = False Then vendoradd.Email.SetValue(ds.Tables("Supplier").Rows(0)("EmailAddress"))
                ' This reference relies on the terms entry having been found or added before the
                ' request set was cleared.
                If CheckNull(ds.Tables("Supplier").Rows(0)("Terms")) = False Then vendoradd.TermsRef.FullName.SetValue(ds.Tables("Supplier").Rows(0)("Terms"))
            End If
            ' Every vendor is created with a zero opening balance dated at the moment of the call.
            vendoradd.OpenBalance.SetValue(0)
            vendoradd.OpenBalanceDate.SetValue(Now)

            vendoradd.IsActive.SetValue(True)

            Dim msgSetResponse As Interop.QBFC6.IMsgSetResponse
            msgSetResponse = qbSessionManager.DoRequests(msgSetRequest)
            ' The set holds one request, so index 0 is its response. An empty list throws, and the
            ' outer Catch returns False with the exception text.
            Dim response As Interop.QBFC6.IResponse = msgSetResponse.ResponseList.GetAt(0)
            Dim sr As StringReader = New StringReader(msgSetResponse.ToXMLString())
            ds2.ReadXml(sr, System.Data.XmlReadMode.Auto)
            ' The inner Try keeps a missing VendorAddRs table or statusMessage column from
            ' overriding the status-code result. The exception text is stored as the message
            ' instead.
            Try
                StatusMsg = ds2.Tables("VendorAddRs").Rows(0)("statusMessage")
            Catch ex As Exception
                StatusMsg = ex.Message
            End Try
            ' StatusMsg is already filled at this point, so a caller gets QuickBooks' message on
            ' failure as well as on success.
            If response.StatusCode <> 0 Then Return False
        Catch ex As Exception
            StatusMsg = ex.Message
            Return False
        End Try
        Return True

    End Function
    
    ''' <summary>
    ''' Adds a bare vendor with only a name, cut to 41 characters, and the active flag. No "_S"
    ''' handling, record lookup, terms, address or opening balance is involved. StatusMsg is filled
    ''' the same way as in AddSupplier.
    ''' </summary>
    Public Function AddTaxSupplier(ByVal qbSessionManager As Interop.QBFC6.QBSessionManager, ByVal msgSetRequest As Interop.QBFC6.IMsgSetRequest, ByVal RealSupplierName As String, ByRef StatusMsg As String) As Boolean

        Dim vendoradd As Interop.QBFC6.IVendorAdd
        Dim ds2 As New DataSet

        StatusMsg = ""

        Try

            msgSetRequest.ClearRequests()
            msgSetRequest.Attributes.OnError = Interop.QBFC6.ENRqOnError.roeContinue
            vendoradd = msgSetRequest.AppendVendorAddRq()

            vendoradd.Name.SetValue(Microsoft.VisualBasic.Left(RealSupplierName, 41))
            vendoradd.IsActive.SetValue(True)

            Dim msgSetResponse As Interop.QBFC6.IMsgSetResponse
            msgSetResponse = qbSessionManager.DoRequests(msgSetRequest)
            Dim response As Interop.QBFC6.IResponse = msgSetResponse.ResponseList.GetAt(0)
            Dim sr As StringReader = New StringReader(msgSetResponse.ToXMLString())
            ds2.ReadXml(sr, System.Data.XmlReadMode.Auto)
            Try
                StatusMsg = ds2.Tables("VendorAddRs").Rows(0)("statusMessage")
            Catch ex As Exception
                StatusMsg = ex.Message
            End Try
            ' True only when the single response has status 0. Exceptions anywhere above end in
            ' the outer Catch with their message.
            If response.StatusCode <> 0 Then Return False
        Catch ex As Exception
            StatusMsg = ex.Message
            Return False
        End Try
        Return True

    End Function

    ''' <summary>
    ''' Creates a standard terms entry under the given name. Eight known names get due days equal to
    ''' their number and no discount; for example, "Net 30" gives 30 due days, 0 discount days and 0
    ''' percent. Any other name is sent with only its name and active flag. True means status 0.
    ''' </summary>
    Public Function AddTerms(ByVal qbSessionManager As Interop.QBFC6.QBSessionManager, ByVal msgSetRequest As Interop.QBFC6.IMsgSetRequest, ByVal Terms As String) As Boolean

        Dim termsadd As Interop.QBFC6.IStandardTermsAdd
        Try
            msgSetRequest.ClearRequests()
            msgSetRequest.Attributes.OnError = Interop.QBFC6.ENRqOnError.roeContinue
            termsadd = msgSetRequest.AppendStandardTermsAddRq()

            termsadd.Name.SetValue(Terms)
            ' Comparisons are exact and case-sensitive under binary compare, and the known names
            ' are distinct, so at most one block runs.
            If Terms = "TT Net 1" Then
                termsadd.StdDueDays.SetValue(1)
                termsadd.StdDiscountDays.SetValue(0)
                termsadd.DiscountPct.SetValue(0)
            End If
            If Terms = "Net 1" Then
                termsadd.StdDueDays.SetValue(1)
                termsadd.StdDiscountDays.SetValue(0)
                termsadd.DiscountPct.SetValue(0)
            End If
            If Terms = "Net 10" Then
                termsadd.StdDueDays.SetValue(10)
                termsadd.StdDiscountDays.SetValue(0)
                termsadd.DiscountPct.SetValue(0)
            End If
            If Terms = "Net 15" Then
                termsadd.StdDueDays.SetValue(15)
                termsadd.StdDiscountDays.SetValue(0)
                termsadd.DiscountPct.SetValue(0)
            End If
            If Terms = "Net 20" Then
                termsadd.StdDueDays.SetValue(20)
                termsadd.StdDiscountDays.SetValue(0)
                termsadd.DiscountPct.SetValue(0)
            End If
            If Terms = "Net 30" Then
                termsadd.StdDueDays.SetValue(30)
                termsadd.StdDiscountDays.SetValue(0)
                termsadd.DiscountPct.SetValue(0)
            End If
            If Terms = "Net 45" Then
                termsadd.StdDueDays.SetValue(45)
                termsadd.StdDiscountDays.SetValue(0)
                termsadd.DiscountPct.SetValue(0)
            End If
            If Terms = "Net 60" Then
                termsadd.StdDueDays.SetValue(60)
                termsadd.StdDiscountDays.SetValue(0)
                termsadd.DiscountPct.SetValue(0)
            End If
            ' Active is set for every name, recognised or not.
            termsadd.IsActive.SetValue(True)

            Dim msgSetResponse As Interop.QBFC6.IMsgSetResponse
            msgSetResponse = qbSessionManager.DoRequests(msgSetRequest)
            Dim response As Interop.QBFC6.IResponse = msgSetResponse.ResponseList.GetAt(0)
            ' The outcome comes from the response object alone; the reply XML is never parsed
            ' here.
            If response.StatusCode <> 0 Then Return False
        Catch ex As Exception
            Return False
        End Try
        Return True

    End Function

    ''' <summary>
    ''' Same query pattern as CheckForSupplierName, applied to standard terms. AddSupplier calls
    ''' this first and calls AddTerms only when it returns False.
    ''' </summary>
    Public Function CheckForTerms(ByVal qbSessionManager As Interop.QBFC6.QBSessionManager, ByVal msgSetRequest As Interop.QBFC6.IMsgSetRequest, ByVal Terms As String) As Boolean

        Dim termsquery As Interop.QBFC6.IStandardTermsQuery
        Dim ds As New DataSet
        Try
            'Create a request within the request set
            msgSetRequest.ClearRequests()
            msgSetRequest.Attributes.OnError = Interop.QBFC6.ENRqOnError.roeContinue
            termsquery = msgSetRequest.AppendStandardTermsQueryRq()

            termsquery.ORListQuery.FullNameList.Add(Terms)

            Dim msgSetResponse As Interop.QBFC6.IMsgSetResponse
            msgSetResponse = qbSessionManager.DoRequests(msgSetRequest)
            If msgSetResponse Is Nothing Or msgSetResponse.ResponseList Is Nothing Or msgSetResponse.ResponseList.Count <= 0 Then Return False
            Dim sr As StringReader = New StringReader(msgSetResponse.ToXMLString())
            ds.ReadXml(sr, System.Data.XmlReadMode.Auto)
            If ds.Tables("StandardTermsQueryRs").Rows(0)("statusCode") <> 0 Then Return False
            Return True
        Catch ex As Exception
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Creates a payment method under the given name. Each recognised name adds one entry to
    ''' IncludeRetElementList, and unrecognised names add none. The reply is read only for its
    ''' status code, so True means status 0.
    ''' </summary>
    Public Function AddPaymentMethod(ByVal qbSessionManager As Interop.QBFC6.QBSessionManager, ByVal msgSetRequest As Interop.QBFC6.IMsgSetRequest, ByVal PaymentMethod As String) As Boolean

        Dim paymentmethodadd As Interop.QBFC6.IPaymentMethodAdd
        Try
            msgSetRequest.ClearRequests()
            msgSetRequest.Attributes.OnError = Interop.QBFC6.ENRqOnError.roeContinue
            paymentmethodadd = msgSetRequest.AppendPaymentMethodAddRq()

            paymentmethodadd.Name.SetValue(PaymentMethod)
            ' The comparisons are exact and independent. A name differing only in case or spacing
            ' matches none of them and is still added with name and active flag.
            If PaymentMethod = "TT Net 1" Then paymentmethodadd.IncludeRetElementList.Add("Check")
            If PaymentMethod = "Net 1" Then paymentmethodadd.IncludeRetElementList.Add("Check")
            If PaymentMethod = "Net 10" Then paymentmethodadd.IncludeRetElementList.Add("Check")
            If PaymentMethod = "Net 15" Then paymentmethodadd.IncludeRetElementList.Add("Check")
            If PaymentMethod = "Net 20" Then paymentmethodadd.IncludeRetElementList.Add("Check")
            If PaymentMethod = "Net 30" Then paymentmethodadd.IncludeRetElementList.Add("Check")
            If PaymentMethod = "Net 45" Then paymentmethodadd.IncludeRetElementList.Add("Check")
            If PaymentMethod = "Net 60" Then paymentmethodadd.IncludeRetElementList.Add("Check")
            If PaymentMethod = "COD Company Check" Then paymentmethodadd.IncludeRetElementList.Add("Check")
            If PaymentMethod = "COD Cashiers Check" Then paymentmethodadd.IncludeRetElementList.Add("Check")
            If PaymentMethod = "Credit Card" Then paymentmethodadd.IncludeRetElementList.Add("Other credit card")
            If PaymentMethod = "TT Wire in Advance" Then paymentmethodadd.IncludeRetElementList.Add("Check")
            If PaymentMethod = "TT Wire on Receipt" Then paymentmethodadd.IncludeRetElementList.Add("Check")
            If PaymentMethod = "ERAI Escrow" Then paymentmethodadd.IncludeRetElementList.Add("Check")
            If PaymentMethod = "Broker Forum Escrow" Then paymentmethodadd.IncludeRetElementList.Add("Check")
            If PaymentMethod = "Visa" Then paymentmethodadd.IncludeRetElementList.Add("Visa")
            If PaymentMethod = "Master Card" Then paymentmethodadd.IncludeRetElementList.Add("MasterCard")
            If PaymentMethod = "Discover Card" Then paymentmethodadd.IncludeRetElementList.Add("Discover")
            If PaymentMethod = "Cash" Then paymentmethodadd.IncludeRetElementList.Add("Cash")
            If PaymentMethod = "Check" Then paymentmethodadd.IncludeRetElementList.Add("Check")
            If PaymentMethod = "Split payment" Then paymentmethodadd.IncludeRetElementList.Add("Other")
            paymentmethodadd.IsActive.SetValue(True)

            Dim msgSetResponse As Interop.QBFC6.IMsgSetResponse
            msgSetResponse = qbSessionManager.DoRequests(msgSetRequest)
            Dim response As Interop.QBFC6.IResponse = msgSetResponse.ResponseList.GetAt(0)
            ' GetAt(0) is the only response, since the set was cleared and holds one request. An
            ' empty list throws and gives False.
            If response.StatusCode <> 0 Then Return False
        Catch ex As Exception
            Return False
        End Try
        Return True

    End Function

    ''' <summary>
    ''' Same query pattern as CheckForSupplierName, applied to payment methods, with the status read
    ''' from the PaymentMethodQueryRs table.
    ''' </summary>
    Public Function CheckForPaymentMethod(ByVal qbSessionManager As Interop.QBFC6.QBSessionManager, ByVal msgSetRequest As Interop.QBFC6.IMsgSetRequest, ByVal PaymentMethod As String) As Boolean

        Dim paymentmethodquery As Interop.QBFC6.IPaymentMethodQuery
        Dim ds As New DataSet
        Try
            'Create a request within the request set
            msgSetRequest.ClearRequests()
            msgSetRequest.Attributes.OnError = Interop.QBFC6.ENRqOnError.roeContinue
            paymentmethodquery = msgSetRequest.AppendPaymentMethodQueryRq()

            paymentmethodquery.ORListQuery.FullNameList.Add(PaymentMethod)
            Dim msgSetResponse As Interop.QBFC6.IMsgSetResponse
            msgSetResponse = qbSessionManager.DoRequests(msgSetRequest)
            If msgSetResponse Is Nothing Or msgSetResponse.ResponseList Is Nothing Or msgSetResponse.ResponseList.Count <= 0 Then Return False
            Dim sr As StringReader = New StringReader(msgSetResponse.ToXMLString())
            ds.ReadXml(sr, System.Data.XmlReadMode.Auto)
            If ds.Tables("PaymentMethodQueryRs").Rows(0)("statusCode") <> 0 Then Return False
            Return True
        Catch ex As Exception
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Same query pattern, applied to ship methods, with the status read from the ShipMethodQueryRs
    ''' table.
    ''' </summary>
    Public Function CheckForShipVia(ByVal qbSessionManager As Interop.QBFC6.QBSessionManager, ByVal msgSetRequest As Interop.QBFC6.IMsgSetRequest, ByVal ShipVia As String) As Boolean

        Dim shipmethodquery As Interop.QBFC6.IShipMethodQuery
        Dim ds As New DataSet
        Try
            'Create a request within the request set
            msgSetRequest.ClearRequests()
            msgSetRequest.Attributes.OnError = Interop.QBFC6.ENRqOnError.roeContinue
            shipmethodquery = msgSetRequest.AppendShipMethodQueryRq()

            shipmethodquery.ORListQuery.FullNameList.Add(ShipVia)
            Dim msgSetResponse As Interop.QBFC6.IMsgSetResponse
            msgSetResponse = qbSessionManager.DoRequests(msgSetRequest)
            If msgSetResponse Is Nothing Or msgSetResponse.ResponseList Is Nothing Or msgSetResponse.ResponseList.Count <= 0 Then Return False
            Dim sr As StringReader = New StringReader(msgSetResponse.ToXMLString())
            ds.ReadXml(sr, System.Data.XmlReadMode.Auto)
            If ds.Tables("ShipMethodQueryRs").Rows(0)("statusCode") <> 0 Then Return False
            Return True
        Catch ex As Exception
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Same query pattern, applied to sales tax items, with the status read from the
    ''' ItemSalesTaxQueryRs table. No add method for sales tax items exists here.
    ''' </summary>
    Public Function CheckForItemSalesTax(ByVal qbSessionManager As Interop.QBFC6.QBSessionManager, ByVal msgSetRequest As Interop.QBFC6.IMsgSetRequest, ByVal SalesTaxName As String) As Boolean

        Dim itemtaxquery As Interop.QBFC6.IItemSalesTaxQuery
        Dim ds As New DataSet
        Try
            'Create a request within the request set
            msgSetRequest.ClearRequests()
            msgSetRequest.Attributes.OnError = Interop.QBFC6.ENRqOnError.roeContinue
            itemtaxquery = msgSetRequest.AppendItemSalesTaxQueryRq()

            itemtaxquery.ORListQuery.FullNameList.Add(SalesTaxName)

            Dim msgSetResponse As Interop.QBFC6.IMsgSetResponse
            msgSetResponse = qbSessionManager.DoRequests(msgSetRequest)
            If msgSetResponse Is Nothing Or msgSetResponse.ResponseList Is Nothing Or msgSetResponse.ResponseList.Count <= 0 Then Return False
            Dim sr As StringReader = New StringReader(msgSetResponse.ToXMLString())
            ds.ReadXml(sr, System.Data.XmlReadMode.Auto)
            If ds.Tables("ItemSalesTaxQueryRs").Rows(0)("statusCode") <> 0 Then Return False
            Return True
        Catch ex As Exception
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Creates a ship method with only a name and the active flag. It can follow a False from
    ''' CheckForShipVia, the way AddTerms follows CheckForTerms in AddSupplier.
    ''' </summary>
    Public Function AddShipVia(ByVal qbSessionManager As Interop.QBFC6.QBSessionManager, ByVal msgSetRequest As Interop.QBFC6.IMsgSetRequest, ByVal ShipVia As String) As Boolean

        Dim shipmethodadd As Interop.QBFC6.IShipMethodAdd
        Try
            msgSetRequest.ClearRequests()
            msgSetRequest.Attributes.OnError = Interop.QBFC6.ENRqOnError.roeContinue
            shipmethodadd = msgSetRequest.AppendShipMethodAddRq()

            shipmethodadd.Name.SetValue(ShipVia)
            shipmethodadd.IsActive.SetValue(True)

            Dim msgSetResponse As Interop.QBFC6.IMsgSetResponse
            msgSetResponse = qbSessionManager.DoRequests(msgSetRequest)
            Dim response As Interop.QBFC6.IResponse = msgSetResponse.ResponseList.GetAt(0)
            ' A nonzero status, such as a rejected duplicate name, gives False. No message is
            ' passed back to the caller.
            If response.StatusCode <> 0 Then Return False
        Catch ex As Exception
            Return False
        End Try
        Return True

    End Function

End Class
End Namespace
