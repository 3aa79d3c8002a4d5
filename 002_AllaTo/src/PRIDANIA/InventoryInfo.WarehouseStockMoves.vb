' Reads and updates item rows of the Inventory table through OLE DB, using per-warehouse columns
' whose names join a warehouse prefix to a base name such as QtyInStock, ReOrderQty, MaxQty,
' NeedToReorder or BinLocation. Each method opens its own connection from ConnectionString1 and
' fills a DataSet table named Inventory. Writers edit the fetched row, or every row in
' ResetNumberOfUnitsIssuedToZero, and then an OleDbCommandBuilder generates the UPDATE that
' ad.Update sends back. Every quantity change recomputes NeedToReorder after the new stock is set,
' and most of them first call LogInventoryMovement when TrackAllInventoryQtyMovementFlag is 1.
' MultiWarehouseFlag decides in GetQtyInStock and PurchaseRemoveStockQty whether prefixed or plain
' columns are used.
Imports System.Data
Imports System.Data.OleDb

Namespace PRIDANIA
Partial Public Class InventoryInfo

    ''' <summary>
    ''' Moves Qty units of one item from SourceWarehouse's stock column to DestinationWarehouse's.
    ''' For example, prefixes "1" and "2" with Qty 5 take 1QtyInStock from 20 to 15 and raise
    ''' 2QtyInStock from 3 to 8. Neither total is clamped, so a source short of stock goes negative,
    ''' and a negative Qty moves stock the other way. No movement-log entry is written, and nothing
    ''' happens when StockNum matches no row.
    ''' </summary>
    Public Sub InventoryWarehouseTransfer(ByVal StockNum As String, ByVal SourceWarehouse As String, ByVal DestinationWarehouse As String, ByVal Qty As Integer)
        Dim RQ As New RequisitionInfo
        Dim PQ As New PurchaseInfo
        Dim ad As New OleDbDataAdapter
        Dim ds As New DataSet
        Dim command As OleDbCommand
        Dim Str As String
        Dim cn As New OleDbConnection(ConnectionString1)
        Dim MyBuilder As OleDbCommandBuilder
        command = New OleDbCommand("Inventory", cn)

        ' Nothing becomes an empty string so the parameter is never given Nothing.
        Str = If(StockNum, "")
        command.Connection = cn
        ' StockNum is matched exactly, so wildcard characters are not treated as patterns. Only
        ' Rows(0), the first match in StockNum order, is changed.
        command.CommandText = "SELECT * FROM Inventory WHERE StockNum = ? ORDER BY StockNum ;"
        command.Parameters.AddWithValue("@StockNum", Str)

        ad.SelectCommand = command
        ds.Clear()
        ad.Fill(ds, "Inventory")
        If ds.Tables("Inventory").Rows.Count = 0 Then Exit Sub
        ds.Tables("Inventory").Rows(0).BeginEdit()
        ' Column names are built by joining the warehouse prefix to the base name. A prefix with
        ' no matching column makes the DataRow indexer throw ArgumentException before anything is
        ' saved.
        ds.Tables("Inventory").Rows(0)(SourceWarehouse & "QtyInStock") = ds.Tables("Inventory").Rows(0)(SourceWarehouse & "QtyInStock") - Qty
        ds.Tables("Inventory").Rows(0)(DestinationWarehouse & "QtyInStock") = ds.Tables("Inventory").Rows(0)(DestinationWarehouse & "QtyInStock") + Qty
        ' The flag is set only when stock is strictly below the reorder level, so stock equal to
        ' ReOrderQty clears it. Both warehouses are rechecked because both totals changed.
        If ds.Tables("Inventory").Rows(0)(SourceWarehouse & "ReOrderQty") > ds.Tables("Inventory").Rows(0)(SourceWarehouse & "QtyInStock") Then
            ds.Tables("Inventory").Rows(0)(SourceWarehouse & "NeedToReorder") = True
        Else
            ds.Tables("Inventory").Rows(0)(SourceWarehouse & "NeedToReorder") = False
        End If
        If ds.Tables("Inventory").Rows(0)(DestinationWarehouse & "ReOrderQty") > ds.Tables("Inventory").Rows(0)(DestinationWarehouse & "QtyInStock") Then
            ds.Tables("Inventory").Rows(0)(DestinationWarehouse & "NeedToReorder") = True
        Else
            ds.Tables("Inventory").Rows(0)(DestinationWarehouse & "NeedToReorder") = False
        End If

        ' EndEdit commits the proposed values and marks the row Modified, which is what makes
        ' Update send it.
        ds.Tables("Inventory").Rows(0).EndEdit()
        ' The builder attaches to ad and generates the UPDATE from the SELECT text. It must exist
        ' before Update is called, and the SELECT must return a key or unique column for it to
        ' succeed.
        MyBuilder = New OleDbCommandBuilder(ad)
        ad.Update(ds, "Inventory")
        ' DoEvents lets the Windows Forms message loop process pending input and painting after
        ' the synchronous database write.
        System.Windows.Forms.Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Adds Qty units to one warehouse's stock and returns the new total. When StockNum matches no
    ''' row it returns 0, which callers cannot tell apart from a real zero. Unlike
    ''' AddQtyBackToStock, NumberIssued is left unchanged.
    ''' </summary>
    Public Function AddAssyQtyToStock(ByVal StockNum As String, ByVal Qty As Integer, ByVal WarehouseNum As String) As Integer
        Dim ad As New OleDbDataAdapter
        Dim ds As New DataSet
        Dim command As OleDbCommand
        Dim Str As String
        Dim cn As New OleDbConnection(ConnectionString1)
        Dim MyBuilder As OleDbCommandBuilder
        command = New OleDbCommand("Inventory", cn)

        Str = If(StockNum, "")
        command.Connection = cn
        command.CommandText = "SELECT * FROM Inventory WHERE StockNum = ? ORDER BY StockNum ;"
        command.Parameters.AddWithValue("@StockNum", Str)

        ad.SelectCommand = command
        ds.Clear()
        ad.Fill(ds, "Inventory")
        If ds.Tables("Inventory").Rows.Count = 0 Then Return 0
        ds.Tables("Inventory").Rows(0).BeginEdit()
        ' The log call runs before the row is changed and passes the old quantity, Qty, and the
        ' old quantity plus Qty. It has already run even if ad.Update later throws.
        If TrackAllInventoryQtyMovementFlag = 1 Then
            LogInventoryMovement(StockNum, "AddAssyQtyToStock", ds.Tables("Inventory").Rows(0)(WarehouseNum & "QtyInStock"), Qty, "Add", ds.Tables("Inventory").Rows(0)(WarehouseNum & "QtyInStock") + Qty)
        End If
        ds.Tables("Inventory").Rows(0)(WarehouseNum & "QtyInStock") = ds.Tables("Inventory").Rows(0)(WarehouseNum & "QtyInStock") + Qty
        ' "ReorderQty" here and "ReOrderQty" elsewhere reach the same column because DataTable
        ' column lookup falls back to a case-insensitive match. Stock equal to the reorder level
        ' counts as not needing reorder.
        If ds.Tables("Inventory").Rows(0)(WarehouseNum & "QtyInStock") < ds.Tables("Inventory").Rows(0)(WarehouseNum & "ReorderQty") Then
            ds.Tables("Inventory").Rows(0)(WarehouseNum & "NeedToReorder") = True
        Else
            ds.Tables("Inventory").Rows(0)(WarehouseNum & "NeedToReorder") = False
        End If

        ds.Tables("Inventory").Rows(0).EndEdit()
        MyBuilder = New OleDbCommandBuilder(ad)
        ad.Update(ds, "Inventory")
        System.Windows.Forms.Application.DoEvents()
        ' Reads the value back from the edited row, which the Update leaves in place.
        Return ds.Tables("Inventory").Rows(0)(WarehouseNum & "QtyInStock")

    End Function

    ''' <summary>
    ''' Returns Qty units to a warehouse's stock and reduces the item-wide NumberIssued by the same
    ''' amount. The return value follows the same rules as AddAssyQtyToStock.
    ''' </summary>
    Public Function AddQtyBackToStock(ByVal StockNum As String, ByVal Qty As Integer, ByVal WarehouseNum As String) As Integer
        Dim ad As New OleDbDataAdapter
        Dim ds As New DataSet
        Dim command As OleDbCommand
        Dim Str As String
        Dim cn As New OleDbConnection(ConnectionString1)
        Dim MyBuilder As OleDbCommandBuilder
        command = New OleDbCommand("Inventory", cn)

        Str = If(StockNum, "")
        command.Connection = cn
        command.CommandText = "SELECT * FROM Inventory WHERE StockNum = ? ORDER BY StockNum ;"
        command.Parameters.AddWithValue("@StockNum", Str)

        ad.SelectCommand = command
        ds.Clear()
        ad.Fill(ds, "Inventory")
        If ds.Tables("Inventory").Rows.Count = 0 Then Return 0
        ds.Tables("Inventory").Rows(0).BeginEdit()
        If TrackAllInventoryQtyMovementFlag = 1 Then
            LogInventoryMovement(StockNum, "AddQtyBackToStock", ds.Tables("Inventory").Rows(0)(WarehouseNum & "QtyInStock"), Qty, "Add", ds.Tables("Inventory").Rows(0)(WarehouseNum & "QtyInStock") + Qty)
        End If
        ds.Tables("Inventory").Rows(0)(WarehouseNum & "QtyInStock") = ds.Tables("Inventory").Rows(0)(WarehouseNum & "QtyInStock") + Qty
        ds.Tables("Inventory").Rows(0)("NumberIssued") = ds.Tables("Inventory").Rows(0)("NumberIssued") - Qty
        ' NumberIssued is floored at zero. With 3 issued and Qty 5 it becomes -2 and is then
        ' stored as 0, while the stock still rises by the full 5.
        If ds.Tables("Inventory").Rows(0)("NumberIssued") < 0 Then ds.Tables("Inventory").Rows(0)("NumberIssued") = 0
        If ds.Tables("Inventory").Rows(0)(WarehouseNum & "QtyInStock") < ds.Tables("Inventory").Rows(0)(WarehouseNum & "ReorderQty") Then
            ds.Tables("Inventory").Rows(0)(WarehouseNum & "NeedToReorder") = True
        Else
            ds.Tables("Inventory").Rows(0)(WarehouseNum & "NeedToReorder") = False
        End If

        ds.Tables("Inventory").Rows(0).EndEdit()
        MyBuilder = New OleDbCommandBuilder(ad)
        ad.Update(ds, "Inventory")
        System.Windows.Forms.Application.DoEvents()
        Return ds.Tables("Inventory").Rows(0)(WarehouseNum & "QtyInStock")

    End Function

    ''' <summary>
    ''' Returns every row whose StockNum matches the given value with LIKE, so wildcard characters
    ''' in StockNum widen the match and a plain value behaves as equality. Nothing is written back.
    ''' </summary>
    Public Function GetInfo(ByVal StockNum As String) As System.Data.DataSet
        Dim ad As New OleDbDataAdapter
        Dim ds As New DataSet
        Dim command As OleDbCommand
        Dim Str As String
        Dim cn As New OleDbConnection(ConnectionString1)
        command = New OleDbCommand("Inventory", cn)

        Str = If(StockNum, "")
        command.Connection = cn
        command.CommandText = "SELECT * FROM Inventory WHERE StockNum LIKE ? ORDER BY StockNum ;"
        command.Parameters.AddWithValue("@StockNum", Str)

        ad.SelectCommand = command
        ds.Clear()
        ad.Fill(ds, "Inventory")
        Return ds
    End Function

    ''' <summary>
    ''' Returns four columns for all inventory rows in StockNum order, with no filter. QtyInStock
    ''' here is the unprefixed column.
    ''' </summary>
    Public Function GetALLStockNum_ManfPartNum_PartDescriptionInfo() As DataSet
        Dim ad As New OleDbDataAdapter
        Dim ds As New DataSet
        Dim command As OleDbCommand
        Dim cn As New OleDbConnection(ConnectionString1)
        command = New OleDbCommand("Inventory", cn)
        command.Connection = cn
        command.CommandText = "SELECT StockNum , ManfPartNum , PartDescription  , QtyInStock FROM Inventory ORDER BY StockNum ;"
        ad.SelectCommand = command
        ds.Clear()
        ad.Fill(ds, "Inventory")
        Return ds
    End Function

    ''' <summary>
    ''' Writes reorder levels and maximums for several warehouses of one item in a single update.
    ''' Each row of Dt must supply WareHouseNum, ReOrderQty and MaxQty, and a warehouse listed twice
    ''' keeps the values from its last row.
    ''' </summary>
    Public Sub SetMultiMinMax(ByVal StockNum As String, ByVal Dt As DataTable)
        Dim ad As New OleDbDataAdapter
        Dim ds As New DataSet
        Dim command As OleDbCommand
        Dim Str As String
        Dim cn As New OleDbConnection(ConnectionString1)
        Dim MyBuilder As OleDbCommandBuilder
        command = New OleDbCommand("Inventory", cn)

        Str = If(StockNum, "")
        command.Connection = cn
        command.CommandText = "SELECT * FROM Inventory WHERE StockNum = ? ORDER BY StockNum ;"
        command.Parameters.AddWithValue("@StockNum", Str)

        ad.SelectCommand = command
        ds.Clear()
        ad.Fill(ds, "Inventory")
        If ds.Tables("Inventory").Rows.Count = 0 Then Exit Sub
        ds.Tables("Inventory").Rows(0).BeginEdit()

        ' Ctr runs from 1 to the row count, and Ctr - 1 indexes the zero-based Rows collection. An
        ' empty Dt makes the loop run zero times.
        For Ctr As Integer = 1 To Dt.Rows.Count
            ' WareHouseNum must hold text for + to join it to the base name as a string.
            ds.Tables("Inventory").Rows(0).Item(Dt.Rows(Ctr - 1).Item("WareHouseNum") + "ReOrderQty") = Dt.Rows(Ctr - 1).Item("ReOrderQty")
            ds.Tables("Inventory").Rows(0).Item(Dt.Rows(Ctr - 1).Item("WareHouseNum") + "MaxQty") = Dt.Rows(Ctr - 1).Item("MaxQty")
        Next

        ds.Tables("Inventory").Rows(0).EndEdit()
        MyBuilder = New OleDbCommandBuilder(ad)
        ad.Update(ds, "Inventory")
        System.Windows.Forms.Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Sets one warehouse's reorder level, maximum and bin location for an item. MinQty is stored
    ''' in the ReOrderQty column, which the quantity methods compare against when setting
    ''' NeedToReorder.
    ''' </summary>
    Public Sub SetMultiMinMax1(ByVal StockNum As String, ByVal WarehouseNum As String, ByVal MinQty As Integer, ByVal MaxQty As Integer, ByVal BinLocation As String)
        Dim ad As New OleDbDataAdapter
        Dim ds As New DataSet
        Dim command As OleDbCommand
        Dim Str As String
        Dim cn As New OleDbConnection(ConnectionString1)
        Dim MyBuilder As OleDbCommandBuilder
        command = New OleDbCommand("Inventory", cn)

        Str = If(StockNum, "")
        command.Connection = cn
        command.CommandText = "SELECT * FROM Inventory WHERE StockNum = ? ORDER BY StockNum ;"
        command.Parameters.AddWithValue("@StockNum", Str)

        ad.SelectCommand = command
        ds.Clear()
        ad.Fill(ds, "Inventory")
        If ds.Tables("Inventory").Rows.Count = 0 Then Exit Sub
        ds.Tables("Inventory").Rows(0).BeginEdit()

        ds.Tables("Inventory").Rows(0).Item(WarehouseNum & "ReOrderQty") = MinQty
        ds.Tables("Inventory").Rows(0).Item(WarehouseNum & "MaxQty") = MaxQty
        ' Trim plus Len treats Nothing, an empty string and all-blank input alike, so a bin
        ' location made only of spaces is not stored and Nothing is assigned instead.
        If Len(Trim(BinLocation)) > 0 Then
            ds.Tables("Inventory").Rows(0).Item(WarehouseNum & "BinLocation") = BinLocation
        Else
            ds.Tables("Inventory").Rows(0).Item(WarehouseNum & "BinLocation") = Nothing
        End If


        ds.Tables("Inventory").Rows(0).EndEdit()
        MyBuilder = New OleDbCommandBuilder(ad)
        ad.Update(ds, "Inventory")
        System.Windows.Forms.Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Works like GetInfo but matches the LIKE pattern against ManfPartNum. Results are still
    ''' ordered by StockNum, so the first row is the lowest stock number among the matches.
    ''' </summary>
    Public Function GetManfPartNumInfo(ByVal ManfPartNum As String) As System.Data.DataSet
        Dim ad As New OleDbDataAdapter
        Dim ds As New DataSet
        Dim command As OleDbCommand
        Dim Str As String
        Dim cn As New OleDbConnection(ConnectionString1)
        command = New OleDbCommand("Inventory", cn)

        Str = If(ManfPartNum, "")
        command.Connection = cn
        command.CommandText = "SELECT * FROM Inventory WHERE ManfPartNum LIKE ? ORDER BY StockNum ;"
        command.Parameters.AddWithValue("@ManfPartNum", Str)

        ad.SelectCommand = command
        ds.Clear()
        ad.Fill(ds, "Inventory")
        Return ds
    End Function

    ''' <summary>
    ''' Returns the PartDescription of the first row matching the StockNum pattern. It returns an
    ''' empty string when no row matches or when CheckNull reports the field as null.
    ''' </summary>
    Public Function GetPartDescription(ByVal StockNum As String) As String
        Dim ad As New OleDbDataAdapter
        Dim ds As New DataSet
        Dim command As OleDbCommand
        Dim Str As String
        Dim cn As New OleDbConnection(ConnectionString1)
        command = New OleDbCommand("Inventory", cn)

        Str = If(StockNum, "")
        command.Connection = cn
        command.CommandText = "SELECT * FROM Inventory WHERE StockNum LIKE ? ORDER BY StockNum ;"
        command.Parameters.AddWithValue("@StockNum", Str)

        ad.SelectCommand = command
        ds.Clear()
        ad.Fill(ds, "Inventory")

        If ds.Tables("Inventory").Rows.Count = 0 Then Return ""
        If Not CheckNull(ds.Tables("Inventory").Rows(0)("PartDescription")) Then
            Return ds.Tables("Inventory").Rows(0)("PartDescription")
        End If
        Return ""

    End Function

    ''' <summary>
    ''' Returns the stock of one item. With MultiWarehouseFlag 1 it reads the warehouse-prefixed
    ''' column; otherwise it reads the plain QtyInStock column and ignores WarehouseNum. A missing
    ''' item returns 0.
    ''' </summary>
    Public Function GetQtyInStock(ByVal StockNum As String, ByVal WarehouseNum As String) As Integer
        Dim ad As New OleDbDataAdapter
        Dim ds As New DataSet
        Dim command As OleDbCommand
        Dim Str As String
        Dim cn As New OleDbConnection(ConnectionString1)
        command = New OleDbCommand("Inventory", cn)

        Str = If(StockNum, "")
        command.Connection = cn
        If MultiWarehouseFlag = 1 Then
            command.CommandText = "SELECT * FROM Inventory WHERE StockNum LIKE ? ORDER BY StockNum ;"
        Else
            ' Only the two needed columns are fetched in the single-warehouse case, since no
            ' prefixed column is read.
            command.CommandText = "SELECT StockNum , QtyInStock FROM Inventory WHERE StockNum LIKE ? ORDER BY StockNum ;"
        End If
        command.Parameters.AddWithValue("@StockNum", Str)

        ad.SelectCommand = command
        ds.Clear()
        ad.Fill(ds, "Inventory")

        If ds.Tables("Inventory").Rows.Count = 0 Then Return 0
        If MultiWarehouseFlag = 1 Then
            ' The Object value is converted to Integer on return. With warehouse "2" this reads
            ' column 2QtyInStock.
            Return ds.Tables("Inventory").Rows(0)(WarehouseNum & "QtyInStock")
        Else
            Return ds.Tables("Inventory").Rows(0)("QtyInStock")
        End If

    End Function

    ''' <summary>
    ''' Same query and result as GetInfo: all columns of every row whose StockNum matches the LIKE
    ''' pattern.
    ''' </summary>
    Public Function GetStockNumInfo(ByVal StockNum As String) As System.Data.DataSet
        Dim ad As New OleDbDataAdapter
        Dim ds As New DataSet
        Dim command As OleDbCommand
        Dim Str As String
        Dim cn As New OleDbConnection(ConnectionString1)
        command = New OleDbCommand("Inventory", cn)

        Str = If(StockNum, "")
        command.Connection = cn
        command.CommandText = "SELECT * FROM Inventory WHERE StockNum LIKE ? ORDER BY StockNum ;"
        command.Parameters.AddWithValue("@StockNum", Str)

        ad.SelectCommand = command
        ds.Clear()
        ad.Fill(ds, "Inventory")
        Return ds

    End Function

    ''' <summary>
    ''' Issues Qty units from one warehouse and returns the new stock. Stock is not taken below
    ''' zero: if the warehouse holds fewer units than Qty, only what is there is issued.
    ''' </summary>
    Public Function SubtractQtyFromStock(ByVal StockNum As String, ByVal Qty As Integer, ByVal WarehouseNum As String) As Integer
        Dim ad As New OleDbDataAdapter
        Dim ds As New DataSet
        Dim command As OleDbCommand
        Dim Str As String
        Dim cn As New OleDbConnection(ConnectionString1)
        Dim MyBuilder As OleDbCommandBuilder
        command = New OleDbCommand("Inventory", cn)

        Str = If(StockNum, "")
        command.Connection = cn
        command.CommandText = "SELECT * FROM Inventory WHERE StockNum = ? ORDER BY StockNum ;"
        command.Parameters.AddWithValue("@StockNum", Str)

        ad.SelectCommand = command
        ds.Clear()
        ad.Fill(ds, "Inventory")
        If ds.Tables("Inventory").Rows.Count = 0 Then Return 0
        ds.Tables("Inventory").Rows(0).BeginEdit()

        Dim NewQtyInStock As Integer
        ' With stock 4, a Qty of 4 takes this branch and leaves 0. A Qty of 10 takes the other
        ' branch, adds 4 to NumberIssued, sets stock to 0 and returns 0.
        If (ds.Tables("Inventory").Rows(0)(WarehouseNum & "QtyInStock") - Qty) >= 0 Then
            If TrackAllInventoryQtyMovementFlag = 1 Then
                LogInventoryMovement(StockNum, "SubtractQtyFromStock", ds.Tables("Inventory").Rows(0)(WarehouseNum & "QtyInStock"), Qty, "Subtract", ds.Tables("Inventory").Rows(0)(WarehouseNum & "QtyInStock") - Qty)
            End If
            ds.Tables("Inventory").Rows(0)(WarehouseNum & "QtyInStock") = ds.Tables("Inventory").Rows(0)(WarehouseNum & "QtyInStock") - Qty
            NewQtyInStock = ds.Tables("Inventory").Rows(0)(WarehouseNum & "QtyInStock")
            ds.Tables("Inventory").Rows(0)("NumberIssued") = ds.Tables("Inventory").Rows(0)("NumberIssued") + Qty
        Else
            If TrackAllInventoryQtyMovementFlag = 1 Then
                ' In the short case the logged new quantity is 0, matching what is stored.
                LogInventoryMovement(StockNum, "SubtractQtyFromStock", ds.Tables("Inventory").Rows(0)(WarehouseNum & "QtyInStock"), Qty, "Subtract", 0)
            End If
            ' NumberIssued must be raised before the stock is zeroed, because it adds the
            ' remaining stock.
            ds.Tables("Inventory").Rows(0)("NumberIssued") = ds.Tables("Inventory").Rows(0)("NumberIssued") + ds.Tables("Inventory").Rows(0)(WarehouseNum & "QtyInStock")
            ds.Tables("Inventory").Rows(0)(WarehouseNum & "QtyInStock") = 0
            NewQtyInStock = 0
        End If
        ' Recomputed after either branch, so a stock forced to 0 with a positive reorder level
        ' raises the flag.
        If ds.Tables("Inventory").Rows(0)(WarehouseNum & "QtyInStock") < ds.Tables("Inventory").Rows(0)(WarehouseNum & "ReorderQty") Then
            ds.Tables("Inventory").Rows(0)(WarehouseNum & "NeedToReorder") = True
        Else
            ds.Tables("Inventory").Rows(0)(WarehouseNum & "NeedToReorder") = False
        End If

        ds.Tables("Inventory").Rows(0).EndEdit()
        MyBuilder = New OleDbCommandBuilder(ad)
        ad.Update(ds, "Inventory")
        System.Windows.Forms.Application.DoEvents()
        Return NewQtyInStock
    End Function

    ''' <summary>
    ''' Overwrites the item's NumberIssued with NumIssued instead of adding to it. Does nothing when
    ''' StockNum matches no row.
    ''' </summary>
    Public Sub SetNumberOfUnitsIssuedForUpgradeOnly(ByVal StockNum As String, ByVal NumIssued As Integer)
        Dim ad As New OleDbDataAdapter
        Dim ds As New DataSet
        Dim command As OleDbCommand
        Dim Str As String
        Dim cn As New OleDbConnection(ConnectionString1)
        Dim MyBuilder As OleDbCommandBuilder
        command = New OleDbCommand("Inventory", cn)

        Str = If(StockNum, "")
        command.Connection = cn
        ' Only these columns are fetched, so the builder's UPDATE covers just them. The builder
        ' needs a key or unique column among the selected ones to build its statement.
        command.CommandText = "SELECT StockNum , NumberIssued , AutoNumber FROM Inventory WHERE StockNum = ? ORDER BY StockNum ;"
        command.Parameters.AddWithValue("@StockNum", Str)

        ad.SelectCommand = command
        ds.Clear()
        ad.Fill(ds, "Inventory")
        If ds.Tables("Inventory").Rows.Count > 0 Then
            ds.Tables("Inventory").Rows(0).BeginEdit()

            ds.Tables("Inventory").Rows(0)("NumberIssued") = NumIssued

            ds.Tables("Inventory").Rows(0).EndEdit()
            MyBuilder = New OleDbCommandBuilder(ad)
            ad.Update(ds, "Inventory")
            System.Windows.Forms.Application.DoEvents()
        End If
    End Sub

    ''' <summary>
    ''' Sets NumberIssued to 0 on every inventory row, advancing PB one step per row, then saves all
    ''' changed rows with one Update call. The bar tracks the in-memory edits, not the write, and is
    ''' left visible at its maximum.
    ''' </summary>
    Public Sub ResetNumberOfUnitsIssuedToZero(ByRef PB As System.Windows.Forms.ProgressBar)
        Dim ad As New OleDbDataAdapter
        Dim ds As New DataSet
        Dim command As OleDbCommand
        Dim cn As New OleDbConnection(ConnectionString1)
        Dim MyBuilder As OleDbCommandBuilder
        command = New OleDbCommand("Inventory", cn)

        command.Connection = cn
        command.CommandText = "SELECT  NumberIssued , AutoNumber FROM Inventory  ORDER BY StockNum ;"

        ad.SelectCommand = command
        ds.Clear()
        ad.Fill(ds, "Inventory")
        ' An empty table returns before PB is touched.
        If ds.Tables("Inventory").Rows.Count = 0 Then Return
        PB.Maximum = ds.Tables("Inventory").Rows.Count
        PB.Visible = True
        For Ctr As Integer = 1 To ds.Tables("Inventory").Rows.Count
            ' Value goes from 1 to Count. With PB.Minimum at its default of 0, this stays within
            ' the Maximum set above.
            PB.Value = Ctr
            ds.Tables("Inventory").Rows(Ctr - 1).BeginEdit()

            ds.Tables("Inventory").Rows(Ctr - 1)("NumberIssued") = 0

            ds.Tables("Inventory").Rows(Ctr - 1).EndEdit()

        Next
        MyBuilder = New OleDbCommandBuilder(ad)
        ad.Update(ds, "Inventory")
        System.Windows.Forms.Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Removes Qty units from stock for a purchase and returns the stored new total. With
    ''' MultiWarehouseFlag 1 the warehouse-prefixed columns are used; an omitted WarehouseNum leaves
    ''' the prefix empty, so the plain QtyInStock, ReOrderQty and NeedToReorder columns are
    ''' addressed. NumberIssued is not changed.
    ''' </summary>
    Public Function PurchaseRemoveStockQty(ByVal StockNum As String, ByVal Qty As Integer, Optional ByVal WarehouseNum As String = "") As Integer
        Dim ad As New OleDbDataAdapter
        Dim ds As New DataSet
        Dim command As OleDbCommand
        Dim Str As String
        Dim cn As New OleDbConnection(ConnectionString1)
        command = New OleDbCommand("Inventory", cn)

        Str = If(StockNum, "")
        command.Connection = cn
        command.CommandText = "SELECT * FROM Inventory WHERE StockNum = ? ORDER BY StockNum ;"
        command.Parameters.AddWithValue("@StockNum", Str)

        ad.SelectCommand = command
        ds.Clear()
        ad.Fill(ds, "Inventory")
        Dim NewQty As Integer
        ' When StockNum matches no row, the function reaches End Function without a Return and
        ' yields the Integer default, 0.
        If ds.Tables("Inventory").Rows.Count > 0 Then
            If MultiWarehouseFlag = 1 Then
                If TrackAllInventoryQtyMovementFlag = 1 Then
                    ' The logged new quantity is the unclamped difference: stock 3 and Qty 5 log
                    ' -2, while 0 is stored.
                    LogInventoryMovement(StockNum, "PurchaseRemoveStockQty", ds.Tables("Inventory").Rows(0)(WarehouseNum & "QtyInStock"), Qty, "Subtract", ds.Tables("Inventory").Rows(0)(WarehouseNum & "QtyInStock") - Qty)
                End If
                NewQty = ds.Tables("Inventory").Rows(0)(WarehouseNum & "QtyInStock") - Qty
                If NewQty < 0 Then NewQty = 0
                ds.Tables("Inventory").Rows(0).BeginEdit()
                ' NewQty equal to the reorder level sets NeedToReorder to True here. With
                ' ReOrderQty 10 and NewQty 10 the flag becomes True, while SubtractQtyFromStock
                ' would clear it.
                If NewQty > ds.Tables("Inventory").Rows(0)(WarehouseNum & "ReOrderQty") Then
                    ds.Tables("Inventory").Rows(0)(WarehouseNum & "NeedToReorder") = False
                Else
                    ds.Tables("Inventory").Rows(0)(WarehouseNum & "NeedToReorder") = True
                End If
                ds.Tables("Inventory").Rows(0)(WarehouseNum & "QtyInStock") = NewQty
                ds.Tables("Inventory").Rows(0).EndEdit()
            Else
                If TrackAllInventoryQtyMovementFlag = 1 Then
                    LogInventoryMovement(StockNum, "PurchaseRemoveStockQty", ds.Tables("Inventory").Rows(0)("QtyInStock"), Qty, "Subtract", ds.Tables("Inventory").Rows(0)("QtyInStock") - Qty)
                End If
                NewQty = ds.Tables("Inventory").Rows(0)("QtyInStock") - Qty
                If NewQty < 0 Then NewQty = 0
                ds.Tables("Inventory").Rows(0).BeginEdit()
                If NewQty > ds.Tables("Inventory").Rows(0)("ReOrderQty") Then
                    ds.Tables("Inventory").Rows(0)("NeedToReorder") = False
                Else
                    ds.Tables("Inventory").Rows(0)("NeedToReorder") = True
                End If
                ds.Tables("Inventory").Rows(0)("QtyInStock") = NewQty
                ds.Tables("Inventory").Rows(0).EndEdit()
            End If
            ' The builder is declared at the point of use here but serves the same purpose:
            ' generating the UPDATE that ad.Update runs.
            Dim MyBuilder1 As New OleDbCommandBuilder(ad)
            ad.Update(ds, "Inventory")
            System.Windows.Forms.Application.DoEvents()
            If MultiWarehouseFlag = 1 Then
                ' The value read back is the clamped NewQty stored above.
                Return ds.Tables("Inventory").Rows(0)(WarehouseNum & "QtyInStock")
            Else
                Return ds.Tables("Inventory").Rows(0)("QtyInStock")
            End If
        End If
    End Function

End Class
End Namespace
