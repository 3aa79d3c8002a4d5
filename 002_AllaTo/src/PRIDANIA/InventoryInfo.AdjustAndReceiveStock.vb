' Takes stock out of, or receives stock into, a single Inventory row, either for the whole stock
' or for one warehouse's columns. Each method loads the row that matches StockNum through an
' OleDbDataAdapter and edits it in memory between BeginEdit and EndEdit. It then recomputes
' NeedToReorder from ReOrderQty and the new QtyInStock, and writes the row back through an update
' that OleDbCommandBuilder generates. Warehouse columns are reached by putting a warehouse number
' in front of the column name. When movement tracking is on, each change goes to
' GlobalS.LogInventoryMovement before it is applied, and Disassemble-type AssemblyBOM items go to
' DisassembleAssemblyBomIntoInventory instead.
Imports System.Data.OleDb

Namespace PRIDANIA
Partial Public Class InventoryInfo

    ''' <summary>
    ''' Takes Qty out of stock for StockNum and returns the quantity actually taken. It returns 0
    ''' when no row matches, when Qty is 0, or when Qty is positive and NegativeInvFlag is neither 0
    ''' nor 1. A negative Qty puts stock back and lowers NumberIssued. WarehouseNum is used only
    ''' when MultiWarehouseFlag is 1, and the default "" then selects the unprefixed columns.
    ''' </summary>
    Public Function AdjustInventoryQty(ByVal StockNum As String, ByVal Qty As Integer, Optional ByVal WarehouseNum As String = "") As Integer
        Dim cmd As OleDbCommand
        Dim da As New OleDbDataAdapter
        Dim ds As New DataSet
        Dim cn As New OleDb.OleDbConnection(GlobalS.ConnectionString1)

        ' The command text given to the constructor is replaced by the SELECT below. Fill and
        ' Update open and close the connection themselves.
        cmd = New OleDbCommand("Inventory", cn)
        cmd.Connection = cn

        ' SELECT * is used so that the builder's update covers every column, including the
        ' warehouse-prefixed ones. OleDb binds the ? placeholder by position, so the parameter
        ' name has no effect.
        cmd.CommandText = "SELECT  * FROM Inventory" & " WHERE StockNum = ? ORDER BY StockNum ;"
        cmd.Parameters.AddWithValue("@StockNum", StockNum)
        da.SelectCommand = cmd
        ds.Clear()
        da.Fill(ds, "Inventory")

        ' Only the first matching row is read and changed.
        If ds.Tables("Inventory").Rows.Count > 0 Then
            ' NonInventory items report the whole Qty as taken and return before any edit, log or
            ' save.
            If ds.Tables("Inventory").Rows(0).Item("NonInventory") = True Then Return Qty
            ds.Tables("Inventory").Rows(0).BeginEdit()
            ' In multi-warehouse mode, every column name below gets WarehouseNum in front of it.
            If GlobalS.MultiWarehouseFlag = 1 Then
                If Qty < 0 Then
                    'This turns everything into a positive number but will add qty to the inventory instead of subtracting. 
                    'This function should not be used to add qty but to subtract qty sold to a customer.
                    If GlobalS.TrackAllInventoryQtyMovementFlag = 1 Then
                        ' The log receives the stock before the change, the requested Qty, the
                        ' direction and the stock it expects afterwards.
                        GlobalS.LogInventoryMovement(StockNum, "AdjustInventoryQty (MW Qty < 0) ", ds.Tables("Inventory").Rows(0).Item(WarehouseNum & "QtyInStock"), Qty, "Subtract", ds.Tables("Inventory").Rows(0).Item(WarehouseNum & "QtyInStock") - Qty)
                    End If
                    ' With a negative Qty, subtracting raises stock: Qty -3 on stock 10 gives 13,
                    ' and NumberIssued drops by 3.
                    ds.Tables("Inventory").Rows(0).Item("NumberIssued") = ds.Tables("Inventory").Rows(0).Item("NumberIssued") + Qty
                    ds.Tables("Inventory").Rows(0).Item(WarehouseNum & "QtyInStock") = ds.Tables("Inventory").Rows(0).Item(WarehouseNum & "QtyInStock") - Qty
                    ' The comparison is strict, so ReOrderQty 5 with stock 5 clears NeedToReorder.
                    If ds.Tables("Inventory").Rows(0).Item(WarehouseNum & "ReOrderQty") > ds.Tables("Inventory").Rows(0).Item(WarehouseNum & "QtyInStock") Then
                        ds.Tables("Inventory").Rows(0).Item(WarehouseNum & "NeedToReorder") = True
                    Else
                        ds.Tables("Inventory").Rows(0).Item(WarehouseNum & "NeedToReorder") = False
                    End If
                    AdjustInventoryQty = Qty
                End If
                'Subtract Qty should have qty greater then zero.
                If Qty > 0 Then
                    ' With negative stock allowed, stock may go below zero: stock 2 and Qty 5 give
                    ' -3, and the full 5 is returned.
                    If GlobalS.NegativeInvFlag = 1 Then
                        If GlobalS.TrackAllInventoryQtyMovementFlag = 1 Then
                            GlobalS.LogInventoryMovement(StockNum, "AdjustInventoryQty(MW Allow Neg Qty > 0)", ds.Tables("Inventory").Rows(0).Item(WarehouseNum & "QtyInStock"), Qty, "Subtract", ds.Tables("Inventory").Rows(0).Item(WarehouseNum & "QtyInStock") - Qty)
                        End If
                        ds.Tables("Inventory").Rows(0).Item(WarehouseNum & "QtyInStock") = ds.Tables("Inventory").Rows(0).Item(WarehouseNum & "QtyInStock") - Qty
                        ds.Tables("Inventory").Rows(0).Item("NumberIssued") = ds.Tables("Inventory").Rows(0).Item("NumberIssued") + Qty
                        If ds.Tables("Inventory").Rows(0).Item(WarehouseNum & "ReOrderQty") > ds.Tables("Inventory").Rows(0).Item(WarehouseNum & "QtyInStock") Then
                            ds.Tables("Inventory").Rows(0).Item(WarehouseNum & "NeedToReorder") = True
                        Else
                            ds.Tables("Inventory").Rows(0).Item(WarehouseNum & "NeedToReorder") = False
                        End If
                        AdjustInventoryQty = Qty
                    End If
                    If GlobalS.NegativeInvFlag = 0 Then
                        ' The test is >=, so an order equal to the stock is filled in full and
                        ' leaves exactly 0.
                        If ds.Tables("Inventory").Rows(0).Item(WarehouseNum & "QtyInStock") >= Qty Then
                            If GlobalS.TrackAllInventoryQtyMovementFlag = 1 Then
                                GlobalS.LogInventoryMovement(StockNum, "AdjustInventoryQty(MW Dis Allow Neg and Enough)", ds.Tables("Inventory").Rows(0).Item(WarehouseNum & "QtyInStock"), Qty, "Subtract", ds.Tables("Inventory").Rows(0).Item(WarehouseNum & "QtyInStock") - Qty)
                            End If
                            ds.Tables("Inventory").Rows(0).Item(WarehouseNum & "QtyInStock") = ds.Tables("Inventory").Rows(0).Item(WarehouseNum & "QtyInStock") - Qty
                            ds.Tables("Inventory").Rows(0).Item("NumberIssued") = ds.Tables("Inventory").Rows(0).Item("NumberIssued") + Qty
                            If ds.Tables("Inventory").Rows(0).Item(WarehouseNum & "ReOrderQty") > ds.Tables("Inventory").Rows(0).Item(WarehouseNum & "QtyInStock") Then
                                ds.Tables("Inventory").Rows(0).Item(WarehouseNum & "NeedToReorder") = True
                            Else
                                ds.Tables("Inventory").Rows(0).Item(WarehouseNum & "NeedToReorder") = False
                            End If
                            AdjustInventoryQty = Qty
                        Else
                            If GlobalS.TrackAllInventoryQtyMovementFlag = 1 Then
                                ' When stock runs short, the logged resulting quantity is 0,
                                ' because all remaining stock is issued.
                                GlobalS.LogInventoryMovement(StockNum, "AdjustInventoryQty(MW Dis Allow Neg and NOT Enough)", ds.Tables("Inventory").Rows(0).Item(WarehouseNum & "QtyInStock"), Qty, "Subtract", 0)
                            End If
                            ' The return value is set before the stock is zeroed, so it holds what
                            ' was actually available: stock 5 and Qty 8 return 5.
                            AdjustInventoryQty = ds.Tables("Inventory").Rows(0).Item(WarehouseNum & "QtyInStock")
                            ' NumberIssued grows only by the available stock, not by the requested
                            ' Qty.
                            ds.Tables("Inventory").Rows(0).Item("NumberIssued") = ds.Tables("Inventory").Rows(0).Item("NumberIssued") + ds.Tables("Inventory").Rows(0).Item(WarehouseNum & "QtyInStock")
                            ds.Tables("Inventory").Rows(0).Item(WarehouseNum & "QtyInStock") = 0
                            ' Stock is now 0, so NeedToReorder becomes True whenever ReOrderQty is
                            ' above zero.
                            If ds.Tables("Inventory").Rows(0).Item(WarehouseNum & "ReOrderQty") > ds.Tables("Inventory").Rows(0).Item(WarehouseNum & "QtyInStock") Then
                                ds.Tables("Inventory").Rows(0).Item(WarehouseNum & "NeedToReorder") = True
                            Else
                                ds.Tables("Inventory").Rows(0).Item(WarehouseNum & "NeedToReorder") = False
                            End If
                        End If
                    End If
                End If
            Else
                ' Single-warehouse path: the same rules as above, applied to the unprefixed
                ' columns, with WarehouseNum ignored.
                If Qty < 0 Then
                    'This turns everything into a positive number but will add qty to the inventory instead of subtracting. 
                    'This function should not be used to add qty but to subtract qty sold to a customer.
                    If GlobalS.TrackAllInventoryQtyMovementFlag = 1 Then
                        GlobalS.LogInventoryMovement(StockNum, "AdjustInventoryQty (Qty < 0)", ds.Tables("Inventory").Rows(0).Item("QtyInStock"), Qty, "Subtract", ds.Tables("Inventory").Rows(0).Item("QtyInStock") - Qty)
                    End If
                    ds.Tables("Inventory").Rows(0).Item("NumberIssued") = ds.Tables("Inventory").Rows(0).Item("NumberIssued") + Qty
                    ds.Tables("Inventory").Rows(0).Item("QtyInStock") = ds.Tables("Inventory").Rows(0).Item("QtyInStock") - Qty
                    If ds.Tables("Inventory").Rows(0).Item("ReOrderQty") > ds.Tables("Inventory").Rows(0).Item("QtyInStock") Then
                        ds.Tables("Inventory").Rows(0).Item("NeedToReorder") = True
                    Else
                        ds.Tables("Inventory").Rows(0).Item("NeedToReorder") = False
                    End If
                    AdjustInventoryQty = Qty
                End If
                'Subtract Qty should have qty greater then zero.
                If Qty > 0 Then
                    ' Stock may go negative here, and the full Qty is reported as issued.
                    If GlobalS.NegativeInvFlag = 1 Then
                        If GlobalS.TrackAllInventoryQtyMovementFlag = 1 Then
                            GlobalS.LogInventoryMovement(StockNum, "AdjustInventoryQty (Allow Neg Qty > 0)", ds.Tables("Inventory").Rows(0).Item("QtyInStock"), Qty, "Subtract", ds.Tables("Inventory").Rows(0).Item("QtyInStock") - Qty)
                        End If
                        ds.Tables("Inventory").Rows(0).Item("QtyInStock") = ds.Tables("Inventory").Rows(0).Item("QtyInStock") - Qty
                        ds.Tables("Inventory").Rows(0).Item("NumberIssued") = ds.Tables("Inventory").Rows(0).Item("NumberIssued") + Qty
                        If ds.Tables("Inventory").Rows(0).Item("ReOrderQty") > ds.Tables("Inventory").Rows(0).Item("QtyInStock") Then
                            ds.Tables("Inventory").Rows(0).Item("NeedToReorder") = True
                        Else
                            ds.Tables("Inventory").Rows(0).Item("NeedToReorder") = False
                        End If
                        AdjustInventoryQty = Qty
                    End If
                    If GlobalS.NegativeInvFlag = 0 Then
                        ' Without negative stock, the order is filled only if enough stock exists;
                        ' otherwise the stock on hand is issued.
                        If ds.Tables("Inventory").Rows(0).Item("QtyInStock") >= Qty Then
                            If GlobalS.TrackAllInventoryQtyMovementFlag = 1 Then
                                GlobalS.LogInventoryMovement(StockNum, "AdjustInventoryQty (Dis Allow Neg and Enough)", ds.Tables("Inventory").Rows(0).Item("QtyInStock"), Qty, "Subtract", ds.Tables("Inventory").Rows(0).Item("QtyInStock") - Qty)
                            End If
                            ds.Tables("Inventory").Rows(0).Item("QtyInStock") = ds.Tables("Inventory").Rows(0).Item("QtyInStock") - Qty
                            ds.Tables("Inventory").Rows(0).Item("NumberIssued") = ds.Tables("Inventory").Rows(0).Item("NumberIssued") + Qty
                            If ds.Tables("Inventory").Rows(0).Item("ReOrderQty") > ds.Tables("Inventory").Rows(0).Item("QtyInStock") Then
                                ds.Tables("Inventory").Rows(0).Item("NeedToReorder") = True
                            Else
                                ds.Tables("Inventory").Rows(0).Item("NeedToReorder") = False
                            End If
                            AdjustInventoryQty = Qty
                        Else
                            If GlobalS.TrackAllInventoryQtyMovementFlag = 1 Then
                                GlobalS.LogInventoryMovement(StockNum, "AdjustInventoryQty (Dis Allow Neg and NOT Enough)", ds.Tables("Inventory").Rows(0).Item("QtyInStock"), Qty, "Subtract", 0)
                            End If
                            ' The remaining stock is captured as the return value before it is
                            ' zeroed.
                            AdjustInventoryQty = ds.Tables("Inventory").Rows(0).Item("QtyInStock")
                            ds.Tables("Inventory").Rows(0).Item("NumberIssued") = ds.Tables("Inventory").Rows(0).Item("NumberIssued") + ds.Tables("Inventory").Rows(0).Item("QtyInStock")
                            ds.Tables("Inventory").Rows(0).Item("QtyInStock") = 0
                            If ds.Tables("Inventory").Rows(0).Item("ReOrderQty") > ds.Tables("Inventory").Rows(0).Item("QtyInStock") Then
                                ds.Tables("Inventory").Rows(0).Item("NeedToReorder") = True
                            Else
                                ds.Tables("Inventory").Rows(0).Item("NeedToReorder") = False
                            End If
                        End If
                    End If
                End If
            End If
            ' The edit must be ended before Update, or the changed values are not treated as the
            ' row's current values.
            ds.Tables("Inventory").Rows(0).EndEdit()
            ' The builder attaches itself to the adapter and generates the UPDATE from the SELECT,
            ' so it must exist before Update runs.
            Dim objCmdBuilder As New OleDbCommandBuilder(da)
            da.Update(ds, "Inventory")
            ' Lets the UI process pending messages, such as repaints, after the write.
            Application.DoEvents()
        End If
    End Function
    ''' <summary>
    ''' Adds QtyToAdd purchase units to QtyInStock, converting them to inventory units with
    ''' Purchase_InventoryUnits. A non-blank BinLocation replaces the stored one. PB is used only
    ''' when the item is handed to disassembly. NumberIssued is left unchanged.
    ''' </summary>
    Public Sub ReceiveInventoryQty(ByVal StockNum As String, ByVal QtyToAdd As Integer, ByVal BinLocation As String, ByRef PB As ProgressBar)
        Dim cmd As OleDbCommand
        Dim da As New OleDbDataAdapter
        Dim ds As New DataSet
        Dim cn As New OleDb.OleDbConnection(GlobalS.ConnectionString1)
        Dim ai As New AssemblyInfo

        cmd = New OleDbCommand("Inventory", cn)
        cmd.Connection = cn

        ' Only the listed columns are fetched, so the generated update can change only these.
        cmd.CommandText = "SELECT  StockNum , QtyInStock , NeedToReorder , ReOrderQty , BinLocation , AutoNumber  , Purchase_InventoryUnits " & _
        ", Category FROM Inventory" & " WHERE StockNum = ? ORDER BY StockNum ;"
        cmd.Parameters.AddWithValue("@StockNum", StockNum)
        da.SelectCommand = cmd
        ds.Clear()
        da.Fill(ds, "Inventory")

        If ds.Tables("Inventory").Rows.Count > 0 Then

            ' Category is checked for null before it is compared with a string.
            If GlobalS.CheckNull(ds.Tables("Inventory").Rows(0).Item("Category")) = False Then
                If ds.Tables("Inventory").Rows(0).Item("Category") = "AssemblyBOM" Then
                    Dim AsmType As String = ai.GetAssemblyType(StockNum)
                    ' A Disassemble-type assembly is passed to DisassembleAssemblyBomIntoInventory
                    ' with no warehouse, and the method returns without changing this row.
                    If AsmType = "Disassemble" Then
                        DisassembleAssemblyBomIntoInventory(StockNum, QtyToAdd, "", PB)
                        Exit Sub
                    End If
                End If
            End If

            If GlobalS.TrackAllInventoryQtyMovementFlag = 1 Then
                ' The expected result in the log uses Purchase_InventoryUnits exactly as stored.
                GlobalS.LogInventoryMovement(StockNum, "ReceiveInventoryQty", ds.Tables("Inventory").Rows(0).Item("QtyInStock"), QtyToAdd, "Add", ds.Tables("Inventory").Rows(0).Item("QtyInStock") + (QtyToAdd * ds.Tables("Inventory").Rows(0).Item("Purchase_InventoryUnits")))
            End If
            ds.Tables("Inventory").Rows(0).BeginEdit()
            ' A factor of 0 is treated as 1, and the 1 is saved back with the row, so the received
            ' quantity is never multiplied away.
            If ds.Tables("Inventory").Rows(0).Item("Purchase_InventoryUnits") = 0 Then
                ds.Tables("Inventory").Rows(0).Item("Purchase_InventoryUnits") = 1
            End If
            ' Purchase units become inventory units: QtyToAdd 3 with Purchase_InventoryUnits 12
            ' adds 36.
            ds.Tables("Inventory").Rows(0).Item("QtyInStock") = ds.Tables("Inventory").Rows(0).Item("QtyInStock") + (QtyToAdd * ds.Tables("Inventory").Rows(0).Item("Purchase_InventoryUnits"))
            If ds.Tables("Inventory").Rows(0).Item("ReOrderQty") > ds.Tables("Inventory").Rows(0).Item("QtyInStock") Then ds.Tables("Inventory").Rows(0).Item("NeedToReorder") = True Else ds.Tables("Inventory").Rows(0).Item("NeedToReorder") = False
            ' An empty or all-space BinLocation keeps the existing bin.
            If Len(Trim(BinLocation)) > 0 Then
                ds.Tables("Inventory").Rows(0).Item("BinLocation") = BinLocation
            End If
            ds.Tables("Inventory").Rows(0).EndEdit()
            Dim objCmdBuilder As New OleDbCommandBuilder(da)
            da.Update(ds, "Inventory")
            Application.DoEvents()
        End If
    End Sub
    ''' <summary>
    ''' Receives stock into several warehouses at once. Dt rows 0 to NumberOfWarehouses - 1 each
    ''' supply WareHouseNum, RecvQty and BinLocation, so Dt needs at least NumberOfWarehouses rows.
    ''' Each row's quantity is added to that warehouse's prefixed QtyInStock, and all changes are
    ''' saved in one update.
    ''' </summary>
    Public Sub ReceiveMultiInventoryQty(ByVal StockNum As String, ByVal Dt As DataTable, ByVal NumberOfWarehouses As Integer, ByRef PB As ProgressBar)
        Dim cmd As OleDbCommand
        Dim da As New OleDbDataAdapter
        Dim ds As New DataSet
        Dim cn As New OleDb.OleDbConnection(GlobalS.ConnectionString1)
        Dim ai As New AssemblyInfo

        cmd = New OleDbCommand("Inventory", cn)
        cmd.Connection = cn

        cmd.CommandText = "SELECT  * FROM Inventory" & " WHERE StockNum = ? ORDER BY StockNum ;"
        cmd.Parameters.AddWithValue("@StockNum", StockNum)
        da.SelectCommand = cmd
        ds.Clear()
        da.Fill(ds, "Inventory")

        ' When no item matches StockNum, nothing is changed.
        If ds.Tables("Inventory").Rows.Count = 0 Then Exit Sub

        ds.Tables("Inventory").Rows(0).BeginEdit()

        ' The conversion factor is normalised once, before the loop, and applies to every
        ' warehouse.
        If ds.Tables("Inventory").Rows(0).Item("Purchase_InventoryUnits") = 0 Then
            ds.Tables("Inventory").Rows(0).Item("Purchase_InventoryUnits") = 1
        End If

        For ii As Integer = 1 To NumberOfWarehouses
            ' The category check runs on each pass. For a Disassemble assembly it stops on the
            ' first pass and passes only Dt row 0 to disassembly. It exits before EndEdit and
            ' Update, so nothing in ds is saved.
            If GlobalS.CheckNull(ds.Tables("Inventory").Rows(0).Item("Category")) = False Then
                If ds.Tables("Inventory").Rows(0).Item("Category") = "AssemblyBOM" Then
                    Dim AsmType As String = ai.GetAssemblyType(StockNum)
                    If AsmType = "Disassemble" Then
                        DisassembleAssemblyBomIntoInventory(StockNum, Dt.Rows(ii - 1).Item("RecvQty"), Dt.Rows(ii - 1).Item("WareHouseNum"), PB)
                        Exit Sub
                    End If
                End If
            End If
            If GlobalS.TrackAllInventoryQtyMovementFlag = 1 Then
                GlobalS.LogInventoryMovement(StockNum, "ReceiveMultiInventoryQty", ds.Tables("Inventory").Rows(0).Item(Dt.Rows(ii - 1).Item("WareHouseNum") + "QtyInStock"), Dt.Rows(ii - 1).Item("RecvQty") * ds.Tables("Inventory").Rows(0).Item("Purchase_InventoryUnits"), "Add", ds.Tables("Inventory").Rows(0).Item(Dt.Rows(ii - 1).Item("WareHouseNum") + "QtyInStock") + (Dt.Rows(ii - 1).Item("RecvQty") * ds.Tables("Inventory").Rows(0).Item("Purchase_InventoryUnits")))
            End If
            ' The column is named from the Dt row: WareHouseNum "2" targets 2QtyInStock. RecvQty 4
            ' with Purchase_InventoryUnits 6 adds 24.
            ds.Tables("Inventory").Rows(0).Item(Dt.Rows(ii - 1).Item("WareHouseNum") + "QtyInStock") = ds.Tables("Inventory").Rows(0).Item(Dt.Rows(ii - 1).Item("WareHouseNum") + "QtyInStock") + (Dt.Rows(ii - 1).Item("RecvQty") * ds.Tables("Inventory").Rows(0).Item("Purchase_InventoryUnits"))
            ' Unlike the single-warehouse receive, a null BinLocation in Dt overwrites the
            ' warehouse bin with Nothing instead of keeping it.
            If GlobalS.CheckNull(Dt.Rows(ii - 1).Item("BinLocation")) = False Then ds.Tables("Inventory").Rows(0).Item(Dt.Rows(ii - 1).Item("WareHouseNum") + "BinLocation") = Dt.Rows(ii - 1).Item("BinLocation") Else ds.Tables("Inventory").Rows(0).Item(Dt.Rows(ii - 1).Item("WareHouseNum") + "BinLocation") = Nothing
            ' The reorder flag is recomputed only for the warehouse just received into.
            If ds.Tables("Inventory").Rows(0).Item(Dt.Rows(ii - 1).Item("WareHouseNum") + "ReOrderQty") > ds.Tables("Inventory").Rows(0).Item(Dt.Rows(ii - 1).Item("WareHouseNum") + "QtyInStock") Then ds.Tables("Inventory").Rows(0).Item(Dt.Rows(ii - 1).Item("WareHouseNum") + "NeedToReorder") = True Else ds.Tables("Inventory").Rows(0).Item(Dt.Rows(ii - 1).Item("WareHouseNum") + "NeedToReorder") = False
        Next
        ds.Tables("Inventory").Rows(0).EndEdit()
        Dim objCmdBuilder As New OleDbCommandBuilder(da)
        ' One Update writes every warehouse's changes, because they all sit in the same row.
        da.Update(ds, "Inventory")
        Application.DoEvents()
    End Sub
End Class
End Namespace
