' Reads and updates the Purchase and Inventory tables through OLE DB. It looks up the latest
' purchase values for a stock number and rewrites order-level fields across every line of one
' purchase order. Each query method builds its own connection from GlobalS.ConnectionString1 and
' fills a fresh DataSet. It then returns a value from row 0, returns the DataSet, or edits rows
' and writes them back with an OleDbCommandBuilder. The GetLast lookups sort by PODate descending,
' so row 0 is the newest purchase. GlobalS.PurchaseCostDs and GlobalS.InventoryNumIssuedDs are
' shared: each fill clears them first, so they hold only the most recent query's rows.
Imports VB = Microsoft.VisualBasic
Imports System.Data.OleDb

Namespace PRIDANIA
Partial Public Class PurchaseInfo

    'added to change all line item info for all line items of the same ponum
    Public Sub ChangeALLPoLineItemInfo(ByVal OldPoNum As String, ByVal Infoary As System.Array, ByVal AutoNumber As Integer)

        ' Copies order-level values from Infoary onto every Purchase row whose PoNum matches
        ' OldPoNum, then saves all rows in one Update. Positions used are 0 PONum, 1 SupplierName,
        ' 2 PoDate, 10 Buyer, 13 ShippingCost, 20 to 32 for shipping and payment, and 61 to 64 for
        ' the text fields, so Infoary must have at least 65 slots.
        Dim PurchaseDA As System.Data.OleDb.OleDbDataAdapter = New System.Data.OleDb.OleDbDataAdapter
        Dim PurchaseDS As DataSet = New DataSet
        Dim PurchaseCB As OleDbCommandBuilder
        Dim PurchaseCommand As OleDbCommand
        Dim PurchaseDBConnection As OleDbConnection
        Dim PurchaseSortString, AutoNumString As String

        Dim i As Integer

        PurchaseDBConnection = New OleDbConnection(GlobalS.ConnectionString1)
        PurchaseCommand = New OleDbCommand("Purchase", PurchaseDBConnection)
        PurchaseCommand.Connection = PurchaseDBConnection
        ' OldPoNum is bound to a LIKE comparison, so it acts as a pattern. Text with no wildcard
        ' characters matches only rows whose PoNum equals it.
        PurchaseSortString = OldPoNum
        AutoNumString = "'" & Infoary(3) & "'"

        'select indexable fields
        PurchaseCommand.CommandText = "SELECT *  FROM Purchase WHERE PoNum LIKE ? ORDER BY StockNum ;"
        ' OLE DB binds parameters by position to the ? placeholders. The "@PoNum" name is not used
        ' for matching, so the order of AddWithValue calls is what counts.
        PurchaseCommand.Parameters.AddWithValue("@PoNum", PurchaseSortString)
        PurchaseDA.SelectCommand = PurchaseCommand

        PurchaseDS.Clear()
        ' Fill opens the closed connection itself and closes it again afterward, so the method
        ' never opens or closes it explicitly.
        PurchaseDA.Fill(PurchaseDS, "Purchase")

        'added section to handle numeric error to record count
        If PurchaseDS.Tables("Purchase").Rows.Count = 0 Then
            ' With no matching line items there is nothing to update, and the method returns
            ' without touching the database.
            Exit Sub
        End If
        'end of handle possible numeric errors

        For i = 1 To PurchaseDS.Tables("Purchase").Rows.Count
            ' The counter runs from 1 to Count, so each row is addressed as i - 1. With three
            ' lines, rows 0, 1 and 2 are edited.
            PurchaseDS.Tables("Purchase").Rows(i - 1).BeginEdit()

            ' A blank or whitespace-only entry leaves that column as it is. A caller fills only
            ' the slots it wants to change and passes empty strings for the rest.
            If Len(Trim(Infoary(0))) > 0 Then
                ' Every row selected by OldPoNum receives this value, so a new PO number renames
                ' the whole order. It does not split off a single line.
                PurchaseDS.Tables("Purchase").Rows(i - 1).Item("PONum") = Infoary(0)
            End If
            If Len(Trim(Infoary(1))) > 0 Then
                PurchaseDS.Tables("Purchase").Rows(i - 1).Item("SupplierName") = Infoary(1)
            End If
            If Len(Trim(Infoary(2))) > 0 Then
                PurchaseDS.Tables("Purchase").Rows(i - 1).Item("PoDate") = Infoary(2)
            End If
            If Len(Trim(Infoary(10))) > 0 Then
                PurchaseDS.Tables("Purchase").Rows(i - 1).Item("Buyer") = Infoary(10)
            End If
            If Len(Trim(Infoary(13))) > 0 Then
                ' The text is converted to Single. Text that does not convert raises an exception
                ' inside the loop, before Update runs, so none of the rows are saved.
                PurchaseDS.Tables("Purchase").Rows(i - 1).Item("ShippingCost") = CType(Infoary(13), Single)
            End If
            ' The shipping and payment slots 20 through 32 are read only when
            ' IncludePOShippingInfo is 1. Otherwise those columns keep their stored values.
            If GlobalS.IncludePOShippingInfo = 1 Then
                If Len(Trim(Infoary(20))) > 0 Then
                    PurchaseDS.Tables("Purchase").Rows(i - 1).Item("Terms") = Infoary(20)
                End If
                If Len(Trim(Infoary(21))) > 0 Then
                    PurchaseDS.Tables("Purchase").Rows(i - 1).Item("ShipVia") = Infoary(21)
                End If
                If Len(Trim(Infoary(22))) > 0 Then
                    PurchaseDS.Tables("Purchase").Rows(i - 1).Item("FobPoint") = Infoary(22)
                End If
                If Len(Trim(Infoary(23))) > 0 Then
                    PurchaseDS.Tables("Purchase").Rows(i - 1).Item("TrackingNum") = Infoary(23)
                End If

                If Len(Trim(Infoary(24))) > 0 Then
                    PurchaseDS.Tables("Purchase").Rows(i - 1).Item("ShippingCompany") = Infoary(24)
                End If
                If Len(Trim(Infoary(25))) > 0 Then
                    PurchaseDS.Tables("Purchase").Rows(i - 1).Item("Service") = Infoary(25)
                End If
                If Len(Trim(Infoary(26))) > 0 Then
                    PurchaseDS.Tables("Purchase").Rows(i - 1).Item("CreditCardNum") = Infoary(26)
                End If
                If Len(Trim(Infoary(27))) > 0 Then
                    PurchaseDS.Tables("Purchase").Rows(i - 1).Item("CreditCardExp") = Infoary(27)
                End If
                If Len(Trim(Infoary(28))) > 0 Then
                    PurchaseDS.Tables("Purchase").Rows(i - 1).Item("CheckNum") = Infoary(28)
                End If
                If Len(Trim(Infoary(29))) > 0 Then
                    PurchaseDS.Tables("Purchase").Rows(i - 1).Item("ShippingAccountNum") = Infoary(29)
                End If
                ' Unlike the text fields, this flag is always overwritten when shipping info is
                ' included. "1" gives True, and any other value, including blank, gives False.
                If Infoary(30) = "1" Then
                    PurchaseDS.Tables("Purchase").Rows(i - 1).Item("ShipOnOurAccount") = True
                Else
                    PurchaseDS.Tables("Purchase").Rows(i - 1).Item("ShipOnOurAccount") = False
                End If
                ' DropShipAddress is written only when the drop-ship flag is "1" and the address
                ' slot is not blank. Clearing the flag sets DropShipItem to False but leaves any
                ' stored address in place.
                If Infoary(31) = "1" Then
                    PurchaseDS.Tables("Purchase").Rows(i - 1).Item("DropShipItem") = True
                    If Len(Trim(Infoary(32))) > 0 Then
                        PurchaseDS.Tables("Purchase").Rows(i - 1).Item("DropShipAddress") = Infoary(32)
                    End If
                Else
                    PurchaseDS.Tables("Purchase").Rows(i - 1).Item("DropShipItem") = False
                End If
            End If

            ' Any nonzero QBImportFlag becomes 2, and zero stays zero. For example, 1 becomes 2, 2
            ' stays 2, and 0 stays 0.
            If PurchaseDS.Tables("Purchase").Rows(i - 1).Item("QBImportFlag") <> 0 Then
                PurchaseDS.Tables("Purchase").Rows(i - 1).Item("QBImportFlag") = 2
            End If

            ' The four text fields are applied whatever the shipping setting is, using the same
            ' rule that blank means unchanged.
            If Len(Trim(Infoary(61))) > 0 Then
                PurchaseDS.Tables("Purchase").Rows(i - 1).Item("PurchaseTextField1") = Infoary(61)
            End If
            If Len(Trim(Infoary(62))) > 0 Then
                PurchaseDS.Tables("Purchase").Rows(i - 1).Item("PurchaseTextField2") = Infoary(62)
            End If
            If Len(Trim(Infoary(63))) > 0 Then
                PurchaseDS.Tables("Purchase").Rows(i - 1).Item("PurchaseTextField3") = Infoary(63)
            End If
            If Len(Trim(Infoary(64))) > 0 Then
                PurchaseDS.Tables("Purchase").Rows(i - 1).Item("PurchaseTextField4") = Infoary(64)
            End If
            PurchaseDS.Tables("Purchase").Rows(i - 1).EndEdit()
        Next
        ' The command builder derives the UPDATE statement from the SELECT * query. It must be
        ' attached to the adapter before Update, and it needs the table to expose a key column so
        ' it can locate each row.
        PurchaseCB = New OleDbCommandBuilder(PurchaseDA)
        ' Update sends only the rows whose state changed during the loop. All matching lines are
        ' written in this single call.
        PurchaseDA.Update(PurchaseDS, "Purchase")

    End Sub
    'added this function to get last purchase history for combo boxes
    Public Function GetLastPurchaseRevNum(ByVal StockNum As String) As String
        ' Returns the BuyForWhich value of the newest purchase of StockNum. It returns an empty
        ' string when there is no purchase or when GlobalS.CheckNull flags the value.
        Dim PurchaseDA As OleDbDataAdapter
        Dim PurchaseDS As DataSet
        Dim PurchaseDBConnection As OleDbConnection
        Dim PurchaseCommand As OleDbCommand
        Dim PurchaseQueryString As String


        PurchaseDA = New OleDbDataAdapter
        PurchaseDS = New DataSet
        PurchaseDBConnection = New OleDbConnection(GlobalS.ConnectionString1)
        PurchaseCommand = New OleDbCommand("Purchase", PurchaseDBConnection)

        PurchaseCommand.Connection = PurchaseDBConnection
        PurchaseQueryString = StockNum

        ' The descending PODate order places the most recent purchase at row 0, and only that row
        ' is read. Rows that share the same PODate come back in no defined order.
        PurchaseCommand.CommandText = ("SELECT PODate , StockNum ,BuyForWhich " & " FROM Purchase " & ("WHERE StockNum LIKE ? ORDER BY PODate DESC;"))
        PurchaseCommand.Parameters.AddWithValue("@StockNum", PurchaseQueryString)
        PurchaseDA.SelectCommand = PurchaseCommand
        PurchaseDS.Clear()
        PurchaseDA.Fill(PurchaseDS, "Purchase")

        If PurchaseDS.Tables("Purchase").Rows.Count > 0 Then
            ' The empty string covers both a missing purchase and a flagged value, so callers
            ' cannot tell these two cases apart.
            If Not GlobalS.CheckNull(PurchaseDS.Tables("Purchase").Rows(0).Item("BuyForWhich")) Then
                Return PurchaseDS.Tables("Purchase").Rows(0).Item("BuyForWhich")
            Else
                Return ""
            End If
        Else
            Return ""
        End If
    End Function
    'added this function to get last vendor internalpartnum history for combo boxes
    Public Function GetLastVendorInternalPartNum(ByVal StockNum As String) As String
        ' Same lookup pattern as the others in this file, returning VendorInternalPartNum from the
        ' newest purchase of StockNum. It returns an empty string when there is no purchase or
        ' when CheckNull flags the value.
        Dim PurchaseDA As OleDbDataAdapter
        Dim PurchaseDS As DataSet
        Dim PurchaseDBConnection As OleDbConnection
        Dim PurchaseCommand As OleDbCommand
        Dim PurchaseQueryString As String


        PurchaseDA = New OleDbDataAdapter
        PurchaseDS = New DataSet
        PurchaseDBConnection = New OleDbConnection(GlobalS.ConnectionString1)
        PurchaseCommand = New OleDbCommand("Purchase", PurchaseDBConnection)

        PurchaseCommand.Connection = PurchaseDBConnection
        PurchaseQueryString = StockNum

        ' PODate is not selected, yet ORDER BY PODate still sorts the rows, so row 0 is still the
        ' latest purchase.
        PurchaseCommand.CommandText = ("SELECT VendorInternalPartNum" & ", StockNum " & " FROM Purchase " & ("WHERE StockNum LIKE ? ORDER BY PODate DESC;"))
        PurchaseCommand.Parameters.AddWithValue("@StockNum", PurchaseQueryString)
        PurchaseDA.SelectCommand = PurchaseCommand
        PurchaseDS.Clear()
        PurchaseDA.Fill(PurchaseDS, "Purchase")

        If PurchaseDS.Tables("Purchase").Rows.Count > 0 Then
            If Not GlobalS.CheckNull(PurchaseDS.Tables("Purchase").Rows(0).Item("VendorInternalPartNum")) Then
                Return PurchaseDS.Tables("Purchase").Rows(0).Item("VendorInternalPartNum")
            Else
                Return ""
            End If
        Else
            Return ""
        End If
    End Function
    'added this function to get last purchase history for combo boxes
    Public Function GetLastPurchaseBuyer(ByVal StockNum As String) As String
        ' Returns the Buyer recorded on the most recent purchase of StockNum, or an empty string
        ' when there is none or CheckNull flags it.
        Dim PurchaseDA As OleDbDataAdapter
        Dim PurchaseDS As DataSet
        Dim PurchaseDBConnection As OleDbConnection
        Dim PurchaseCommand As OleDbCommand
        Dim PurchaseQueryString As String


        PurchaseDA = New OleDbDataAdapter
        PurchaseDS = New DataSet
        PurchaseDBConnection = New OleDbConnection(GlobalS.ConnectionString1)
        PurchaseCommand = New OleDbCommand("Purchase", PurchaseDBConnection)

        PurchaseCommand.Connection = PurchaseDBConnection
        PurchaseQueryString = StockNum

        PurchaseCommand.CommandText = ("SELECT PODate , StockNum ,Buyer " & " FROM Purchase " & ("WHERE StockNum  LIKE ? ORDER BY PODate DESC;"))
        PurchaseCommand.Parameters.AddWithValue("@StockNum", PurchaseQueryString)
        PurchaseDA.SelectCommand = PurchaseCommand
        PurchaseDS.Clear()
        PurchaseDA.Fill(PurchaseDS, "Purchase")

        If PurchaseDS.Tables("Purchase").Rows.Count > 0 Then
            If Not GlobalS.CheckNull(PurchaseDS.Tables("Purchase").Rows(0).Item("Buyer")) Then
                Return PurchaseDS.Tables("Purchase").Rows(0).Item("Buyer")
            Else
                Return ""
            End If
        Else
            Return ""
        End If
    End Function
    'added this function to get last purchase history for combo boxes
    Public Function GetLastMarkedUpSellPrice(ByVal StockNum As String) As Single
        ' Returns MarkedUpSellingPrice from the newest purchase of StockNum, converted to Single.
        ' It returns 0 when the stock number has no purchases.
        Dim PurchaseDA As OleDbDataAdapter
        Dim PurchaseDS As DataSet
        Dim PurchaseDBConnection As OleDbConnection
        Dim PurchaseCommand As OleDbCommand
        Dim PurchaseQueryString As String


        PurchaseDA = New OleDbDataAdapter
        PurchaseDS = New DataSet
        PurchaseDBConnection = New OleDbConnection(GlobalS.ConnectionString1)
        PurchaseCommand = New OleDbCommand("Purchase", PurchaseDBConnection)

        PurchaseCommand.Connection = PurchaseDBConnection
        PurchaseQueryString = StockNum

        PurchaseCommand.CommandText = ("SELECT PODate , StockNum ,MarkedUpSellingPrice " & " FROM Purchase " & ("WHERE StockNum  LIKE ? ORDER BY PODate DESC;"))
        PurchaseCommand.Parameters.AddWithValue("@StockNum", PurchaseQueryString)
        PurchaseDA.SelectCommand = PurchaseCommand
        PurchaseDS.Clear()
        PurchaseDA.Fill(PurchaseDS, "Purchase")

        If PurchaseDS.Tables("Purchase").Rows.Count > 0 Then
            ' This value goes straight to the Single return with no CheckNull test, unlike the
            ' string lookups.
            Return PurchaseDS.Tables("Purchase").Rows(0).Item("MarkedUpSellingPrice")
        Else
            Return 0
        End If
    End Function
    'added this function to get last purchase history for combo boxes
    Public Function GetLastPurchaseSupplier(ByVal StockNum As String) As String
        ' Returns the SupplierName of the latest purchase of StockNum, or an empty string when
        ' there is no purchase or CheckNull flags the value.
        Dim PurchaseDA As OleDbDataAdapter
        Dim PurchaseDS As DataSet
        Dim PurchaseDBConnection As OleDbConnection
        Dim PurchaseCommand As OleDbCommand
        Dim PurchaseQueryString As String


        PurchaseDA = New OleDbDataAdapter
        PurchaseDS = New DataSet
        PurchaseDBConnection = New OleDbConnection(GlobalS.ConnectionString1)
        PurchaseCommand = New OleDbCommand("Purchase", PurchaseDBConnection)

        PurchaseCommand.Connection = PurchaseDBConnection
        PurchaseQueryString = StockNum

        PurchaseCommand.CommandText = ("SELECT PODate , StockNum ,SupplierName " & " FROM Purchase " & ("WHERE StockNum  LIKE ? ORDER BY PODate DESC;"))
        PurchaseCommand.Parameters.AddWithValue("@StockNum", PurchaseQueryString)
        PurchaseDA.SelectCommand = PurchaseCommand
        PurchaseDS.Clear()
        PurchaseDA.Fill(PurchaseDS, "Purchase")

        If PurchaseDS.Tables("Purchase").Rows.Count > 0 Then
            If Not GlobalS.CheckNull(PurchaseDS.Tables("Purchase").Rows(0).Item("SupplierName")) Then
                Return PurchaseDS.Tables("Purchase").Rows(0).Item("SupplierName")
            Else
                Return ""
            End If
        Else
            Return ""
        End If
    End Function
    'added to get last purchase info for updateing and populating combo boxes
    Public Function GetLastPurchaseInfo(ByVal StockNum As String) As DataSet
        ' Returns every column of every purchase of StockNum, newest first, in a table named
        ' "Purchase". Callers read row 0 for the latest purchase and must check Rows.Count,
        ' because a stock number with no purchases yields an empty table.
        Dim PurchaseDA As OleDbDataAdapter
        Dim PurchaseDS As DataSet
        Dim PurchaseDBConnection As OleDbConnection
        Dim PurchaseCommand As OleDbCommand
        Dim PurchaseQueryString As String


        PurchaseDA = New OleDbDataAdapter
        PurchaseDS = New DataSet
        PurchaseDBConnection = New OleDbConnection(GlobalS.ConnectionString1)
        PurchaseCommand = New OleDbCommand("Purchase", PurchaseDBConnection)

        PurchaseCommand.Connection = PurchaseDBConnection
        PurchaseQueryString = StockNum

        PurchaseCommand.CommandText = ("SELECT *  FROM Purchase " & ("WHERE StockNum  LIKE ? ORDER BY PODate DESC;"))
        PurchaseCommand.Parameters.AddWithValue("@StockNum", PurchaseQueryString)
        PurchaseDA.SelectCommand = PurchaseCommand
        PurchaseDS.Clear()
        PurchaseDA.Fill(PurchaseDS, "Purchase")
        Return PurchaseDS
    End Function

    Public Sub SetALLPurchaseRecv_OnTime_To_True(ByRef PB As ProgressBar)

        ' Sets OnTime and ReceivedComplete to True on every Purchase row and reports loop progress
        ' on PB. All changes are saved in one Update after the loop.
        Dim PurchaseDA As OleDbDataAdapter = New OleDbDataAdapter
        Dim PurchaseDS As DataSet = New DataSet
        Dim PurchaseCB As OleDbCommandBuilder
        Dim PurchaseCommand As OleDbCommand
        Dim PurchaseDBConnection As OleDbConnection

        Dim i As Integer

        PurchaseDBConnection = New OleDbConnection(GlobalS.ConnectionString1)
        PurchaseCommand = New OleDbCommand("Purchase", PurchaseDBConnection)

        PurchaseCommand.Connection = PurchaseDBConnection


        'select indexable fields
        PurchaseCommand.CommandText = ("SELECT *  FROM Purchase  ORDER BY AutoNumber ;")
        PurchaseDA.SelectCommand = PurchaseCommand

        PurchaseDS.Clear()
        PurchaseDA.Fill(PurchaseDS, "Purchase")


        'added section to handle numeric error to record count
        If PurchaseDS.Tables("Purchase").Rows.Count = 0 Then
            Exit Sub
        End If

        ' The bar is shown only when there are rows. Its Maximum equals the row count so that
        ' Value can climb from 1 to the total; with 250 rows it ends at 250.
        PB.Visible = True
        PB.Maximum = PurchaseDS.Tables("Purchase").Rows.Count
        'End of added code

        For i = 1 To PurchaseDS.Tables("Purchase").Rows.Count
            ' The bar tracks in-memory edits only. The database write happens afterward in the
            ' single Update call, so the bar is full before anything is saved.
            PB.Value = i
            PurchaseDS.Tables("Purchase").Rows(i - 1).BeginEdit()
            PurchaseDS.Tables("Purchase").Rows(i - 1).Item("OnTime") = True
            PurchaseDS.Tables("Purchase").Rows(i - 1).Item("ReceivedComplete") = True
            PurchaseDS.Tables("Purchase").Rows(i - 1).EndEdit()
        Next
        ' Generated from the SELECT * query. Update then writes back only the two changed columns'
        ' rows, which here means every row.
        PurchaseCB = New OleDbCommandBuilder(PurchaseDA)
        PurchaseDA.Update(PurchaseDS, "Purchase")

    End Sub


    Public Sub GetALLPurchaseCostInfo()
        ' Loads the date, cost, quantity-received and inventory-unit columns of all purchases that
        ' are not canceled, newest first, into the shared GlobalS.PurchaseCostDs.
        Dim PurchaseDBConnection As OleDbConnection
        Dim POCanceled As Boolean
        Dim PurchaseCommand As OleDbCommand
        Dim PurchaseDA As System.Data.OleDb.OleDbDataAdapter = New System.Data.OleDb.OleDbDataAdapter

        PurchaseDBConnection = New OleDbConnection(GlobalS.ConnectionString1)
        PurchaseCommand = New OleDbCommand("Purchase", PurchaseDBConnection)
        POCanceled = False

        ' POCanceled is False, and concatenating it into the string gives "False". The clause
        ' therefore reads WHERE POCanceled = False as literal SQL, with no parameter.
        PurchaseCommand.CommandText = ("SELECT PoDate , StockNum" _
                    & " , UnitCost ,POCanceled ,QtyRecv1 , QtyRecv2 , QtyRecv3 , Purchase_InventoryUnits , TotalCost , DateRecvMemo , PONum " _
                    ) & " FROM Purchase " & ("WHERE POCanceled =  " & (POCanceled & " ORDER BY PODate DESC;"))

        PurchaseCommand.Connection = PurchaseDBConnection

        PurchaseDA.SelectCommand = PurchaseCommand
        ' Clearing first keeps repeated calls from adding the new results on top of rows already
        ' in the shared dataset.
        GlobalS.PurchaseCostDs.Clear()
        PurchaseDA.Fill(GlobalS.PurchaseCostDs, "Purchase")
    End Sub
    ''' <summary>
    ''' Empties the shared cost dataset so later readers see no purchase cost rows until
    ''' GetALLPurchaseCostInfo runs again.
    ''' </summary>
    Public Sub ClearALLPurchaseCostInfo()
        GlobalS.PurchaseCostDs.Clear()
    End Sub
    'added to get inventory numbers ordered and in stock for GetStockInfoForm
    Public Sub GetAllInventoryNumIssuedInfo()
        ' Loads StockNum, NumberIssued and QtyInStock for every Inventory row, sorted by stock
        ' number, into the shared GlobalS.InventoryNumIssuedDs.
        Dim InventoryCommand As OleDbCommand
        Dim InventoryDA As System.Data.OleDb.OleDbDataAdapter = New System.Data.OleDb.OleDbDataAdapter()
        Dim InventoryDBConnection As System.Data.OleDb.OleDbConnection = New System.Data.OleDb.OleDbConnection(GlobalS.ConnectionString1)
        InventoryCommand = New OleDbCommand("Inventory", InventoryDBConnection)
        InventoryCommand.Connection = InventoryDBConnection

        'select indexable fields
        InventoryCommand.CommandText = ("SELECT StockNum  " _
                    & ", NumberIssued , QtyInStock FROM Inventory  ORDER BY StockNum ;")
        InventoryDA.SelectCommand = InventoryCommand
        ' This method and GetSingleInventoryNumIssuedInfo both clear and refill the same dataset.
        ' Whichever ran last determines whether it holds all items or only the matching ones.
        GlobalS.InventoryNumIssuedDs.Clear()
        InventoryDA.Fill(GlobalS.InventoryNumIssuedDs, "Inventory")
    End Sub

    ''' <summary>
    ''' Same as GetAllInventoryNumIssuedInfo, but limited to rows whose StockNum matches the
    ''' argument. It replaces whatever the shared dataset held before.
    ''' </summary>
    Public Sub GetSingleInventoryNumIssuedInfo(ByVal StockNum As String)
        Dim InventoryCommand As OleDbCommand
        Dim InventoryDA As System.Data.OleDb.OleDbDataAdapter = New System.Data.OleDb.OleDbDataAdapter()
        Dim InventoryDBConnection As System.Data.OleDb.OleDbConnection = New System.Data.OleDb.OleDbConnection(GlobalS.ConnectionString1)
        Dim NoString As String
        InventoryCommand = New OleDbCommand("Inventory", InventoryDBConnection)
        ' The stock number is bound to a LIKE comparison. Plain text without wildcard characters
        ' matches only that stock number.
        NoString = StockNum
        InventoryCommand.Connection = InventoryDBConnection

        'select indexable fields
        InventoryCommand.CommandText = ("SELECT StockNum  " _
                    & ", NumberIssued , QtyInStock FROM Inventory" & " WHERE StockNum LIKE ? ORDER BY StockNum ;")
        InventoryCommand.Parameters.AddWithValue("@StockNum", NoString)
        InventoryDA.SelectCommand = InventoryCommand
        GlobalS.InventoryNumIssuedDs.Clear()
        InventoryDA.Fill(GlobalS.InventoryNumIssuedDs, "Inventory")
    End Sub
End Class
End Namespace
