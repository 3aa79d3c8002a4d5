' Builds one QuickBooks invoice from a "Sales" DataTable and sends it through a QBFC session.
' Header values come from the first row, and each row becomes one invoice line. Before the request
' is built, the salesperson is checked and, if missing, added as an employee and sales rep through
' helper calls. The response XML sets StatusMsg, and the first response's StatusCode decides the
' Boolean result. On success, the response is parsed again and passed with the sales order number
' to SetVicTxId_EditSequence_Sales.
Imports Interop.QBFC6
Imports System.IO
Imports VicDataComm
Imports VicDataComm.Communication
Imports VicDataComm.FolderManagement
Imports AllaTo.ConnectionStrings
Imports AllaTo.PRIDANIA.InventoryInfo
Namespace PRIDANIA
Partial Public Class QuickBooksInfo


#Region "Add"

    ''' <summary>
    ''' Returns True only when no exception is caught inside the Try block and the first response
    ''' has StatusCode 0. The Sales table must have at least one row, because Rows(0) is read before
    ''' the Try block; an empty table raises an exception to the caller instead of returning False.
    ''' </summary>
    Public Function AddInvoice(ByVal qbSessionManager As QBSessionManager, ByVal msgSetRequest As IMsgSetRequest, ByVal SalesDs As DataSet, ByVal CustomerName As String, ByVal SalestaxState As String, ByRef StatusMsg As String) As Boolean

        Dim ii As InventoryInfo = New InventoryInfo()

        Dim track As ConnectionStrings = New ConnectionStrings()

        Dim ds2 As DataSet = New DataSet
        Dim ds As DataSet = New DataSet

        Dim strQuickBooksNumber As String
        Dim strQuickBooksPassword As String
        Dim QbInv_Price As String
        Dim sqbqty As String
        Dim SfileUserName As String
        Dim SfilePassword As String
        Dim sInvName As String
        Dim Qbneworderupdate_qtytotal As String
        Dim bUseStockNumForItem As Boolean
        Dim bUseManfPartForItem As Boolean
        Dim strSalesTaxNumber As String
        Dim strExemptItem As String
        Dim sQbUseSalesTax As String
        Dim sOrigsPartnumber As String
        Dim sOrigsInvname As String
        Dim iSalesDescription As Integer
        Dim ServerData As String
        Dim QbNewOrderUpdate_CustomerPo As String
        Dim SQbNewOrderUpdate_ShipTo1 As String
        Dim SQbNewOrderUpdate_ShipTo2 As String
        Dim ReturnNode As Integer ' count the amount of lines returned when screening 
        Dim msgSetResponse As IMsgSetResponse

        ' Of the variables filled by this call, only the two item-name switches and the two tax
        ' code names (strSalesTaxNumber, strExemptItem) are read later in this method.
        track.ReadQbConfigConfig(strQuickBooksNumber, strQuickBooksPassword, SfileUserName, SfilePassword, _
                                 QbInv_Price, sqbqty, QbNewOrderUpdate_CustomerPo, Qbneworderupdate_qtytotal, _
                                 bUseStockNumForItem, bUseManfPartForItem, strSalesTaxNumber, strExemptItem, _
                                 SQbNewOrderUpdate_ShipTo1, SQbNewOrderUpdate_ShipTo2, sQbUseSalesTax, _
                                 sOrigsPartnumber, sOrigsInvname, iSalesDescription)

        If CheckNull(SalesDs.Tables("Sales").Rows(0)("SalesPerson")) = False Then
            ' The sales rep check runs only inside the branch where the employee was not found, so
            ' an existing employee skips the sales rep check entirely.
            If CheckForEmployeeName(qbSessionManager, msgSetRequest, SalesDs.Tables("Sales").Rows(0)("SalesPerson")) = False Then
                AddEmployee(qbSessionManager, msgSetRequest, SalesDs.Tables("Sales").Rows(0)("SalesPerson"))
                If CheckForSalesRep(qbSessionManager, msgSetRequest, SalesDs.Tables("Sales").Rows(0)("SalesPerson")) = False Then
                    AddSalesRep(qbSessionManager, msgSetRequest, SalesDs.Tables("Sales").Rows(0)("SalesPerson"))
                End If
            End If
        End If

        Dim ServerDataSource As String
        Dim svalue As String
        Dim sEmpSalesDescription As String = ""
        Dim arr As String()
        Dim i As Integer
        Dim sr2 As System.IO.StringReader
        Dim invAdd As IInvoiceAdd
        Dim response As IResponse
        Dim sr As System.IO.StringReader
        ' Comments from every row are joined with no separator, so "Rush" and "Gift" become
        ' "RushGift". The result feeds the invoice memo below.
        For i = 1 To SalesDs.Tables("Sales").Rows.Count
            If CheckNull(SalesDs.Tables("Sales").Rows(i - 1)("Comment")) = False Then
                sEmpSalesDescription = sEmpSalesDescription + SalesDs.Tables("Sales").Rows(i - 1)("Comment")
            End If
        Next
        Try
            ' Clearing first keeps requests already appended to the shared msgSetRequest from
            ' being sent again with this invoice. roeContinue lets QuickBooks process later
            ' requests after an error.
            msgSetRequest.ClearRequests()
            msgSetRequest.Attributes.OnError = ENRqOnError.roeContinue
            ' InvoiceAdd is a member of msgSetRequest; the value of the 
            ' InvoiceAdd object is to append this QBFC-based object with 
            ' InvoiceAddRq 
            invAdd = msgSetRequest.AppendInvoiceAddRq()

            ' Reference number and transaction date are always set. The optional header fields
            ' below are set only when their column is not null.
            invAdd.RefNumber.SetValue(SalesDs.Tables("Sales").Rows(0)("SalesOrderNum"))
            invAdd.TxnDate.SetValue(SalesDs.Tables("Sales").Rows(0)("SODate"))
            If CheckNull(SalesDs.Tables("Sales").Rows(0)("FobPoint")) = False Then
                ' FOB is cut to its first 13 characters, the memo to 4095, and the PO number to
                ' 25, so longer values are truncated rather than rejected.
                invAdd.FOB.SetValue(Microsoft.VisualBasic.Left(SalesDs.Tables("Sales").Rows(0)("FobPoint"), 13))
            End If
            If Len(Trim(sEmpSalesDescription)) > 0 Then
                invAdd.Memo.SetValue(Microsoft.VisualBasic.Left(sEmpSalesDescription, 4095))
            End If
            invAdd.CustomerRef.FullName.SetValue(CustomerName)
            If CheckNull(SalesDs.Tables("Sales").Rows(0)("ShipVia")) = False Then
                invAdd.ShipMethodRef.FullName.SetValue(SalesDs.Tables("Sales").Rows(0)("ShipVia"))
            End If
            If CheckNull(SalesDs.Tables("Sales").Rows(0)("Terms")) = False Then
                invAdd.TermsRef.FullName.SetValue(SalesDs.Tables("Sales").Rows(0)("Terms"))
            End If
            If CheckNull(SalesDs.Tables("Sales").Rows(0)("CustomerOrderNum")) = False Then
                invAdd.PONumber.SetValue(Microsoft.VisualBasic.Left(SalesDs.Tables("Sales").Rows(0)("CustomerOrderNum"), 25))
            End If
            If CheckNull(SalesDs.Tables("Sales").Rows(0)("DateShip")) = False Then
                ' DateShip supplies both the ship date and the due date.
                invAdd.ShipDate.SetValue(SalesDs.Tables("Sales").Rows(0)("DateShip"))
            End If
            If CheckNull(SalesDs.Tables("Sales").Rows(0)("DateShip")) = False Then
                invAdd.DueDate.SetValue(SalesDs.Tables("Sales").Rows(0)("DateShip"))
            End If
            If CheckNull(SalesDs.Tables("Sales").Rows(0)("SalesPerson")) = False Then
                invAdd.SalesRepRef.FullName.SetValue(SalesDs.Tables("Sales").Rows(0)("SalesPerson"))
            End If
            If Len(Trim(SalestaxState)) > 0 Then
                ' The sales tax item is set only when SalestaxState is not blank after trimming.
                invAdd.ItemSalesTaxRef.FullName.SetValue(SalestaxState)
            End If
            invAdd.IsToBePrinted.SetValue(False)
            Dim ShipAddress1 As String
            Dim ShipAddress2 As String
            Dim ShipAddress3 As String
            Dim ShipAddress4 As String
            Dim ShipAddress5 As String
            ' The first row's DropShipItem flag picks the ship address source. When the flag is
            ' true but DropShipAddress is null, no ship address is set at all.
            If SalesDs.Tables("Sales").Rows(0)("DropShipItem") = True Then
                If CheckNull(SalesDs.Tables("Sales").Rows(0)("DropShipAddress")) = False Then
                    ShipAddress1 = ""
                    ShipAddress2 = ""
                    ShipAddress3 = ""
                    ShipAddress4 = ""
                    ShipAddress5 = ""
                    svalue = SalesDs.Tables("Sales").Rows(0)("DropShipAddress")
                    ServerData = ""
                    ' Line feeds are removed so that CR LF endings leave a single CR to split on.
                    ' For example, "A" CR LF "B" CR LF "C" becomes three elements, ReturnNode is
                    ' 2, and Addr1 to Addr3 get "A", "B" and "C". Text separated only by LF
                    ' collapses into one line.
                    For i = 1 To Len(svalue)
                        If Mid(svalue, i, 1) <> vbLf Then
                            ServerData = ServerData + Mid(svalue, i, 1)
                        End If
                    Next
                    arr = ServerData.Split(ControlChars.Cr)
                    ' This is the line count minus one. With more than five lines the first five
                    ' are sent.
                    ReturnNode = arr.GetUpperBound(0)
                    If ReturnNode = 0 Then
                        ' Each address line is cut to 41 characters.
                        ShipAddress1 = Microsoft.VisualBasic.Left(arr(0), 41)
                    End If
                    If ReturnNode = 1 Then
                        ShipAddress1 = Microsoft.VisualBasic.Left(arr(0), 41)
                        ShipAddress2 = Microsoft.VisualBasic.Left(arr(1), 41)
                    End If
                    If ReturnNode = 2 Then
                        ShipAddress1 = Microsoft.VisualBasic.Left(arr(0), 41)
                        ShipAddress2 = Microsoft.VisualBasic.Left(arr(1), 41)
                        ShipAddress3 = Microsoft.VisualBasic.Left(arr(2), 41)
                    End If
                    If ReturnNode = 3 Then
                        ShipAddress1 = Microsoft.VisualBasic.Left(arr(0), 41)
                        ShipAddress2 = Microsoft.VisualBasic.Left(arr(1), 41)
                        ShipAddress3 = Microsoft.VisualBasic.Left(arr(2), 41)
                        ShipAddress4 = Microsoft.VisualBasic.Left(arr(3), 41)
                    End If
                    If ReturnNode >= 4 Then
                        ShipAddress1 = Microsoft.VisualBasic.Left(arr(0), 41)
                        ShipAddress2 = Microsoft.VisualBasic.Left(arr(1), 41)
                        ShipAddress3 = Microsoft.VisualBasic.Left(arr(2), 41)
                        ShipAddress4 = Microsoft.VisualBasic.Left(arr(3), 41)
                        ShipAddress5 = Microsoft.VisualBasic.Left(arr(4), 41)
                    End If

                    ' Blank entries are skipped rather than shifted up. A trailing CR yields an
                    ' empty last element that is ignored, and an empty middle line leaves that
                    ' AddrN unset.
                    If Len(Trim(ShipAddress1)) > 0 Then
                        invAdd.ShipAddress.Addr1.SetValue(ShipAddress1)
                    End If
                    If Len(Trim(ShipAddress2)) > 0 Then
                        invAdd.ShipAddress.Addr2.SetValue(ShipAddress2)
                    End If
                    If Len(Trim(ShipAddress3)) > 0 Then
                        invAdd.ShipAddress.Addr3.SetValue(ShipAddress3)
                    End If
                    If Len(Trim(ShipAddress4)) > 0 Then
                        invAdd.ShipAddress.Addr4.SetValue(ShipAddress4)
                    End If
                    If Len(Trim(ShipAddress5)) > 0 Then
                        invAdd.ShipAddress.Addr5.SetValue(ShipAddress5)
                    End If
                End If
            Else
                ' Without a drop ship, three address lines are sent: CompanyName1, CompanyStreet,
                ' and a line such as City + ", " + State + two spaces + Zip.
                invAdd.ShipAddress.Addr1.SetValue(CompanyName1)
                invAdd.ShipAddress.Addr2.SetValue(CompanyStreet)
                invAdd.ShipAddress.Addr3.SetValue(CompanyCity + ", " + CompanyState + "  " + CompanyZip)
            End If

            ' sInvName is not reset per row. When both switches are true, ManfPartNum wins because
            ' it is assigned second. When neither is true, the item name is never assigned.
            For i = 0 To SalesDs.Tables("Sales").Rows.Count - 1

                If bUseStockNumForItem Then
                    sInvName = SalesDs.Tables("Sales").Rows(i)("StockNum")
                End If
                If bUseManfPartForItem Then
                    sInvName = SalesDs.Tables("Sales").Rows(i)("ManfPartNum")
                End If
                invAdd.ORInvoiceLineAddList.Append().InvoiceLineAdd.ItemRef.FullName.SetValue(sInvName)
                ' GetAt(i) matches row i because the line list of this fresh invAdd starts empty
                ' and gets exactly one Append per row, in row order.
                invAdd.ORInvoiceLineAddList.GetAt(i).InvoiceLineAdd.Quantity.SetValue(SalesDs.Tables("Sales").Rows(i)("Qty"))
                ' The amount is UnitPrice times Qty formatted to two decimals; for example, 2.5 ×
                ' 3 gives "7.50".
                invAdd.ORInvoiceLineAddList.GetAt(i).InvoiceLineAdd.Amount.SetValue(Format((SalesDs.Tables("Sales").Rows(i)("UnitPrice") * SalesDs.Tables("Sales").Rows(i)("Qty")), "########0.00"))
                ' Per-line tax codes are set only when UseSalesTaxFlag equals 1. Taxable rows get
                ' strSalesTaxNumber, and all other rows get strExemptItem.
                If UseSalesTaxFlag = 1 Then
                    If SalesDs.Tables("Sales").Rows(i)("Taxable") = True Then
                        invAdd.ORInvoiceLineAddList.GetAt(i).InvoiceLineAdd.SalesTaxCodeRef.FullName.SetValue(strSalesTaxNumber)
                    Else
                        invAdd.ORInvoiceLineAddList.GetAt(i).InvoiceLineAdd.SalesTaxCodeRef.FullName.SetValue(strExemptItem)
                    End If
                End If
            Next

            ' The response XML is loaded into a DataSet so the status message can be read from its
            ' InvoiceAddRs table.
            msgSetResponse = qbSessionManager.DoRequests(msgSetRequest)
            sr = New System.IO.StringReader(msgSetResponse.ToXMLString)
            ds.ReadXml(sr)
            Try
                ' If that table or column is missing, the exception text becomes StatusMsg, but
                ' this alone does not make the method return False.
                StatusMsg = ds.Tables("InvoiceAddRs").Rows(0)("statusMessage")
            Catch ex As Exception
                StatusMsg = ex.Message
            End Try
            response = msgSetResponse.ResponseList.GetAt(0)

            ' Only the first response is examined, which matches the single InvoiceAddRq appended
            ' above. A nonzero code returns False with StatusMsg already set.
            If response.StatusCode <> 0 Then
                Return False
            End If
        Catch ex As Exception
            ' Any exception while building, sending or parsing returns False with its message in
            ' StatusMsg.
            StatusMsg = ex.Message
            Return False
        End Try
        'Response Processing (very basic)
        sr2 = New System.IO.StringReader(msgSetResponse.ToXMLString)
        ds2.ReadXml(sr2)
        Call SetVicTxId_EditSequence_Sales(ds2, SalesDs.Tables("Sales").Rows(0)("SalesOrderNum"))
        Return True
    End Function

#End Region

End Class
End Namespace
