' Reads and updates rows of the Purchase table over OLE DB, always connecting with
' GlobalS.ConnectionString1. Each lookup function builds its own connection, command and adapter,
' fills a DataSet table named "Purchase" filtered by stock number, then reads the newest row by PO
' date or sums across rows, returning 0 or an empty string when nothing matches. The two receiving
' routines load one purchase line by its AutoNumber, write the received quantity into the next of
' three receipt slots, extend the receipt memo, adjust tracking and import flags, and save the row
' through a command builder. ReceiveLineItem also hands the new slot values back by reference and
' adds the quantity to inventory through InventoryInfo, while ReceiveLineItem1 stamps the current
' date and always closes the line.
Imports System.Data.OleDb

Namespace PRIDANIA

Partial Public Class PurchaseInfo
    Inherits Object


    ''' <summary>
    ''' DataSet.Clear removes the rows from every table in the shared GlobalS.InventoryNumIssuedDs
    ''' but keeps the table and column definitions, so the same set can be refilled later without
    ''' being rebuilt.
    ''' </summary>
    Public Sub ClearAllInventoryNumIssuedInfo()
        'InventoryUserCtl.Cmb_ShowDs() is set to = GlobalS.InventoryNumIssuedDs so any values set to the combobox will be cleared when the displaydataset below is cleared
        Call GlobalS.InventoryNumIssuedDs.Clear()

        Exit Sub
    End Sub


    ''' <summary>
    ''' Returns every Purchase row with no filter, sorted by StockNum, in a DataSet table named
    ''' "Purchase"; callers must look the table up by that name.
    ''' </summary>
    Public Function GetReqReportLastPurchaseInfo() As DataSet
        Dim objCommand As OleDbCommand
        Dim objConnection As OleDbConnection
        Dim objAdaptor As New OleDbDataAdapter
        Dim objDataSet As New DataSet


        objConnection = New OleDbConnection(GlobalS.ConnectionString1)
        objCommand = New OleDbCommand("Purchase", objConnection)

        objCommand.CommandText = _
            "SELECT " & _
                    "StockNum , " & _
                    "BuyForWhich , " & _
                    "SupplierName , " & _
                    "PONum , " & _
                    "PoDate ," & _
                    "UnitCost , " & _
                    " Comment , " & _
                    "DateShip , " & _
                    "Qty , " & _
                    "LineItemClosed , " & _
                    "QtyRecv1 , " & _
                    "QtyRecv2 , " & _
                    "QtyRecv3 " & _
            "FROM Purchase " & _
            " ORDER BY StockNum;"

        objAdaptor.SelectCommand = objCommand
        objDataSet.Clear()
        ' Fill opens the connection itself when it is closed and closes it again afterwards, which
        ' is why no explicit Open call appears in any method here.
        objAdaptor.Fill(objDataSet, "Purchase")
        Return objDataSet
    End Function

    ''' <summary>
    ''' Returns the PONum of the purchase with the latest PODate for this stock number, or an empty
    ''' string when no purchase matches or when GlobalS.CheckNull flags the stored PONum.
    ''' </summary>
    Public Function GetLastPurchasePoNum(ByVal StockNum As String) As String
        Dim objCommand As OleDbCommand
        Dim objConnection As OleDbConnection
        Dim objAdaptor As New OleDbDataAdapter
        Dim objDataSet As New DataSet

        objConnection = New OleDbConnection(GlobalS.ConnectionString1)
        objCommand = New OleDbCommand("Purchase", objConnection)
        objCommand.Connection = objConnection

        objCommand.CommandText = _
            "SELECT PONum , PODate , StockNum ,SupplierName  FROM Purchase WHERE StockNum  LIKE ? ORDER BY PODate DESC;"
        ' The parameter fills the single ? placeholder by position. Without wildcard characters in
        ' StockNum, LIKE matches only that exact stock number; wildcards in the value would widen
        ' the match.
        objCommand.Parameters.AddWithValue("StockNum", StockNum)

        objAdaptor.SelectCommand = objCommand
        objDataSet.Clear()
        objAdaptor.Fill(objDataSet, "Purchase")

        ' Because of ORDER BY PODate DESC, row 0 is the most recent purchase. Rows that share the
        ' same PODate come back in no guaranteed order, so any one of them may be used.
        If (objDataSet.Tables("Purchase").Rows.Count > 0) Then
            ' NOTE INVENTORY.DB PurchseOrders stored as text and numeric field added to database
            ' If checkstring PONum is not a valid string added to the table then crash can occur
            'When new inventory item is being added
            If Not (GlobalS.CheckNull(objDataSet.Tables("Purchase").Rows(0).Item("PONum"))) Then
                Return (objDataSet.Tables("Purchase").Rows(0).Item("PONum"))
            Else
                Return ""
            End If
        Else
            Return ""
        End If
    End Function

    ''' <summary>
    ''' Returns all open lines (LineItemClosed = FALSE) for the stock number, newest PoDate first,
    ''' with the quantity, receipt and lead-time columns. When nothing is open, the "Purchase" table
    ''' is returned with zero rows rather than Nothing.
    ''' </summary>
    Public Function GetLastOpenPurchaseInfo(ByVal StockNum As String) As DataSet
        Dim objCommand As OleDbCommand
        Dim objConnection As OleDbConnection
        Dim objAdaptor As New OleDbDataAdapter
        Dim objDataSet As New DataSet

        objConnection = New OleDbConnection(GlobalS.ConnectionString1)
        objCommand = New OleDbCommand("Purchase", objConnection)
        objCommand.Connection = objConnection

        objCommand.CommandText = _
            "SELECT LineItemClosed , PoDate , StockNum ,Qty , QtyRecv1 , QtyRecv2 , QtyRecv3 , DateShip , PONum , LeadTime FROM Purchase WHERE StockNum  LIKE ? AND LineItemClosed = FALSE  ORDER BY PoDate DESC ;"
        objCommand.Parameters.AddWithValue("StockNum", StockNum)

        objAdaptor.SelectCommand = objCommand
        objDataSet.Clear()
        objAdaptor.Fill(objDataSet, "Purchase")


        Return objDataSet
    End Function

    ''' <summary>
    ''' Returns Qty from the most recent purchase of this stock number, whether that line is open or
    ''' closed, or 0 when the stock number has never been ordered.
    ''' </summary>
    Public Function GetLastPurchaseQty(ByVal StockNum As String) As Integer
        Dim objCommand As OleDbCommand
        Dim objConnection As OleDbConnection
        Dim objAdaptor As New OleDbDataAdapter
        Dim objDataSet As New DataSet

        objConnection = New OleDbConnection(GlobalS.ConnectionString1)
        objCommand = New OleDbCommand("Purchase", objConnection)
        objCommand.Connection = objConnection

        objCommand.CommandText = _
            "SELECT  PODate , StockNum , Qty FROM Purchase WHERE StockNum  LIKE ? ORDER BY PODate DESC;"
        objCommand.Parameters.AddWithValue("StockNum", StockNum)

        objAdaptor.SelectCommand = objCommand
        objDataSet.Clear()
        objAdaptor.Fill(objDataSet, "Purchase")

        If (objDataSet.Tables("Purchase").Rows.Count > 0) Then
            Return (objDataSet.Tables("Purchase").Rows(0).Item("Qty"))
        Else
            Return (0)
        End If
    End Function

    ''' <summary>
    ''' Adds up QtyRecv1 + QtyRecv2 + QtyRecv3 over every purchase line for the stock number. For
    ''' example, lines (5, 3, 0) and (2, 0, 0) give 10. With no rows the loop never runs and Y keeps
    ''' its default of 0.
    ''' </summary>
    Public Function GetTotalPurchaseReceivedQty(ByVal StockNum As String) As Integer
        Dim objCommand As OleDbCommand
        Dim objConnection As OleDbConnection
        Dim objAdaptor As New OleDbDataAdapter
        Dim objDataSet As New DataSet
        Dim X As Integer
        Dim Y As Integer

        objConnection = New OleDbConnection(GlobalS.ConnectionString1)
        objCommand = New OleDbCommand("Purchase", objConnection)
        objCommand.Connection = objConnection

        objCommand.CommandText = _
            "SELECT   StockNum , QtyRecv1 , QtyRecv2 , QtyRecv3 FROM Purchase WHERE StockNum  LIKE ? ORDER BY AutoNumber ;"
        objCommand.Parameters.AddWithValue("StockNum", StockNum)

        objAdaptor.SelectCommand = objCommand
        objDataSet.Clear()
        objAdaptor.Fill(objDataSet, "Purchase")

        ' add all entries with this stocknum
        For X = 1 To objDataSet.Tables("Purchase").Rows.Count
            ' X runs from 1 to Count, so the row index is X - 1. The three slots of each row are
            ' added on top of the running total.
            Y = Y + objDataSet.Tables("Purchase").Rows(X - 1).Item("QtyRecv1") + objDataSet.Tables("Purchase").Rows(X - 1).Item("QtyRecv2") + objDataSet.Tables("Purchase").Rows(X - 1).Item("QtyRecv3")
        Next

        Return (Y)

    End Function

    ''' <summary>
    ''' Returns UnitCost from the newest purchase for the stock number, or 0 when none exists. The
    ''' database value is narrowed to Single on return.
    ''' </summary>
    Public Function GetLastPurchaseItemCost(ByVal StockNum As String) As Single
        Dim objCommand As OleDbCommand
        Dim objConnection As OleDbConnection
        Dim objAdaptor As New OleDbDataAdapter
        Dim objDataSet As New DataSet

        objConnection = New OleDbConnection(GlobalS.ConnectionString1)
        objCommand = New OleDbCommand("Purchase", objConnection)
        objCommand.Connection = objConnection

        objCommand.CommandText = _
            "SELECT PoDate , StockNum ,UnitCost  FROM Purchase WHERE StockNum LIKE ? ORDER BY PoDate DESC;"
        objCommand.Parameters.AddWithValue("StockNum", StockNum)

        objAdaptor.SelectCommand = objCommand
        objDataSet.Clear()
        objAdaptor.Fill(objDataSet, "Purchase")

        If (objDataSet.Tables("Purchase").Rows.Count > 0) Then
            Return (objDataSet.Tables("Purchase").Rows(0).Item("UnitCost"))
        Else
            Return (0)
        End If
    End Function

    ''' <summary>
    ''' Same newest-first lookup as the cost function, but it returns LeadTime. The UnitCost column
    ''' is fetched and not read. Returns 0 when the stock number has no purchases.
    ''' </summary>
    Public Function GetLastPurchaseLeadTime(ByVal StockNum As String) As Single
        Dim objCommand As OleDbCommand
        Dim objConnection As OleDbConnection
        Dim objAdaptor As New OleDbDataAdapter
        Dim objDataSet As New DataSet

        objConnection = New OleDbConnection(GlobalS.ConnectionString1)
        objCommand = New OleDbCommand("Purchase", objConnection)
        objCommand.Connection = objConnection

        objCommand.CommandText = _
            "SELECT PoDate , StockNum ,UnitCost , LeadTime  FROM Purchase WHERE StockNum LIKE ? ORDER BY PoDate DESC;"
        objCommand.Parameters.AddWithValue("StockNum", StockNum)

        objAdaptor.SelectCommand = objCommand
        objDataSet.Clear()
        objAdaptor.Fill(objDataSet, "Purchase")

        If (objDataSet.Tables("Purchase").Rows.Count > 0) Then
            Return (objDataSet.Tables("Purchase").Rows(0).Item("LeadTime"))
        Else
            Return (0)
        End If
    End Function

    ''' <summary>
    ''' Returns the Comment of the newest purchase, or an empty string when there are no rows or
    ''' GlobalS.CheckNull flags the stored comment.
    ''' </summary>
    Public Function GetLastPurchaseComments(ByVal StockNum As String) As String
        Dim objCommand As OleDbCommand
        Dim objConnection As OleDbConnection
        Dim objAdaptor As New OleDbDataAdapter
        Dim objDataSet As New DataSet

        objConnection = New OleDbConnection(GlobalS.ConnectionString1)
        objCommand = New OleDbCommand("Purchase", objConnection)
        objCommand.Connection = objConnection

        objCommand.CommandText = _
            "SELECT PoDate , StockNum , Comment  FROM Purchase WHERE StockNum LIKE ? ORDER BY PoDate DESC ;"
        objCommand.Parameters.AddWithValue("StockNum", StockNum)

        objAdaptor.SelectCommand = objCommand
        objDataSet.Clear()
        objAdaptor.Fill(objDataSet, "Purchase")

        If (objDataSet.Tables("Purchase").Rows.Count > 0) Then
            If Not (GlobalS.CheckNull(objDataSet.Tables("Purchase").Rows(0).Item("Comment"))) Then
                Return (objDataSet.Tables("Purchase").Rows(0).Item("Comment"))
            Else
                Return ""
            End If
        Else
            ' when no items ordered for this stock number then no comment to return
            Return ""
        End If
    End Function


    ''' <summary>
    ''' Records one receipt against a single purchase line identified by AutoNum. QtyRecv1-3 and
    ''' DateRecv1-3 are ByRef outputs, and only the slot written here is updated, plus slots 1 and 2
    ''' in the shifting case. Those date outputs are formatted with GlobalS.ComputerDateFormat, so
    ''' DateReceived must be a string CDate can parse.
    ''' </summary>
    Public Sub ReceiveLineItem(ByRef PB As ProgressBar, ByVal AutoNum As Integer, ByVal PONum As String, ByVal QtyToRecv As Integer, ByVal GlobalGetOpenPoLeadTimeBool As Boolean, ByVal GlobalGetOpenPoQtyOnOrderBool As Boolean, ByVal StockNum As String, ByVal Binlocation As String, ByVal NonInventoryItem As CheckBox, ByVal DateReceived As String, ByVal OkToClosePOItemFlag As Boolean, Optional ByRef QtyRecv1 As String = "", Optional ByRef QtyRecv2 As String = "", Optional ByRef QtyRecv3 As String = "", Optional ByRef DateRecv1 As String = "", Optional ByRef DateRecv2 As String = "", Optional ByRef DateRecv3 As String = "")
        Dim objInventory As New InventoryInfo

        Dim objCommand As OleDbCommand
        Dim objConnection As OleDbConnection
        Dim objAdaptor As New OleDbDataAdapter
        Dim objDataSet As New DataSet
        Dim SQLPONum As String
        Dim SQLStockNum As String

        objConnection = New OleDbConnection(GlobalS.ConnectionString1)
        objCommand = New OleDbCommand("Purchase", objConnection)
        objCommand.Connection = objConnection

        SQLPONum = "'" & PONum & "'"
        SQLStockNum = "'" & StockNum & "'"
        ' AutoNumber identifies a single line, so the ORDER BY does not change which row is
        ' returned. SELECT * is used so the command builder can generate an UPDATE covering every
        ' column of the row.
        objCommand.CommandText = _
            "SELECT * FROM Purchase WHERE AutoNumber = " & AutoNum & " ORDER BY POnum DESC;"

        objAdaptor.SelectCommand = objCommand
        objDataSet.Clear()
        objAdaptor.Fill(objDataSet, "Purchase")

        ' An unknown AutoNum changes nothing: no row is saved, no inventory is added, and the
        ' ByRef outputs keep the caller's values.
        If (objDataSet.Tables("Purchase").Rows.Count = 0) Then
            Exit Sub
        End If

        ' BeginEdit holds all the field changes below as one pending edit until EndEdit, and the
        ' Update call then writes them as a single modified row.
        objDataSet.Tables("Purchase").Rows(0).BeginEdit()
        Dim cmdNew As OleDbCommandBuilder

        Dim QtyReceived1 As Integer
        Dim QtyReceived2 As Integer
        Dim QtyReceived3 As Integer
        Dim Whichcase As Integer
        Dim Date1 As String
        Dim Date2 As String
        Dim Date3 As String

        ' The four tests pick the first empty receipt slot: 1 when none are used, 2 or 3 when the
        ' earlier slots hold quantities, and 4 when all three are filled. If the slots are filled
        ' out of order, for example QtyRecv1 = 0 with QtyRecv2 > 0, no test matches, Whichcase
        ' stays 0, and no slot is written; only the memo and flags change.
        If (objDataSet.Tables("Purchase").Rows(0).Item("QtyRecv1") = 0) And (objDataSet.Tables("Purchase").Rows(0).Item("QtyRecv2") = 0) And (objDataSet.Tables("Purchase").Rows(0).Item("QtyRecv3") = 0) Then
            Whichcase = 1
        End If
        If (objDataSet.Tables("Purchase").Rows(0).Item("QtyRecv1") > 0) And (objDataSet.Tables("Purchase").Rows(0).Item("QtyRecv2") = 0) And (objDataSet.Tables("Purchase").Rows(0).Item("QtyRecv3") = 0) Then
            Whichcase = 2
        End If
        If (objDataSet.Tables("Purchase").Rows(0).Item("QtyRecv1") > 0) And (objDataSet.Tables("Purchase").Rows(0).Item("QtyRecv2") > 0) And (objDataSet.Tables("Purchase").Rows(0).Item("QtyRecv3") = 0) Then
            Whichcase = 3
        End If
        If (objDataSet.Tables("Purchase").Rows(0).Item("QtyRecv1") > 0) And (objDataSet.Tables("Purchase").Rows(0).Item("QtyRecv2") > 0) And (objDataSet.Tables("Purchase").Rows(0).Item("QtyRecv3") > 0) Then
            Whichcase = 4
        End If

        ' Each of cases 1 to 3 stores the quantity and DateReceived in the chosen slot of the row
        ' and copies them to the matching ByRef outputs. The outputs get the date reformatted with
        ' GlobalS.ComputerDateFormat.
        Select Case Whichcase
            Case 1
                objDataSet.Tables("Purchase").Rows(0).Item("QtyRecv1") = Val(QtyToRecv)
                objDataSet.Tables("Purchase").Rows(0).Item("DateRecv1") = DateReceived
                QtyRecv1 = Val(QtyToRecv)
                DateRecv1 = Format(CDate(DateReceived), GlobalS.ComputerDateFormat)
            Case 2
                objDataSet.Tables("Purchase").Rows(0).Item("QtyRecv2") = Val(QtyToRecv)
                objDataSet.Tables("Purchase").Rows(0).Item("DateRecv2") = DateReceived
                QtyRecv2 = Val(QtyToRecv)
                DateRecv2 = Format(CDate(DateReceived), GlobalS.ComputerDateFormat)
            Case 3
                objDataSet.Tables("Purchase").Rows(0).Item("QtyRecv3") = Val(QtyToRecv)
                objDataSet.Tables("Purchase").Rows(0).Item("DateRecv3") = DateReceived
                QtyRecv3 = Val(QtyToRecv)
                DateRecv3 = Format(CDate(DateReceived), GlobalS.ComputerDateFormat)
            ' All three slots are full, so they are compacted to make room. Slot 1 takes the sum
            ' of slots 1 and 2, slot 2 takes slot 3, and slot 3 takes the new receipt. For
            ' example, 10, 5, 3 plus 4 received becomes 15, 3, 4.
            Case 4
                QtyReceived1 = objDataSet.Tables("Purchase").Rows(0).Item("QtyRecv1")
                QtyReceived2 = objDataSet.Tables("Purchase").Rows(0).Item("QtyRecv2")
                QtyReceived3 = objDataSet.Tables("Purchase").Rows(0).Item("QtyRecv3")
                Date1 = objDataSet.Tables("Purchase").Rows(0).Item("DateRecv1")
                Date2 = objDataSet.Tables("Purchase").Rows(0).Item("DateRecv2")
                Date3 = objDataSet.Tables("Purchase").Rows(0).Item("DateRecv3")
                ' DateRecv1 keeps the first receipt's date even after slot 2's quantity is merged
                ' into it. The DateRecv1 ByRef output is not set in this case.
                objDataSet.Tables("Purchase").Rows(0).Item("QtyRecv1") = objDataSet.Tables("Purchase").Rows(0).Item("QtyRecv1") + objDataSet.Tables("Purchase").Rows(0).Item("QtyRecv2")
                QtyRecv1 = QtyReceived1 + QtyReceived2

                ' DateRecv2 moves up from DateRecv3, matching the quantity that moved with it, so
                ' each remaining slot keeps the date of the quantity it holds.
                objDataSet.Tables("Purchase").Rows(0).Item("QtyRecv2") = objDataSet.Tables("Purchase").Rows(0).Item("QtyRecv3")
                objDataSet.Tables("Purchase").Rows(0).Item("DateRecv2") = objDataSet.Tables("Purchase").Rows(0).Item("DateRecv3")
                QtyRecv2 = QtyReceived3
                DateRecv2 = Format(CDate(Date3), GlobalS.ComputerDateFormat)

                objDataSet.Tables("Purchase").Rows(0).Item("QtyRecv3") = Val(QtyToRecv)
                objDataSet.Tables("Purchase").Rows(0).Item("DateRecv3") = DateReceived
                QtyRecv3 = Val(QtyToRecv)
                DateRecv3 = Format(CDate(DateReceived), GlobalS.ComputerDateFormat)
        End Select

        'If user has not pretyped a qty received memo put qty received memo
        If Not (GlobalS.CheckNull(objDataSet.Tables("Purchase").Rows(0).Item("DateRecvMemo"))) Then
            ' Appends a carriage return and a line such as "1,500 Received " plus the date to any
            ' existing memo text. The format pattern adds thousands separators and still prints 0
            ' for a zero quantity.
            objDataSet.Tables("Purchase").Rows(0).Item("DateRecvMemo") = objDataSet.Tables("Purchase").Rows(0).Item("DateRecvMemo") + Chr(13) + Format(QtyToRecv, "###,###,###,##0") + " Received " + Format(CDate(DateReceived), GlobalS.ComputerDateFormat)
        Else
            objDataSet.Tables("Purchase").Rows(0).Item("DateRecvMemo") = Format(QtyToRecv, "###,###,###,##0") + " Received " + Format(CDate(DateReceived), GlobalS.ComputerDateFormat)
        End If

        ' Supplier tracking columns are written only when GlobalS.TrackSupplierFlag is 1. Their
        ' values come straight from the caller's lead-time and quantity booleans.
        If (GlobalS.TrackSupplierFlag = 1) Then
            objDataSet.Tables("Purchase").Rows(0).Item("OnTime") = GlobalGetOpenPoLeadTimeBool
            objDataSet.Tables("Purchase").Rows(0).Item("ReceivedComplete") = GlobalGetOpenPoQtyOnOrderBool
        End If

        ' The line stays open unless the caller passes OkToClosePOItemFlag = True. This method
        ' never reopens a closed line.
        If OkToClosePOItemFlag = True Then
            objDataSet.Tables("Purchase").Rows(0).Item("LineItemClosed") = True
        End If
        ' if row is ordered and received then set the row as updated if not set at 1 already
        If (objDataSet.Tables("Purchase").Rows(0).Item("QBImportFlag") <> 0) And (objDataSet.Tables("Purchase").Rows(0).Item("QBImportFlag") <> 2) Then
            ' QBImportFlag values 0 and 2 are left untouched. Any other value, for example 3,
            ' becomes 1.
            objDataSet.Tables("Purchase").Rows(0).Item("QBImportFlag") = 1
        End If
        objDataSet.Tables("Purchase").Rows(0).EndEdit()

        ' Creating the OleDbCommandBuilder attaches it to objAdaptor so it can supply the UPDATE
        ' statement. It must be created before Update, or Update has no command for the modified
        ' row.
        cmdNew = New OleDbCommandBuilder(objAdaptor)
        objAdaptor.Update(objDataSet, "Purchase")

        ' Add Receive qty now to inventory database for qty on hand
        If (NonInventoryItem.CheckState = CheckState.Unchecked) Then
            ' Stock on hand is raised only after the Purchase row has been saved. If Update
            ' throws, inventory is left unchanged. Lines marked as non-inventory through the
            ' checkbox skip this step entirely.
            Call objInventory.ReceiveInventoryQty(StockNum, QtyToRecv, Binlocation, PB)
        End If

        Exit Sub

    End Sub

    ''' <summary>
    ''' A shorter receive path for one line by AutoNum. It uses the same slot selection and
    ''' compaction as ReceiveLineItem, but it dates every change with Now, always sets OnTime and
    ''' ReceivedComplete to True when tracking, closes the line, returns nothing to the caller, and
    ''' does not touch inventory quantities.
    ''' </summary>
    Public Sub ReceiveLineItem1(ByVal AutoNum As Integer, ByVal QtyToRecv As Integer)
        Dim objInventory As New InventoryInfo

        Dim objCommand As OleDbCommand
        Dim objConnection As OleDbConnection
        Dim objAdaptor As New OleDbDataAdapter
        Dim objDataSet As New DataSet

        objConnection = New OleDbConnection(GlobalS.ConnectionString1)
        objCommand = New OleDbCommand("Purchase", objConnection)
        objCommand.Connection = objConnection

        objCommand.CommandText = _
            "SELECT * FROM Purchase WHERE AutoNumber = " & AutoNum & " ORDER BY POnum DESC;"

        objAdaptor.SelectCommand = objCommand
        objDataSet.Clear()
        objAdaptor.Fill(objDataSet, "Purchase")

        ' When no row has this AutoNumber the method returns without saving anything.
        If (objDataSet.Tables("Purchase").Rows.Count = 0) Then
            Exit Sub
        End If

        objDataSet.Tables("Purchase").Rows(0).BeginEdit()
        Dim cmdNew As OleDbCommandBuilder

        Dim QtyReceived1 As Integer
        Dim QtyReceived2 As Integer
        Dim QtyReceived3 As Integer
        Dim Whichcase As Integer
        Dim Date1 As String
        Dim Date2 As String
        Dim Date3 As String

        If (objDataSet.Tables("Purchase").Rows(0).Item("QtyRecv1") = 0) And (objDataSet.Tables("Purchase").Rows(0).Item("QtyRecv2") = 0) And (objDataSet.Tables("Purchase").Rows(0).Item("QtyRecv3") = 0) Then
            Whichcase = 1
        End If
        If (objDataSet.Tables("Purchase").Rows(0).Item("QtyRecv1") > 0) And (objDataSet.Tables("Purchase").Rows(0).Item("QtyRecv2") = 0) And (objDataSet.Tables("Purchase").Rows(0).Item("QtyRecv3") = 0) Then
            Whichcase = 2
        End If
        If (objDataSet.Tables("Purchase").Rows(0).Item("QtyRecv1") > 0) And (objDataSet.Tables("Purchase").Rows(0).Item("QtyRecv2") > 0) And (objDataSet.Tables("Purchase").Rows(0).Item("QtyRecv3") = 0) Then
            Whichcase = 3
        End If
        If (objDataSet.Tables("Purchase").Rows(0).Item("QtyRecv1") > 0) And (objDataSet.Tables("Purchase").Rows(0).Item("QtyRecv2") > 0) And (objDataSet.Tables("Purchase").Rows(0).Item("QtyRecv3") > 0) Then
            Whichcase = 4
        End If

        ' Slot dates here are stored as Now formatted with GlobalS.ComputerDateFormat, not as a
        ' caller-supplied date.
        Select Case Whichcase
            Case 1
                objDataSet.Tables("Purchase").Rows(0).Item("QtyRecv1") = Val(QtyToRecv)
                objDataSet.Tables("Purchase").Rows(0).Item("DateRecv1") = Format(Now, GlobalS.ComputerDateFormat)
            Case 2
                objDataSet.Tables("Purchase").Rows(0).Item("QtyRecv2") = Val(QtyToRecv)
                objDataSet.Tables("Purchase").Rows(0).Item("DateRecv2") = Format(Now, GlobalS.ComputerDateFormat)
            Case 3
                objDataSet.Tables("Purchase").Rows(0).Item("QtyRecv3") = Val(QtyToRecv)
                objDataSet.Tables("Purchase").Rows(0).Item("DateRecv3") = Format(Now, GlobalS.ComputerDateFormat)
            Case 4
                QtyReceived1 = objDataSet.Tables("Purchase").Rows(0).Item("QtyRecv1")
                QtyReceived2 = objDataSet.Tables("Purchase").Rows(0).Item("QtyRecv2")
                QtyReceived3 = objDataSet.Tables("Purchase").Rows(0).Item("QtyRecv3")
                Date1 = objDataSet.Tables("Purchase").Rows(0).Item("DateRecv1")
                Date2 = objDataSet.Tables("Purchase").Rows(0).Item("DateRecv2")
                Date3 = objDataSet.Tables("Purchase").Rows(0).Item("DateRecv3")
                ' As in ReceiveLineItem, with full slots 10, 5, 3 and 4 received, the row ends as
                ' 15, 3, 4. DateRecv1 is unchanged, DateRecv2 takes the old DateRecv3, and
                ' DateRecv3 is set to today.
                objDataSet.Tables("Purchase").Rows(0).Item("QtyRecv1") = objDataSet.Tables("Purchase").Rows(0).Item("QtyRecv1") + objDataSet.Tables("Purchase").Rows(0).Item("QtyRecv2")

                objDataSet.Tables("Purchase").Rows(0).Item("QtyRecv2") = objDataSet.Tables("Purchase").Rows(0).Item("QtyRecv3")
                objDataSet.Tables("Purchase").Rows(0).Item("DateRecv2") = objDataSet.Tables("Purchase").Rows(0).Item("DateRecv3")

                objDataSet.Tables("Purchase").Rows(0).Item("QtyRecv3") = Val(QtyToRecv)
                objDataSet.Tables("Purchase").Rows(0).Item("DateRecv3") = Format(Now, GlobalS.ComputerDateFormat)
        End Select

        'If user has not pretyped a qty received memo put qty received memo
        If Not (GlobalS.CheckNull(objDataSet.Tables("Purchase").Rows(0).Item("DateRecvMemo"))) Then
            ' Uses the same memo format as ReceiveLineItem, for example "12 Received " plus
            ' today's date, joined to any existing text with a carriage return.
            objDataSet.Tables("Purchase").Rows(0).Item("DateRecvMemo") = objDataSet.Tables("Purchase").Rows(0).Item("DateRecvMemo") + Chr(13) + Format(QtyToRecv, "###,###,###,##0") + " Received " + Format(Now, GlobalS.ComputerDateFormat)
        Else
            objDataSet.Tables("Purchase").Rows(0).Item("DateRecvMemo") = Format(QtyToRecv, "###,###,###,##0") + " Received " + Format(Now, GlobalS.ComputerDateFormat)
        End If

        ' With tracking on, this path always records the receipt as on time and complete,
        ' regardless of the dates or quantities involved.
        If (GlobalS.TrackSupplierFlag = 1) Then
            objDataSet.Tables("Purchase").Rows(0).Item("OnTime") = True
            objDataSet.Tables("Purchase").Rows(0).Item("ReceivedComplete") = True
        End If

        ' The line is closed unconditionally, so a partial quantity received through this method
        ' still closes it.
        objDataSet.Tables("Purchase").Rows(0).Item("LineItemClosed") = True
        ' Unlike ReceiveLineItem, only 0 is left alone here, so a QBImportFlag of 2 is also
        ' changed to 1.
        If (objDataSet.Tables("Purchase").Rows(0).Item("QBImportFlag") <> 0) Then
            objDataSet.Tables("Purchase").Rows(0).Item("QBImportFlag") = 1
        End If
        objDataSet.Tables("Purchase").Rows(0).EndEdit()

        ' The builder must be attached before Update so the pending edit to this row can be
        ' written back to Purchase.
        cmdNew = New OleDbCommandBuilder(objAdaptor)
        objAdaptor.Update(objDataSet, "Purchase")

        Exit Sub
    End Sub

    ''' <summary>
    ''' Returns a new, empty instance of the typed ReportDataset.PurchaseDataTable. Its columns come
    ''' from that typed dataset's schema, and it contains no rows until the caller adds them.
    ''' </summary>
    Public Function CreateBlankPO() As DataTable


        'This Creates a Blank PO based on the ReportDataSet.PurchaseDataTable
        Dim MyDataTable As New ReportDataset.PurchaseDataTable

        Return MyDataTable

    End Function
End Class
End Namespace
