' Handles the closing side of a work order's life: renaming it, removing its part rows, moving
' stock into work in progress, marking it closed and archiving its parts to XML. Every method
' follows the same pattern. It fills a DataSet through an OleDbDataAdapter, edits or deletes rows
' in memory, then builds an OleDbCommandBuilder so that Update can write the changes back.
' WorkOrder, WorkOrderShortParts and WorkOrderItems are read through ConnectionString3, and
' WorkOrderParts through ConnectionString2. CloseWorkOrderWithOutTransfer drives the closeout by
' calling CalculateWorkOrderAssyCost, CopyWorkOrderToClosedWorkOrders, DeleteWorkOrderParts and
' CloseWorkOrder, in that order.
Option Strict Off
Option Explicit On
Imports System.Data
Imports System.Data.OleDb
Imports System.IO
Namespace PRIDANIA
Partial Public Class WorkOrderInfo

    ''' <summary>
    ''' Updates the name and comment of the first WorkOrder row matched by WorkOrderNum. It does
    ''' nothing when no row matches.
    ''' </summary>
    Public Sub ChangeWorkOrderName(ByVal WorkOrderNum As String, ByVal WorkOrderName As String, ByVal Comment As String)
        Dim MyOleDbDataAdapter As New OleDbDataAdapter
        Dim MyDataSet As New DataSet
        Dim MyOleDbConnection As OleDbConnection
        Dim MyOleDbCommand As OleDbCommand
        Dim MyOleDbCommandBuilder As OleDbCommandBuilder


        '2. Create and then open up the connection.
        MyOleDbConnection = New OleDbConnection(GlobalS.ConnectionString3)

        '3. Create command that will get all of our data.
        MyOleDbCommand = New OleDbCommand("WorkOrder", MyOleDbConnection)
        MyOleDbCommand.Connection = MyOleDbConnection
        MyOleDbCommand.CommandText = "SELECT * FROM WorkOrder WHERE WorkOrderNum LIKE ? ORDER BY WorkOrderNum ;"
        ' A Nothing work order number is sent as an empty string rather than as a null parameter.
        ' Because the match uses LIKE, a value containing wildcards could match several rows, and
        ' only row 0 is edited below.
        MyOleDbCommand.Parameters.AddWithValue("WorkOrderNum", If(WorkOrderNum, ""))

        MyOleDbDataAdapter.SelectCommand = MyOleDbCommand

        '4. Create the DataSet.
        MyDataSet.Clear()
        ' Fill opens and closes the connection by itself, which is why the connection is never
        ' opened explicitly.
        MyOleDbDataAdapter.Fill(MyDataSet, "WorkOrder")
        If MyDataSet.Tables("WorkOrder").Rows.Count = 0 Then Exit Sub


        ' A blank argument leaves its field as it is. Microsoft.VisualBasic's Trim turns Nothing
        ' into an empty string, so passing Nothing or "  " keeps the stored value instead of
        ' overwriting it.
        MyDataSet.Tables("WorkOrder").Rows(0).BeginEdit()
        If Len(Trim(WorkOrderName)) > 0 Then MyDataSet.Tables("WorkOrder").Rows(0).Item("WorkOrderName") = WorkOrderName
        If Len(Trim(Comment)) > 0 Then MyDataSet.Tables("WorkOrder").Rows(0).Item("WOComment") = Comment

        MyDataSet.Tables("WorkOrder").Rows(0).EndEdit()

        ' The builder derives the UPDATE statement from the SELECT, so the table needs a primary
        ' key for Update to succeed. Update writes only rows whose state changed, which here is
        ' row 0.
        MyOleDbCommandBuilder = New OleDbCommandBuilder(MyOleDbDataAdapter) 'Got to create a new command builder before doing the update
        MyOleDbDataAdapter.Update(MyDataSet, "WorkOrder")
    End Sub

    ''' <summary>
    ''' Deletes every WorkOrderParts row of the work order whose AssemblyNumber equals AssyNum once
    ''' both are trimmed. Rows for other assemblies are left untouched.
    ''' </summary>
    Public Sub DeleteWorkOrderParts(ByVal WorkOrderNum As String, ByVal AssyNum As String)
        Dim MyOleDbDataAdapter As New OleDbDataAdapter
        Dim MyDataSet As New DataSet
        Dim MyOleDbConnection As OleDbConnection
        Dim MyOleDbCommand As OleDbCommand
        Dim MyOleDbCommandBuilder As OleDbCommandBuilder
        Dim inv As New InventoryInfo
        Dim i As Integer

        '2. Create and then open up the connection.
        MyOleDbConnection = New OleDbConnection(GlobalS.ConnectionString2)

        '3. Create command that will get all of our data.
        MyOleDbCommand = New OleDbCommand("WorkOrderParts", MyOleDbConnection)
        MyOleDbCommand.Connection = MyOleDbConnection
        MyOleDbCommand.CommandText = "SELECT * FROM WorkOrderParts WHERE WorkOrderNum  LIKE ? ORDER BY AssemblyNumber ;"
        MyOleDbCommand.Parameters.AddWithValue("WorkOrderNum", If(WorkOrderNum, ""))
        MyOleDbDataAdapter.SelectCommand = MyOleDbCommand

        '4. Create the DataSet.
        MyDataSet.Clear()
        MyOleDbDataAdapter.Fill(MyDataSet, "WorkOrderParts")
        If MyDataSet.Tables("WorkOrderParts").Rows.Count = 0 Then Exit Sub

        ' Delete only marks an unchanged row as Deleted and keeps it in Rows until the changes are
        ' accepted. The index i - 1 therefore keeps pointing at the same row throughout the loop.
        For i = 1 To MyDataSet.Tables("WorkOrderParts").Rows.Count

            ' Both sides are trimmed, so a stored "A100  " matches an AssyNum of "A100".
            ' Non-matching rows jump straight to the end of the loop body.
            If Trim(MyDataSet.Tables("WorkOrderParts").Rows(i - 1).Item("AssemblyNumber")) <> Trim(AssyNum) Then GoTo NextRecord

            MyDataSet.Tables("WorkOrderParts").Rows(i - 1).Delete()

NextRecord:

        Next
        ' Update sends one DELETE for each row marked above. If no row matched the assembly,
        ' nothing is written.
        MyOleDbCommandBuilder = New OleDbCommandBuilder(MyOleDbDataAdapter) 'Got to create a new command builder before doing the update
        MyOleDbDataAdapter.Update(MyDataSet, "WorkOrderParts")

    End Sub
    ''' <summary>
    ''' Deletes every WorkOrderParts row of the work order, whatever its assembly, and exits early
    ''' when there are none.
    ''' </summary>
    Public Sub DeleteCompleteWorkOrderParts(ByVal WorkOrderNum As String)
        Dim MyOleDbDataAdapter As New OleDbDataAdapter
        Dim MyDataSet As New DataSet
        Dim MyOleDbConnection As OleDbConnection
        Dim MyOleDbCommand As OleDbCommand
        Dim MyOleDbCommandBuilder As OleDbCommandBuilder
        Dim inv As New InventoryInfo
        Dim i As Integer

        '2. Create and then open up the connection.
        MyOleDbConnection = New OleDbConnection(GlobalS.ConnectionString2)

        '3. Create command that will get all of our data.
        MyOleDbCommand = New OleDbCommand("WorkOrderParts", MyOleDbConnection)
        MyOleDbCommand.Connection = MyOleDbConnection
        MyOleDbCommand.CommandText = "SELECT * FROM WorkOrderParts WHERE WorkOrderNum  LIKE ? ORDER BY AssemblyNumber ;"
        MyOleDbCommand.Parameters.AddWithValue("WorkOrderNum", If(WorkOrderNum, ""))
        MyOleDbDataAdapter.SelectCommand = MyOleDbCommand

        '4. Create the DataSet.
        MyDataSet.Clear()
        MyOleDbDataAdapter.Fill(MyDataSet, "WorkOrderParts")
        If MyDataSet.Tables("WorkOrderParts").Rows.Count = 0 Then Exit Sub

        For i = 1 To MyDataSet.Tables("WorkOrderParts").Rows.Count

            MyDataSet.Tables("WorkOrderParts").Rows(i - 1).Delete()

        Next
        MyOleDbCommandBuilder = New OleDbCommandBuilder(MyOleDbDataAdapter) 'Got to create a new command builder before doing the update
        MyOleDbDataAdapter.Update(MyDataSet, "WorkOrderParts")

    End Sub

    ''' <summary>
    ''' Moves up to Qty of ChildPartNum from warehouse stock into the part's QtyInWIP and records
    ''' any shortfall. It first clears the existing short row for the part, then either takes the
    ''' full quantity or takes all available stock and writes a new WorkOrderShortParts row for the
    ''' rest. TmpNumRemoved returns the number actually taken from stock.
    ''' </summary>
    Public Sub RemoveSinglePartFromInvAndUpdateShortage(ByVal WorkOrderNum As String, ByVal AssyNum As String, ByVal ChildPartNum As String, ByVal ItemNumber As Integer, ByVal Qty As Integer, ByVal WarehouseNum As String, ByRef TmpNumRemoved As Integer)
        Dim MyOleDbDataAdapter As New OleDbDataAdapter
        Dim MyDataSet As New DataSet
        Dim MyOleDbConnection As OleDbConnection
        Dim MyOleDbCommand As OleDbCommand
        Dim MyOleDbCommandBuilder As OleDbCommandBuilder
        Dim inv As New InventoryInfo
        Dim tmpSuccess As Integer
        Dim MyNewRow As DataRow
        Dim QtyInStock As Integer
        Dim MyShortRowCollection As DataRowCollection
        Dim QtyShort As Integer

        Dim MyOleDbDataAdapter2 As OleDbDataAdapter
        Dim MyDataSet2 As DataSet
        Dim MyOleDbConnection2 As OleDbConnection
        Dim MyOleDbCommand2 As OleDbCommand
        Dim MyOleDbCommandBuilder2 As OleDbCommandBuilder
        MyOleDbDataAdapter2 = New OleDbDataAdapter
        MyDataSet2 = New DataSet

        '2. Create and then open up the connection.
        MyOleDbConnection = New OleDbConnection(GlobalS.ConnectionString3)

        '3. Create command that will get all of our data.
        MyOleDbCommand = New OleDbCommand("WorkOrderShortParts", MyOleDbConnection)

        MyOleDbConnection2 = New OleDbConnection(GlobalS.ConnectionString2)
        MyOleDbCommand2 = New OleDbCommand("WorkOrderParts", MyOleDbConnection2)

        MyOleDbCommand.Connection = MyOleDbConnection
        MyOleDbCommand.CommandText = "SELECT * FROM WorkOrderShortParts WHERE WorkOrderNum  LIKE ? AND AssemblyNumber LIKE ? AND ChildPartNum LIKE ? ORDER BY AssemblyNumber ;"
        MyOleDbCommand.Parameters.AddWithValue("WorkOrderNum", If(WorkOrderNum, ""))
        MyOleDbCommand.Parameters.AddWithValue("AssemblyNumber", If(AssyNum, ""))
        MyOleDbCommand.Parameters.AddWithValue("ChildPartNum", If(ChildPartNum, ""))

        MyOleDbDataAdapter.SelectCommand = MyOleDbCommand

        '4. Create the DataSet.
        MyDataSet.Clear()
        MyOleDbDataAdapter.Fill(MyDataSet, "WorkOrderShortParts")

        ' Only the first matching short row is removed. The shortage is recalculated from scratch
        ' below.
        If MyDataSet.Tables("WorkOrderShortParts").Rows.Count > 0 Then
            MyDataSet.Tables("WorkOrderShortParts").Rows(0).Delete()
        End If

        MyOleDbCommandBuilder = New OleDbCommandBuilder(MyOleDbDataAdapter)
        ' The delete is committed before any new short row is added. After Update accepts the
        ' changes, the deleted row leaves the collection, so the table is empty again when only
        ' one row matched.
        MyOleDbDataAdapter.Update(MyDataSet, "WorkOrderShortParts")

        ' This is a live reference to the table's Rows, so the row added through it later goes
        ' into the same table that the second Update writes.
        MyShortRowCollection = MyDataSet.Tables("WorkOrderShortParts").Rows

        MyOleDbCommand2.Connection = MyOleDbConnection2

        MyOleDbCommand2.CommandText = "SELECT * FROM WorkOrderParts WHERE WorkOrderNum  LIKE ? AND AssemblyNumber LIKE ? AND ChildPartNum LIKE ? ORDER BY AssemblyNumber ;"
        MyOleDbCommand2.Parameters.AddWithValue("WorkOrderNum", If(WorkOrderNum, ""))
        MyOleDbCommand2.Parameters.AddWithValue("AssemblyNumber", If(AssyNum, ""))
        MyOleDbCommand2.Parameters.AddWithValue("ChildPartNum", If(ChildPartNum, ""))

        MyOleDbDataAdapter2.SelectCommand = MyOleDbCommand2

        '4. Create the DataSet.
        MyDataSet2.Clear()
        MyOleDbDataAdapter2.Fill(MyDataSet2, "WorkOrderParts")
        ' When the part has no WorkOrderParts row, the method ends here after the short row has
        ' already been deleted. No stock moves, and TmpNumRemoved keeps the value the caller
        ' passed in.
        If MyDataSet2.Tables("WorkOrderParts").Rows.Count = 0 Then Exit Sub

        QtyInStock = inv.GetQtyInStock(ChildPartNum, WarehouseNum)
        ' Example: Qty 10 with 12 in stock subtracts 10 from stock, raises QtyInWIP by 10 and
        ' returns 10, and no short row is written.
        If QtyInStock >= Qty Then
            tmpSuccess = inv.SubtractQtyFromStock(ChildPartNum, Qty, WarehouseNum)

            MyDataSet2.Tables("WorkOrderParts").Rows(0).BeginEdit()
            MyDataSet2.Tables("WorkOrderParts").Rows(0).Item("QtyInWIP") = MyDataSet2.Tables("WorkOrderParts").Rows(0).Item("QtyInWIP") + Qty
            MyDataSet2.Tables("WorkOrderParts").Rows(0).EndEdit()
            MyOleDbCommandBuilder2 = New OleDbCommandBuilder(MyOleDbDataAdapter2)
            MyOleDbDataAdapter2.Update(MyDataSet2, "WorkOrderParts")
            TmpNumRemoved = Qty
            Exit Sub
        End If
        ' Example: Qty 10 with 4 in stock gives a short row with QtyShort 6, subtracts 4 from
        ' stock, raises QtyInWIP by 4 and returns 4. With 0 in stock, the short row holds all 10
        ' and nothing moves.
        QtyShort = Qty - QtyInStock

        MyNewRow = MyDataSet.Tables("WorkOrderShortParts").NewRow
        MyNewRow.Item("WorkOrderNum") = WorkOrderNum
        MyNewRow.Item("AssemblyNumber") = Trim(AssyNum)
        MyNewRow.Item("ChildPartNum") = ChildPartNum
        MyNewRow.Item("ItemNumber") = ItemNumber
        MyNewRow.Item("QtyShort") = Qty - QtyInStock
        MyShortRowCollection.Add(MyNewRow)

        tmpSuccess = inv.SubtractQtyFromStock(ChildPartNum, QtyInStock, WarehouseNum)
        MyDataSet2.Tables("WorkOrderParts").Rows(0).BeginEdit()
        MyDataSet2.Tables("WorkOrderParts").Rows(0).Item("QtyInWIP") = MyDataSet2.Tables("WorkOrderParts").Rows(0).Item("QtyInWIP") + QtyInStock
        MyDataSet2.Tables("WorkOrderParts").Rows(0).EndEdit()
        MyOleDbCommandBuilder2 = New OleDbCommandBuilder(MyOleDbDataAdapter2)
        MyOleDbDataAdapter2.Update(MyDataSet2, "WorkOrderParts")

        ' A fresh builder supplies the INSERT command for the newly added short row.
        MyOleDbCommandBuilder = New OleDbCommandBuilder(MyOleDbDataAdapter)
        MyOleDbDataAdapter.Update(MyDataSet, "WorkOrderShortParts")
        TmpNumRemoved = QtyInStock

    End Sub

    ''' <summary>
    ''' Marks the first matching WorkOrder row as closed, stamps it with today's date and stores the
    ''' totals passed in by the caller.
    ''' </summary>
    Public Sub CloseWorkOrder(ByVal WorkOrderNum As String, ByVal TotalHrs As Single, ByVal TotalCost As Single)
        Dim MyOleDbDataAdapter As New OleDbDataAdapter
        Dim MyDataSet As New DataSet
        Dim MyOleDbConnection As OleDbConnection
        Dim MyOleDbCommand As OleDbCommand
        Dim MyOleDbCommandBuilder As OleDbCommandBuilder

        '2. Create and then open up the connection.
        MyOleDbConnection = New OleDbConnection(GlobalS.ConnectionString3)

        '3. Create command that will get all of our data.
        MyOleDbCommand = New OleDbCommand("WorkOrder", MyOleDbConnection)
        MyOleDbCommand.Connection = MyOleDbConnection
        MyOleDbCommand.CommandText = "SELECT * FROM WorkOrder WHERE WorkOrderNum LIKE ? ORDER BY WorkOrderNum ;"
        MyOleDbCommand.Parameters.AddWithValue("WorkOrderNum", If(WorkOrderNum, ""))

        MyOleDbDataAdapter.SelectCommand = MyOleDbCommand

        '4. Create the DataSet.
        MyDataSet.Clear()
        MyOleDbDataAdapter.Fill(MyDataSet, "WorkOrder")
        If MyDataSet.Tables("WorkOrder").Rows.Count = 0 Then Exit Sub


        MyDataSet.Tables("WorkOrder").Rows(0).BeginEdit()
        MyDataSet.Tables("WorkOrder").Rows(0).Item("WOClosed") = True
        ' The close date is stored as text formatted with GlobalS.ComputerDateFormat, not as a
        ' date value.
        MyDataSet.Tables("WorkOrder").Rows(0).Item("WODateClosed") = Format(Now, GlobalS.ComputerDateFormat)
        MyDataSet.Tables("WorkOrder").Rows(0).Item("WOTotalHours") = TotalHrs
        MyDataSet.Tables("WorkOrder").Rows(0).Item("WOTotalCost") = TotalCost
        MyDataSet.Tables("WorkOrder").Rows(0).EndEdit()

        MyOleDbCommandBuilder = New OleDbCommandBuilder(MyOleDbDataAdapter) 'Got to create a new command builder before doing the update
        MyOleDbDataAdapter.Update(MyDataSet, "WorkOrder")
    End Sub

    ''' <summary>
    ''' Returns every WorkOrder row whose WOClosed is true, ordered by number, in a table named
    ''' "WorkOrder". The table is empty when no order is closed.
    ''' </summary>
    Public Function GetClosedWorkOrderNumbers() As DataSet
        Dim MyOleDbDataAdapter As New OleDbDataAdapter
        Dim MyDataSet As New DataSet
        Dim MyOleDbConnection As OleDbConnection
        Dim MyOleDbCommand As OleDbCommand
        Dim tmpSQLClosed As Boolean

        '2. Create and then open up the connection.
        MyOleDbConnection = New OleDbConnection(GlobalS.ConnectionString3)

        '3. Create command that will get all of our data.
        MyOleDbCommand = New OleDbCommand("WorkOrder", MyOleDbConnection)
        tmpSQLClosed = True
        MyOleDbCommand.Connection = MyOleDbConnection
        ' Concatenation turns the Boolean into the text "True", which is placed directly into the
        ' SQL and compared against WOClosed.
        MyOleDbCommand.CommandText = "SELECT * FROM WorkOrder WHERE WOClosed =  " & tmpSQLClosed & " ORDER BY WorkOrderNum ;"
        MyOleDbDataAdapter.SelectCommand = MyOleDbCommand

        '4. Create the DataSet.
        MyDataSet.Clear()
        MyOleDbDataAdapter.Fill(MyDataSet, "WorkOrder")
        GetClosedWorkOrderNumbers = MyDataSet

    End Function
    ''' <summary>
    ''' Same query as GetClosedWorkOrderNumbers with the Boolean set to False, so it returns the
    ''' orders that are still open.
    ''' </summary>
    Public Function GetOpenWorkOrderNumbers() As DataSet
        Dim MyOleDbDataAdapter As New OleDbDataAdapter
        Dim MyDataSet As New DataSet
        Dim MyOleDbConnection As OleDbConnection
        Dim MyOleDbCommand As OleDbCommand
        Dim tmpSQLClosed As Boolean

        '2. Create and then open up the connection.
        MyOleDbConnection = New OleDbConnection(GlobalS.ConnectionString3)

        '3. Create command that will get all of our data.
        MyOleDbCommand = New OleDbCommand("WorkOrder", MyOleDbConnection)
        tmpSQLClosed = False
        MyOleDbCommand.Connection = MyOleDbConnection
        MyOleDbCommand.CommandText = "SELECT * FROM WorkOrder WHERE WOClosed =  " & tmpSQLClosed & " ORDER BY WorkOrderNum ;"
        MyOleDbDataAdapter.SelectCommand = MyOleDbCommand

        '4. Create the DataSet.
        MyDataSet.Clear()
        MyOleDbDataAdapter.Fill(MyDataSet, "WorkOrder")
        GetOpenWorkOrderNumbers = MyDataSet

    End Function

    ''' <summary>
    ''' Closes a work order in one pass. It deletes all its short rows, closes each WorkOrderItems
    ''' row with its labor hours and unit cost, archives the parts to XML, deletes the parts
    ''' assembly by assembly, and finally closes the WorkOrder header with the summed totals. The
    ''' same progress bar is reused for three loops, with its Maximum reset before each one.
    ''' </summary>
    Public Sub CloseWorkOrderWithOutTransfer(ByVal WorkOrderNum As String, ByRef PB As ProgressBar)
        ' Closeout code to process closeout without data transfers.
        ' Does not account for record locking conflicts.
        Dim MyOleDbDataAdapter As New OleDbDataAdapter
        Dim MyDataSet As New DataSet
        Dim MyOleDbConnection As OleDbConnection
        Dim MyOleDbCommand As OleDbCommand
        Dim MyOleDbCommandBuilder As OleDbCommandBuilder
        Dim i As Integer
        Dim AssyInfo As New AssemblyInfo
        Dim ItemUnitCost As Single
        Dim TotalLaborCost As Single
        Dim ItemLaborHrs As Single
        Dim ItemTotalLaborHrs As Single
        Dim ItemTotalLaborCost As Single
        Dim TotalHrs As Single
        Dim TotalCost As Single
        Dim MyOleDbDataAdapter2 As OleDbDataAdapter
        Dim MyDataSet2 As DataSet
        Dim MyOleDbConnection2 As OleDbConnection
        Dim MyOleDbCommand2 As OleDbCommand
        Dim MyOleDbCommandBuilder2 As OleDbCommandBuilder
        MyOleDbDataAdapter2 = New OleDbDataAdapter
        MyDataSet2 = New DataSet

        '2. Create and then open up the connection.
        MyOleDbConnection = New OleDbConnection(GlobalS.ConnectionString3)

        '3. Create command to identify i.  Takes away the item numbers of parts to be picked.
        MyOleDbCommand = New OleDbCommand("WorkOrderShortParts", MyOleDbConnection)
        MyOleDbCommand.Connection = MyOleDbConnection
        MyOleDbCommand.CommandText = "SELECT * FROM WorkOrderShortParts WHERE WorkOrderNum  LIKE ? ORDER BY AssemblyNumber ;"
        MyOleDbCommand.Parameters.AddWithValue("WorkOrderNum", If(WorkOrderNum, ""))
        MyOleDbDataAdapter.SelectCommand = MyOleDbCommand

        '4. Create the DataSet.
        MyDataSet.Clear()
        MyOleDbDataAdapter.Fill(MyDataSet, "WorkOrderShortParts")
        ' Maximum is only reset when there are rows. With no rows the loop below never runs, so
        ' Value never exceeds a stale Maximum.
        If MyDataSet.Tables("WorkOrderShortParts").Rows.Count > 0 Then
            ' Show progress bar if length of routine is expected to take much time.
            PB.Maximum = MyDataSet.Tables("WorkOrderShortParts").Rows.Count
            PB.Visible = True
        End If
        For i = 1 To MyDataSet.Tables("WorkOrderShortParts").Rows.Count
            PB.Value = i ' Update progress bar during long routine.
            ' Every short row of the order is marked for deletion. Rows stay indexed until Update.
            MyDataSet.Tables("WorkOrderShortParts").Rows(i - 1).Delete()
        Next
        MyOleDbCommandBuilder = New OleDbCommandBuilder(MyOleDbDataAdapter) 'Got to create a new command builder before doing the update
        MyOleDbDataAdapter.Update(MyDataSet, "WorkOrderShortParts")

        '3. Create command to identify all assemblies built in work order.
        MyOleDbConnection2 = New OleDbConnection(GlobalS.ConnectionString3)
        ' Corrected database path.  Was "GlobalS.ConnectionString2"
        MyOleDbCommand2 = New OleDbCommand("WorkOrderItems", MyOleDbConnection2)
        ' The items table is read through ConnectionString3, the same database as WorkOrder, and
        ' not through the parts database.
        MyOleDbCommand2.Connection = MyOleDbConnection2
        MyOleDbCommand2.CommandText = "SELECT * FROM WorkOrderItems WHERE WorkOrderNum  LIKE ? ORDER BY AssemblyNum ;"
        MyOleDbCommand2.Parameters.AddWithValue("WorkOrderNum", If(WorkOrderNum, ""))
        MyOleDbDataAdapter2.SelectCommand = MyOleDbCommand2

        '4. Create the DataSet.
        MyDataSet2.Clear()
        MyOleDbDataAdapter2.Fill(MyDataSet2, "WorkOrderItems")
        If MyDataSet2.Tables("WorkOrderItems").Rows.Count > 0 Then
            ' Set progress bar length and make it visible...
            PB.Maximum = MyDataSet2.Tables("WorkOrderItems").Rows.Count
            PB.Visible = True
        End If
        For i = 1 To MyDataSet2.Tables("WorkOrderItems").Rows.Count
            PB.Value = i ' Update progress bar during long routine.
            ' Example: 1.5 labor hours per assembly times an ItemQty of 4 gives 6 hours stored on
            ' the item.
            ItemLaborHrs = AssyInfo.GetAssemblyLaborHrs(MyDataSet2.Tables("WorkOrderItems").Rows(i - 1).Item("AssemblyNum"))
            ItemTotalLaborHrs = ItemLaborHrs * MyDataSet2.Tables("WorkOrderItems").Rows(i - 1).Item("ItemQty")
            ' The cost must be read here, while the WorkOrderParts rows still exist. The delete
            ' loop further down removes them.
            ItemUnitCost = CalculateWorkOrderAssyCost(WorkOrderNum, MyDataSet2.Tables("WorkOrderItems").Rows(i - 1).Item("AssemblyNum"))
            MyDataSet2.Tables("WorkOrderItems").Rows(i - 1).BeginEdit()
            MyDataSet2.Tables("WorkOrderItems").Rows(i - 1).Item("ItemClosed") = True
            MyDataSet2.Tables("WorkOrderItems").Rows(i - 1).Item("ItemDateClosed") = Format(Now, GlobalS.ComputerDateFormat)
            MyDataSet2.Tables("WorkOrderItems").Rows(i - 1).Item("ItemLaborHrs") = ItemTotalLaborHrs
            MyDataSet2.Tables("WorkOrderItems").Rows(i - 1).Item("ItemUnitCost") = ItemUnitCost
            MyDataSet2.Tables("WorkOrderItems").Rows(i - 1).Item("NumAssyReturnedToStock") = 0
            MyDataSet2.Tables("WorkOrderItems").Rows(i - 1).EndEdit()
            ' The totals are read back from the row just edited. With a unit cost of 11.00 and an
            ' ItemQty of 4, the item adds 44.00 to TotalCost.
            TotalHrs = TotalHrs + MyDataSet2.Tables("WorkOrderItems").Rows(i - 1).Item("ItemLaborHrs")
            TotalCost = TotalCost + (MyDataSet2.Tables("WorkOrderItems").Rows(i - 1).Item("ItemUnitCost") * MyDataSet2.Tables("WorkOrderItems").Rows(i - 1).Item("ItemQty"))
        Next
        ' Writes the closed flag, date, hours and cost of every item in a single Update.
        MyOleDbCommandBuilder2 = New OleDbCommandBuilder(MyOleDbDataAdapter2)
        MyOleDbDataAdapter2.Update(MyDataSet2, "WorkOrderItems")

        'Make Copy of all WorkOrderParts records with this WorkOrderNum
        CopyWorkOrderToClosedWorkOrders(WorkOrderNum)
        ' Adjusted progress bar for delete loop
        If MyDataSet2.Tables("WorkOrderItems").Rows.Count > 0 Then
            PB.Maximum = MyDataSet2.Tables("WorkOrderItems").Rows.Count
            PB.Visible = True
        End If
        ' Parts are deleted only after the archive copy above. If writing the XML throws, the
        ' method stops before this point and the parts remain.
        For i = 1 To MyDataSet2.Tables("WorkOrderItems").Rows.Count
            PB.Value = i ' Update progress bar for long delete loop
            DeleteWorkOrderParts(WorkOrderNum, MyDataSet2.Tables("WorkOrderItems").Rows(i - 1).Item("AssemblyNum"))
        Next
        ' The header gets the sums built in the item loop.
        CloseWorkOrder(WorkOrderNum, TotalHrs, TotalCost)

    End Sub
    ''' <summary>
    ''' Returns the summed PartUnitCost times QtyRequired over the work order's WorkOrderParts rows
    ''' for one assembly. For example, parts at 2 × 3.00 and 1 × 5.00 give 11.00.
    ''' </summary>
    Public Function CalculateWorkOrderAssyCost(ByVal WorkOrderNum As String, ByVal AssyNum As String) As Single
        Dim MyOleDbDataAdapter As New OleDbDataAdapter
        Dim MyDataSet As New DataSet
        Dim MyOleDbConnection As OleDbConnection
        Dim MyOleDbCommand As OleDbCommand
        Dim i As Integer
        Dim tmpTotalAmt As Single

        '2. Create and then open up the connection.
        MyOleDbConnection = New OleDbConnection(GlobalS.ConnectionString2)

        '3. Create command that will get all of our data.
        MyOleDbCommand = New OleDbCommand("WorkOrderParts", MyOleDbConnection)
        MyOleDbCommand.Connection = MyOleDbConnection
        MyOleDbCommand.CommandText = "SELECT * FROM WorkOrderParts WHERE WorkOrderNum  LIKE ? AND AssemblyNumber LIKE ? ORDER BY AssemblyNumber ;"
        MyOleDbCommand.Parameters.AddWithValue("WorkOrderNum", If(WorkOrderNum, ""))
        MyOleDbCommand.Parameters.AddWithValue("AssemblyNumber", If(AssyNum, ""))
        MyOleDbDataAdapter.SelectCommand = MyOleDbCommand

        '4. Create the DataSet.
        MyDataSet.Clear()
        MyOleDbDataAdapter.Fill(MyDataSet, "WorkOrderParts")
        ' With no parts for the assembly, the cost is 0 instead of an error.
        If MyDataSet.Tables("WorkOrderParts").Rows.Count = 0 Then
            CalculateWorkOrderAssyCost = 0
            Exit Function
        End If


        ' tmpTotalAmt starts at 0 as a Single local, so the sum begins from zero on every call.
        For i = 1 To MyDataSet.Tables("WorkOrderParts").Rows.Count
            tmpTotalAmt = tmpTotalAmt + (MyDataSet.Tables("WorkOrderParts").Rows(i - 1).Item("PartUnitCost") * MyDataSet.Tables("WorkOrderParts").Rows(i - 1).Item("QtyRequired"))
        Next
        CalculateWorkOrderAssyCost = tmpTotalAmt
    End Function
    ''' <summary>
    ''' Saves the work order's WorkOrderParts rows to an XML file named after the work order in
    ''' GlobalS.SystemClosedWOPath, as called from the closeout before the parts are deleted.
    ''' </summary>
    Public Sub CopyWorkOrderToClosedWorkOrders(ByVal WorkOrderNum As String)
        Dim MyOleDbDataAdapter As New OleDbDataAdapter
        Dim MyDataSet As New DataSet
        Dim MyOleDbConnection As OleDbConnection
        Dim MyOleDbCommand As OleDbCommand
        Dim tmpClosedPath As String

        '2. Create and then open up the connection.
        MyOleDbConnection = New OleDbConnection(GlobalS.ConnectionString2)

        '3. Create command that will get all of our data.
        MyOleDbCommand = New OleDbCommand("WorkOrderParts", MyOleDbConnection)
        tmpClosedPath = GlobalS.SystemClosedWOPath
        MyOleDbCommand.Connection = MyOleDbConnection
        ' Rows with a QtyRequired of zero or less are left out of the archive.
        MyOleDbCommand.CommandText = "SELECT * FROM WorkOrderParts WHERE WorkOrderNum  LIKE ? AND QtyRequired > 0  ORDER BY AssemblyNumber ;"
        MyOleDbCommand.Parameters.AddWithValue("WorkOrderNum", If(WorkOrderNum, ""))

        MyOleDbDataAdapter.SelectCommand = MyOleDbCommand

        '4. Create the DataSet.
        MyDataSet.Clear()
        ' WriteXml writes the data without a schema by default, so the file holds one
        ' WorkOrderParts element per row.
        MyOleDbDataAdapter.Fill(MyDataSet, "WorkOrderParts")
        ' The path and the number are joined directly, so SystemClosedWOPath must end with a
        ' directory separator. Any exception from the write is passed on to the caller, so the
        ' closing routine stops before the parts are deleted.
        MyDataSet.WriteXml(tmpClosedPath & WorkOrderNum & ".xml")

    End Sub

    ''' <summary>
    ''' Writes an archive file like CopyWorkOrderToClosedWorkOrders, but it includes every part row
    ''' regardless of QtyRequired and gives the caller no sign of failure.
    ''' </summary>
    Public Sub CopyWorkOrderToClosedWorkOrders1(ByVal WorkOrderNum As String)
        Dim MyOleDbDataAdapter As New OleDbDataAdapter
        Dim MyDataSet As New DataSet
        Dim MyOleDbConnection As OleDbConnection
        Dim MyOleDbCommand As OleDbCommand
        Dim tmpClosedPath As String

        '2. Create and then open up the connection.
        MyOleDbConnection = New OleDbConnection(GlobalS.ConnectionString2)

        '3. Create command that will get all of our data.
        MyOleDbCommand = New OleDbCommand("WorkOrderParts", MyOleDbConnection)
        ' The folder part of the path is upper-cased before the work order number is appended.
        tmpClosedPath = UCase(GlobalS.SystemClosedWOPath)
        MyOleDbCommand.Connection = MyOleDbConnection
        MyOleDbCommand.CommandText = "SELECT * FROM WorkOrderParts WHERE WorkOrderNum  LIKE ?  ORDER BY AssemblyNumber ;"
        MyOleDbCommand.Parameters.AddWithValue("WorkOrderNum", If(WorkOrderNum, ""))

        MyOleDbDataAdapter.SelectCommand = MyOleDbCommand

        '4. Create the DataSet.
        MyDataSet.Clear()
        MyOleDbDataAdapter.Fill(MyDataSet, "WorkOrderParts")
        ' Any error while writing is caught and discarded, so a failed write returns normally and
        ' leaves no file behind.
        Try
            MyDataSet.WriteXml(tmpClosedPath & WorkOrderNum & ".xml")
        Catch ex As Exception

        End Try


    End Sub

End Class
End Namespace
