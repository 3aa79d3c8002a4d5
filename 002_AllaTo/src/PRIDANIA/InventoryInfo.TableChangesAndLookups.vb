' Reads and writes inventory data through OLE DB for the Inventory, InvUpdate and
' OrdersFromStockRoom tables. Each method builds its own connection, adapter and DataSet, and
' shares nothing with the others except the settings and helpers it reads from GlobalS. Every
' writer follows the same order: fill a DataSet with a parameterized SELECT, edit rows between
' BeginEdit and EndEdit, then attach an OleDbCommandBuilder and call Update to send the changes
' back. The lookup functions fill a DataSet the same way and return a value from the first row, or
' a fixed default when nothing matches. When GlobalS.MultiWarehouseFlag is 1, warehouse columns
' are chosen by putting the warehouse number in front of the column name.
Namespace PRIDANIA
Partial Public Class InventoryInfo
#Region "Table Change Sections"

    ''' <summary>
    ''' Sets one column of the Inventory row whose StockNum equals StockNum, choosing the column by
    ''' WhatNum and taking the new text from NewNum. The WhatNum values tested below are all
    ''' different, so at most one branch assigns. An unrecognised WhatNum still reaches EndEdit and
    ''' Update with no column assigned.
    ''' </summary>
    Public Sub ChangeInventoryOtherInfo(ByVal StockNum As String, ByVal OldNum As String, ByVal NewNum As String, ByVal WhatNum As String, ByVal WarehouseNum As String)
        'Make a OleDb connection object.
        Dim Cmd As System.Data.OleDb.OleDbCommand
        Dim CmdBuilder As System.Data.OleDb.OleDbCommandBuilder
        Dim OleDbDataAdapter1 As New System.Data.OleDb.OleDbDataAdapter
        Dim DataSet1 As New DataSet
        Dim myConnection1 As New System.Data.OleDb.OleDbConnection(GlobalS.ConnectionString1)

        'Create a select command
        Cmd = New System.Data.OleDb.OleDbCommand("Inventory", myConnection1)
        Cmd.Connection = myConnection1
        ' SELECT * keeps the key columns in the result, which the command builder at the end
        ' relies on.
        Cmd.CommandText = "SELECT * " & "FROM Inventory " & "WHERE StockNum = ? " & "ORDER BY StockNum ;"
        ' If(StockNum, "") turns a Nothing argument into an empty string, so the ? placeholder
        ' always carries a string value; OLE DB binds ? placeholders by position, not by the @
        ' name.
        Cmd.Parameters.AddWithValue("@StockNum", If(StockNum, ""))

        OleDbDataAdapter1.SelectCommand = Cmd
        DataSet1.Clear()
        ' Fill opens the closed connection itself and closes it again afterwards, so no explicit
        ' Open or Close is needed; Update below does the same.
        OleDbDataAdapter1.Fill(DataSet1, "Inventory")

        ' With no row for this StockNum the method returns before any edit or Update. The
        ' BeginEdit that follows only buffers the row's changes and suspends its events and
        ' constraint checks until EndEdit; it takes no lock in the database.
        If DataSet1.Tables("Inventory").Rows.Count = 0 Then Exit Sub

        'Update the data set information
        'Start Locking
        DataSet1.Tables("Inventory").Rows(0).BeginEdit()

        ' Only the exact strings "True" and "False" change Serialized; any other non-blank text,
        ' such as "Yes", leaves the stored value as it was.
        If WhatNum = "Serialized" Then
            If Len(Trim(NewNum)) > 0 Then
                If NewNum = "True" Then
                    DataSet1.Tables("Inventory").Rows(0).Item("Serialized") = True
                End If
                If NewNum = "False" Then
                    DataSet1.Tables("Inventory").Rows(0).Item("Serialized") = False
                End If
            End If
        End If

        ' Blank or whitespace-only NewNum clears the column by assigning Nothing instead of
        ' storing spaces; the same pattern repeats for the other text columns below.
        If WhatNum = "ManfName" Then
            If Len(Trim(NewNum)) > 0 Then
                DataSet1.Tables("Inventory").Rows(0).Item("ManfName") = NewNum
            Else
                DataSet1.Tables("Inventory").Rows(0).Item("ManfName") = Nothing
            End If
        End If

        If WhatNum = "PartDescription" Then
            If Len(Trim(NewNum)) > 0 Then
                DataSet1.Tables("Inventory").Rows(0).Item("PartDescription") = NewNum
            Else
                DataSet1.Tables("Inventory").Rows(0).Item("PartDescription") = Nothing
            End If
        End If

        ' With the multi-warehouse flag set, the column name is WarehouseNum followed by
        ' BinLocation, so WarehouseNum "2" edits 2BinLocation; any other flag value edits the
        ' plain BinLocation column. The row must hold the prefixed column, or the Item lookup
        ' throws.
        If WhatNum = "BinLocation" Then
            If GlobalS.MultiWarehouseFlag = 1 Then
                If Len(Trim(NewNum)) > 0 Then
                    DataSet1.Tables("Inventory").Rows(0).Item(WarehouseNum & "BinLocation") = NewNum
                Else
                    DataSet1.Tables("Inventory").Rows(0).Item(WarehouseNum & "BinLocation") = Nothing
                End If
            Else
                If Len(Trim(NewNum)) > 0 Then
                    DataSet1.Tables("Inventory").Rows(0).Item("BinLocation") = NewNum
                Else
                    DataSet1.Tables("Inventory").Rows(0).Item("BinLocation") = Nothing
                End If
            End If
        End If

        If WhatNum = "Category" Then
            If Len(Trim(NewNum)) > 0 Then
                DataSet1.Tables("Inventory").Rows(0).Item("Category") = NewNum
            Else
                DataSet1.Tables("Inventory").Rows(0).Item("Category") = Nothing
            End If
        End If

        If WhatNum = "SubCategory" Then
            If Len(Trim(NewNum)) > 0 Then
                DataSet1.Tables("Inventory").Rows(0).Item("SubCategory") = NewNum
            Else
                DataSet1.Tables("Inventory").Rows(0).Item("SubCategory") = Nothing
            End If
        End If

        If WhatNum = "ReOrderQty" Then
            ' Non-numeric text, blank included, is replaced by "0" before conversion. CInt rounds
            ' to the nearest Integer with halves going to the even value, so "7.5" stores 8 and
            ' "2.5" stores 2. A number outside Integer range makes CInt throw OverflowException.
            If Not (IsNumeric(NewNum)) Then NewNum = "0"

            If GlobalS.MultiWarehouseFlag = 1 Then
                If Len(Trim(NewNum)) > 0 Then
                    DataSet1.Tables("Inventory").Rows(0).Item(WarehouseNum & "ReOrderQty") = CInt(NewNum)
                Else
                    DataSet1.Tables("Inventory").Rows(0).Item(WarehouseNum & "ReOrderQty") = 0
                End If

                ' NeedToReorder becomes False only when stock on hand is strictly above the new
                ' reorder quantity. With QtyInStock 5, NewNum "5" gives 5 > 5 False, so
                ' NeedToReorder is set True. NewNum "abc" becomes 0, and QtyInStock 3 > 0 sets it
                ' False.
                If DataSet1.Tables("Inventory").Rows(0).Item(WarehouseNum & "QtyInStock") > CInt(NewNum) Then
                    DataSet1.Tables("Inventory").Rows(0).Item(WarehouseNum & "NeedToReorder") = False
                Else
                    DataSet1.Tables("Inventory").Rows(0).Item(WarehouseNum & "NeedToReorder") = True
                End If
            Else
                If Len(Trim(NewNum)) > 0 Then
                    DataSet1.Tables("Inventory").Rows(0).Item("ReOrderQty") = CInt(NewNum)
                Else
                    DataSet1.Tables("Inventory").Rows(0).Item("ReOrderQty") = 0
                End If

                ' Same rule on the single-warehouse columns; the comparison reads the stored
                ' QtyInStock, which this method never changes.
                If DataSet1.Tables("Inventory").Rows(0).Item("QtyInStock") > CInt(NewNum) Then
                    DataSet1.Tables("Inventory").Rows(0).Item("NeedToReorder") = False
                Else
                    DataSet1.Tables("Inventory").Rows(0).Item("NeedToReorder") = True
                End If
            End If
        End If

        ' MaxQty gets the same numeric cleanup as ReOrderQty, so non-numeric input is stored as 0;
        ' unlike ReOrderQty it leaves NeedToReorder untouched.
        If WhatNum = "MaxQty" Then
            If Not (IsNumeric(NewNum)) Then NewNum = "0"
            If GlobalS.MultiWarehouseFlag = 1 Then
                If Len(Trim(NewNum)) > 0 Then
                    DataSet1.Tables("Inventory").Rows(0).Item(WarehouseNum & "MaxQty") = CInt(NewNum)
                Else
                    DataSet1.Tables("Inventory").Rows(0).Item(WarehouseNum & "MaxQty") = 999999999
                End If
            Else
                If Len(Trim(NewNum)) > 0 Then
                    DataSet1.Tables("Inventory").Rows(0).Item("MaxQty") = CInt(NewNum)
                Else
                    DataSet1.Tables("Inventory").Rows(0).Item("MaxQty") = 999999999
                End If
            End If
        End If

        If WhatNum = "PartDateCode" Then
            If Len(Trim(NewNum)) > 0 Then
                DataSet1.Tables("Inventory").Rows(0).Item("PartDateCode") = NewNum
            Else
                DataSet1.Tables("Inventory").Rows(0).Item("PartDateCode") = Nothing
            End If
        End If

        If WhatNum = "CycleCountCode" Then
            If Len(Trim(NewNum)) > 0 Then
                DataSet1.Tables("Inventory").Rows(0).Item("CycleCountCode") = NewNum
            Else
                DataSet1.Tables("Inventory").Rows(0).Item("CycleCountCode") = Nothing
            End If
        End If

        If WhatNum = "UsageLocation" Then
            If Len(Trim(NewNum)) > 0 Then
                DataSet1.Tables("Inventory").Rows(0).Item("UsageLocation") = NewNum
            Else
                DataSet1.Tables("Inventory").Rows(0).Item("UsageLocation") = Nothing
            End If
        End If

        ' The ProductRootNum, ExtenedDescription, ItemSize, ItemColor, ItemStyle and SellPrice
        ' branches run only when GlobalS.WebShoppingCartFlag is 1; otherwise those WhatNum values
        ' change nothing.
        If GlobalS.WebShoppingCartFlag = 1 Then
            If WhatNum = "ProductRootNum" Then
                If Len(Trim(NewNum)) > 0 Then
                    DataSet1.Tables("Inventory").Rows(0).Item("ProductRootNum") = NewNum
                Else
                    DataSet1.Tables("Inventory").Rows(0).Item("ProductRootNum") = Nothing
                End If
            End If
            ' Both the WhatNum value and the column name are spelled ExtenedDescription, so
            ' callers must pass that exact spelling.
            If WhatNum = "ExtenedDescription" Then
                If Len(Trim(NewNum)) > 0 Then
                    DataSet1.Tables("Inventory").Rows(0).Item("ExtenedDescription") = NewNum
                Else
                    DataSet1.Tables("Inventory").Rows(0).Item("ExtenedDescription") = Nothing
                End If
            End If
            If WhatNum = "ItemSize" Then
                If Len(Trim(NewNum)) > 0 Then
                    DataSet1.Tables("Inventory").Rows(0).Item("ItemSize") = NewNum
                Else
                    DataSet1.Tables("Inventory").Rows(0).Item("ItemSize") = Nothing
                End If
            End If
            If WhatNum = "ItemColor" Then
                If Len(Trim(NewNum)) > 0 Then
                    DataSet1.Tables("Inventory").Rows(0).Item("ItemColor") = NewNum
                Else
                    DataSet1.Tables("Inventory").Rows(0).Item("ItemColor") = Nothing
                End If
            End If
            If WhatNum = "ItemStyle" Then
                If Len(Trim(NewNum)) > 0 Then
                    DataSet1.Tables("Inventory").Rows(0).Item("ItemStyle") = NewNum
                Else
                    DataSet1.Tables("Inventory").Rows(0).Item("ItemStyle") = Nothing
                End If
            End If
            ' A SellPrice request is stored in the OemSellingPrice column as a Single. CSng keeps
            ' fractions, so "12.5" stores 12.5, and non-numeric text becomes 0.
            If WhatNum = "SellPrice" Then
                If Not (IsNumeric(NewNum)) Then NewNum = "0"
                If Len(Trim(NewNum)) > 0 Then
                    DataSet1.Tables("Inventory").Rows(0).Item("OemSellingPrice") = CSng(NewNum)
                Else
                    DataSet1.Tables("Inventory").Rows(0).Item("OemSellingPrice") = 0
                End If
            End If
        End If

        'Commit the datarows
        DataSet1.Tables("Inventory").Rows(0).EndEdit()

        ' The builder derives the UPDATE statement from the SELECT * command, and Update sends it
        ' only for rows whose state changed. If the stored row no longer matches the values that
        ' were read, Update throws DBConcurrencyException.
        CmdBuilder = New System.Data.OleDb.OleDbCommandBuilder(OleDbDataAdapter1)
        OleDbDataAdapter1.Update(DataSet1, "Inventory")
        ' DoEvents lets the Windows Forms message loop handle pending messages, such as repaints,
        ' before control returns to the caller.
        System.Windows.Forms.Application.DoEvents()
    End Sub
    ''' <summary>
    ''' Replaces StockNum or ManfPartNum, chosen by WhatNum, with NewNum in every InvUpdate row
    ''' whose current value matches OldNum. It works through GlobalS.ConnectionString2, not the
    ''' ConnectionString1 used by the other methods here.
    ''' </summary>
    Public Sub ChangeInventoryUpdateInfo(ByVal OldNum As String, ByVal NewNum As String, ByVal WhatNum As String)
        'changes all Occurances of stocknum to new stocknum

        'Make a OleDb connection object.
        Dim Cmd As System.Data.OleDb.OleDbCommand
        Dim CmdBuilder As System.Data.OleDb.OleDbCommandBuilder
        Dim OleDbDataAdapter1 As New System.Data.OleDb.OleDbDataAdapter
        Dim DataSet1 As New DataSet
        Dim myConnection1 As New System.Data.OleDb.OleDbConnection(GlobalS.ConnectionString2)


        'Create a select command
        Cmd = New System.Data.OleDb.OleDbCommand("InvUpdate", myConnection1)
        Cmd.Connection = myConnection1
        ' The match uses LIKE, so an OldNum without wildcard characters selects only rows equal to
        ' it, while wildcards in OldNum widen the set of rows renamed.
        If WhatNum = "StockNum" Then
            Cmd.CommandText = "SELECT * " & "FROM InvUpdate " & "WHERE StockNum LIKE ? " & "ORDER BY StockNum ;"
        End If
        If WhatNum = "ManfPartNum" Then
            Cmd.CommandText = "SELECT * " & "FROM InvUpdate " & "WHERE ManfPartNum LIKE ? " & "ORDER BY StockNum ;"
        End If
        Cmd.Parameters.AddWithValue("@OldNum", If(OldNum, ""))
        OleDbDataAdapter1.SelectCommand = Cmd
        DataSet1.Clear()
        OleDbDataAdapter1.Fill(DataSet1, "InvUpdate")

        If DataSet1.Tables("InvUpdate").Rows.Count = 0 Then Exit Sub

        Dim NumRows As Integer
        NumRows = DataSet1.Tables("InvUpdate").Rows.Count
        For I As Integer = 1 To NumRows
            'Update the data set information
            'Start Locking
            DataSet1.Tables("InvUpdate").Rows(I - 1).BeginEdit()
            If WhatNum = "StockNum" Then
                DataSet1.Tables("InvUpdate").Rows(I - 1).Item("StockNum") = NewNum
            End If
            If WhatNum = "ManfPartNum" Then
                DataSet1.Tables("InvUpdate").Rows(I - 1).Item("ManfPartNum") = NewNum
            End If
            'Commit the datarows
            DataSet1.Tables("InvUpdate").Rows(I - 1).EndEdit()
        Next I

        ' The generated UPDATE locates each row by its original values, so rows whose StockNum was
        ' just replaced are still found under the old number.
        CmdBuilder = New System.Data.OleDb.OleDbCommandBuilder(OleDbDataAdapter1)
        OleDbDataAdapter1.Update(DataSet1, "InvUpdate")
    End Sub
    ''' <summary>
    ''' Applies the same LIKE-based rename as ChangeInventoryUpdateInfo to the OrdersFromStockRoom
    ''' table, reading through GlobalS.ConnectionString1 instead.
    ''' </summary>
    Public Sub ChangeStockRoomOrdersInfo(ByVal OldNum As String, ByVal NewNum As String, ByVal WhatNum As String)
        'changes all Occurances of stocknum to new stocknum

        'Make a OleDb connection object.
        Dim Cmd As System.Data.OleDb.OleDbCommand
        Dim CmdBuilder As System.Data.OleDb.OleDbCommandBuilder
        Dim OleDbDataAdapter1 As New System.Data.OleDb.OleDbDataAdapter
        Dim DataSet1 As New DataSet
        Dim myConnection1 As New System.Data.OleDb.OleDbConnection(GlobalS.ConnectionString1)


        'Create a select command
        Cmd = New System.Data.OleDb.OleDbCommand("OrdersFromStockRoom", myConnection1)
        Cmd.Connection = myConnection1
        If WhatNum = "StockNum" Then
            Cmd.CommandText = "SELECT * " & "FROM OrdersFromStockRoom " & "WHERE StockNum LIKE ? " & "ORDER BY StockNum ;"
        End If
        If WhatNum = "ManfPartNum" Then
            Cmd.CommandText = "SELECT * " & "FROM OrdersFromStockRoom " & "WHERE ManfPartNum LIKE ? " & "ORDER BY StockNum ;"
        End If
        Cmd.Parameters.AddWithValue("@OldNum", If(OldNum, ""))
        OleDbDataAdapter1.SelectCommand = Cmd
        DataSet1.Clear()
        OleDbDataAdapter1.Fill(DataSet1, "OrdersFromStockRoom")

        If DataSet1.Tables("OrdersFromStockRoom").Rows.Count = 0 Then Exit Sub

        Dim NumRows As Integer
        NumRows = DataSet1.Tables("OrdersFromStockRoom").Rows.Count
        For I As Integer = 1 To NumRows
            'Update the data set information
            'Start Locking
            DataSet1.Tables("OrdersFromStockRoom").Rows(I - 1).BeginEdit()
            If WhatNum = "StockNum" Then
                DataSet1.Tables("OrdersFromStockRoom").Rows(I - 1).Item("StockNum") = NewNum
            End If
            If WhatNum = "ManfPartNum" Then
                DataSet1.Tables("OrdersFromStockRoom").Rows(I - 1).Item("ManfPartNum") = NewNum
            End If
            'Commit the datarows
            DataSet1.Tables("OrdersFromStockRoom").Rows(I - 1).EndEdit()
        Next I

        CmdBuilder = New System.Data.OleDb.OleDbCommandBuilder(OleDbDataAdapter1)
        OleDbDataAdapter1.Update(DataSet1, "OrdersFromStockRoom")
    End Sub

    ''' <summary>
    ''' Appends one OrdersFromStockRoom row for a request of Qty units, stamped with the local date
    ''' and time from Now. A blank StockNum, ManfPartNum or UserName leaves its column unassigned,
    ''' so it keeps the column's default value.
    ''' </summary>
    Public Sub AddOrdersFromStockRoom(ByVal StockNum As String, ByVal AccountNum As String, ByVal AccountName As String, ByVal ManfPartNum As String, ByVal UserName As String, ByVal Qty As Integer)
        'Add a ordersfromstockroom

        'Make a OleDb connection object.
        Dim CmdBuilder As System.Data.OleDb.OleDbCommandBuilder
        Dim Cmd As System.Data.OleDb.OleDbCommand
        Dim OleDbDataAdapter1 As New System.Data.OleDb.OleDbDataAdapter
        Dim DataSet1 As New DataSet
        Dim myConnection1 As New System.Data.OleDb.OleDbConnection(GlobalS.ConnectionString1)

        'Create an additional data row in the original dataset
        'Create a select command
        Cmd = New System.Data.OleDb.OleDbCommand("OrdersFromStockRoom", myConnection1)
        Cmd.Connection = myConnection1
        ' The unfiltered SELECT loads every existing row, because NewRow needs the table schema
        ' and the command builder needs this SELECT to build the INSERT; only the added row is
        ' sent by Update.
        Cmd.CommandText = "SELECT * " & "FROM OrdersFromStockRoom " & " " & "ORDER BY StockNum ;"
        OleDbDataAdapter1.SelectCommand = Cmd
        DataSet1.Clear()
        OleDbDataAdapter1.Fill(DataSet1, "OrdersFromStockRoom")

        'Create a new data row and add it do the dataset
        Dim Row1 As DataRow
        Dim RowCol As System.Data.DataRowCollection
        RowCol = DataSet1.Tables("OrdersFromStockRoom").Rows
        Row1 = DataSet1.Tables("OrdersFromStockRoom").NewRow()

        If Len(Trim(StockNum)) > 0 Then Row1.Item("StockNum") = StockNum
        If Len(Trim(ManfPartNum)) > 0 Then Row1.Item("ManfPartNum") = ManfPartNum
        If Len(Trim(UserName)) > 0 Then Row1.Item("UserName") = UserName
        Row1.Item("Qty") = Qty
        Row1.Item("DateRequested") = Now
        ' Add marks the row as Added, which makes Update issue an INSERT for it; a row from NewRow
        ' that is never added is not written.
        RowCol.Add(Row1)

        CmdBuilder = New System.Data.OleDb.OleDbCommandBuilder(OleDbDataAdapter1)
        OleDbDataAdapter1.Update(DataSet1, "OrdersFromStockRoom")

    End Sub


    ''' <summary>
    ''' Overwrites one item's stock count with Qty, recomputes NeedToReorder, optionally sets the
    ''' bin location, and returns the quantity now stored. When no row matches StockNum it leaves
    ''' through Exit Function, which returns the Integer default 0.
    ''' </summary>
    Public Function UpdateQtyInStock(ByVal StockNum As String, ByVal Qty As Integer, ByVal BinLoc As String, ByVal WareHouseNum As String) As Integer
        'Update qty in stock 
        'Make a OleDb connection object.
        Dim Cmd As System.Data.OleDb.OleDbCommand
        Dim OleDbDataAdapter1 As New System.Data.OleDb.OleDbDataAdapter
        Dim DataSet1 As New DataSet
        Dim myConnection2 As New System.Data.OleDb.OleDbConnection(GlobalS.ConnectionString1)

        'Create a select command
        Cmd = New System.Data.OleDb.OleDbCommand("Inventory", myConnection2)
        Cmd.Connection = myConnection2
        Cmd.CommandText = "SELECT * " & "FROM Inventory " & "WHERE StockNum = ? " & "ORDER BY StockNum ;"
        Cmd.Parameters.AddWithValue("@StockNum", If(StockNum, ""))

        OleDbDataAdapter1.SelectCommand = Cmd
        DataSet1.Clear()
        OleDbDataAdapter1.Fill(DataSet1, "Inventory")

        If DataSet1.Tables("Inventory").Rows.Count > 0 Then
            'Update the data set information
            'Start Locking
            DataSet1.Tables("Inventory").Rows(0).BeginEdit()

            ' When GlobalS.MultiWarehouseFlag is 1, every column read or written in this branch is
            ' prefixed with WareHouseNum; otherwise the plain columns are used.
            If GlobalS.MultiWarehouseFlag = 1 Then
                If GlobalS.TrackAllInventoryQtyMovementFlag = 1 Then
                    ' The movement is logged before the overwrite, so LogInventoryMovement
                    ' receives the old QtyInStock alongside the new Qty. Logging happens only when
                    ' GlobalS.TrackAllInventoryQtyMovementFlag is 1.
                    GlobalS.LogInventoryMovement(StockNum, "UpdateQtyInStock", DataSet1.Tables("Inventory").Rows(0).Item(WareHouseNum & "QtyInStock"), Qty, "OverWrite", Qty)
                End If
                'update the quantity
                If DataSet1.Tables("Inventory").Rows(0).Item(WareHouseNum & "ReOrderQty") > Qty Then
                    ' NeedToReorder is True only when ReOrderQty is strictly greater than Qty.
                    ' ReOrderQty 10 with Qty 4 gives True, while ReOrderQty 10 with Qty 10 gives
                    ' False; ChangeInventoryOtherInfo sets True when the two are equal.
                    DataSet1.Tables("Inventory").Rows(0).Item(WareHouseNum & "NeedToReorder") = True
                Else
                    DataSet1.Tables("Inventory").Rows(0).Item(WareHouseNum & "NeedToReorder") = False
                End If
                DataSet1.Tables("Inventory").Rows(0).Item(WareHouseNum & "QtyInStock") = Qty
                ' BinLoc is written only when GlobalS.CheckNull(BinLoc) is False; otherwise the
                ' stored bin location is kept.
                If Not (GlobalS.CheckNull(BinLoc)) Then DataSet1.Tables("Inventory").Rows(0).Item(WareHouseNum & "BinLocation") = BinLoc
            Else
                If GlobalS.TrackAllInventoryQtyMovementFlag = 1 Then
                    GlobalS.LogInventoryMovement(StockNum, "UpdateQtyInStock", DataSet1.Tables("Inventory").Rows(0).Item("QtyInStock"), Qty, "OverWrite", Qty)
                End If
                'update the quantity

                If DataSet1.Tables("Inventory").Rows(0).Item("ReOrderQty") > Qty Then
                    DataSet1.Tables("Inventory").Rows(0).Item("NeedToReorder") = True
                Else
                    DataSet1.Tables("Inventory").Rows(0).Item("NeedToReorder") = False
                End If
                DataSet1.Tables("Inventory").Rows(0).Item("QtyInStock") = Qty
                If Not (GlobalS.CheckNull(BinLoc)) Then DataSet1.Tables("Inventory").Rows(0).Item("BinLocation") = BinLoc

            End If

            'Commit the datarows
            DataSet1.Tables("Inventory").Rows(0).EndEdit()

            Dim CmdBuilder As System.Data.OleDb.OleDbCommandBuilder
            CmdBuilder = New System.Data.OleDb.OleDbCommandBuilder(OleDbDataAdapter1)
            OleDbDataAdapter1.Update(DataSet1, "Inventory")
            System.Windows.Forms.Application.DoEvents()
            ' The value is read back from the edited row after Update, so it equals Qty. The
            ' column is chosen by the same warehouse rule as the edit.
            Return DataSet1.Tables("Inventory").Rows(0).Item(If(GlobalS.MultiWarehouseFlag = 1, WareHouseNum & "QtyInStock", "QtyInStock"))
        Else
            Exit Function
        End If
    End Function
    ''' <summary>
    ''' Returns the PartDescription of the first Inventory row whose StockNum matches through LIKE,
    ''' in StockNum order, or "" when none matches. Only the two selected columns are loaded.
    ''' </summary>
    Public Function GetInventoryDescriptionInfo(ByVal StockNum As String) As String

        'Make a OleDb connection object.
        Dim Cmd As System.Data.OleDb.OleDbCommand
        Dim OleDbDataAdapter1 As New System.Data.OleDb.OleDbDataAdapter
        Dim DataSet1 As New DataSet
        Dim myConnection1 As New System.Data.OleDb.OleDbConnection(GlobalS.ConnectionString1)

        'Create a select command
        Cmd = New System.Data.OleDb.OleDbCommand("Inventory", myConnection1)
        Cmd.Connection = myConnection1
        Cmd.CommandText = "SELECT StockNum , PartDescription " & "FROM Inventory " & "WHERE StockNum LIKE ? " & "ORDER BY StockNum ;"
        Cmd.Parameters.AddWithValue("@StockNum", If(StockNum, ""))

        OleDbDataAdapter1.SelectCommand = Cmd
        DataSet1.Clear()
        OleDbDataAdapter1.Fill(DataSet1, "Inventory")

        If DataSet1.Tables("Inventory").Rows.Count > 0 Then
            ' A DBNull description is returned as "".
            Return Convert.ToString(DataSet1.Tables("Inventory").Rows(0).Item("PartDescription"))
        Else
            Return ""
        End If
    End Function
    ''' <summary>
    ''' Loads StockNum and PartDescription for every Inventory row, sorted by StockNum, into a table
    ''' named Inventory, and hands the whole DataSet to the caller; no WHERE clause or parameter is
    ''' used.
    ''' </summary>
    Public Function GetALLInventoryDescriptionInfo() As DataSet

        'Make a OleDb connection object.
        Dim Cmd As System.Data.OleDb.OleDbCommand
        Dim OleDbDataAdapter1 As New System.Data.OleDb.OleDbDataAdapter
        Dim DataSet1 As New DataSet
        Dim myConnection1 As New System.Data.OleDb.OleDbConnection(GlobalS.ConnectionString1)

        'Create a select command
        Cmd = New System.Data.OleDb.OleDbCommand("Inventory", myConnection1)
        Cmd.Connection = myConnection1
        Cmd.CommandText = "SELECT StockNum , PartDescription " & "FROM Inventory " & " " & "ORDER BY StockNum ;"

        OleDbDataAdapter1.SelectCommand = Cmd
        DataSet1.Clear()
        OleDbDataAdapter1.Fill(DataSet1, "Inventory")

        Return DataSet1

    End Function
    ''' <summary>
    ''' Returns NumberIssued from the first LIKE match, converted to Integer by the function's
    ''' return, or 0 when no row matches.
    ''' </summary>
    Public Function GetNumberOfUnitsIssued(ByVal StockNum As String) As Integer
        'Make a OleDb connection object.
        Dim Cmd As System.Data.OleDb.OleDbCommand
        Dim OleDbDataAdapter1 As New System.Data.OleDb.OleDbDataAdapter
        Dim DataSet1 As New DataSet
        Dim myConnection1 As New System.Data.OleDb.OleDbConnection(GlobalS.ConnectionString1)

        'Create a select command
        Cmd = New System.Data.OleDb.OleDbCommand("Inventory", myConnection1)
        Cmd.Connection = myConnection1
        Cmd.CommandText = "SELECT StockNum , NumberIssued " & "FROM Inventory " & "WHERE StockNum LIKE ? " & "ORDER BY StockNum ;"
        Cmd.Parameters.AddWithValue("@StockNum", If(StockNum, ""))

        OleDbDataAdapter1.SelectCommand = Cmd
        DataSet1.Clear()
        OleDbDataAdapter1.Fill(DataSet1, "Inventory")

        If DataSet1.Tables("Inventory").Rows.Count > 0 Then
            Return DataSet1.Tables("Inventory").Rows(0).Item("NumberIssued")
        Else
            Return 0
        End If
    End Function
    ''' <summary>
    ''' Returns Purchase_InventoryUnits for the first match, defaulting to 1 rather than 0 when the
    ''' StockNum is not found.
    ''' </summary>
    Public Function GetInventoryUnitNumber(ByVal StockNum As String) As Integer
        'Make a OleDb connection object.
        Dim Cmd As System.Data.OleDb.OleDbCommand
        Dim OleDbDataAdapter1 As New System.Data.OleDb.OleDbDataAdapter
        Dim DataSet1 As New DataSet
        Dim myConnection1 As New System.Data.OleDb.OleDbConnection(GlobalS.ConnectionString1)

        'Create a select command
        Cmd = New System.Data.OleDb.OleDbCommand("Inventory", myConnection1)
        Cmd.Connection = myConnection1
        Cmd.CommandText = "SELECT StockNum , Purchase_InventoryUnits " & "FROM Inventory " & "WHERE StockNum LIKE ? " & "ORDER BY StockNum ;"
        Cmd.Parameters.AddWithValue("@StockNum", If(StockNum, ""))

        OleDbDataAdapter1.SelectCommand = Cmd
        DataSet1.Clear()
        OleDbDataAdapter1.Fill(DataSet1, "Inventory")

        If DataSet1.Tables("Inventory").Rows.Count > 0 Then
            Return DataSet1.Tables("Inventory").Rows(0).Item("Purchase_InventoryUnits")
        Else
            Return 1
        End If
    End Function
    ''' <summary>
    ''' Reports whether any Inventory row has exactly this ManfPartNum. It returns True for one or
    ''' more matches and does not tell how many.
    ''' </summary>
    Public Function CheckForDupManfPartNum(ByVal ManfPartNum As String) As Boolean


        'Make a OleDb connection object.
        Dim Cmd As System.Data.OleDb.OleDbCommand
        Dim OleDbDataAdapter1 As New System.Data.OleDb.OleDbDataAdapter
        Dim DataSet1 As New DataSet
        Dim myConnection1 As New System.Data.OleDb.OleDbConnection(GlobalS.ConnectionString1)

        'Create a select command
        Cmd = New System.Data.OleDb.OleDbCommand("Inventory", myConnection1)
        Cmd.Connection = myConnection1
        Cmd.CommandText = "SELECT * " & "FROM Inventory " & "WHERE ManfPartNum = ? " & "ORDER BY StockNum ;"
        Cmd.Parameters.AddWithValue("@ManfPartNum", If(ManfPartNum, ""))

        OleDbDataAdapter1.SelectCommand = Cmd
        DataSet1.Clear()
        OleDbDataAdapter1.Fill(DataSet1, "Inventory")

        If DataSet1.Tables("Inventory").Rows.Count > 0 Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Same duplicate test on StockNum; it uses = rather than LIKE, so a value holding wildcard
    ''' characters is compared literally.
    ''' </summary>
    Public Function CheckForDupStockNum(ByVal StockNum As String) As Boolean


        'Make a OleDb connection object.
        Dim Cmd As System.Data.OleDb.OleDbCommand
        Dim OleDbDataAdapter1 As New System.Data.OleDb.OleDbDataAdapter
        Dim DataSet1 As New DataSet
        Dim myConnection1 As New System.Data.OleDb.OleDbConnection(GlobalS.ConnectionString1)

        'Create a select command
        Cmd = New System.Data.OleDb.OleDbCommand("Inventory", myConnection1)
        Cmd.Connection = myConnection1
        Cmd.CommandText = "SELECT * " & "FROM Inventory " & "WHERE StockNum = ? " & "ORDER BY StockNum ;"
        Cmd.Parameters.AddWithValue("@StockNum", If(StockNum, ""))

        OleDbDataAdapter1.SelectCommand = Cmd
        DataSet1.Clear()
        OleDbDataAdapter1.Fill(DataSet1, "Inventory")

        If DataSet1.Tables("Inventory").Rows.Count > 0 Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Returns OemSellingPrice as a Single from the first StockNum match (LIKE, ordered by
    ''' StockNum), or 0 when none is found. This is the column ChangeInventoryOtherInfo writes for
    ''' WhatNum "SellPrice".
    ''' </summary>
    Public Function GetSellPrice(ByVal StockNum As String) As Single

        'Make a OleDb connection object.
        Dim Cmd As System.Data.OleDb.OleDbCommand
        Dim OleDbDataAdapter1 As New System.Data.OleDb.OleDbDataAdapter
        Dim DataSet1 As New DataSet
        Dim myConnection1 As New System.Data.OleDb.OleDbConnection(GlobalS.ConnectionString1)

        'Create a select command
        Cmd = New System.Data.OleDb.OleDbCommand("Inventory", myConnection1)
        Cmd.Connection = myConnection1
        Cmd.CommandText = "SELECT * " & "FROM Inventory " & "WHERE StockNum LIKE ? " & "ORDER BY StockNum ;"
        Cmd.Parameters.AddWithValue("@StockNum", If(StockNum, ""))

        OleDbDataAdapter1.SelectCommand = Cmd
        DataSet1.Clear()
        OleDbDataAdapter1.Fill(DataSet1, "Inventory")

        If DataSet1.Tables("Inventory").Rows.Count > 0 Then
            Return CSng(DataSet1.Tables("Inventory").Rows(0).Item("OemSellingPrice"))
        Else
            Return 0
        End If
    End Function
    ''' <summary>
    ''' Sets ExtenedDescription on every Inventory row whose ProductRootNum matches ProductRootId
    ''' through LIKE; the StockNum and OldNum arguments take no part in choosing the rows.
    ''' </summary>
    Public Sub ChangeInventoryTableExtDescription(ByVal StockNum As String, ByVal OldNum As String, ByVal NewNum As String, ByVal WhatNum As String, ByVal ProductRootId As String)
        'Make a OleDb connection object.
        Dim Cmd As System.Data.OleDb.OleDbCommand
        Dim CmdBuilder As System.Data.OleDb.OleDbCommandBuilder
        Dim OleDbDataAdapter1 As New System.Data.OleDb.OleDbDataAdapter
        Dim DataSet1 As New DataSet
        Dim myConnection1 As New System.Data.OleDb.OleDbConnection(GlobalS.ConnectionString1)


        'Create a select command
        Cmd = New System.Data.OleDb.OleDbCommand("Inventory", myConnection1)
        Cmd.Connection = myConnection1
        Cmd.CommandText = "SELECT * " & "FROM Inventory " & "WHERE ProductRootNum LIKE ? " & "ORDER BY StockNum ;"
        Cmd.Parameters.AddWithValue("@ProductRootNum", If(ProductRootId, ""))

        OleDbDataAdapter1.SelectCommand = Cmd
        DataSet1.Clear()
        OleDbDataAdapter1.Fill(DataSet1, "Inventory")

        If DataSet1.Tables("Inventory").Rows.Count = 0 Then Exit Sub

        Dim NumRows As Integer
        NumRows = DataSet1.Tables("Inventory").Rows.Count
        For I As Integer = 1 To NumRows
            'Update the data set information
            'Start Locking
            DataSet1.Tables("Inventory").Rows(I - 1).BeginEdit()
            ' With WebShoppingCartFlag other than 1, or a WhatNum other than ExtenedDescription,
            ' the loop assigns no column. A blank NewNum stores a single space here, where
            ' ChangeInventoryOtherInfo stores Nothing for the same column.
            If GlobalS.WebShoppingCartFlag = 1 Then
                If WhatNum = "ExtenedDescription" Then
                    If Len(Trim(NewNum)) > 0 Then
                        DataSet1.Tables("Inventory").Rows(I - 1).Item("ExtenedDescription") = NewNum
                    Else
                        DataSet1.Tables("Inventory").Rows(I - 1).Item("ExtenedDescription") = " "
                    End If
                End If
            End If
            'Commit the datarows
            DataSet1.Tables("Inventory").Rows(I - 1).EndEdit()
        Next I

        ' One Update call writes every edited row of the product group.
        CmdBuilder = New System.Data.OleDb.OleDbCommandBuilder(OleDbDataAdapter1)
        OleDbDataAdapter1.Update(DataSet1, "Inventory")
        System.Windows.Forms.Application.DoEvents()
    End Sub

#End Region

End Class
End Namespace
