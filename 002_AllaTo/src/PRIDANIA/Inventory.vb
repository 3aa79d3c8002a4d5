' Reads and changes rows of the Inventory and PackingListItemType tables through OleDb data
' adapters. Each method opens its own connection from ConnectionString1 and fills a new DataSet
' with a SELECT. It then edits, adds or deletes rows in memory, and an OleDbCommandBuilder creates
' the write commands that DA.Update sends back. Data for each warehouse sits in columns named by
' the warehouse number followed by a base name such as QtyInStock or BinLocation, so the warehouse
' string picks the column. The two transfer methods copy values between the unprefixed columns and
' one warehouse's prefixed columns across every row.
Imports System
Imports System.Data.OleDb

Imports CrystalDecisions
Imports CrystalDecisions.CrystalReports
Imports System.Web.Mail
Imports Microsoft.VisualBasic.Compatibility
Imports System.Math


Namespace PRIDANIA
Partial Public Class InventoryInfo

    ''' <summary>
    ''' Works only on the first row matching StockNum. Qty is in purchase units and is scaled by
    ''' Purchase_InventoryUnits before it is added. For example, Qty 3 with Purchase_InventoryUnits
    ''' 12 and WarehouseNum "2" adds 36 to column "2QtyInStock".
    ''' </summary>
    Public Sub ReceiveMultiInventoryQty1(ByVal StockNum As String, ByVal WarehouseNum As String, ByVal Binlocation As String, ByVal Qty As Integer)
        'This is use to receive qty into inventory before each warehouse is track seperatly.  The reason is if
        'you were receiving more then one warehouse in the rcvpart then you would want to post it to the proper
        'location.
        Dim DA As New OleDbDataAdapter
        Dim DS As New DataSet
        Dim StockNum1 As String
        Dim Conn As New OleDbConnection(ConnectionString1)
        Dim DataCmd As New OleDbCommand("Inventory", Conn)
        DataCmd.Connection = Conn

        ' A Nothing stock number is searched as an empty string. With no wildcard characters in
        ' the text, LIKE finds only an exact stock number.
        StockNum1 = If(StockNum, "")
        DataCmd.CommandText = "SELECT  * FROM Inventory WHERE StockNum LIKE ? ORDER BY StockNum ;"
        DataCmd.Parameters.AddWithValue("StockNum", StockNum1)

        DA.SelectCommand = DataCmd
        DS.Clear()
        DA.Fill(DS, "Inventory")
        ' An unknown stock number returns without writing anything, so the caller gets no sign
        ' that nothing was received.
        If DS.Tables("Inventory").Rows.Count = 0 Then
            Exit Sub
        End If
        DS.Tables("Inventory").Rows(0).BeginEdit()
        ' A unit factor of 0 would make every receipt add nothing, so it is raised to 1. That 1 is
        ' also saved to the row when Update runs.
        If DS.Tables("Inventory").Rows(0)("Purchase_InventoryUnits") = 0 Then
            DS.Tables("Inventory").Rows(0)("Purchase_InventoryUnits") = 1
        End If
        DS.Tables("Inventory").Rows(0)(WarehouseNum & "QtyInStock") = DS.Tables("Inventory").Rows(0)(WarehouseNum & "QtyInStock") + (Qty * DS.Tables("Inventory").Rows(0)("Purchase_InventoryUnits"))
        ' When CheckNull flags Binlocation, the warehouse's bin column is set to Nothing rather
        ' than kept, so each receipt also decides the bin.
        If CheckNull(Binlocation) = False Then
            DS.Tables("Inventory").Rows(0)(WarehouseNum & "BinLocation") = Binlocation
        Else
            DS.Tables("Inventory").Rows(0)(WarehouseNum & "BinLocation") = Nothing
        End If

        ' The test is strictly greater. With ReOrderQty 10, stock 10 gives False and stock 9 gives
        ' True. It runs after the quantity change, so the flag reflects the new stock.
        If DS.Tables("Inventory").Rows(0)(WarehouseNum & "ReOrderQty") > DS.Tables("Inventory").Rows(0)(WarehouseNum & "QtyInStock") Then
            DS.Tables("Inventory").Rows(0)(WarehouseNum & "NeedToReorder") = True
        Else
            DS.Tables("Inventory").Rows(0)(WarehouseNum & "NeedToReorder") = False
        End If
        DS.Tables("Inventory").Rows(0).EndEdit()
        ' The builder must be attached to DA before Update so that UPDATE commands can be
        ' generated from the SELECT *. This needs a primary key or unique column in the Inventory
        ' table.
        Dim Builder As New System.Data.OleDb.OleDbCommandBuilder(DA)
        DA.Update(DS, "Inventory")
        ' Lets the form handle pending window messages after the database write.
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Returns the NonInventory flag of the first row matching StockNum. When no row matches, Exit
    ''' Function returns the Boolean default, False.
    ''' </summary>
    Function GetInventoryType(ByVal StockNum As String) As Boolean
        Dim DA As New OleDbDataAdapter
        Dim DS As New DataSet
        Dim StockNum1 As String

        Dim Conn As New OleDbConnection(ConnectionString1)
        Dim DataCmd As New OleDbCommand("Inventory", Conn)
        StockNum1 = If(StockNum, "")
        DataCmd.Connection = Conn
        DataCmd.CommandText = "SELECT * FROM Inventory WHERE StockNum LIKE ? ORDER BY StockNum ;"
        DataCmd.Parameters.AddWithValue("StockNum", StockNum1)
        DA.SelectCommand = DataCmd
        DS.Clear()
        DA.Fill(DS, "Inventory")
        If DS.Tables("Inventory").Rows.Count = 0 Then
            Exit Function
        End If

        Return DS.Tables("Inventory").Rows(0)("NonInventory")

    End Function

    ''' <summary>
    ''' Surrounding the text with % turns the lookup into a contains search. A Nothing StockNum
    ''' joins to "%%", which matches every row. The DataSet is returned even when its Inventory
    ''' table is empty.
    ''' </summary>
    Function GetSlashInfo(ByVal StockNum As String) As DataSet
        'This functional use to look for all stock numbers that contain the given text
        'and return it.  When user uses the "/" wildcard
        Dim DA As New OleDbDataAdapter
        Dim DS As New DataSet
        Dim StockNum1 As String

        Dim Conn As New OleDbConnection(ConnectionString1)
        Dim DataCmd As New OleDbCommand("Inventory", Conn)
        StockNum1 = "%" & StockNum & "%"
        DataCmd.Connection = Conn
        DataCmd.CommandText = "SELECT * FROM Inventory WHERE StockNum LIKE ? ORDER BY StockNum ;"
        DataCmd.Parameters.AddWithValue("StockNum", StockNum1)
        DA.SelectCommand = DataCmd
        DS.Clear()
        DA.Fill(DS, "Inventory")

        Return DS

    End Function


    ''' <summary>
    ''' For every Inventory row, copies the unprefixed QtyInStock, ReOrderQty and BinLocation into
    ''' the chosen warehouse's columns. All edits are held in memory and written by a single Update
    ''' after the loop.
    ''' </summary>
    Public Sub TransferSingle_Multi(ByRef PB As ProgressBar, ByVal WareHouseNum As String)
        Dim DA As New OleDbDataAdapter
        Dim DS As New DataSet
        Dim BinLocation As String
        Dim QtyOnHand As Integer
        Dim ReorderQty As Integer
        Dim Conn As New OleDbConnection(ConnectionString1)
        Dim DataCmd As New OleDbCommand("Inventory", Conn)
        DataCmd.Connection = Conn

        DataCmd.CommandText = "SELECT * FROM Inventory  ORDER BY StockNum ;"
        DA.SelectCommand = DataCmd
        DS.Clear()
        DA.Fill(DS, "Inventory")
        If DS.Tables("Inventory").Rows.Count = 0 Then
            Exit Sub
        End If

        ' The bar runs from its current minimum up to the row count. The loop below sets Value
        ' from 1 to that count, one step per row.
        PB.Maximum = DS.Tables("Inventory").Rows.Count
        PB.Visible = True

        For i = 1 To DS.Tables("Inventory").Rows.Count
            PB.Value = i

            ' Rows are read with i - 1 because the loop counts from 1 while DataRowCollection is
            ' zero-based.
            QtyOnHand = DS.Tables("Inventory").Rows(i - 1)("QtyInStock")
            ReorderQty = DS.Tables("Inventory").Rows(i - 1)("ReOrderQty")
            If CheckNull(DS.Tables("Inventory").Rows(i - 1)("BinLocation")) = False Then
                BinLocation = DS.Tables("Inventory").Rows(i - 1)("BinLocation")
            Else
                BinLocation = ""
            End If

            DS.Tables("Inventory").Rows(i - 1).BeginEdit()

            DS.Tables("Inventory").Rows(i - 1)(WareHouseNum & "QtyInStock") = QtyOnHand
            DS.Tables("Inventory").Rows(i - 1)(WareHouseNum & "ReOrderQty") = ReorderQty
            ' Every row's warehouse MaxQty is overwritten with 9999999, whatever value it held
            ' before.
            DS.Tables("Inventory").Rows(i - 1)(WareHouseNum & "MaxQty") = 9999999
            ' A blank source bin leaves any existing warehouse bin in place instead of clearing
            ' it.
            If Len(Trim(BinLocation)) > 0 Then
                DS.Tables("Inventory").Rows(i - 1)(WareHouseNum & "BinLocation") = BinLocation
            End If

            DS.Tables("Inventory").Rows(i - 1).EndEdit()
        Next i

        Dim Builder As New System.Data.OleDb.OleDbCommandBuilder(DA)
        DA.Update(DS, "Inventory")
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Reverse of TransferSingle_Multi. It copies one warehouse's QtyInStock, ReOrderQty and
    ''' BinLocation back into the unprefixed columns of every row. MaxQty is not copied back.
    ''' </summary>
    Public Sub TransferMulti_Single(ByRef PB As ProgressBar, ByVal WareHouseNum As String)
        Dim DA As New OleDbDataAdapter
        Dim DS As New DataSet
        Dim BinLocation As String
        Dim QtyOnHand As Integer
        Dim ReorderQty As Integer
        Dim Conn As New OleDbConnection(ConnectionString1)
        Dim DataCmd As New OleDbCommand("Inventory", Conn)
        DataCmd.Connection = Conn

        DataCmd.CommandText = "SELECT * FROM Inventory  ORDER BY StockNum ;"
        DA.SelectCommand = DataCmd
        DS.Clear()
        DA.Fill(DS, "Inventory")
        If DS.Tables("Inventory").Rows.Count = 0 Then
            Exit Sub
        End If

        PB.Maximum = DS.Tables("Inventory").Rows.Count
        PB.Visible = True

        For i = 1 To DS.Tables("Inventory").Rows.Count
            PB.Value = i

            QtyOnHand = DS.Tables("Inventory").Rows(i - 1)(WareHouseNum & "QtyInStock")
            ReorderQty = DS.Tables("Inventory").Rows(i - 1)(WareHouseNum & "ReOrderQty")
            If CheckNull(DS.Tables("Inventory").Rows(i - 1)(WareHouseNum & "BinLocation")) = False Then
                BinLocation = DS.Tables("Inventory").Rows(i - 1)(WareHouseNum & "BinLocation")
            Else
                BinLocation = ""
            End If

            DS.Tables("Inventory").Rows(i - 1).BeginEdit()

            DS.Tables("Inventory").Rows(i - 1)("QtyInStock") = QtyOnHand
            DS.Tables("Inventory").Rows(i - 1)("ReOrderQty") = ReorderQty
            ' A blank warehouse bin keeps the existing unprefixed BinLocation.
            If Len(Trim(BinLocation)) > 0 Then
                DS.Tables("Inventory").Rows(i - 1)("BinLocation") = BinLocation
            End If

            DS.Tables("Inventory").Rows(i - 1).EndEdit()
        Next i

        Dim Builder As New System.Data.OleDb.OleDbCommandBuilder(DA)
        DA.Update(DS, "Inventory")
        Application.DoEvents()
    End Sub





    ''' <summary>
    ''' Builds one output row per row of WarehouseDs' WarehouseNames table. Each output row takes
    ''' that warehouse's prefixed columns from the first Inventory row matching StockNum. For
    ''' example, warehouses "1" and "2" give two rows, read from 1QtyInStock and 2QtyInStock.
    ''' InventoryTable must already define WarehouseNum, QtyInStock, BinLocation, ReOrderQty and
    ''' MaxQty.
    ''' </summary>
    Public Sub GetAllWarehouseInformation(ByRef InventoryTable As DataTable, ByVal StockNum As String, ByVal WarehouseDs As DataSet)
        'This fills the table with the quantity, bin location, reorder and maximum
        'quantity of the stock number for every warehouse
        Dim row As DataRow
        Dim rows As DataRowCollection
        Dim DA As New OleDbDataAdapter
        Dim DS As New DataSet
        Dim StockNum1 As String

        Dim Conn As New OleDbConnection(ConnectionString1)
        Dim DataCmd As New OleDbCommand("Inventory", Conn)
        StockNum1 = If(StockNum, "")
        DataCmd.Connection = Conn
        DataCmd.CommandText = "SELECT * FROM Inventory WHERE StockNum LIKE ? ORDER BY StockNum ;"
        DataCmd.Parameters.AddWithValue("StockNum", StockNum1)
        DA.SelectCommand = DataCmd
        DS.Clear()
        DA.Fill(DS, "Inventory")
        ' Cleared before the empty check, so an unknown stock number leaves the caller with an
        ' empty table rather than stale rows.
        InventoryTable.Clear()
        If DS.Tables("Inventory").Rows.Count = 0 Then
            Exit Sub
        End If
        rows = InventoryTable.Rows
        Dim WarehouseNum As String
        For i = 1 To WarehouseDs.Tables("WarehouseNames").Rows.Count
            ' Each warehouse number must match a column prefix in Inventory, or the Item lookups
            ' below throw.
            WarehouseNum = WarehouseDs.Tables("WarehouseNames").Rows(i - 1)("WareHouseNum")
            row = InventoryTable.NewRow
            row("WarehouseNum") = WarehouseNum
            row("QtyInStock") = DS.Tables("Inventory").Rows(0).Item(WarehouseNum & "QtyInStock")
            row("BinLocation") = DS.Tables("Inventory").Rows(0).Item(WarehouseNum & "BinLocation")
            row("ReOrderQty") = DS.Tables("Inventory").Rows(0).Item(WarehouseNum & "ReOrderQty")
            row("MaxQty") = DS.Tables("Inventory").Rows(0).Item(WarehouseNum & "MaxQty")
            rows.Add(row)
        Next i
        ' Marks the added rows as unchanged, so the table holds display data with no pending
        ' inserts.
        InventoryTable.AcceptChanges()
    End Sub

    ''' <summary>
    ''' Overwrites all six price columns of the first row matching StockNum in one update. No price
    ''' is left unchanged, so callers must pass the current values for prices they do not mean to
    ''' change.
    ''' </summary>
    Public Sub UpdateInventoryCustomPrices(ByVal StockNum As String, ByVal Price1 As Single, ByVal Price2 As Single, ByVal Price3 As Single, ByVal Price4 As Single, ByVal Price5 As Single, ByVal Price6 As Single)
        Dim DA As New OleDbDataAdapter
        Dim DS As New DataSet
        Dim StockNum1 As String
        Dim Conn As New OleDbConnection(ConnectionString1)
        Dim DataCmd As New OleDbCommand("Inventory", Conn)
        StockNum1 = If(StockNum, "")
        DataCmd.Connection = Conn
        DataCmd.CommandText = "SELECT * FROM Inventory WHERE StockNum LIKE ? ORDER BY StockNum ;"
        DataCmd.Parameters.AddWithValue("StockNum", StockNum1)
        DA.SelectCommand = DataCmd
        DS.Clear()
        DA.Fill(DS, "Inventory")
        If DS.Tables("Inventory").Rows.Count = 0 Then
            Exit Sub
        End If
        DS.Tables("Inventory").Rows(0).BeginEdit()
        DS.Tables("Inventory").Rows(0)("Price1") = Price1
        DS.Tables("Inventory").Rows(0)("Price2") = Price2
        DS.Tables("Inventory").Rows(0)("Price3") = Price3
        DS.Tables("Inventory").Rows(0)("Price4") = Price4
        DS.Tables("Inventory").Rows(0)("Price5") = Price5
        DS.Tables("Inventory").Rows(0)("Price6") = Price6
        DS.Tables("Inventory").Rows(0).EndEdit()
        Dim Builder As New System.Data.OleDb.OleDbCommandBuilder(DA)
        DA.Update(DS, "Inventory")
        Application.DoEvents()
    End Sub


End Class

''' <summary>
''' Keeps the list of packing list item types in PackingListItemType, using the same pattern: fill a
''' fresh DataSet, change it, and write back through a command builder.
''' </summary>
Public Class ItemTypeInfo

    ''' <summary>
    ''' Returns every item type sorted by ItemType, in a table named PackingListItemType.
    ''' </summary>
    Function GetAllInfo() As DataSet
        Dim DA As New OleDbDataAdapter
        Dim DS As New DataSet
        Dim Conn As New OleDbConnection(ConnectionString1)
        Dim DataCmd As New OleDbCommand("PackingListItemType", Conn)
        DataCmd.Connection = Conn
        DataCmd.CommandText = "SELECT * FROM PackingListItemType ORDER BY ItemType ;"
        DA.SelectCommand = DataCmd
        DS.Clear()
        DA.Fill(DS, "PackingListItemType")

        GetAllInfo = DS
    End Function

    ''' <summary>
    ''' A Nothing item type is searched as an empty string. Without wildcards this returns at most
    ''' the exact match.
    ''' </summary>
    Function GetSingleInfo(ByVal ItemType As String) As DataSet
        Dim DA As New OleDbDataAdapter
        Dim DS As New DataSet
        Dim ItemType1 As String
        Dim Conn As New OleDbConnection(ConnectionString1)
        Dim DataCmd As New OleDbCommand("PackingListItemType", Conn)
        DataCmd.Connection = Conn
        ItemType1 = If(ItemType, "")
        DataCmd.CommandText = "SELECT * FROM PackingListItemType WHERE ItemType LIKE ? ORDER BY ItemType ;"
        DataCmd.Parameters.AddWithValue("ItemType", ItemType1)
        DA.SelectCommand = DataCmd
        DS.Clear()
        DA.Fill(DS, "PackingListItemType")

        GetSingleInfo = DS
    End Function

    ''' <summary>
    ''' Inserts the item type only when the LIKE lookup finds no row, so adding a name that already
    ''' exists does nothing.
    ''' </summary>
    Sub AddItemType(ByVal ItemType As String)
        Dim DA As New OleDbDataAdapter
        Dim DS As New DataSet
        Dim row As DataRow
        Dim rows As DataRowCollection
        Dim ItemType1 As String
        Dim DataCmd As OleDbCommand
        Dim Conn As New OleDbConnection(ConnectionString1)
        DataCmd = New OleDbCommand("PackingListItemType", Conn)
        DataCmd.Connection = Conn
        ItemType1 = If(ItemType, "")
        DataCmd.CommandText = "SELECT * FROM PackingListItemType WHERE ItemType LIKE ? ORDER BY ItemType ;"
        DataCmd.Parameters.AddWithValue("ItemType", ItemType1)
        DA.SelectCommand = DataCmd
        DS.Clear()
        DA.Fill(DS, "PackingListItemType")
        If DS.Tables("PackingListItemType").Rows.Count > 0 Then
            Exit Sub
        End If
        rows = DS.Tables("PackingListItemType").Rows
        row = DS.Tables("PackingListItemType").NewRow
        ' A blank or Nothing name leaves ItemType unset, but the new row is still added and
        ' written.
        If Len(Trim(ItemType)) > 0 Then
            row("ItemType") = ItemType
        End If
        rows.Add(row)
        Dim Builder As New System.Data.OleDb.OleDbCommandBuilder(DA)
        DA.Update(DS, "PackingListItemType")
    End Sub


    ''' <summary>
    ''' Renames the first row whose ItemType matches OldNum to ItemType. If nothing matches, nothing
    ''' is written. The new name is not checked against existing names.
    ''' </summary>
    Sub EditItemType(ByVal OldNum As String, ByVal ItemType As String)
        Dim DA As New OleDbDataAdapter
        Dim DS As New DataSet
        Dim OldNum1 As String
        Dim DataCmd As OleDbCommand
        Dim Conn As New OleDbConnection(ConnectionString1)
        DataCmd = New OleDbCommand("PackingListItemType", Conn)
        DataCmd.Connection = Conn
        OldNum1 = If(OldNum, "")
        DataCmd.CommandText = "SELECT * FROM PackingListItemType WHERE ItemType LIKE ? ORDER BY ItemType ;"
        DataCmd.Parameters.AddWithValue("ItemType", OldNum1)
        DA.SelectCommand = DataCmd
        DS.Clear()
        DA.Fill(DS, "PackingListItemType")
        If DS.Tables("PackingListItemType").Rows.Count > 0 Then
            DS.Tables("PackingListItemType").Rows(0).BeginEdit()
            DS.Tables("PackingListItemType").Rows(0)("ItemType") = ItemType
            DS.Tables("PackingListItemType").Rows(0).EndEdit()
            Dim Builder As New System.Data.OleDb.OleDbCommandBuilder(DA)
            DA.Update(DS, "PackingListItemType")
        End If
    End Sub


    ''' <summary>
    ''' Delete only marks the first matching row. The following Update sends the DELETE built by the
    ''' command builder, and other matching rows stay.
    ''' </summary>
    Sub DeleteItemType(ByVal ItemType As String)
        Dim DA As New OleDbDataAdapter
        Dim DS As New DataSet
        Dim ItemType1 As String
        Dim DataCmd As OleDbCommand
        Dim Conn As New OleDbConnection(ConnectionString1)
        DataCmd = New OleDbCommand("PackingListItemType", Conn)
        DataCmd.Connection = Conn
        ItemType1 = If(ItemType, "")
        DataCmd.CommandText = "SELECT * FROM PackingListItemType WHERE ItemType LIKE ? ORDER BY ItemType ;"
        DataCmd.Parameters.AddWithValue("ItemType", ItemType1)
        DA.SelectCommand = DataCmd
        DS.Clear()
        DA.Fill(DS, "PackingListItemType")
        If DS.Tables("PackingListItemType").Rows.Count > 0 Then
            DS.Tables("PackingListItemType").Rows(0).Delete()
            Dim Builder As New System.Data.OleDb.OleDbCommandBuilder(DA)
            DA.Update(DS, "PackingListItemType")
        End If
    End Sub

End Class

End Namespace
