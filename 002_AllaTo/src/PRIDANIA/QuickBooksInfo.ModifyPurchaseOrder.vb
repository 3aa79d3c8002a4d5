' Pushes local purchase-order changes to QuickBooks through QBFC purchase-order modify requests,
' then writes the identifiers QuickBooks returns back into the local tables. CloseQBPoLineItem and
' ModifyPurchase load the local line rows plus the stored TxnID and EditSequence for the PO. Each
' builds one PurchaseOrderMod request keyed by those values, sends it through the caller's open
' session, and on success parses the response XML into a DataSet for SetVicTxId_EditSequence_s.
' That routine saves the new TxnID and EditSequence to PoLastItemNum and copies returned
' TxnLineIDs onto local Purchase rows by position, so the next modify carries a current
' EditSequence. GetCheckForPO only queries whether a PO with the given reference number exists,
' and the receive variant of the write-back also records received quantities.
Imports AllaTo.PRIDANIA
Imports System.Data.SqlClient
Imports Interop.QBFC6
Imports System.Web.UI.WebControls
Imports System.Web.UI
Imports System.Xml.Xsl
Imports System.Data.OleDb
Namespace PRIDANIA
Partial Public Class QuickBooksInfo
    ''' <summary>
    ''' Closes one QuickBooks line. The modify request lists every local line that has a TxnLineID,
    ''' and only the line whose ID equals the TxnLineID argument gets IsManuallyClosed set; the
    ''' others carry just their ID. Only row 0 of PurchaseDs is read, for the PO number. Returns
    ''' True after the write-back, and False on a non-zero status or any exception.
    ''' </summary>
    Function CloseQBPoLineItem(ByVal qbSessionManager As Interop.QBFC6.QBSessionManager, ByVal msgSetRequest As Interop.QBFC6.IMsgSetRequest, ByVal PurchaseDs As DataSet, ByVal TxnLineID As String) As Boolean
        Dim cnPri As New ConnectionStrings
        Dim VicEditSequence As String
        Dim ans As MsgBoxResult
        Dim response As IMsgSetResponse
        Dim Ds2 As DataSet
        Dim QbPoClass As New PurchaseInfo
        Dim ds1 As New DataSet

        ' Ds2 holds the local line rows. The TxnID and EditSequence come from the last successful
        ' sync, and QuickBooks rejects a modify whose EditSequence is no longer current.
        Ds2 = QbPoClass.GetPurchaseInfo(PurchaseDs.Tables("Purchase").Rows(0).Item("PoNum"), "PONumAutoNum", "")
        Dim VicTxId As String = QbPoClass.GetPridaniaTxnID(PurchaseDs.Tables("Purchase").Rows(0).Item("PoNum"))
        VicEditSequence = QbPoClass.GetPridaniaEditSequence(PurchaseDs.Tables("Purchase").Rows(0).Item("PoNum"))

        Try
            msgSetRequest.ClearRequests()
            '**************** Set onError mode for subsequent requests
            msgSetRequest.Attributes.OnError = ENRqOnError.roeContinue
            Dim POModRq As IPurchaseOrderMod = msgSetRequest.AppendPurchaseOrderModRq

            '----------------------------------------------
            ' Populate Transaction Line Detail
            '----------------------------------------------
            POModRq.TxnID.SetValue(VicTxId)
            POModRq.EditSequence.SetValue(VicEditSequence)
            ' The loop counts from 1, so rows are read at Detailitemptr - 1. Lines without a
            ' TxnLineID have never been sent to QuickBooks and are left out of the request.
            For Detailitemptr As Integer = 1 To Ds2.Tables("Purchase").Rows.Count
                If Not CheckNull(Ds2.Tables("Purchase").Rows(Detailitemptr - 1).Item("TxnLineID")) Then

                    Dim POLineMod As IPurchaseOrderLineMod = POModRq.ORPurchaseOrderLineModList.Append.PurchaseOrderLineMod
                    POLineMod.TxnLineID.SetValue(Ds2.Tables("Purchase").Rows(Detailitemptr - 1).Item("TxnLineID"))
                    ' Example: local lines with IDs A, B and C and a TxnLineID argument of B give
                    ' a request listing A, B and C, with only B marked closed.
                    If (Ds2.Tables("Purchase").Rows(Detailitemptr - 1).Item("TxnLineID") = TxnLineID) Then
                        POLineMod.IsManuallyClosed.SetValue(True)
                    End If
                End If
            Next
            '---------------------------------------------------------------------------------
            ' Perform the request and obtain a response from QuickBooks
            '---------------------------------------------------------------------------------
            response = qbSessionManager.DoRequests(msgSetRequest)

            '---------------------------------------------------------------------------------
            '   Check if any exception occurred
            '---------------------------------------------------------------------------------
            Dim responselist As IResponse

            ' Only the first response is examined because the set contains one request. 3200 is
            ' QuickBooks' status for an out-of-date EditSequence.
            responselist = response.ResponseList.GetAt(0)
            If responselist.StatusCode <> 0 Then
                If responselist.StatusCode = 3200 Then
                    ans = MsgBox("The Purchase Order # " + PurchaseDs.Tables("Purchase").Rows(0).Item("PoNum") + " is Out of Date" + vbCr + "This Purchase Order may have been edited inside Quick Books" + vbCr + "You will need to manually Synchronize this P.O. on Both Systems" + vbCr + "Then go to utilites and Select Synchronize VIC P.O. to Quick Books P.O.", MsgBoxStyle.Critical, "Cannot Process this Request")

                End If
                ' Any other non-zero status also returns False, without a message.
                Return False
            End If
        Catch ex As Exception
            ' The exception is swallowed, so the caller sees only False and the stored
            ' EditSequence stays as it was.
            Return False
        End Try
        ' The parsed response supplies PurchaseOrderRet and PurchaseOrderLineRet tables. Skipping
        ' this write-back would leave the old EditSequence stored, and the next modify would get
        ' 3200.
        Dim rstringreader As New System.IO.StringReader(response.ToXMLString)
        ds1.ReadXml(rstringreader, XmlReadMode.Auto)
        Call SetVicTxId_EditSequence_s(ds1, PurchaseDs.Tables("Purchase").Rows(0).Item("PoNum"))
        Return True

    End Function
    ''' <summary>
    ''' Sends a local PO's header and line changes to QuickBooks. Configuration flags pick which
    ''' local column names the item. The current QuickBooks copy of the PO is fetched first so each
    ''' line's closed state can be compared before deciding whether to reopen or close it. Returns
    ''' True or False under the same rules as CloseQBPoLineItem.
    ''' </summary>
    Function ModifyPurchase(ByVal qbSessionManager As QBSessionManager, ByVal msgSetRequest As IMsgSetRequest, ByVal PurchaseDs As DataSet, ByVal SupplierName As String) As Boolean
        Dim cnPri As New ConnectionStrings
        Dim QbCompanyName As String
        Dim QbCompanyAddr As String
        Dim QbCompanyCity As String
        Dim QbCompanyState As String
        Dim QbCompanyZip As String
        Dim QbDbName, QbPassword, QbUserName As String
        Dim ItemNumOnPo, ThirdParty As Boolean
        Dim ItemSearchString, ItemListString, LogoPath, LogoName, CompanyTaxSet, ReportTaxSet, MultiUnitName As String
        Dim MultiUnitCount As Integer
        Dim VicEditSequence As String
        Dim response As IMsgSetResponse
        Dim ans As MsgBoxResult
        Dim Ds2 As DataSet
        Dim QbPoClass As New PurchaseInfo
        Dim ds1, QbPODS As New DataSet
        Dim strInput, QbItemNum, Addr1, Addr2, Addr3, Addr4, Addr5, TempStr As String
        Dim resultLst() As String = Nothing
        Dim inputChars() As Char = Nothing
        Dim PoNumLen As Integer
        Ds2 = QbPoClass.GetPurchaseInfo(PurchaseDs.Tables("Purchase").Rows(0).Item("PoNum"), "PONumAutoNum", "")
        Dim VicTxId As String = QbPoClass.GetPridaniaTxnID(PurchaseDs.Tables("Purchase").Rows(0).Item("PoNum"))
        VicEditSequence = QbPoClass.GetPridaniaEditSequence(PurchaseDs.Tables("Purchase").Rows(0).Item("PoNum"))
        ' Of the values listed here, only ItemNumOnPo and ThirdParty are read below.
        cnPri.ReadQbConfigConfig(QbCompanyName, QbCompanyAddr, QbCompanyCity, QbCompanyState, QbCompanyZip, QbDbName, QbPassword, QbUserName, ItemNumOnPo, ThirdParty, ItemSearchString, ItemListString, LogoPath, LogoName, CompanyTaxSet, ReportTaxSet, MultiUnitName, MultiUnitCount)

        ' QbPODS is QuickBooks' current copy of the PO, later searched by TxnLineID for
        ' IsManuallyClosed. It is fetched before ClearRequests, so the modify is built on an
        ' emptied request set.
        QbPODS = GetQbPoInfo(qbSessionManager, msgSetRequest, PurchaseDs.Tables("Purchase").Rows(0).Item("PoNum"))
        Try

            msgSetRequest.ClearRequests()
            '**************** Set onError mode for subsequent requests
            msgSetRequest.Attributes.OnError = ENRqOnError.roeContinue
            Dim POModRq As IPurchaseOrderMod = msgSetRequest.AppendPurchaseOrderModRq

            '----------------------------------------------
            ' Populate Transaction Detail
            '----------------------------------------------
            POModRq.TxnID.SetValue(VicTxId)
            POModRq.EditSequence.SetValue(VicEditSequence)
            POModRq.RefNumber.SetValue(PurchaseDs.Tables("Purchase").Rows(0).Item("PONum"))
            POModRq.TxnDate.SetValue(PurchaseDs.Tables("Purchase").Rows(0).Item("PoDate"))
            If Not CheckNull(PurchaseDs.Tables("Purchase").Rows(0).Item("FobPoint")) Then
                ' FOB is cut to 13 characters and the memo to 4095, so longer local text is never
                ' sent whole.
                POModRq.FOB.SetValue(Left(PurchaseDs.Tables("Purchase").Rows(0).Item("FobPoint"), 13))
            End If
            If Not CheckNull(PurchaseDs.Tables("Purchase").Rows(0).Item("Comment")) Then
                POModRq.Memo.SetValue(Left(PurchaseDs.Tables("Purchase").Rows(0).Item("Comment"), 4095))
            End If

            ' Vendor, ship method and terms are matched by full name, so the text must equal an
            ' entry in the QuickBooks list.
            POModRq.VendorRef.FullName.SetValue(SupplierName)


            If Not CheckNull(PurchaseDs.Tables("Purchase").Rows(0).Item("ShipVia")) Then
                POModRq.ShipMethodRef.FullName.SetValue(PurchaseDs.Tables("Purchase").Rows(0).Item("ShipVia"))
            End If

            If Not CheckNull(PurchaseDs.Tables("Purchase").Rows(0).Item("Terms")) Then
                POModRq.TermsRef.FullName.SetValue(PurchaseDs.Tables("Purchase").Rows(0).Item("Terms"))
            End If
            ' Drop-ship orders take the ship address from the free-text DropShipAddress. If that
            ' field is null, no ship address is set at all.
            If (PurchaseDs.Tables("Purchase").Rows(0).Item("DropShipItem") = True) Then
                If Not CheckNull(PurchaseDs.Tables("Purchase").Rows(0).Item("DropShipAddress")) Then
                    Addr1 = ""
                    Addr2 = ""
                    Addr3 = ""
                    Addr4 = ""
                    Addr5 = ""
                    strInput = PurchaseDs.Tables("Purchase").Rows(0).Item("DropShipAddress")
                    TempStr = ""
                    ' Removing LF characters turns CRLF breaks into single CRs before splitting on
                    ' CR. Example: "A" CRLF "B" CRLF "C" becomes three elements with upper bound
                    ' 2, so Addr1 to Addr3 are filled.
                    For i As Integer = 1 To Len(strInput)
                        If (Mid(strInput, i, 1) <> vbLf) Then
                            TempStr = TempStr + Mid(strInput, i, 1)
                        End If
                    Next
                    inputChars = New Char() {vbCr}
                    resultLst = TempStr.Split(inputChars)
                    ' This is the upper bound, so 0 means one line, 4 means five lines. With six
                    ' or more lines the first five are set.
                    PoNumLen = resultLst.GetUpperBound(0)
                    If PoNumLen = 0 Then
                        ' Each address line is cut to 41 characters. Empty elements, such as one
                        ' after a trailing break, are dropped by the Trim checks below.
                        Addr1 = Left(resultLst(0), 41)
                    End If
                    If PoNumLen = 1 Then
                        Addr1 = Left(resultLst(0), 41)
                        Addr2 = Left(resultLst(1), 41)
                    End If
                    If PoNumLen = 2 Then
                        Addr1 = Left(resultLst(0), 41)
                        Addr2 = Left(resultLst(1), 41)
                        Addr3 = Left(resultLst(2), 41)
                    End If
                    If PoNumLen = 3 Then
                        Addr1 = Left(resultLst(0), 41)
                        Addr2 = Left(resultLst(1), 41)
                        Addr3 = Left(resultLst(2), 41)
                        Addr4 = Left(resultLst(3), 41)

                    End If
                    If PoNumLen >= 4 Then
                        Addr1 = Left(resultLst(0), 41)
                        Addr2 = Left(resultLst(1), 41)
                        Addr3 = Left(resultLst(2), 41)
                        Addr4 = Left(resultLst(3), 41)
                        Addr5 = Left(resultLst(4), 41)
                    End If
                    ' Blank or whitespace-only lines are not set on the request.
                    If Len(Trim(Addr1)) > 0 Then
                        POModRq.ShipAddress.Addr1.SetValue(Addr1)
                    End If
                    If Len(Trim(Addr2)) > 0 Then
                        POModRq.ShipAddress.Addr2.SetValue(Addr2)
                    End If
                    If Len(Trim(Addr3)) > 0 Then
                        POModRq.ShipAddress.Addr3.SetValue(Addr3)
                    End If
                    If Len(Trim(Addr4)) > 0 Then
                        POModRq.ShipAddress.Addr4.SetValue(Addr4)
                    End If
                    If Len(Trim(Addr5)) > 0 Then
                        POModRq.ShipAddress.Addr5.SetValue(Addr5)
                    End If
                End If
            Else
                ' Other orders ship to the company's own name and street, with a third line built
                ' as "City, State  Zip" with two spaces before the zip.
                POModRq.ShipAddress.Addr1.SetValue(CompanyName1)
                POModRq.ShipAddress.Addr2.SetValue(CompanyStreet)
                POModRq.ShipAddress.Addr3.SetValue(CompanyCity & ", " & CompanyState & "  " & CompanyZip)

            End If
            '----------------------------------------------
            ' Populate Transaction Line Detail
            '----------------------------------------------
            Dim QbQty As Integer
            Dim FoundRows1() As DataRow
            Dim QbLineNumSearchString As String
            Dim AddOn As String
            For Detailitemptr As Integer = 1 To Ds2.Tables("Purchase").Rows.Count
                If Not CheckNull(Ds2.Tables("Purchase").Rows(Detailitemptr - 1).Item("TxnLineID")) Then

                    ' QbQty is the total received across the three receipt columns. Comparing it
                    ' with the ordered Qty limits closing changes to lines that are still short.
                    QbQty = Ds2.Tables("Purchase").Rows(Detailitemptr - 1).Item("QtyRecv1") + Ds2.Tables("Purchase").Rows(Detailitemptr - 1).Item("QtyRecv2") + Ds2.Tables("Purchase").Rows(Detailitemptr - 1).Item("QtyRecv3")


                    Dim POLineMod As IPurchaseOrderLineMod = POModRq.ORPurchaseOrderLineModList.Append.PurchaseOrderLineMod
                    POLineMod.TxnLineID.SetValue(Ds2.Tables("Purchase").Rows(Detailitemptr - 1).Item("TxnLineID"))


                    ' When both flags are set, ThirdParty wins because it is assigned second.
                    ' PurchaseDs rows are read at the same index as Ds2 rows, so both must list
                    ' the lines in the same order.
                    If ItemNumOnPo = True Then
                        QbItemNum = PurchaseDs.Tables("Purchase").Rows(Detailitemptr - 1).Item("StockNum")
                    End If
                    If ThirdParty = True Then
                        QbItemNum = PurchaseDs.Tables("Purchase").Rows(Detailitemptr - 1).Item("ManfPartNum")
                    End If
                    ' The LIKE filter holds the ID with no wildcards, so it matches that ID. AddOn
                    ' is never assigned, so the Select applies no sort order.
                    QbLineNumSearchString = "TxnLineID LIKE '" & Ds2.Tables("Purchase").Rows(Detailitemptr - 1).Item("TxnLineID") & "'"
                    FoundRows1 = QbPODS.Tables("PurchaseOrderLineRet").Select(QbLineNumSearchString, AddOn)
                    ' A line missing from the QuickBooks copy keeps whatever closed state
                    ' QuickBooks has.
                    If FoundRows1.GetUpperBound(0) > -1 Then
                        ' Reopen case: QuickBooks has the line closed, the local line is open, and
                        ' less than ordered has arrived. Example: Qty 10 with receipts 4, 0 and 0
                        ' gives 4 < 10, so IsManuallyClosed becomes False.
                        If (FoundRows1(0).Item("IsManuallyClosed") = True) And (Ds2.Tables("Purchase").Rows(Detailitemptr - 1).Item("LineItemClosed") = False) And (QbQty < Ds2.Tables("Purchase").Rows(Detailitemptr - 1).Item("Qty")) Then
                            POLineMod.IsManuallyClosed.SetValue(False)
                        End If
                        ' Close case, the mirror of the above: the line is open in QuickBooks but
                        ' closed locally while still short. A fully received line matches neither
                        ' case.
                        If (FoundRows1(0).Item("IsManuallyClosed") = False) And (Ds2.Tables("Purchase").Rows(Detailitemptr - 1).Item("LineItemClosed") = True) And (QbQty < Ds2.Tables("Purchase").Rows(Detailitemptr - 1).Item("Qty")) Then
                            POLineMod.IsManuallyClosed.SetValue(True)
                        End If
                    End If
                    ' Item, quantity and rate are sent for each line that has a TxnLineID. The
                    ' rate is formatted to five decimals, so 2.5 becomes "2.50000".
                    POLineMod.ItemRef.FullName.SetValue(QbItemNum)
                    POLineMod.Quantity.SetValue(PurchaseDs.Tables("Purchase").Rows(Detailitemptr - 1).Item("Qty"))
                    POLineMod.Rate.SetValue(Format(PurchaseDs.Tables("Purchase").Rows(Detailitemptr - 1).Item("UnitCost"), "########0.00000"))
                End If
            Next
            '---------------------------------------------------------------------------------
            ' Perform the request and obtain a response from QuickBooks
            '---------------------------------------------------------------------------------
            response = qbSessionManager.DoRequests(msgSetRequest)

            '---------------------------------------------------------------------------------
            '   Check if any exception occurred
            '---------------------------------------------------------------------------------
            Dim responselist As IResponse

            ' Status handling matches CloseQBPoLineItem: 3200 shows the out-of-date message, and
            ' every non-zero status returns False.
            responselist = response.ResponseList.GetAt(0)
            If responselist.StatusCode <> 0 Then
                If responselist.StatusCode = 3200 Then
                    ans = MsgBox("The Purchase Order # " + PurchaseDs.Tables("Purchase").Rows(0).Item("PoNum") + " is Out of Date" + vbCr + "This Purchase Order may have been edited inside Quick Books" + vbCr + "You will need to manually Synchronize this P.O. on Both Systems" + vbCr + "Then go to utilites and Select Synchronize VIC P.O. to Quick Books P.O.", MsgBoxStyle.Critical, "Cannot Process this Request")

                End If
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
        ' The write-back stores the new EditSequence and TxnLineIDs so the next modify of this PO
        ' is accepted.
        Dim rstringreader As New System.IO.StringReader(response.ToXMLString)
        ds1.ReadXml(rstringreader, XmlReadMode.Auto)
        Call SetVicTxId_EditSequence_s(ds1, PurchaseDs.Tables("Purchase").Rows(0).Item("PoNum"))
        Return True

    End Function
    ''' <summary>
    ''' Queries QuickBooks for a PO with this reference number, including its lines. Returns True
    ''' only when the parsed response's statusCode is 0. A missing or empty response, a non-zero
    ''' status, or any exception gives False.
    ''' </summary>
    Public Function GetCheckForPO(ByVal qbSessionManager As QBSessionManager, ByVal msgSetRequest As IMsgSetRequest, ByVal PoNum As String) As Boolean

        Dim msgSet2Response As IMsgSetResponse
        Dim ds2 As New DataSet
        Try

            msgSetRequest.ClearRequests()

            '**************** Set onError mode for subsequent requests
            msgSetRequest.Attributes.OnError = ENRqOnError.roeContinue
            Dim InvQueryRq As IPurchaseOrderQuery = msgSetRequest.AppendPurchaseOrderQueryRq()

            InvQueryRq.ORTxnQuery.RefNumberList.Add(PoNum)
            InvQueryRq.IncludeLineItems.SetValue(True)

            msgSet2Response = qbSessionManager.DoRequests(msgSetRequest)

            ' No response, or a response list with no entries, counts as not found.
            If msgSet2Response Is Nothing Or msgSet2Response.ResponseList Is Nothing Or msgSet2Response.ResponseList.Count <= 0 Then
                Return False
            End If
            Dim rstringreader As New System.IO.StringReader(msgSet2Response.ToXMLString)
            ds2.ReadXml(rstringreader, XmlReadMode.Auto)

            ' statusCode is read from the first PurchaseOrderQueryRs row of the parsed XML, and
            ' any non-zero value returns False.
            If ds2.Tables("PurchaseOrderQueryRs").Rows(0).Item("statusCode") <> 0 Then

                Return False
            End If
            Return True
        Catch ex As Exception

        End Try
        Return False
    End Function

    ''' <summary>
    ''' Writes a QuickBooks modify response back to the local database. First, the first
    ''' PoLastItemNum row for the PO receives the returned TxnID and EditSequence. Then the Purchase
    ''' rows, ordered by AutoNumber, receive TxnLineIDs. The method returns early when the response
    ''' has no PurchaseOrderRet row or when either local query finds nothing.
    ''' </summary>
    Sub SetVicTxId_EditSequence_s(ByVal QBDs As DataSet, ByVal PoNum As String)
        If QBDs.Tables("PurchaseOrderRet").Rows.Count = 0 Then
            Exit Sub
        End If
        Dim Cn2 As OleDbConnection
        Dim Cn1 As OleDbConnection
        Dim Adapter1 As New OleDbDataAdapter
        Dim Cm1 As OleDbCommand
        Dim Cm2 As OleDbCommand
        Dim CB As OleDbCommandBuilder
        Dim Ds1 As New DataSet
        Cn1 = New OleDbConnection(ConnectionString1)
        Cm1 = New OleDbCommand("PoLastItemNum", Cn1)
        Cm1.Connection = Cn1
        ' The parameter holds no wildcards, so LIKE matches the PO number as given, and only the
        ' first returned row is updated.
        Cm1.CommandText = "SELECT * FROM PoLastItemNum WHERE PONum LIKE ? " & "ORDER BY POnum DESC;"
        Cm1.Parameters.AddWithValue("@PONum", PoNum)

        Adapter1.SelectCommand = Cm1
        Ds1.Clear()
        Adapter1.Fill(Ds1, "PoLastItemNum")
        'Check for Data
        If Ds1.Tables("PoLastItemNum").Rows.Count = 0 Then
            Exit Sub
        End If

        Ds1.Tables("PoLastItemNum").Rows(0).BeginEdit()
        Ds1.Tables("PoLastItemNum").Rows(0).Item("TxnID") = QBDs.Tables("PurchaseOrderRet").Rows(0).Item("TxnID")
        Ds1.Tables("PoLastItemNum").Rows(0).Item("EditSequence") = QBDs.Tables("PurchaseOrderRet").Rows(0).Item("EditSequence")
        Ds1.Tables("PoLastItemNum").Rows(0).EndEdit()
        ' The command builder generates the UPDATE from the SELECT, and the adapter opens and
        ' closes the connection for Fill and Update.
        CB = New OleDbCommandBuilder(Adapter1)
        Adapter1.Update(Ds1, "PoLastItemNum")

        'Get our Purchase Line Items
        Dim Adapter2 As New OleDbDataAdapter
        Dim Ds2 As New DataSet
        Cn2 = New OleDbConnection(ConnectionString1)
        Cm2 = New OleDbCommand("Purchase", Cn2)
        ' Ordering by AutoNumber is what pairs local row i with returned line i below.
        Cm2.CommandText = "SELECT * FROM Purchase WHERE PONum LIKE ? " & "ORDER BY AutoNumber" & " ;"
        Cm2.Parameters.AddWithValue("@PONum", PoNum)
        Adapter2.SelectCommand = Cm2
        Ds2.Clear() 'Clear in case any residual data
        'Fill Dataset
        Adapter2.Fill(Ds2, "Purchase")

        'Check for Data
        If Ds2.Tables("Purchase").Rows.Count = 0 Then
            Exit Sub
        End If
        ' Row i gets the TxnLineID of returned line i. QuickBooks must therefore return the lines
        ' in AutoNumber order, with at least as many lines as there are local rows.
        For Detailitemptr As Integer = 1 To Ds2.Tables("Purchase").Rows.Count
            Ds2.Tables("Purchase").Rows(Detailitemptr - 1).BeginEdit()
            Ds2.Tables("Purchase").Rows(Detailitemptr - 1).Item("TxnLineID") = QBDs.Tables("PurchaseOrderLineRet").Rows(Detailitemptr - 1).Item("TxnLineID")

            Ds2.Tables("Purchase").Rows(Detailitemptr - 1).EndEdit()

        Next


        CB = New OleDbCommandBuilder(Adapter2)
        Adapter2.Update(Ds2, "Purchase")

    End Sub
    ''' <summary>
    ''' Does the same write-back as SetVicTxId_EditSequence_s and also records a receipt on each
    ''' line. QtyRecv1 takes QuickBooks' ReceivedQuantity, LineItemClosed takes OktoClose, DateRecv1
    ''' takes today's date, and the memo gains a line with the quantity. The rows are paired by
    ''' position in the same way.
    ''' </summary>
    Sub SetVicTxId_EditSequence_sAndReceive(ByVal QBDs As DataSet, ByVal PoNum As String, ByVal OktoClose As Boolean)
        If QBDs.Tables("PurchaseOrderRet").Rows.Count = 0 Then
            Exit Sub
        End If
        Dim Cn2 As OleDbConnection
        Dim Cn1 As OleDbConnection
        Dim Adapter1 As New OleDbDataAdapter
        Dim Cm1 As OleDbCommand
        Dim Cm2 As OleDbCommand
        Dim CB As OleDbCommandBuilder
        Dim Ds1 As New DataSet
        Cn1 = New OleDbConnection(ConnectionString1)
        Cm1 = New OleDbCommand("PoLastItemNum", Cn1)
        Cm1.Connection = Cn1
        Cm1.CommandText = "SELECT * FROM PoLastItemNum WHERE PONum LIKE ? " & "ORDER BY POnum DESC;"
        Cm1.Parameters.AddWithValue("@PONum", PoNum)

        Adapter1.SelectCommand = Cm1
        Ds1.Clear()
        Adapter1.Fill(Ds1, "PoLastItemNum")
        'Check for Data
        If Ds1.Tables("PoLastItemNum").Rows.Count = 0 Then
            Exit Sub
        End If

        Ds1.Tables("PoLastItemNum").Rows(0).BeginEdit()
        Ds1.Tables("PoLastItemNum").Rows(0).Item("TxnID") = QBDs.Tables("PurchaseOrderRet").Rows(0).Item("TxnID")
        Ds1.Tables("PoLastItemNum").Rows(0).Item("EditSequence") = QBDs.Tables("PurchaseOrderRet").Rows(0).Item("EditSequence")
        Ds1.Tables("PoLastItemNum").Rows(0).EndEdit()
        CB = New OleDbCommandBuilder(Adapter1)
        Adapter1.Update(Ds1, "PoLastItemNum")

        'Get our Purchase Line Items
        Dim Adapter2 As New OleDbDataAdapter
        Dim Ds2 As New DataSet
        Cn2 = New OleDbConnection(ConnectionString1)
        Cm2 = New OleDbCommand("Purchase", Cn2)
        Cm2.CommandText = "SELECT * FROM Purchase WHERE PONum LIKE ? " & "ORDER BY AutoNumber" & " ;"
        Cm2.Parameters.AddWithValue("@PONum", PoNum)
        Adapter2.SelectCommand = Cm2
        Ds2.Clear() 'Clear in case any residual data
        'Fill Dataset
        Adapter2.Fill(Ds2, "Purchase")

        'Check for Data
        If Ds2.Tables("Purchase").Rows.Count = 0 Then
            Exit Sub
        End If
        For Detailitemptr As Integer = 1 To Ds2.Tables("Purchase").Rows.Count
            Ds2.Tables("Purchase").Rows(Detailitemptr - 1).BeginEdit()
            Ds2.Tables("Purchase").Rows(Detailitemptr - 1).Item("TxnLineID") = QBDs.Tables("PurchaseOrderLineRet").Rows(Detailitemptr - 1).Item("TxnLineID")
            ' QtyRecv1 is replaced, not added to. If ReceivedQuantity is missing or cannot be
            ' converted, the error is swallowed and QtyRecv1 keeps its old value.
            Try
                Ds2.Tables("Purchase").Rows(Detailitemptr - 1).Item("QtyRecv1") = CInt(QBDs.Tables("PurchaseOrderLineRet").Rows(Detailitemptr - 1).Item("ReceivedQuantity"))
            Catch ex As Exception

            End Try
            Ds2.Tables("Purchase").Rows(Detailitemptr - 1).Item("LineItemClosed") = OktoClose
            Ds2.Tables("Purchase").Rows(Detailitemptr - 1).Item("DateRecv1") = Format(Now(), ComputerDateFormat)
            ' An existing memo gets a CR and a new entry appended, and an empty memo starts with
            ' that entry. Example: 1250 received formats as "1,250 Received " followed by today's
            ' date in ComputerDateFormat.
            If Not (CheckNull(Ds2.Tables("Purchase").Rows(Detailitemptr - 1).Item("DateRecvMemo"))) Then
                Ds2.Tables("Purchase").Rows(Detailitemptr - 1).Item("DateRecvMemo") = Ds2.Tables("Purchase").Rows(Detailitemptr - 1).Item("DateRecvMemo") + vbCr + Format(CInt(QBDs.Tables("PurchaseOrderLineRet").Rows(Detailitemptr - 1).Item("ReceivedQuantity")), "###,###,###,##0") + " Received " + Format(Now(), ComputerDateFormat)
            Else
                Ds2.Tables("Purchase").Rows(Detailitemptr - 1).Item("DateRecvMemo") = Format(CInt(QBDs.Tables("PurchaseOrderLineRet").Rows(Detailitemptr - 1).Item("ReceivedQuantity")), "###,###,###,##0") + " Received " + Format(Now(), ComputerDateFormat)

            End If

            Ds2.Tables("Purchase").Rows(Detailitemptr - 1).EndEdit()

        Next


        CB = New OleDbCommandBuilder(Adapter2)
        Adapter2.Update(Ds2, "Purchase")

    End Sub
    ''' <summary>
    ''' Returns a new, empty QBPurchaseReceiveDateFind typed table from ReportDataset.
    ''' </summary>
    Function CreateBlankDT() As DataTable
        Dim dtRecd As New ReportDataset.QBPurchaseReceiveDateFindDataTable
        Return dtRecd
    End Function

End Class
End Namespace
