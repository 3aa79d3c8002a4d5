' Pushes edits of a locally stored sales order to QuickBooks through the QBFC request and response
' objects, either as an invoice modification or as a sales-order modification, and checks whether
' a purchase order with a given reference number exists there. ModifyInvoice and ModifySalesOrder
' follow the same path. Each looks up the stored QuickBooks TxnID and EditSequence for the order
' number, fills header fields from the first row of the Sales table and adds one line modification
' per stored TxnLineID. It then sends the request and, on success, hands the parsed response to
' SetVicTxId_EditSequence_s. The caller supplies the session manager and a request set, which
' these methods clear and reuse. Failure is reported by returning False, with StatusMsg carrying
' the QuickBooks status message or the exception text.
Imports Interop.QBFC6
Imports System.IO
Imports AMS.Profile
Imports System.Data.SqlClient

Namespace PRIDANIA
Partial Public Class QuickBooksInfo

    ''' <summary>
    ''' Returns True only after QuickBooks accepts the InvoiceMod; a nonzero status code or any
    ''' exception inside the Try gives False. SalesDs must hold a Sales table whose row 0 carries
    ''' the order header and whose rows, by position, carry the line data. CustomerName and
    ''' SalesTaxState are sent as QuickBooks full names, and StatusMsg is cleared on entry.
    ''' </summary>
    Public Function ModifyInvoice(ByVal qbSessionManager As QBSessionManager, ByVal msgSetRequest As IMsgSetRequest, ByVal SalesDs As DataSet, ByVal CustomerName As String, ByVal SalesTaxState As String, ByRef StatusMsg As String) As Boolean

        Dim qbXMLStringer As System.IO.StringReader
        Dim CustomerListID As String
        Dim QbString As String
        Dim msgSetResponse As IMsgSetResponse
        Dim QbInvRawDs As New DataSet
        Dim VicInvegDataSet As DataSet
        Dim SingleInfo As SalesInfo = New SalesInfo
        Dim QbTxnID As String
        Dim VicQbError As New DataSet
        Dim EditSequence As String
        StatusMsg = ""
        ' Stored line rows for this order, looked up by order number; their TxnLineID column
        ' decides which QuickBooks lines get a line modification below.
        Dim QbInvToRead As DataSet = SingleInfo.GetSalesInfo(CStr(SalesDs.Tables("Sales").Rows(0).Item("SalesOrderNum")), "SONumAutoNum", "")
        ' TxnID identifies the QuickBooks invoice to change, and EditSequence must match
        ' QuickBooks' current value or the modify is refused, which is the 3200 case handled after
        ' DoRequests.
        QbTxnID = SingleInfo.GetVicTxnID(CStr((SalesDs.Tables("Sales").Rows(0).Item("SalesOrderNum"))))
        EditSequence = SingleInfo.GetVicEditSequence(CStr((SalesDs.Tables("Sales").Rows(0).Item("SalesOrderNum"))))
        Dim Config As New ConnectionStrings
        Dim addr1 As String
        Dim addr2 As String
        Dim addr3 As String
        Dim addr4 As String
        Dim addr5 As String
        Dim Custaddr1 As String
        Dim Custaddr2 As String
        Dim Custaddr3 As String
        Dim Custaddr4 As String
        Dim Custaddr5 As String
        Dim InvToAppend As IInvoiceLineMod
        Dim String1 As String
        Dim String2 As String
        Dim String3 As String
        Dim i As Integer
        Dim DsRowCount As Integer
        Dim ResponseValue As Integer
        Dim Anwser As MsgBoxResult
        Dim CustomerNum As String
        Dim CustomerQuote As String
        Dim MyHouseNum As Integer
        Dim InvoiceAddress As String
        Dim AddressString As String
        Dim Addresstemp As String
        Dim TypeTru As String
        Dim PrintRpt As String
        Dim Terms, FOB, ShipVia, SalesRep, ItmType As String
        Dim SoDate As String
        Dim UpdateOnlyIfThisQbEditSequence As String
        Dim CustomerOrdeNum As String
        Dim CarBody As String
        Dim QuoteNum As String
        Dim ContractNum As String
        Dim HypSalesTax As String
        Dim SalesTaxRate As String
        Dim UseStockNum, UseManfPartNum As Boolean
        Dim SalesTaxcodeLineID As String
        Dim ItmQbCustomerListId As String
        Dim ItemRef As String
        Dim PonumToQuery As String
        Dim Rs As DataSet
        Dim QbVendorsIDOrFirstName As String
        Dim MaxReturned As String
        Dim SalesOrderStatus As String
        Dim QbJobID As String
        Dim ShowAddress As Boolean
        Dim LastCustomerNum As Integer
        Dim ServiceItem As String

        ' Fills every ByRef argument from the QuickBooks configuration; of these, only UseStockNum
        ' and UseManfPartNum are read later, to pick which column becomes each line's item
        ' reference.
        Config.ReadQbConfigConfig(ItmQbCustomerListId, SalesTaxcodeLineID, Terms, FOB, ShipVia, SalesRep, MaxReturned, QbVendorsIDOrFirstName, UseStockNum, UseManfPartNum, ItmType, PrintRpt, TypeTru, PonumToQuery, SalesOrderStatus, QbJobID, ServiceItem, LastCustomerNum)


        ' The result is not read directly, but the response XML is later merged into this same
        ' DataSet by ReadXml. This call is made outside the Try, so an exception here reaches the
        ' caller instead of turning into a False return.
        QbInvRawDs = GetQbPoInfo(qbSessionManager, msgSetRequest, CStr((SalesDs.Tables("Sales").Rows(0).Item("SalesOrderNum"))))

        Try

            ' msgSetRequest was also handed to GetQbPoInfo, so clearing it ensures DoRequests
            ' sends only the modify request built here; roeRollback asks QuickBooks to roll back
            ' the set if a request in it fails.
            msgSetRequest.ClearRequests()
            msgSetRequest.Attributes.OnError = ENRqOnError.roeRollback
            Dim InvModToAppend As IInvoiceMod
            InvModToAppend = msgSetRequest.AppendInvoiceModRq()


            ' TxnID plus EditSequence select the exact version of the invoice being modified;
            ' RefNumber and TxnDate are rewritten from the order number and SODate.
            InvModToAppend.TxnID.SetValue(QbTxnID)
            InvModToAppend.EditSequence.SetValue(EditSequence)
            InvModToAppend.RefNumber.SetValue((CStr(SalesDs.Tables("Sales").Rows(0).Item("SalesOrderNum"))))
            InvModToAppend.TxnDate.SetValue(CDate(SalesDs.Tables("Sales").Rows(0).Item("SODate")))

            ' Optional header fields are sent only when their column is not null, and text is cut
            ' to a fixed width: 13 characters for FOB, 4095 for Memo and 25 for PONumber.
            If Not GlobalS.CheckNull(SalesDs.Tables("Sales").Rows(0).Item("FobPoint")) Then
                InvModToAppend.FOB.SetValue(Microsoft.VisualBasic.Left(CStr(SalesDs.Tables("Sales").Rows(0).Item("FobPoint")), 13))
            End If

            If Not GlobalS.CheckNull(SalesDs.Tables("Sales").Rows(0).Item("Comment")) Then
                InvModToAppend.Memo.SetValue(Microsoft.VisualBasic.Left(CStr(SalesDs.Tables("Sales").Rows(0).Item("Comment")), 4095))
            End If

            ' CustomerRef is always set, by full name, from the CustomerName argument rather than
            ' from SalesDs.
            InvModToAppend.CustomerRef.FullName.SetValue(CustomerName)

            If Not GlobalS.CheckNull(SalesDs.Tables("Sales").Rows(0).Item("ShipVia")) Then
                InvModToAppend.ShipMethodRef.FullName.SetValue(CStr(SalesDs.Tables("Sales").Rows(0).Item("ShipVia")))
            End If

            If Not GlobalS.CheckNull(SalesDs.Tables("Sales").Rows(0).Item("Terms")) Then
                InvModToAppend.TermsRef.FullName.SetValue(CStr(SalesDs.Tables("Sales").Rows(0).Item("Terms")))
            End If

            If Not GlobalS.CheckNull(SalesDs.Tables("Sales").Rows(0).Item("CustomerOrderNum")) Then
                InvModToAppend.PONumber.SetValue(Microsoft.VisualBasic.Left(CStr(SalesDs.Tables("Sales").Rows(0).Item("CustomerOrderNum")), 25))
            End If

            ' DateShip feeds both ShipDate and DueDate, so the invoice falls due on the ship date.
            If Not GlobalS.CheckNull(SalesDs.Tables("Sales").Rows(0).Item("DateShip")) Then
                InvModToAppend.ShipDate.SetValue(CDate(SalesDs.Tables("Sales").Rows(0).Item("DateShip")))
            End If

            If Not GlobalS.CheckNull(SalesDs.Tables("Sales").Rows(0).Item("DateShip")) Then
                InvModToAppend.DueDate.SetValue(CDate(SalesDs.Tables("Sales").Rows(0).Item("DateShip")))
            End If

            If Not GlobalS.CheckNull(SalesDs.Tables("Sales").Rows(0).Item("SalesPerson")) Then
                InvModToAppend.SalesRepRef.FullName.SetValue(CStr(SalesDs.Tables("Sales").Rows(0).Item("SalesPerson")))
            End If


            ' A blank or all-space SalesTaxState leaves ItemSalesTaxRef out of the request.
            If Len(Trim(SalesTaxState)) > 0 Then
                InvModToAppend.ItemSalesTaxRef.FullName.SetValue(SalesTaxState)
            End If


            ' Drop-ship orders take the ship address from DropShipAddress, and other orders ship
            ' to the company address from GlobalS. A drop-ship order whose address is null sends
            ' no ship address at all.
            If SalesDs.Tables("Sales").Rows(0).Item("DropShipItem") = True Then
                If GlobalS.CheckNull(SalesDs.Tables("Sales").Rows(0).Item("DropShipAddress")) = False Then

                    addr1 = ""
                    addr2 = ""
                    addr3 = ""
                    addr4 = ""
                    addr5 = ""
                    InvoiceAddress = CStr(SalesDs.Tables("Sales").Rows(0).Item("DropShipAddress"))
                    AddressString = ""

                    ' Removes every line feed, so CRLF and bare CR breaks both reduce to a single
                    ' CR before splitting; text broken only by LF ends up as one line.
                    For MyHouseNum = 1 To Len(InvoiceAddress)
                        If Mid(InvoiceAddress, MyHouseNum, 1) <> vbLf Then
                            AddressString = AddressString & Mid(InvoiceAddress, MyHouseNum, 1)
                        End If
                    Next

                    Addresstemp = AddressString
                    ' Example: "Acme" CR LF "12 Main St" CR LF "Springfield" becomes three parts
                    ' with upper bound 2, so addr1 to addr3 are filled and addr4 and addr5 stay
                    ' empty. Each part is cut to 41 characters.
                    Dim split() As String = Addresstemp.Split(vbCr)
                    ' Six or more lines give an upper bound of 5 or more, and the first five lines
                    ' are sent.
                    DsRowCount = split.GetUpperBound(0)
                    If DsRowCount = 0 Then
                        addr1 = Microsoft.VisualBasic.Left(split(0), 41)
                    End If

                    If DsRowCount = 1 Then
                        addr1 = Microsoft.VisualBasic.Left(split(0), 41)
                        addr2 = Microsoft.VisualBasic.Left(split(1), 41)
                    End If

                    If DsRowCount = 2 Then
                        addr1 = Microsoft.VisualBasic.Left(split(0), 41)
                        addr2 = Microsoft.VisualBasic.Left(split(1), 41)
                        addr3 = Microsoft.VisualBasic.Left(split(2), 41)
                    End If

                    If DsRowCount = 3 Then
                        addr1 = Microsoft.VisualBasic.Left(split(0), 41)
                        addr2 = Microsoft.VisualBasic.Left(split(1), 41)
                        addr3 = Microsoft.VisualBasic.Left(split(2), 41)
                        addr4 = Microsoft.VisualBasic.Left(split(3), 41)
                    End If

                    If DsRowCount >= 4 Then
                        addr1 = Microsoft.VisualBasic.Left(split(0), 41)
                        addr2 = Microsoft.VisualBasic.Left(split(1), 41)
                        addr3 = Microsoft.VisualBasic.Left(split(2), 41)
                        addr4 = Microsoft.VisualBasic.Left(split(3), 41)
                        addr5 = Microsoft.VisualBasic.Left(split(4), 41)
                    End If

                    ' Parts that are empty or only spaces, such as one after a trailing CR or a
                    ' blank line, are skipped without shifting later lines up. For example, a
                    ' blank second line leaves Addr2 unset while Addr3 is still sent.
                    If Len(Trim(addr1)) > 0 Then
                        InvModToAppend.ShipAddress.Addr1.SetValue(addr1)
                    End If

                    If Len(Trim(addr2)) > 0 Then
                        InvModToAppend.ShipAddress.Addr2.SetValue(addr2)
                    End If

                    If Len(Trim(addr3)) > 0 Then
                        InvModToAppend.ShipAddress.Addr3.SetValue(addr3)
                    End If

                    If Len(Trim(addr4)) > 0 Then
                        InvModToAppend.ShipAddress.Addr4.SetValue(addr4)
                    End If

                    If Len(Trim(addr5)) > 0 Then
                        InvModToAppend.ShipAddress.Addr5.SetValue(addr5)
                    End If

                End If

            Else

                ' Non-drop-ship orders get the company address in three lines, with city, state
                ' and zip joined as "City, ST  Zip", using two spaces before the zip.
                InvModToAppend.ShipAddress.Addr1.SetValue((GlobalS.CompanyName1))
                InvModToAppend.ShipAddress.Addr2.SetValue((GlobalS.CompanyStreet))
                InvModToAppend.ShipAddress.Addr3.SetValue((GlobalS.CompanyCity & ", " & GlobalS.CompanyState & "  " & GlobalS.CompanyZip))

            End If


            ' Only stored rows that already have a TxnLineID produce a line modification. Row i -
            ' 1 of QbInvToRead is paired with row i - 1 of SalesDs, so both must list the lines in
            ' the same order and SalesDs needs at least as many rows, or the index error is caught
            ' and the method returns False.
            For i = 1 To QbInvToRead.Tables("Sales").Rows.Count

                If GlobalS.CheckNull(QbInvToRead.Tables("Sales").Rows(i - 1).Item("TxnLineID")) = False Then

                    InvToAppend = InvModToAppend.ORInvoiceLineModList.Append.InvoiceLineMod
                    InvToAppend.TxnLineID.SetValue(CStr(QbInvToRead.Tables("Sales").Rows(i - 1).Item("TxnLineID")))

                    ' If both flags are set, ManfPartNum wins because it is assigned second.
                    If UseStockNum = True Then
                        ItemRef = CStr(SalesDs.Tables("Sales").Rows(i - 1).Item("StockNum"))
                    End If

                    If UseManfPartNum = True Then
                        ItemRef = CStr(SalesDs.Tables("Sales").Rows(i - 1).Item("ManfPartNum"))
                    End If

                    InvToAppend.ItemRef.FullName.SetValue(ItemRef)
                    InvToAppend.Quantity.SetValue(CDbl(SalesDs.Tables("Sales").Rows(i - 1).Item("Qty")))
                    ' The unit price is formatted to five decimals, multiplied by the quantity and
                    ' rounded to cents. Example: Qty 3 and UnitPrice 1.234567 format to 1.23457;
                    ' times 3 gives 3.70371, which rounds to 3.70.
                    InvToAppend.Amount.SetValue(Math.Round(CDbl(SalesDs.Tables("Sales").Rows(i - 1).Item("Qty")) * CDbl(Format(SalesDs.Tables("Sales").Rows(i - 1).Item("UnitPrice"), "########0.00000")), 2))

                End If

            Next

            msgSetResponse = qbSessionManager.DoRequests(msgSetRequest)

            Dim rs1 As ISalesOrderRet

            Dim response As IResponse
            ' Only the first response is checked, since the set holds the single InvoiceMod
            ' request.
            response = msgSetResponse.ResponseList.GetAt(0)

            qbXMLStringer = New System.IO.StringReader(msgSetResponse.ToXMLString)
            ' ReadXml merges the response tables into the DataSet that GetQbPoInfo filled; the
            ' InvoiceModRs table carries the statusMessage value.
            QbInvRawDs.ReadXml(qbXMLStringer, XmlReadMode.Auto)

            Try
                ' A missing InvoiceModRs table or statusMessage column throws here, which is
                ' caught and leaves StatusMsg empty.
                StatusMsg = CStr(QbInvRawDs.Tables("InvoiceModRs").Rows(0).Item("statusMessage"))
            Catch ex As Exception
                StatusMsg = ""
            End Try


            If response.StatusCode <> 0 Then
                ' Status 3200 is the out-of-date case the message box describes, as when the
                ' record was edited inside QuickBooks; the user must resynchronize the order by
                ' hand. The box is modal and blocks until dismissed.
                If response.StatusCode = 3200 Then
                    Anwser = MsgBox("The Sales Order # " + SalesDs.Tables("Sales").Rows(0).Item("SalesOrderNum") + " is Out of Date" + Chr(13) + _
                    "This Invoice may have been edited inside Quick Books" + Chr(13) + _
                    "You will need to manually Synchronize this S.O. on Both Systems" + Chr(13) + _
                    "Then go to utilites and Select Synchronize VIC S.O. to Quick Books S.O.", MsgBoxStyle.Critical, "Cannot Process this Request")
                End If

                ' Return 0 converts to False for every nonzero status, and the call to
                ' SetVicTxId_EditSequence_s below is skipped.
                Return 0
            End If

        Catch ex As Exception
            StatusMsg = ex.Message()
            Return 0
        End Try


        ' The response is parsed again into the empty VicQbError DataSet, so
        ' SetVicTxId_EditSequence_s receives only the response tables and not the GetQbPoInfo data
        ' merged into QbInvRawDs. This runs outside the Try, so an exception here reaches the
        ' caller.
        qbXMLStringer = New System.IO.StringReader(msgSetResponse.ToXMLString())
        VicQbError.ReadXml(qbXMLStringer, XmlReadMode.Auto)

        SetVicTxId_EditSequence_s(VicQbError, CStr(SalesDs.Tables("Sales").Rows(0).Item("SalesOrderNum")))
        ModifyInvoice = True

    End Function

    ''' <summary>
    ''' Same flow as ModifyInvoice, but it builds a SalesOrderMod with SalesOrderLineMod entries and
    ''' reads its status from the SalesOrderModRs table. It returns True only when QuickBooks
    ''' reports status 0, and otherwise False with StatusMsg set.
    ''' </summary>
    Public Function ModifySalesOrder(ByVal qbSessionManager As QBSessionManager, ByVal msgSetRequest As IMsgSetRequest, ByVal SalesDs As DataSet, ByVal CustomerName As String, ByVal SalestaxState As String, ByRef StatusMsg As String) As Boolean
        Dim qbXMLStringer As System.IO.StringReader
        Dim CustomerListID As String
        Dim QbString As String
        Dim msgSetResponse As IMsgSetResponse
        Dim QbRawDs As New DataSet
        Dim QbJob As String
        Dim VicInvegDataSet As DataSet
        Dim SingleInfo As SalesInfo = New SalesInfo
        Dim QbTxnID As String
        Dim VicQbError As New DataSet
        Dim EditSequence As String
        StatusMsg = ""
        ' Stored line rows supply the TxnLineIDs, while TxnID and EditSequence select the version
        ' of the QuickBooks sales order to change.
        Dim QbInvToRead As DataSet = SingleInfo.GetSalesInfo(CStr(SalesDs.Tables("Sales").Rows(0).Item("SalesOrderNum")), "SONumAutoNum", "")
        QbTxnID = SingleInfo.GetVicTxnID(CStr((SalesDs.Tables("Sales").Rows(0).Item("SalesOrderNum"))))
        EditSequence = SingleInfo.GetVicEditSequence(CStr((SalesDs.Tables("Sales").Rows(0).Item("SalesOrderNum"))))
        Dim Config As New ConnectionStrings
        Dim addr1 As String
        Dim addr2 As String
        Dim addr3 As String
        Dim addr4 As String
        Dim addr5 As String
        Dim Custaddr1 As String
        Dim Custaddr2 As String
        Dim Custaddr3 As String
        Dim Custaddr4 As String
        Dim Custaddr5 As String
        Dim InvToAppend As ISalesOrderLineMod
        Dim String1 As String
        Dim String2 As String
        Dim String3 As String
        Dim i As Integer
        Dim DsRowCount As Integer
        Dim ResponseValue As Integer
        Dim Anwser As MsgBoxResult
        Dim CustomerNum As String
        Dim CustomerQuote As String
        Dim MyHouseNum As Integer
        Dim InvoiceAddress As String
        Dim AddressString As String
        Dim Addresstemp As String
        Dim TypeTru As String
        Dim PrintRpt As String
        Dim Terms, FOB, ShipVia, SalesRep, ItmType As String
        Dim SoDate As String
        Dim UpdateOnlyIfThisQbEditSequence As String
        Dim CustomerOrdeNum As String
        Dim CarBody As String
        Dim QuoteNum As String
        Dim ContractNum As String
        Dim HypSalesTax As String
        Dim SalesTaxRate As String
        Dim UseStockNum, UseManfPartNum As Boolean
        Dim SalesTaxcodeLineID As String
        Dim ItmQbCustomerListId As String
        Dim ItemRef As String
        Dim PonumToQuery As String
        Dim Rs As DataSet
        Dim QbVendorsIDOrFirstName As String
        Dim MaxReturned As String
        Dim SalesOrderStatus As String
        Dim QbJobID As String
        Dim ShowAddress As Boolean
        Dim LastCustomerNum As Integer
        Dim ServiceItem As String

        Config.ReadQbConfigConfig(ItmQbCustomerListId, SalesTaxcodeLineID, Terms, FOB, ShipVia, SalesRep, MaxReturned, QbVendorsIDOrFirstName, UseStockNum, UseManfPartNum, ItmType, PrintRpt, TypeTru, PonumToQuery, SalesOrderStatus, QbJobID, ServiceItem, LastCustomerNum)


        ' Called outside the Try, so its exceptions reach the caller; the modify response is later
        ' merged into this DataSet.
        QbRawDs = GetQbPoInfo(qbSessionManager, msgSetRequest, CStr((SalesDs.Tables("Sales").Rows(0).Item("SalesOrderNum"))))

        Try

            ' Clearing the shared request set ensures only the SalesOrderMod built here is sent;
            ' roeRollback asks QuickBooks to roll back the set on a failed request.
            msgSetRequest.ClearRequests()
            msgSetRequest.Attributes.OnError = ENRqOnError.roeRollback
            Dim InvModToAppend As ISalesOrderMod
            InvModToAppend = msgSetRequest.AppendSalesOrderModRq()

            InvModToAppend.TxnID.SetValue(QbTxnID)
            InvModToAppend.EditSequence.SetValue(EditSequence)
            InvModToAppend.RefNumber.SetValue((CStr(SalesDs.Tables("Sales").Rows(0).Item("SalesOrderNum"))))
            InvModToAppend.TxnDate.SetValue(CDate(SalesDs.Tables("Sales").Rows(0).Item("SODate")))

            ' Optional fields are sent only when not null, with the same widths as the invoice: 13
            ' for FOB, 4095 for Memo and 25 for PONumber.
            If Not GlobalS.CheckNull(SalesDs.Tables("Sales").Rows(0).Item("FobPoint")) Then
                InvModToAppend.FOB.SetValue(Microsoft.VisualBasic.Left(CStr(SalesDs.Tables("Sales").Rows(0).Item("FobPoint")), 13))
            End If

            If Not GlobalS.CheckNull(SalesDs.Tables("Sales").Rows(0).Item("Comment")) Then
                InvModToAppend.Memo.SetValue(Microsoft.VisualBasic.Left(CStr(SalesDs.Tables("Sales").Rows(0).Item("Comment")), 4095))
            End If

            InvModToAppend.CustomerRef.FullName.SetValue(CustomerName)

            If Not GlobalS.CheckNull(SalesDs.Tables("Sales").Rows(0).Item("ShipVia")) Then
                InvModToAppend.ShipMethodRef.FullName.SetValue(CStr(SalesDs.Tables("Sales").Rows(0).Item("ShipVia")))
            End If

            If Not GlobalS.CheckNull(SalesDs.Tables("Sales").Rows(0).Item("Terms")) Then
                InvModToAppend.TermsRef.FullName.SetValue(CStr(SalesDs.Tables("Sales").Rows(0).Item("Terms")))
            End If

            If Len(Trim(SalestaxState)) > 0 Then
                InvModToAppend.ItemSalesTaxRef.FullName.SetValue(SalestaxState)
            End If


            If Not GlobalS.CheckNull(SalesDs.Tables("Sales").Rows(0).Item("CustomerOrderNum")) Then
                InvModToAppend.PONumber.SetValue(Microsoft.VisualBasic.Left(CStr(SalesDs.Tables("Sales").Rows(0).Item("CustomerOrderNum")), 25))
            End If

            If Not GlobalS.CheckNull(SalesDs.Tables("Sales").Rows(0).Item("DateShip")) Then
                InvModToAppend.ShipDate.SetValue(CDate(SalesDs.Tables("Sales").Rows(0).Item("DateShip")))
            End If

            ' As in the invoice, DateShip is sent as both ShipDate and DueDate.
            If Not GlobalS.CheckNull(SalesDs.Tables("Sales").Rows(0).Item("DateShip")) Then
                InvModToAppend.DueDate.SetValue(CDate(SalesDs.Tables("Sales").Rows(0).Item("DateShip")))
            End If

            If Not GlobalS.CheckNull(SalesDs.Tables("Sales").Rows(0).Item("SalesPerson")) Then
                InvModToAppend.SalesRepRef.FullName.SetValue(CStr(SalesDs.Tables("Sales").Rows(0).Item("SalesPerson")))
            End If


            ' Address handling matches ModifyInvoice: LF characters are removed, the text is split
            ' on CR, up to five parts of 41 characters are kept and blank parts are skipped.
            ' Non-drop-ship orders get the company address.
            If SalesDs.Tables("Sales").Rows(0).Item("DropShipItem") = True Then
                If GlobalS.CheckNull(SalesDs.Tables("Sales").Rows(0).Item("DropShipAddress")) = False Then

                    addr1 = ""
                    addr2 = ""
                    addr3 = ""
                    addr4 = ""
                    addr5 = ""
                    InvoiceAddress = CStr(SalesDs.Tables("Sales").Rows(0).Item("DropShipAddress"))
                    AddressString = ""

                    For MyHouseNum = 1 To Len(InvoiceAddress)
                        If Mid(InvoiceAddress, MyHouseNum, 1) <> vbLf Then
                            AddressString = AddressString & Mid(InvoiceAddress, MyHouseNum, 1)
                        End If
                    Next

                    Addresstemp = AddressString
                    Dim split() As String = Addresstemp.Split(vbCr)
                    DsRowCount = split.GetUpperBound(0)
                    If DsRowCount = 0 Then
                        addr1 = Microsoft.VisualBasic.Left(split(0), 41)
                    End If

                    If DsRowCount = 1 Then
                        addr1 = Microsoft.VisualBasic.Left(split(0), 41)
                        addr2 = Microsoft.VisualBasic.Left(split(1), 41)
                    End If

                    If DsRowCount = 2 Then
                        addr1 = Microsoft.VisualBasic.Left(split(0), 41)
                        addr2 = Microsoft.VisualBasic.Left(split(1), 41)
                        addr3 = Microsoft.VisualBasic.Left(split(2), 41)
                    End If

                    If DsRowCount = 3 Then
                        addr1 = Microsoft.VisualBasic.Left(split(0), 41)
                        addr2 = Microsoft.VisualBasic.Left(split(1), 41)
                        addr3 = Microsoft.VisualBasic.Left(split(2), 41)
                        addr4 = Microsoft.VisualBasic.Left(split(3), 41)
                    End If

                    If DsRowCount >= 4 Then
                        addr1 = Microsoft.VisualBasic.Left(split(0), 41)
                        addr2 = Microsoft.VisualBasic.Left(split(1), 41)
                        addr3 = Microsoft.VisualBasic.Left(split(2), 41)
                        addr4 = Microsoft.VisualBasic.Left(split(3), 41)
                        addr5 = Microsoft.VisualBasic.Left(split(4), 41)
                    End If

                    If Len(Trim(addr1)) > 0 Then
                        InvModToAppend.ShipAddress.Addr1.SetValue(addr1)
                    End If

                    If Len(Trim(addr2)) > 0 Then
                        InvModToAppend.ShipAddress.Addr2.SetValue(addr2)
                    End If

                    If Len(Trim(addr3)) > 0 Then
                        InvModToAppend.ShipAddress.Addr3.SetValue(addr3)
                    End If

                    If Len(Trim(addr4)) > 0 Then
                        InvModToAppend.ShipAddress.Addr4.SetValue(addr4)
                    End If

                    If Len(Trim(addr5)) > 0 Then
                        InvModToAppend.ShipAddress.Addr5.SetValue(addr5)
                    End If

                End If
            Else
                InvModToAppend.ShipAddress.Addr1.SetValue((GlobalS.CompanyName1))
                InvModToAppend.ShipAddress.Addr2.SetValue((GlobalS.CompanyStreet))
                InvModToAppend.ShipAddress.Addr3.SetValue((GlobalS.CompanyCity & ", " & GlobalS.CompanyState & "  " & GlobalS.CompanyZip))
            End If


            ' Line rows are paired by position between QbInvToRead and SalesDs, and only rows with
            ' a TxnLineID are modified; with both flags set, ManfPartNum becomes the item
            ' reference.
            For i = 1 To QbInvToRead.Tables("Sales").Rows.Count
                If GlobalS.CheckNull(QbInvToRead.Tables("Sales").Rows(i - 1).Item("TxnLineID")) = False Then

                    InvToAppend = InvModToAppend.ORSalesOrderLineModList.Append.SalesOrderLineMod
                    InvToAppend.TxnLineID.SetValue(CStr(QbInvToRead.Tables("Sales").Rows(i - 1).Item("TxnLineID")))

                    If UseStockNum = True Then
                        ItemRef = CStr(SalesDs.Tables("Sales").Rows(i - 1).Item("StockNum"))
                    End If

                    If UseManfPartNum = True Then
                        ItemRef = CStr(SalesDs.Tables("Sales").Rows(i - 1).Item("ManfPartNum"))
                    End If

                    InvToAppend.ItemRef.FullName.SetValue(ItemRef)
                    InvToAppend.Quantity.SetValue(CDbl(SalesDs.Tables("Sales").Rows(i - 1).Item("Qty")))
                    ' Same amount rule: Qty times UnitPrice formatted to five decimals, rounded to
                    ' two. Example: Qty 2 and UnitPrice 10.125 give 20.25.
                    InvToAppend.Amount.SetValue(Math.Round(CDbl(SalesDs.Tables("Sales").Rows(i - 1).Item("Qty")) * CDbl(Format(SalesDs.Tables("Sales").Rows(i - 1).Item("UnitPrice"), "########0.00000")), 2))

                End If

            Next

            msgSetResponse = qbSessionManager.DoRequests(msgSetRequest)

            Dim rs1 As ISalesOrderRet

            Dim response As IResponse
            response = msgSetResponse.ResponseList.GetAt(0)

            qbXMLStringer = New System.IO.StringReader(msgSetResponse.ToXMLString)
            QbRawDs.ReadXml(qbXMLStringer, XmlReadMode.Auto)

            Try
                ' A missing SalesOrderModRs table or statusMessage column leaves StatusMsg empty.
                StatusMsg = CStr(QbRawDs.Tables("SalesOrderModRs").Rows(0).Item("statusMessage"))
            Catch ex As Exception
                StatusMsg = ""
            End Try


            If response.StatusCode <> 0 Then

                ' 3200 triggers the same out-of-date message box, and every nonzero code returns
                ' False.
                If response.StatusCode = 3200 Then
                    Anwser = MsgBox("The Sales Order # " + SalesDs.Tables("Sales").Rows(0).Item("SalesOrderNum") + " is Out of Date" + Chr(13) + _
                    "This Sales Order may have been edited inside Quick Books" + Chr(13) + _
                    "You will need to manually Synchronize this S.O. on Both Systems" + Chr(13) + _
                    "Then go to utilites and Select Synchronize VIC S.O. to Quick Books S.O.", MsgBoxStyle.Critical, "Cannot Process this Request")
                End If

                Return 0
            End If

        Catch ex As Exception
            StatusMsg = ex.Message()
            Return 0
        End Try


        ' Re-parsed into a fresh DataSet so SetVicTxId_EditSequence_s sees only the modify
        ' response tables; this runs outside the Try.
        qbXMLStringer = New System.IO.StringReader(msgSetResponse.ToXMLString())
        VicQbError.ReadXml(qbXMLStringer, XmlReadMode.Auto)


        SetVicTxId_EditSequence_s(VicQbError, CStr(SalesDs.Tables("Sales").Rows(0).Item("SalesOrderNum")))
        ModifySalesOrder = True

    End Function

    ''' <summary>
    ''' Returns True when QuickBooks answers a purchase order query for reference number PoNum with
    ''' status code 0. It returns False for an empty response list, a nonzero status or any
    ''' exception. The query asks only for the RefNumber element, and the result depends only on the
    ''' status code, not on the returned rows.
    ''' </summary>
    Public Function CheckForTaxVendor(ByVal qbSessionManager As QBSessionManager, ByVal msgSetRequest As IMsgSetRequest, ByVal PoNum As String) As Boolean


        Dim qbXMLStringer As System.IO.StringReader
        Dim msgSetResponse As IMsgSetResponse

        Dim VicErrors As New DataSet

        Try

                ' Clears the shared request set so only this query is sent, with roeRollback as
                ' the error mode.
                msgSetRequest.ClearRequests()
                msgSetRequest.Attributes.OnError = ENRqOnError.roeRollback
                Dim PoToQuery As IPurchaseOrderQuery

                PoToQuery = msgSetRequest.AppendPurchaseOrderQueryRq


                PoToQuery.ORTxnQuery.RefNumberList.Add(PoNum)
                PoToQuery.IncludeRetElementList.Add("RefNumber")


                msgSetResponse = qbSessionManager.DoRequests(msgSetRequest)

                ' Or evaluates every operand, so a Nothing response raises an exception on the
                ' next check, which the Catch also turns into False.
                If msgSetResponse Is Nothing Or msgSetResponse.ResponseList Is Nothing Or msgSetResponse.ResponseList.Count <= 0 Then
                    Return 0
                End If


                qbXMLStringer = New System.IO.StringReader(msgSetResponse.ToXMLString)
                VicErrors.ReadXml(qbXMLStringer, XmlReadMode.Auto)


                ' The status is read from the parsed PurchaseOrderQueryRs table rather than from
                ' an IResponse object; if that table or column is missing, the exception path
                ' returns False.
                If VicErrors.Tables("PurchaseOrderQueryRs").Rows(0).Item("statusCode") <> 0 Then
                    Return 0
                End If


                Return True

        Catch ex As Exception
            Return 0
        End Try

    End Function


End Class
End Namespace
