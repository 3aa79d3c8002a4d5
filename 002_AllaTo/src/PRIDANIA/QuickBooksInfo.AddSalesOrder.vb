' Builds QuickBooks requests through the QBFC session objects from the rows of a "Sales" table,
' and writes the identifiers QuickBooks returns back into a local OLE DB database. AddSales_Order
' fills one SalesOrderAdd request: row 0 supplies the header and every row supplies a line. It
' sends the request, reads the response XML into a DataSet and, on success, passes it to
' SetVicTxId_EditSequence_Sales. That routine stores TxnID and EditSequence on the
' SalesLastItemNum row and each line's TxnLineID on the Sales rows, paired by position.
' AddSalesReceiptLineItem sends a SalesReceiptMod built from the TxnID and EditSequence that
' SalesInfo returns, then hands the response to SetVicTxId_EditSequence_s. Both functions report
' through StatusMsg and return False on failure.
Imports Interop.QBFC6
Imports System.Data.OleDb

Imports VB = Microsoft.VisualBasic

Namespace PRIDANIA
Partial Public Class QuickBooksInfo

    ''' <summary>
    ''' Returns True only when QuickBooks accepts the order with status code 0 and the identifiers
    ''' have been written back. Any exception inside the request block becomes StatusMsg and a False
    ''' result. Errors raised while writing back to the database are not caught here and reach the
    ''' caller.
    ''' </summary>
    Public Function AddSales_Order(ByVal qbSessionManager As QBSessionManager, ByVal msgSetRequest As IMsgSetRequest, ByVal SalesDs As DataSet, ByVal CustomerName As String, ByVal SalestaxState As String, ByRef StatusMsg As String) As Boolean

        Dim strIn As String
        Dim strOut As String
        Dim VarFill As String
        Dim CoName As String

        Dim ConnStr As String
        Dim ConfigPath2007 As String
        Dim ConfigPath2010 As String
        Dim WorkVersion As String
        Dim path2007 As String
        Dim path2010 As String

        Dim Name1 As String
        Dim Street As String
        Dim City As String
        Dim State As String
        Dim zip As String
        Dim Country As String
        Dim PayTerms As String
        Dim CustType As String
        Dim LDetailType As String
        Dim LType As String
        Dim myCmd As OleDbCommand
        Dim myCmd1 As OleDbCommand
        Dim SalesOrderLineAdd As ISalesOrderLineAdd
        Dim SalesPersonName As String
        Dim SalesPersonExist As Boolean
        Dim MemoIn As String = ""
        Dim Reader As IEnumerator
        Dim DSCx As New InventoryInfo
        Dim NewDsVariant As Object
        Dim PayBalState As Integer
        Dim strPartNum As String
        Dim myConStrings As New ConnectionStrings
        Dim myConnection As OleDbConnection
        Dim RxDs As New DataSet
        Dim TxDs As New DataSet
        Dim NewOrderSet As DataSet
        Dim NewCustSet As DataSet
        Dim UseStockNum As Boolean
        Dim UseMfgPartNum As Boolean
        Dim SalesTaxItem As String
        Dim SalesTaxItem1 As String
        Dim Taxable As Boolean
        Dim lhh As Int32
        Dim ijh As Int32
        Dim Response As IResponse
        Dim responseList As IResponseList
        Dim msgSetResponse As IMsgSetResponse
        Dim sysReader As System.IO.StringReader
        Dim j As Int32

        ' Fills its arguments by reference. Of these outputs, only UseStockNum, UseMfgPartNum,
        ' SalesTaxItem1 and SalesTaxItem are read later in this method.
        myConStrings.ReadQbConfigConfig(path2007, path2010, CoName, WorkVersion, ConnStr, ConfigPath2007, Name1, Street, UseStockNum, UseMfgPartNum, SalesTaxItem1, SalesTaxItem, City, State, zip, Country, PayTerms, PayBalState)


        ' The sales rep check and add run only inside the branch where the employee was not found
        ' and has just been added. A name that already exists as an employee skips the rep step.
        If CheckNull(SalesDs.Tables("Sales").Rows(0).Item("SalesPerson")) = False Then
            If CheckForEmployeeName(qbSessionManager, msgSetRequest, SalesDs.Tables("Sales").Rows(0).Item("SalesPerson")) = False Then
                AddEmployee(qbSessionManager, msgSetRequest, SalesDs.Tables("Sales").Rows(0).Item("SalesPerson"))
                If CheckForSalesRep(qbSessionManager, msgSetRequest, SalesDs.Tables("Sales").Rows(0).Item("SalesPerson")) = False Then
                    AddSalesRep(qbSessionManager, msgSetRequest, SalesDs.Tables("Sales").Rows(0).Item("SalesPerson"))
                End If
            End If
        End If

        ' Joins the Comment of every row with no separator, so "Rush" and "Fragile" become
        ' "RushFragile" in the memo. Null comments are skipped.
        For lhh = 1 To SalesDs.Tables("Sales").Rows.Count
            If CheckNull(SalesDs.Tables("Sales").Rows(lhh - 1).Item("Comment")) = False Then
                MemoIn = MemoIn + SalesDs.Tables("Sales").Rows(lhh - 1).Item("Comment")
            End If
        Next

        Try
            ' The request set is shared with the caller's other calls, so earlier requests are
            ' cleared first; otherwise they would be sent again with this one. roeStop halts
            ' processing at the first failing request.
            msgSetRequest.ClearRequests()
            msgSetRequest.Attributes.OnError = ENRqOnError.roeStop
            Dim SalesOrderAddRq As ISalesOrderAdd = msgSetRequest.AppendSalesOrderAddRq


            ' SalesOrderNum becomes the QuickBooks reference number. The same value later locates
            ' the local rows that receive the returned identifiers.
            SalesOrderAddRq.RefNumber.SetValue(CStr(SalesDs.Tables("Sales").Rows(0).Item("SalesOrderNum")))
            SalesOrderAddRq.TxnDate.SetValue(SalesDs.Tables("Sales").Rows(0).Item("SODate"))
            If CheckNull(SalesDs.Tables("Sales").Rows(0).Item("FobPoint")) = False Then
                ' The FOB value is cut to its first 13 characters.
                SalesOrderAddRq.FOB.SetValue(VB.Left(SalesDs.Tables("Sales").Rows(0).Item("FobPoint"), 13))
            End If

            If Len(Trim(MemoIn)) > 0 Then
                SalesOrderAddRq.Memo.SetValue(Left(MemoIn, 4095))
            End If


            SalesOrderAddRq.CustomerRef.FullName.SetValue(CustomerName)
            If CheckNull(SalesDs.Tables("Sales").Rows(0).Item("ShipVia")) = False Then
                SalesOrderAddRq.ShipMethodRef.FullName.SetValue(CStr(SalesDs.Tables("Sales").Rows(0).Item("ShipVia")))
            End If

            If CheckNull(SalesDs.Tables("Sales").Rows(0).Item("Terms")) = False Then
                ' Sets PaymentMethodRef through a late-bound call on CObj, using the value of the
                ' Terms column.
                CObj(SalesOrderAddRq).PaymentMethodRef.FullName.SetValue(SalesDs.Tables("Sales").Rows(0).Item("Terms"))
            End If


            ' The sales tax item is set only when the passed state text is not blank after
            ' trimming.
            If Len(Trim(SalestaxState)) > 0 Then
                SalesOrderAddRq.ItemSalesTaxRef.FullName.SetValue(SalestaxState)
            End If

            If CheckNull(SalesDs.Tables("Sales").Rows(0).Item("CustomerOrderNum")) = False Then
                ' The customer PO is cut to 25 characters.
                SalesOrderAddRq.PONumber.SetValue(VB.Left(SalesDs.Tables("Sales").Rows(0).Item("CustomerOrderNum"), 25))
            End If

            ' DateShip fills both ShipDate here and DueDate below.
            If CheckNull(SalesDs.Tables("Sales").Rows(0).Item("DateShip")) = False Then
                SalesOrderAddRq.ShipDate.SetValue(SalesDs.Tables("Sales").Rows(0).Item("DateShip"))
            End If

            If CheckNull(SalesDs.Tables("Sales").Rows(0).Item("DateShip")) = False Then
                SalesOrderAddRq.DueDate.SetValue(SalesDs.Tables("Sales").Rows(0).Item("DateShip"))
            End If

            If CheckNull(SalesDs.Tables("Sales").Rows(0).Item("SalesPerson")) = False Then
                SalesOrderAddRq.SalesRepRef.FullName.SetValue(SalesDs.Tables("Sales").Rows(0).Item("SalesPerson"))
            End If
            SalesOrderAddRq.IsToBePrinted.SetValue(False)


            ' A DBNull in DropShipItem fails this comparison with an exception, which the outer
            ' Catch turns into a False result. When the item is drop-shipped but the address is
            ' null, no ship address is set at all.
            If SalesDs.Tables("Sales").Rows(0).Item("DropShipItem") = True Then
                If CheckNull(SalesDs.Tables("Sales").Rows(0).Item("DropShipAddress")) = False Then
                    Dim addr1 As String
                    Dim addr2 As String
                    Dim addr3 As String
                    Dim addr4 As String
                    Dim addr5 As String
                    Dim strIn1 As String
                    Dim strOut1 As String
                    Dim strArr() As String

                    addr1 = ""
                    addr2 = ""
                    addr3 = ""
                    addr4 = ""
                    addr5 = ""


                    strIn1 = CStr(SalesDs.Tables("Sales").Rows(0).Item("DropShipAddress"))
                    strOut1 = ""

                    ' Removes LF characters so that a CRLF-separated address splits cleanly on CR.
                    ' For example, "Acme" & vbCrLf & "12 Main St" gives "Acme" & vbCr & "12 Main St",
                    ' which splits into two lines.
                    For ijh = 1 To Len(strIn1)
                        If Mid(strIn1, ijh, 1) <> Chr(10) Then
                            strOut1 = strOut1 + Mid(strIn1, ijh, 1)
                        End If
                    Next

                    ' Splitting on CR gives one element per address line. For "A" CR LF "B" CR LF
                    ' "C", the LFs are removed, the text splits into three elements, j is 2, and
                    ' addr1 to addr3 are filled. Each line is cut to 41 characters, and lines
                    ' after the fifth are dropped.
                    strArr = strOut1.Split(Chr(13))
                    ' Put address into string array
                    ' For every Carriage Return is a march to the next row.
                    j = strArr.GetUpperBound(0)
                    If j = 0 Then
                        addr1 = Left(strArr(0), 41)
                    End If
                    If j = 1 Then
                        addr1 = Left(strArr(0), 41)
                        addr2 = Left(strArr(1), 41)
                    End If
                    If j = 2 Then
                        addr1 = Left(strArr(0), 41)
                        addr2 = Left(strArr(1), 41)
                        addr3 = Left(strArr(2), 41)
                    End If
                    If j = 3 Then
                        addr1 = Left(strArr(0), 41)
                        addr2 = Left(strArr(1), 41)
                        addr3 = Left(strArr(2), 41)
                        addr4 = Left(strArr(3), 41)
                    End If
                    If j >= 4 Then
                        addr1 = Left(strArr(0), 41)
                        addr2 = Left(strArr(1), 41)
                        addr3 = Left(strArr(2), 41)
                        addr4 = Left(strArr(3), 41)
                        addr5 = Left(strArr(4), 41)
                    End If

                    ' Blank lines keep their slot but are not sent. For "A" CR CR "B", Addr1 is A,
                    ' Addr2 is unset and Addr3 is B.
                    If Len(Trim(addr1)) > 0 Then
                        SalesOrderAddRq.ShipAddress.Addr1.SetValue(addr1)
                    End If

                    If Len(Trim(addr2)) > 0 Then
                        SalesOrderAddRq.ShipAddress.Addr2.SetValue(addr2)
                    End If

                    If Len(Trim(addr3)) > 0 Then
                        SalesOrderAddRq.ShipAddress.Addr3.SetValue(addr3)
                    End If

                    If Len(Trim(addr4)) > 0 Then
                        SalesOrderAddRq.ShipAddress.Addr4.SetValue(addr4)
                    End If

                    If Len(Trim(addr5)) > 0 Then
                        SalesOrderAddRq.ShipAddress.Addr5.SetValue(addr5)
                    End If
                End If
            Else
                ' Without a drop ship, the ship address is the company's own. Addr3 joins city, a
                ' comma and space, state, two spaces and zip.
                SalesOrderAddRq.ShipAddress.Addr1.SetValue(CompanyName1)
                SalesOrderAddRq.ShipAddress.Addr2.SetValue(CompanyStreet)
                SalesOrderAddRq.ShipAddress.Addr3.SetValue(CompanyCity & ", " & CompanyState & "  " & CompanyZip)
            End If

            ' The line list starts empty on this new request, so the line appended in pass j sits
            ' at index j, and GetAt(j) reaches it. If both part-number flags are set, ManfPartNum
            ' wins. If neither is set, strPartNum keeps the previous row's value, or Nothing on
            ' the first row.
            For j = 0 To SalesDs.Tables("Sales").Rows.Count - 1


                If UseStockNum = True Then
                    strPartNum = SalesDs.Tables("Sales").Rows(j).Item("StockNum")
                End If


                If UseMfgPartNum = True Then
                    strPartNum = SalesDs.Tables("Sales").Rows(j).Item("ManfPartNum")
                End If

                SalesOrderAddRq.ORSalesOrderLineAddList.Append.SalesOrderLineAdd.ItemRef.FullName.SetValue(strPartNum)
                SalesOrderAddRq.ORSalesOrderLineAddList.GetAt(j).SalesOrderLineAdd.Quantity.SetValue(SalesDs.Tables("Sales").Rows(j).Item("Qty"))
                ' Amount is UnitPrice times Qty, rounded to two decimals through Format and then
                ' converted back to Double. For example, 2 × 1.234 = 2.468 becomes "2.47" and then
                ' 2.47.
                SalesOrderAddRq.ORSalesOrderLineAddList.GetAt(j).SalesOrderLineAdd.Amount.SetValue(CDbl(VB.Format(SalesDs.Tables("Sales").Rows(j).Item("UnitPrice") * SalesDs.Tables("Sales").Rows(j).Item("Qty"), "########0.00")))

                ' Sales tax codes are sent only when the class-level UseSalesTaxFlag is 1. Taxable
                ' rows get SalesTaxItem1 and the other rows get SalesTaxItem.
                If UseSalesTaxFlag = 1 Then
                    If SalesDs.Tables("Sales").Rows(j).Item("Taxable") = True Then
                        SalesOrderAddRq.ORSalesOrderLineAddList.GetAt(j).SalesOrderLineAdd.SalesTaxCodeRef.FullName.SetValue(SalesTaxItem1)
                    Else
                        SalesOrderAddRq.ORSalesOrderLineAddList.GetAt(j).SalesOrderLineAdd.SalesTaxCodeRef.FullName.SetValue(SalesTaxItem)
                    End If
                End If

            Next

            ' The response XML is parsed into a DataSet so the status text can be read by table
            ' and column name.
            msgSetResponse = qbSessionManager.DoRequests(msgSetRequest)

            sysReader = New System.IO.StringReader(msgSetResponse.ToXMLString)
            RxDs.ReadXml(sysReader, XmlReadMode.Auto)

            Try
                ' If the SalesOrderAddRs table or its statusMessage column is missing, the
                ' exception text becomes StatusMsg, and the method does not fail at this step.
                StatusMsg = RxDs.Tables("SalesOrderAddRs").Rows(0).Item("statusMessage")
            Catch excep As Exception
                StatusMsg = excep.Message
            End Try

            responseList = msgSetResponse.ResponseList
            Response = responseList.GetAt(0)
            ' Only one request was appended, so the first response holds the whole result.
            If (Response.StatusCode) <> 0 Then

                Return False
            End If

        Catch excep As Exception
            StatusMsg = excep.Message

            Return False
        End Try


        ' Runs only after QuickBooks reported success. The response is parsed again into a fresh
        ' DataSet for the write-back.
        sysReader = New System.IO.StringReader(msgSetResponse.ToXMLString)
        TxDs.ReadXml(sysReader, XmlReadMode.Auto)

        SetVicTxId_EditSequence_Sales(TxDs, CStr(SalesDs.Tables("Sales").Rows(0).Item("SalesOrderNum")))

        Return True

    End Function
    ''' <summary>
    ''' Chooses which returned record to read. A SalesOrderRet table takes precedence over
    ''' InvoiceRet, and SalesReceipt is the default. The response must contain the matching "Ret"
    ''' table, or reading its Rows throws.
    ''' </summary>
    Public Sub SetVicTxId_EditSequence_Sales(ByVal QBDs As DataSet, ByVal SalesOrderNum As String)
        Dim SrchCom As String
        ' The response holds a sales receipt, an invoice or a sales order.
        Dim RetName As String = "SalesReceipt"
        If QBDs.Tables("InvoiceRet") IsNot Nothing Then RetName = "Invoice"
        If QBDs.Tables("SalesOrderRet") IsNot Nothing Then RetName = "SalesOrder"

        ' Returns without touching the database when the response holds no such row.
        If QBDs.Tables(RetName & "Ret").Rows.Count = 0 Then
            Exit Sub
        End If

        Dim myConAdapt As New OleDbDataAdapter
        Dim MstrConx As New DataSet
        Dim MstrSrchCom As String
        Dim myConn As OleDbConnection
        Dim myCmd As OleDbCommand
        Dim myBuilder As OleDbCommandBuilder

        Dim myConAdapt1 As OleDbDataAdapter
        Dim SubConx1 As DataSet
        Dim myConn1 As OleDbConnection
        Dim myCmd1 As OleDbCommand
        Dim myBuilder1 As OleDbCommandBuilder
        Dim ktr As Int32

        myConn = New OleDbConnection(ConnectionString1)
        myCmd = New OleDbCommand("SalesLastItemNum", myConn)
        myCmd.Connection = myConn

        MstrSrchCom = SalesOrderNum
        ' The parameter holds no wildcards, so LIKE matches the order number as written unless the
        ' number itself contains % or _. A null number is sent as an empty string. Only the first
        ' row of the descending order is updated.
        myCmd.CommandText = "SELECT * FROM SalesLastItemNum WHERE SalesOrderNum LIKE ? ORDER BY SalesOrderNum DESC;"
        myCmd.Parameters.AddWithValue("@SalesOrderNum", If(MstrSrchCom, ""))
        myConAdapt.SelectCommand = myCmd
        MstrConx.Clear()
        myConAdapt.Fill(MstrConx, "SalesLastItemNum")
        If MstrConx.Tables("SalesLastItemNum").Rows.Count = 0 Then
            Exit Sub
        End If
        MstrConx.Tables("SalesLastItemNum").Rows(0).BeginEdit()

        MstrConx.Tables("SalesLastItemNum").Rows(0).Item("TxnID") = QBDs.Tables(RetName & "Ret").Rows(0).Item("TxnID")
        MstrConx.Tables("SalesLastItemNum").Rows(0).Item("EditSequence") = QBDs.Tables(RetName & "Ret").Rows(0).Item("EditSequence")

        MstrConx.Tables("SalesLastItemNum").Rows(0).EndEdit()
        ' The command builder derives the UPDATE from the SELECT above. That requires the table to
        ' have a primary key or a unique column.
        myBuilder = New OleDbCommandBuilder(myConAdapt)
        myConAdapt.Update(MstrConx, "SalesLastItemNum")

        ' Now Update the Sales Files with the TxnLineId

        myConAdapt1 = New OleDbDataAdapter
        SubConx1 = New DataSet
        myConn1 = New OleDbConnection(ConnectionString1)
        myCmd1 = New OleDbCommand("Sales", myConn1)


        MstrSrchCom = SalesOrderNum
        ' Local rows are ordered by AutoNumber and paired by position with the returned line
        ' rows. This assumes QuickBooks returns the lines in the order they were sent, and at
        ' least as many as there are local rows. Otherwise the index is out of range.
        myCmd1.CommandText = "SELECT * FROM Sales WHERE SalesOrderNum LIKE ? ORDER BY AutoNumber ;"
        myCmd1.Parameters.AddWithValue("@SalesOrderNum", If(MstrSrchCom, ""))
        myConAdapt1.SelectCommand = myCmd1
        SubConx1.Clear()
        myConAdapt1.Fill(SubConx1, "Sales")
        If SubConx1.Tables("Sales").Rows.Count = 0 Then
            Exit Sub
        End If
        For ktr = 1 To SubConx1.Tables("Sales").Rows.Count
            SubConx1.Tables("Sales").Rows(ktr - 1).BeginEdit()
            ' The line table name is built from RetName, for example "SalesOrderLineRet" for a
            ' sales order response. Local row ktr - 1 takes the TxnLineID of returned line ktr -
            ' 1.
            SubConx1.Tables("Sales").Rows(ktr - 1).Item("TxnLineID") = QBDs.Tables(RetName & "LineRet").Rows(ktr - 1).Item("TxnLineID")
            SubConx1.Tables("Sales").Rows(ktr - 1).EndEdit()
        Next

        myBuilder1 = New OleDbCommandBuilder(myConAdapt1)
        ' One Update call writes every edited Sales row through the generated command.
        myConAdapt1.Update(SubConx1, "Sales")


    End Sub
    ''' <summary>
    ''' Modifies an existing QuickBooks sales receipt identified by the stored TxnID and
    ''' EditSequence. The loop walks the rows of DSCX but reads item data from SalesDs by the same
    ''' index, so SalesDs needs at least as many rows as DSCX. The method returns True only on
    ''' status 0.
    ''' </summary>
    Public Function AddSalesReceiptLineItem(ByVal qbSessionManager As QBSessionManager, ByVal msgSetRequest As IMsgSetRequest, ByVal SalesDs As DataSet, ByVal CustomerName As String, ByRef StatusMsg As String) As Boolean
        Dim Response As IResponse
        Dim responseList As IResponseList
        Dim msgSetResponse As IMsgSetResponse
        Dim SOD As New SalesInfo
        Dim DSx As New DataSet
        Dim DSC As New DataSet
        Dim DSCX As DataSet
        Dim FObj As ISalesReceiptLineMod

        Dim strIn As String
        Dim strOut As String
        Dim VarFill As MsgBoxResult
        Dim CoName As String

        Dim ConnStr As String
        Dim ConfigPath2007 As String
        Dim ConfigPath2010 As String
        Dim WorkVersion As String
        Dim sysReader As System.IO.StringReader
        Dim path2007 As String
        Dim path2010 As String
        Dim Name1 As String
        Dim Street As String
        Dim City As String
        Dim State As String
        Dim zip As String
        Dim Country As String
        Dim PayTerms As String
        Dim CustType As String
        Dim LDetailType As String
        Dim LType As String
        Dim myCmd As OleDbCommand
        Dim myCmd1 As OleDbCommand
        Dim SalesOrderLineAdd As ISalesOrderLineAdd
        Dim SalesPersonName As String
        Dim SalesPersonExist As Boolean
        Dim RetailCustFlag As Boolean
        Dim WorkEditSequence As String
        Dim WorkTxnId As String
        Dim UseStockNum As Boolean
        Dim UseMfgPartNum As Boolean
        Dim myConStrings As New ConnectionStrings
        Dim SalesTaxItem As String
        Dim SalesTaxItem1 As String
        Dim PayBalState As Integer
        Dim strPartNum As String

        Dim ij As Int32
        Dim lhh As Int32
        StatusMsg = ""
        DSCX = SOD.GetSalesInfo(SalesDs.Tables("Sales").Rows(0).Item("SalesOrderNum"), "SONumAutoNum", "")
        WorkTxnId = SOD.GetVicTxnID(CStr(SalesDs.Tables("Sales").Rows(0).Item("SalesOrderNum")))
        WorkEditSequence = SOD.GetVicEditSequence(CStr(SalesDs.Tables("Sales").Rows(0).Item("SalesOrderNum")))
        myConStrings.ReadQbConfigConfig(path2007, path2010, CoName, WorkVersion, ConnStr, ConfigPath2007, Name1, Street, UseStockNum, UseMfgPartNum, SalesTaxItem1, SalesTaxItem, City, State, zip, Country, PayTerms, PayBalState)
        ' TxnId = the Transaction Idenfier From the QuickBooks Response System
        ' EditSequence = sequence number relative to a Quickbooks Transaction Identifier
        Dim SalesReceiptModRq As ISalesReceiptMod
        Try

            msgSetRequest.ClearRequests()
            msgSetRequest.Attributes.OnError = ENRqOnError.roeStop
            SalesReceiptModRq = msgSetRequest.AppendSalesReceiptModRq()
            ' EditSequence must equal QuickBooks' current value for this transaction, or the
            ' request is rejected. That case is handled through status 3200 below.
            SalesReceiptModRq.TxnID.SetValue(WorkTxnId)
            SalesReceiptModRq.EditSequence.SetValue(WorkEditSequence)
            SalesReceiptModRq.IsToBePrinted.SetValue(False)

            For ij = 1 To DSCX.Tables("Sales").Rows.Count

                ' If a TransActionLineId is available then replace the passed Line Items
                ' Other wise  TransActionLineId is Null
                ' Add all New Line Items
                If CheckNull(DSCX.Tables("Sales").Rows(ij - 1).Item("TxnLineID")) = False Then 'UPdate Line Item
                    ' A line that already has a TxnLineID is sent with only its ID, so its item,
                    ' quantity and amount are left as QuickBooks holds them.
                    FObj = SalesReceiptModRq.ORSalesReceiptLineModList.Append.SalesReceiptLineMod
                    FObj.TxnLineID.SetValue(CStr(DSCX.Tables("Sales").Rows(ij - 1).Item("TxnLineID")))
                Else  ' Add Line Item
                    FObj = SalesReceiptModRq.ORSalesReceiptLineModList.Append.SalesReceiptLineMod
                    ' A TxnLineID of -1 tells QuickBooks to add the line as new. Item, quantity
                    ' and amount are then taken from the matching SalesDs row.
                    FObj.TxnLineID.SetValue(CStr(-1))
                    If UseStockNum = True Then
                        strPartNum = SalesDs.Tables("Sales").Rows(ij - 1).Item("StockNum")
                    End If

                    If UseMfgPartNum = True Then
                        strPartNum = SalesDs.Tables("Sales").Rows(ij - 1).Item("ManfPartNum")
                    End If


                    FObj.ItemRef.FullName.SetValue(strPartNum)
                    FObj.Quantity.SetValue(SalesDs.Tables("Sales").Rows(ij - 1).Item("Qty"))
                    ' Computed the same way as in AddSales_Order: unit price times quantity,
                    ' rounded to two decimals.
                    FObj.Amount.SetValue(CDbl(VB.Format((SalesDs.Tables("Sales").Rows(ij - 1).Item("UnitPrice") * SalesDs.Tables("Sales").Rows(ij - 1).Item("Qty")), "########0.00")))


                End If
            Next


            msgSetResponse = qbSessionManager.DoRequests(msgSetRequest)
            responseList = msgSetResponse.ResponseList
            Response = responseList.GetAt(0)

            sysReader = New System.IO.StringReader(msgSetResponse.ToXMLString)
            DSC.ReadXml(sysReader, XmlReadMode.Auto)

            Try
                ' statusMessage is what comes back after a successful/failure add/edit is a status
                StatusMsg = DSC.Tables("SalesReceiptModRs").Rows(0).Item("statusMessage")
            Catch excep As Exception
                StatusMsg = excep.Message
            End Try

            If (Response.StatusCode) <> 0 Then
                ' Status 3200 is treated as the order being out of date. A modal message box
                ' blocks until the user closes it. Other nonzero codes return False without a
                ' prompt.
                If (Response.StatusCode) = 3200 Then
                    VarFill = MsgBox("The Sales Order # " + SalesDs.Tables("Sales").Rows(0).Item("SalesOrderNum") + " is Out of Date" + Chr(13) + _
                                "This Sales Order may have been edited inside Quick Books" + Chr(13) + _
                                "You will need to manually Synchronize this S.O. on Both Systems" + Chr(13) + _
                                "Then go to Utilites and Select Synchronize VIC S.O. to Quick Books S.O.", MsgBoxStyle.Critical, "Cannot Process this Request")
                End If
                Return False
            End If

        Catch excep As Exception
            StatusMsg = excep.Message
            Return False
        End Try

        ' On success, the response is re-parsed and passed to SetVicTxId_EditSequence_s, keyed by
        ' the sales order number, to store the returned identifiers.
        sysReader = New System.IO.StringReader(msgSetResponse.ToXMLString)
        DSx.ReadXml(sysReader, XmlReadMode.Auto)
        SetVicTxId_EditSequence_s(DSx, CStr(SalesDs.Tables("Sales").Rows(0).Item("SalesOrderNum")))


        Return True

    End Function


End Class
End Namespace
