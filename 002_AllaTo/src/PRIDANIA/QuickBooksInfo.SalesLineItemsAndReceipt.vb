' Pushes local order changes back to QuickBooks as modify requests through a QBFC session: one
' method updates an invoice, one a sales order, and one a sales receipt together with its header
' fields. Each method first reads the stored QuickBooks TxnID and EditSequence and the order's
' item rows, builds a single modify request, sends it with DoRequests and loads the XML reply into
' a DataSet to get the status message. A non-zero status ends the call with False, and status 3200
' also shows a message box. On success the reply and the order number are passed to
' SetVicTxId_EditSequence_s.
Imports System

Imports System.IO
Imports System.Data
Imports System.Drawing
Imports System.Diagnostics
Imports System.Windows.Forms
Imports Microsoft.VisualBasic

Imports Microsoft.VisualBasic.Compatibility.VB6

Imports System.Runtime.InteropServices

Imports Interop.QBFC6

Imports AllaTo.PRIDANIA

Namespace PRIDANIA
Partial Public Class QuickBooksInfo

#Region "S.O  Line Item Add"

    ''' <summary>
    ''' Returns True only when QuickBooks accepts the InvoiceMod with status 0. StatusMsg carries
    ''' the reply's statusMessage, or the exception text when building or sending the request fails.
    ''' Row 0 of the Sales table in SalesDs must hold SalesOrderNum, which keys every local lookup
    ''' here.
    ''' </summary>
    Public Function AddInvoiceLineItem(ByVal qbSessionManager As QBSessionManager, ByVal msgSetRequest As IMsgSetRequest, _
                                           ByVal SalesDs As DataSet, ByVal CustomerName As String, ByRef StatusMsg As String) As Boolean


        Dim CompanyName1 As String
        Dim CompanyName2 As String
        Dim CompanyStreet As String
        Dim CompanyCity As String
        Dim CompanyState As String
        Dim CompanyZip As String
        Dim CompanyPhoneNum As String
        Dim QbConnStr As String
        Dim VicPmtLogFileName As String
        Dim QbLogFileName As String
        Dim QbLogFile As Integer
        Dim ClassLabel As String
        Dim TrackingLabel2 As String
        Dim TrackingLabel1 As String
        Dim QbPmtName As String
        Dim OkToUploadPmts As String
        Dim UseClass As Boolean
        Dim UseTransLineId As Boolean

        Dim vicSoItemList As DataSet


        Dim Omg As IMsgSetResponse
        Dim QbInfo As New ConnectionStrings
        Dim qbVicColName As String

        Dim vic_Txn_ID As String
        Dim Edit_Sequence As String

        Dim Sales As New SalesInfo
        Dim ResultDataSet As New DataSet
        Dim SOResponse As New DataSet

        StatusMsg = ""

        ' The item rows come from the local store, not from SalesDs. Their TxnLineID values decide
        ' below which lines already exist in QuickBooks.
        vicSoItemList = Sales.GetSalesInfo(SalesDs.Tables("Sales").Rows(0).Item("SalesOrderNum"), "SONumAutoNum", "")
        ' TxnID picks the invoice to change. EditSequence must match the current QuickBooks value,
        ' or the request is rejected with the 3200 status handled below.
        vic_Txn_ID = Sales.GetVicTxnID(SalesDs.Tables("Sales").Rows(0).Item("SalesOrderNum"))
        Edit_Sequence = Sales.GetVicEditSequence(SalesDs.Tables("Sales").Rows(0).Item("SalesOrderNum"))

        ' UseClass and UseTransLineId, filled by this call, choose which SalesDs column names the
        ' item on each new line.
        QbInfo.ReadQbConfigConfig(CompanyName1, CompanyName2, CompanyStreet, CompanyCity, CompanyState, CompanyZip, _
                                  CompanyPhoneNum, QbConnStr, UseClass, UseTransLineId, ClassLabel, TrackingLabel1, TrackingLabel2, QbPmtName, _
                                  OkToUploadPmts, VicPmtLogFileName, QbLogFileName, QbLogFile)

        Try
            ' Clearing earlier requests makes the InvoiceMod the only request in the batch, which
            ' is why the reply is later read at index 0.
            msgSetRequest.ClearRequests()
            msgSetRequest.Attributes.OnError = ENRqOnError.roeStop

            Dim InvModRq As IInvoiceMod = msgSetRequest.AppendInvoiceModRq()

            InvModRq.TxnID.SetValue(vic_Txn_ID)

            InvModRq.EditSequence.SetValue(Edit_Sequence)
            InvModRq.IsToBePrinted.SetValue(False)


            ' Rows are indexed as X - 1. Row X - 1 of vicSoItemList and row X - 1 of SalesDs must
            ' describe the same line, because TxnLineID is read from one table and item, quantity
            ' and price from the other.
            For X = 1 To vicSoItemList.Tables("Sales").Rows.Count

                ' A stored TxnLineID means the line already exists in QuickBooks. It is listed
                ' with that ID only, which keeps the line as it is; in qbXML, a modify that
                ' carries a line list drops existing lines that are not listed.
                If CheckNull(vicSoItemList.Tables("Sales").Rows(X - 1)("TxnLineID")) = False Then
                    Dim InvModRqLine As IInvoiceLineMod = InvModRq.ORInvoiceLineModList.Append.InvoiceLineMod
                    InvModRqLine.TxnLineID.SetValue(vicSoItemList.Tables("Sales").Rows(X - 1)("TxnLineID"))
                Else
                    Dim InvModRqLine As IInvoiceLineMod = InvModRq.ORInvoiceLineModList.Append.InvoiceLineMod
                    ' A TxnLineID of -1 is the qbXML marker for adding a new line to the
                    ' transaction.
                    InvModRqLine.TxnLineID.SetValue("-1")

                    If UseClass = True Then
                        qbVicColName = SalesDs.Tables("Sales").Rows(X - 1)("StockNum")
                    End If

                    ' When both flags are true, ManfPartNum wins because it is assigned last.
                    If UseTransLineId = True Then
                        qbVicColName = SalesDs.Tables("Sales").Rows(X - 1)("ManfPartNum")
                    End If

                    InvModRqLine.ItemRef.FullName.SetValue(qbVicColName)
                    InvModRqLine.Quantity.SetValue(CDbl(SalesDs.Tables("Sales").Rows(X - 1)("Qty")))

                    ' The line total is rounded to two decimals by formatting it and parsing it
                    ' back. The pattern has no grouping separator, so CDbl can read the text.
                    ' Example: UnitPrice 1.333 and Qty 3 give 3.999, which formats as "4.00" and
                    ' is sent as 4.
                    InvModRqLine.Amount.SetValue(CDbl(Format(SalesDs.Tables("Sales").Rows(X - 1)("UnitPrice") * SalesDs.Tables("Sales").Rows(X - 1)("Qty"), "########0.00")))

                End If

            Next X

            ' DoRequests sends the batch and waits for the reply. Item 0 is the InvoiceModRs
            ' because the batch held only one request.
            Omg = qbSessionManager.DoRequests(msgSetRequest)
            Dim invResponse As IResponse = Omg.ResponseList.GetAt(0)

            ' ReadXml with Auto infers tables from element names, so the InvoiceModRs element
            ' becomes a table and its statusMessage attribute becomes a column.
            Dim iresponesReader As New StringReader(Omg.ToXMLString)

            SOResponse.ReadXml(iresponesReader, XmlReadMode.Auto)

            ' If the reply has no such table or column, StatusMsg stays empty instead of failing
            ' the call.
            Try
                StatusMsg = SOResponse.Tables("InvoiceModRs").Rows(0).Item("statusMessage")
            Catch ex As Exception
                StatusMsg = ""
            End Try

            ' Any non-zero status returns False with StatusMsg already taken from the reply, and
            ' SetVicTxId_EditSequence_s is not reached.
            If invResponse.StatusCode <> 0 Then
                ' Status 3200 is the QuickBooks code for an out-of-date EditSequence: the invoice
                ' changed there after the stored value was saved, so the user is told to
                ' resynchronize by hand.
                If invResponse.StatusCode = 3200 Then
                    Dim DoThis As MsgBoxResult

                    DoThis = MsgBox("The Invoice Order # " + SalesDs.Tables("Sales").Rows(0).Item("SalesOrderNum") + " is Out of Date" + _
                                                         Chr(13) + "This Invoice may have been edited inside Quick Books" + Chr(13) + _
                                                         "You will need to manually Synchronize this Invoice on Both Systems" + Chr(13) + _
                                                         "Then go to Utilites and Select Synchronize VIC S.O. to Quick Books Invoice", MsgBoxStyle.Critical, "Cannot Process this Request")
                End If
                Return (False)
            End If

        Catch excep As Exception
            ' The exception text is placed in StatusMsg.
            StatusMsg = excep.Message
            Return (False)
        End Try

        ' This point is reached only after a status 0 reply, so Omg is set. The reply is parsed a
        ' second time into a fresh DataSet for the hand-off.
        Dim xmlreader As New StringReader(Omg.ToXMLString)

        ResultDataSet.ReadXml(xmlreader, XmlReadMode.Auto)

        ' QuickBooks issues a new EditSequence after each successful modify, and the next modify
        ' of this order has to send that value. The parsed reply and the order number are passed
        ' on for that reason.
        SetVicTxId_EditSequence_s(ResultDataSet, SalesDs.Tables("Sales").Rows(0).Item("SalesOrderNum"))

        Return (True)

    End Function

#End Region


#Region "S.O  Line Item Add"

    ''' <summary>
    ''' Follows the same flow as AddInvoiceLineItem, but builds a SalesOrderMod. Returns True only
    ''' on status 0, and False with StatusMsg set on any failure.
    ''' </summary>
    Public Function AddSalesOrderLineItem(ByVal qbSessionManager As QBSessionManager, ByVal msgSetRequest As IMsgSetRequest, _
                                           ByVal SalesDs As DataSet, ByVal CustomerName As String, ByRef StatusMsg As String) As Boolean


        Dim CompanyName1 As String
        Dim CompanyName2 As String
        Dim CompanyStreet As String
        Dim CompanyCity As String
        Dim CompanyState As String
        Dim CompanyZip As String
        Dim CompanyPhoneNum As String
        Dim QbConnStr As String
        Dim VicPmtLogFileName As String
        Dim QbLogFileName As String
        Dim QbLogFile As Integer
        Dim ClassLabel As String
        Dim TrackingLabel2 As String
        Dim TrackingLabel1 As String
        Dim QbPmtName As String
        Dim OkToUploadPmts As String
        Dim UseClass As Boolean
        Dim UseTransLineId As Boolean

        Dim vicSoItemList As DataSet


        Dim Omg As IMsgSetResponse
        Dim QbInfo As New ConnectionStrings
        Dim qbVicColName As String


        Dim vic_Txn_ID As String
        Dim Edit_Sequence As String

        Dim Sales As New SalesInfo
        Dim ResultDataSet As New DataSet
        Dim SOResponse As New DataSet


        StatusMsg = ""

        vicSoItemList = Sales.GetSalesInfo(SalesDs.Tables("Sales").Rows(0).Item("SalesOrderNum"), "SONumAutoNum", "")
        vic_Txn_ID = Sales.GetVicTxnID(SalesDs.Tables("Sales").Rows(0).Item("SalesOrderNum"))
        Edit_Sequence = Sales.GetVicEditSequence(SalesDs.Tables("Sales").Rows(0).Item("SalesOrderNum"))

        QbInfo.ReadQbConfigConfig(CompanyName1, CompanyName2, CompanyStreet, CompanyCity, CompanyState, CompanyZip, _
                                  CompanyPhoneNum, QbConnStr, UseClass, UseTransLineId, ClassLabel, TrackingLabel1, TrackingLabel2, QbPmtName, _
                                  OkToUploadPmts, VicPmtLogFileName, QbLogFileName, QbLogFile)

        Try
            ' Clearing first keeps SalesOrderModRs at response index 0, even if msgSetRequest
            ' still holds requests from an earlier call.
            msgSetRequest.ClearRequests()
            msgSetRequest.Attributes.OnError = ENRqOnError.roeStop

            ' The stored TxnID must belong to a sales order; otherwise QuickBooks answers with a
            ' non-zero status and the method returns False.
            Dim SORqIn As ISalesOrderMod = msgSetRequest.AppendSalesOrderModRq()

            SORqIn.TxnID.SetValue(vic_Txn_ID)
            SORqIn.EditSequence.SetValue(Edit_Sequence)
            SORqIn.IsToBePrinted.SetValue(False)


            For X = 1 To vicSoItemList.Tables("Sales").Rows.Count

                ' Existing lines are sent by TxnLineID alone. New lines are sent with -1 plus
                ' item, quantity and amount, as in the invoice loop.
                If CheckNull(vicSoItemList.Tables("Sales").Rows(X - 1)("TxnLineID")) = False Then
                    Dim SORqLineTypeIn As ISalesOrderLineMod = SORqIn.ORSalesOrderLineModList.Append.SalesOrderLineMod
                    SORqLineTypeIn.TxnLineID.SetValue(vicSoItemList.Tables("Sales").Rows(X - 1)("TxnLineID"))
                Else
                    Dim SORqLineTypeIn As ISalesOrderLineMod = SORqIn.ORSalesOrderLineModList.Append.SalesOrderLineMod
                    SORqLineTypeIn.TxnLineID.SetValue("-1")


                    If UseClass = True Then
                        qbVicColName = SalesDs.Tables("Sales").Rows(X - 1)("StockNum")
                    End If

                    If UseTransLineId = True Then
                        qbVicColName = SalesDs.Tables("Sales").Rows(X - 1)("ManfPartNum")
                    End If

                    SORqLineTypeIn.ItemRef.FullName.SetValue(qbVicColName)
                    SORqLineTypeIn.Quantity.SetValue(CDbl(SalesDs.Tables("Sales").Rows(X - 1)("Qty")))
                    ' Amount is UnitPrice times Qty rounded to cents. For example, 12.5 x 3 = 37.5
                    ' formats as "37.50" and is sent as 37.5.
                    SORqLineTypeIn.Amount.SetValue(CDbl(Format(SalesDs.Tables("Sales").Rows(X - 1)("UnitPrice") * SalesDs.Tables("Sales").Rows(X - 1)("Qty"), "########0.00")))


                End If

            Next X

            Omg = qbSessionManager.DoRequests(msgSetRequest)
            Dim SORs As IResponse = Omg.ResponseList.GetAt(0)


            Dim iresponesReader As New StringReader(Omg.ToXMLString)

            SOResponse.ReadXml(iresponesReader, XmlReadMode.Auto)

            ' Unlike the invoice version, a reply without a statusMessage puts the exception text
            ' into StatusMsg instead of leaving it empty.
            Try
                StatusMsg = SOResponse.Tables("SalesOrderModRs").Rows(0).Item("statusMessage")
            Catch ex As Exception
                StatusMsg = ex.Message
            End Try


            ' Status 3200 shows the out-of-date warning. Every non-zero status, including 3200,
            ' returns False before the reply identifiers are stored.
            If SORs.StatusCode <> 0 Then
                If SORs.StatusCode = 3200 Then
                    Dim DoThis As MsgBoxResult

                    DoThis = MsgBox("The Sales Order # " + SalesDs.Tables("Sales").Rows(0).Item("SalesOrderNum") + " is Out of Date" + _
                                                         Chr(13) + "This Sales Order may have been edited inside Quick Books" + Chr(13) + _
                                                         "You will need to manually Synchronize this S.O. on Both Systems" + Chr(13) + _
                                                         "Then go to Utilites and Select Synchronize VIC S.O. to Quick Books S.O.", MsgBoxStyle.Critical, "Cannot Process this Request")
                End If
                Return (False)
            End If

        Catch excep As Exception
            StatusMsg = excep.Message
            Return (False)
        End Try


        ' Only a status 0 reply gets here. It is parsed again so the returned identifiers can be
        ' stored against the order number.
        Dim xmlreader As New StringReader(Omg.ToXMLString)

        ResultDataSet.ReadXml(xmlreader, XmlReadMode.Auto)

        SetVicTxId_EditSequence_s(ResultDataSet, SalesDs.Tables("Sales").Rows(0).Item("SalesOrderNum"))

        Return (True)

    End Function

#End Region


    '**************************************
    'Sales Receipt Module
    '***************************************

#Region "Modifying a Sales Receipt Invoice  Transaction"

    ''' <summary>
    ''' Rewrites an existing sales receipt: header fields from row 0 of SalesDs, the ship address,
    ''' and the lines that already have a TxnLineID. SalestaxState names the sales tax item and is
    ''' sent only when it is not blank. Returns True only on status 0.
    ''' </summary>
    Public Function ModifySalesReceipt(ByVal qbSessionManager As QBSessionManager, ByVal msgSetRequest As IMsgSetRequest, _
                                       ByVal SalesDs As DataSet, ByVal CustomerName As String, ByVal SalestaxState As String, ByRef StatusMsg As String) As Boolean


        Dim QbCompanyName1 As String
        Dim QbCompanyName2 As String
        Dim QbCompanyStreet As String
        Dim QbCompanyCity As String
        Dim QbCompanyState As String
        Dim QbCompanyZip As String
        Dim QbCompanyPhoneNum As String
        Dim QbConnStr As String
        Dim VicPmtLogFileName As String
        Dim QbLogFileName As String
        Dim QbLogFile As Integer
        Dim ClassLabel As String
        Dim TrackingLabel2 As String
        Dim TrackingLabel1 As String
        Dim QbPmtName As String
        Dim OkToUploadPmts As String
        Dim UseClass As Boolean
        Dim UseTransLineId As Boolean

        Dim vicSoItemList As DataSet

        Dim Omg As IMsgSetResponse
        Dim QbInfo As New ConnectionStrings
        Dim qbVicColName As String

        Dim vic_Txn_ID As String
        Dim Edit_Sequence As String

        Dim Sales As New SalesInfo
        Dim ResultDataSet As New DataSet
        Dim QbSalesOrdersDs As New DataSet

        StatusMsg = ""

        Dim SplitText() As String
        Dim MaxindexVal As Integer

        vicSoItemList = Sales.GetSalesInfo(SalesDs.Tables("Sales").Rows(0).Item("SalesOrderNum"), "SONumAutoNum", "")
        vic_Txn_ID = Sales.GetVicTxnID(SalesDs.Tables("Sales").Rows(0).Item("SalesOrderNum"))
        Edit_Sequence = Sales.GetVicEditSequence(SalesDs.Tables("Sales").Rows(0).Item("SalesOrderNum"))

        QbInfo.ReadQbConfigConfig(QbCompanyName1, QbCompanyName2, QbCompanyStreet, QbCompanyCity, QbCompanyState, QbCompanyZip, _
                                  QbCompanyPhoneNum, QbConnStr, UseClass, UseTransLineId, ClassLabel, TrackingLabel1, TrackingLabel2, QbPmtName, _
                                  OkToUploadPmts, VicPmtLogFileName, QbLogFileName, QbLogFile)


        ' GetQbPoInfo receives the same msgSetRequest, which is why ClearRequests runs before the
        ' modify is built. The DataSet it returns is later also the target of the reply's ReadXml.
        QbSalesOrdersDs = GetQbPoInfo(qbSessionManager, msgSetRequest, SalesDs.Tables("Sales").Rows(0).Item("SalesOrderNum"))


        Try
            msgSetRequest.ClearRequests()
            msgSetRequest.Attributes.OnError = ENRqOnError.roeStop


            Dim AddNewRecRq As ISalesReceiptMod = msgSetRequest.AppendSalesReceiptModRq()


            AddNewRecRq.TxnID.SetValue(vic_Txn_ID)
            AddNewRecRq.EditSequence.SetValue(Edit_Sequence)

            ' RefNumber and TxnDate are always sent, taken from the order number and SODate of row
            ' 0.
            AddNewRecRq.RefNumber.SetValue(SalesDs.Tables("Sales").Rows(0).Item("SalesOrderNum"))
            AddNewRecRq.TxnDate.SetValue(SalesDs.Tables("Sales").Rows(0).Item("SODate"))

            ' Optional header fields are set only when CheckNull reports the column as not null.
            ' Left cuts text to the length given, so a 20-character FobPoint goes out as its first
            ' 13 characters, and shorter text is sent whole.
            If CheckNull(SalesDs.Tables("Sales").Rows(0).Item("FobPoint")) = False Then
                AddNewRecRq.FOB.SetValue(Left(SalesDs.Tables("Sales").Rows(0).Item("FobPoint"), 13))
            End If

            If CheckNull(SalesDs.Tables("Sales").Rows(0).Item("Comment")) = False Then
                AddNewRecRq.Memo.SetValue(Left(SalesDs.Tables("Sales").Rows(0).Item("Comment"), 4095))
            End If

            AddNewRecRq.CustomerRef.FullName.SetValue(CustomerName)

            If CheckNull(SalesDs.Tables("Sales").Rows(0).Item("ShipVia")) = False Then
                AddNewRecRq.ShipMethodRef.FullName.SetValue(SalesDs.Tables("Sales").Rows(0).Item("ShipVia"))
            End If


            If CheckNull(SalesDs.Tables("Sales").Rows(0).Item("Terms")) = False Then
                ' TermsRef is reached through late binding on Object, so the member is looked up
                ' at run time. A failure there throws and ends in the Catch below, which returns
                ' False.
                CType(AddNewRecRq, Object).TermsRef.FullName.SetValue(SalesDs.Tables("Sales").Rows(0).Item("Terms"))
            End If

            ' Trim keeps an all-space string from being sent as a tax item name.
            If Len(Trim(SalestaxState)) > 0 Then
                AddNewRecRq.ItemSalesTaxRef.FullName.SetValue(SalestaxState)
            End If


            If CheckNull(SalesDs.Tables("Sales").Rows(0).Item("CheckNum")) = False Then
                AddNewRecRq.CheckNumber.SetValue(Left(SalesDs.Tables("Sales").Rows(0).Item("CheckNum"), 25))
            End If

            ' When DateShip is present, it fills both ShipDate and DueDate.
            If CheckNull(SalesDs.Tables("Sales").Rows(0).Item("DateShip")) = False Then
                AddNewRecRq.ShipDate.SetValue(SalesDs.Tables("Sales").Rows(0).Item("DateShip"))
            End If

            If CheckNull(SalesDs.Tables("Sales").Rows(0).Item("DateShip")) = False Then
                AddNewRecRq.DueDate.SetValue(SalesDs.Tables("Sales").Rows(0).Item("DateShip"))
            End If

            If CheckNull(SalesDs.Tables("Sales").Rows(0).Item("SalesPerson")) = False Then
                AddNewRecRq.SalesRepRef.FullName.SetValue(SalesDs.Tables("Sales").Rows(0).Item("SalesPerson"))
            End If

            ' A drop-ship order takes its ship address from DropShipAddress. Otherwise Addr1 to
            ' Addr3 come from CompanyName1, CompanyStreet and the city, state and zip values.
            If SalesDs.Tables("Sales").Rows(0).Item("DropShipItem") = True Then

                If CheckNull(SalesDs.Tables("Sales").Rows(0).Item("DropShipAddress")) = False Then

                    Dim SOne As String = ""
                    Dim STwo As String = ""
                    Dim SThree As String = ""
                    Dim SFour As String = ""
                    Dim SFive As String = ""

                    Dim DropShipAD As String = SalesDs.Tables("Sales").Rows(0).Item("DropShipAddress")
                    Dim NewADList As String = ""


                    ' Every line feed is removed before the text is split on carriage returns. CR
                    ' LF and a lone CR both end a line, while a lone LF joins the two lines around
                    ' it. Example: 'A' CR LF 'B' CR LF 'C' becomes 'A' CR 'B' CR 'C', which splits
                    ' into three parts (MaxindexVal 2) and fills Addr1 to Addr3.
                    For Ctr1 = 1 To Len(DropShipAD)

                        Select Case Mid(DropShipAD, Ctr1, 1)
                            Case Chr(10)
                            Case Else
                                NewADList = NewADList + Mid(DropShipAD, Ctr1, 1)
                        End Select

                    Next Ctr1

                    SplitText = NewADList.Split(Chr(13))
                    ' MaxindexVal is the upper bound of the split, one less than the number of
                    ' lines. Split returns at least one element, so 0 means a single line.
                    MaxindexVal = SplitText.GetUpperBound(0)

                    ' One to five lines are sent. With six or more, the first five are sent.
                    If MaxindexVal = 0 Then
                        ' Each address line is cut to its first 41 characters.
                        SOne = Left(SplitText(0), 41)
                    End If

                    If MaxindexVal = 1 Then
                        SOne = Left(SplitText(0), 41)
                        STwo = Left(SplitText(1), 41)
                    End If

                    If MaxindexVal = 2 Then
                        SOne = Left(SplitText(0), 41)
                        STwo = Left(SplitText(1), 41)
                        SThree = Left(SplitText(2), 41)
                    End If

                    If MaxindexVal = 3 Then
                        SOne = Left(SplitText(0), 41)
                        STwo = Left(SplitText(1), 41)
                        SThree = Left(SplitText(2), 41)
                        SFour = Left(SplitText(3), 41)
                    End If

                    If MaxindexVal >= 4 Then
                        SOne = Left(SplitText(0), 41)
                        STwo = Left(SplitText(1), 41)
                        SThree = Left(SplitText(2), 41)
                        SFour = Left(SplitText(3), 41)
                        SFive = Left(SplitText(4), 41)
                    End If

                    ' A blank line is not sent, but later lines keep their positions. An empty
                    ' second line leaves Addr2 unset while Addr3 is still filled.
                    If Len(Trim(SOne)) > 0 Then
                        AddNewRecRq.ShipAddress.Addr1.SetValue(SOne)
                    End If

                    If Len(Trim(STwo)) > 0 Then
                        AddNewRecRq.ShipAddress.Addr2.SetValue(STwo)
                    End If

                    If Len(Trim(SThree)) > 0 Then
                        AddNewRecRq.ShipAddress.Addr3.SetValue(SThree)
                    End If

                    If Len(Trim(SFour)) > 0 Then
                        AddNewRecRq.ShipAddress.Addr4.SetValue(SFour)
                    End If

                    If Len(Trim(SFive)) > 0 Then
                        AddNewRecRq.ShipAddress.Addr5.SetValue(SFive)
                    End If

                End If

            Else


                ' These company names are not the Qb-prefixed locals filled by ReadQbConfigConfig
                ' above; they resolve outside this method. Addr3 is built as city, a comma and a
                ' space, state, two spaces, then zip.
                AddNewRecRq.ShipAddress.Addr1.SetValue(CompanyName1)
                AddNewRecRq.ShipAddress.Addr2.SetValue(CompanyStreet)
                AddNewRecRq.ShipAddress.Addr3.SetValue(CompanyCity + ", " + CompanyState + "  " + CompanyZip)

            End If


            ' Only rows with a stored TxnLineID produce a line mod here, each with its item,
            ' quantity and rounded amount; rows without one add nothing to the receipt. Row X - 1
            ' of both tables must be the same line.
            For X = 1 To vicSoItemList.Tables("Sales").Rows.Count

                If CheckNull(vicSoItemList.Tables("Sales").Rows(X - 1)("TxnLineID")) = False Then
                    Dim SalesRec As ISalesReceiptLineMod = AddNewRecRq.ORSalesReceiptLineModList.Append.SalesReceiptLineMod
                    SalesRec.TxnLineID.SetValue(vicSoItemList.Tables("Sales").Rows(X - 1)("TxnLineID"))

                    ' As in the other methods, ManfPartNum overrides StockNum when both flags are
                    ' set.
                    If UseClass = True Then
                        qbVicColName = SalesDs.Tables("Sales").Rows(X - 1)("StockNum")
                    End If

                    If UseTransLineId = True Then
                        qbVicColName = SalesDs.Tables("Sales").Rows(X - 1)("ManfPartNum")
                    End If

                    SalesRec.ItemRef.FullName.SetValue(qbVicColName)
                    SalesRec.Quantity.SetValue(CDbl(SalesDs.Tables("Sales").Rows(X - 1)("Qty")))

                    SalesRec.Amount.SetValue(CDbl(Format(SalesDs.Tables("Sales").Rows(X - 1)("UnitPrice") * SalesDs.Tables("Sales").Rows(X - 1)("Qty"), "########0.00")))

                End If


            Next X

            Omg = qbSessionManager.DoRequests(msgSetRequest)

            Dim SORs As IResponse = Omg.ResponseList.GetAt(0)


            Dim iresponesReader As New StringReader(Omg.ToXMLString)

            ' The reply is read into QbSalesOrdersDs on top of whatever GetQbPoInfo returned. Its
            ' SalesReceiptModRs table supplies statusMessage.
            QbSalesOrdersDs.ReadXml(iresponesReader, XmlReadMode.Auto)

            Try
                StatusMsg = QbSalesOrdersDs.Tables("SalesReceiptModRs").Rows(0).Item("statusMessage")
            Catch ex As Exception
                StatusMsg = ""
            End Try


            If SORs.StatusCode <> 0 Then
                If SORs.StatusCode = 3200 Then
                    Dim DoThis As MsgBoxResult

                    DoThis = MsgBox("The Sales Order # " + SalesDs.Tables("Sales").Rows(0).Item("SalesOrderNum") + " is Out of Date" + _
                                                         Chr(13) + "This Sales Receipt may have been edited inside Quick Books" + Chr(13) + _
                                                         "You will need to manually Synchronize this S.O. on Both Systems" + Chr(13) + _
                                                         "Then go to utilites and Select Synchronize VIC S.O. to Quick Books S.O.", MsgBoxStyle.Critical, "Cannot Process this Request")
                End If
                Return (False)
            End If


        Catch excep As Exception
            ' Any exception while building or sending the request, such as a failed conversion of
            ' a column value or a failed DoRequests, returns False with its message in StatusMsg.
            StatusMsg = excep.Message
            Return (False)
        End Try

        '*****************************************

        Dim xmlreader As New StringReader(Omg.ToXMLString)

        ResultDataSet.ReadXml(xmlreader, XmlReadMode.Auto)

        ' Storing the identifiers from the reply keeps the next modify of this receipt in step
        ' with the new QuickBooks EditSequence.
        SetVicTxId_EditSequence_s(ResultDataSet, SalesDs.Tables("Sales").Rows(0).Item("SalesOrderNum"))

        Return (True)

    End Function

#End Region


End Class
End Namespace
