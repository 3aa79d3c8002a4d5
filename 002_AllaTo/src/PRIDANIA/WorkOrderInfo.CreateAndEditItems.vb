' Reads and writes work-order records in an OLE DB database: the header rows in WorkOrder, the
' line items in WorkOrderItems, a parts snapshot in WorkOrderParts and the running counter in
' LastWONum. Every method follows the same pattern. It builds its own connection, command and
' adapter, fills a DataSet, changes rows in memory, and writes them back with Update through an
' OleDbCommandBuilder. Nothing is shared between calls except the class's connection strings and
' settings. AddWorkorderItem returns the ItemsIndex it assigns, and CreateBOMSnapShot stamps a
' given ItemsIndex on each parts row, which links a snapshot to one item. Option Strict Off lets
' the code do arithmetic directly on DataRow values, which are Object.
Option Strict Off
Option Explicit On

Imports System.data.oledb

Namespace PRIDANIA
Partial Public Class WorkOrderInfo

    ''' <summary>
    ''' Increments the stored counter and returns the new value. If LastWONumber is 1041, the method
    ''' saves 1042 and returns 1042. If the table is empty, it returns 0 and writes nothing.
    ''' </summary>
    Public Function GetUpdateLastWoNum() As Integer
        Dim LastWoNumCommand As OleDbCommand
        Dim LastWoNumDataAdapter As New OleDbDataAdapter
        Dim LastWoNumDataSet As New DataSet
        Dim LastWoNumConnection As OleDbConnection

        ' No Open call is needed here, because Fill and Update open a closed connection themselves
        ' and close it again afterwards.
        LastWoNumConnection = New System.Data.OleDb.OleDbConnection(ConnectionString3)
        LastWoNumCommand = New System.Data.OleDb.OleDbCommand("LastWONum", LastWoNumConnection)
        LastWoNumCommand.Connection = LastWoNumConnection
        ' The rows are sorted ascending, so when the table holds more than one row, Rows(0) is the
        ' one with the smallest LastWONumber.
        LastWoNumCommand.CommandText = "SELECT * FROM LastWONum " & " ORDER BY LastWONumber ;"
        LastWoNumDataAdapter.SelectCommand = LastWoNumCommand
        LastWoNumDataSet.Clear()
        LastWoNumDataAdapter.Fill(LastWoNumDataSet, "LastWONum")

        If LastWoNumDataSet.Tables("LastWONum").Rows.Count = 0 Then
            Return 0
        End If
        LastWoNumDataSet.Tables("LastWONum").Rows(0).BeginEdit()
        ' This adds 1 to the Object value from the row, which works through late binding under
        ' Option Strict Off.
        LastWoNumDataSet.Tables("LastWONum").Rows(0).Item("LastWONumber") = LastWoNumDataSet.Tables("LastWONum").Rows(0).Item("LastWONumber") + 1
        LastWoNumDataSet.Tables("LastWONum").Rows(0).EndEdit()
        ' Creating the command builder gives the adapter its UPDATE command, which is generated
        ' from the SELECT. Without it, Update would fail on the modified row.
        Dim LastWoNumBuilder As New OleDbCommandBuilder(LastWoNumDataAdapter)
        LastWoNumDataAdapter.Update(LastWoNumDataSet, "LastWONum")

        ' The value is read back from the edited row after Update, so the caller gets the number
        ' that was just written.
        GetUpdateLastWoNum = LastWoNumDataSet.Tables("LastWONum").Rows(0).Item("LastWONumber")
    End Function

    ''' <summary>
    ''' Inserts one WorkOrder row. The whole table is filled only so that NewRow has the right
    ''' columns and the adapter can derive an INSERT command.
    ''' </summary>
    Public Sub CreateWorkOrder(ByVal WorkOrderNum As String, ByVal WorkOrderName As String, ByVal Comments As String, _
    ByVal WarehouseNum As String, ByVal CostCode As String, ByVal AccountNum As String, ByVal DateCreated As String)
        Dim WorkOrderCommand As OleDbCommand
        Dim WorkOrderDataAdapter As New OleDbDataAdapter
        Dim WorkOrderDataSet As New DataSet
        Dim WorkOrderConnection As OleDbConnection

        Dim WorkOrderRows As DataRowCollection
        Dim WorkOrderRow As DataRow

        WorkOrderConnection = New System.Data.OleDb.OleDbConnection(ConnectionString3)
        WorkOrderCommand = New System.Data.OleDb.OleDbCommand("WorkOrder", WorkOrderConnection)
        WorkOrderCommand.Connection = WorkOrderConnection
        WorkOrderCommand.CommandText = "SELECT * FROM WorkOrder " & " ORDER BY WorkOrderNum ;"
        WorkOrderDataAdapter.SelectCommand = WorkOrderCommand
        WorkOrderDataSet.Clear()
        WorkOrderDataAdapter.Fill(WorkOrderDataSet, "WorkOrder")

        WorkOrderRows = WorkOrderDataSet.Tables("WorkOrder").Rows
        WorkOrderRow = WorkOrderDataSet.Tables("WorkOrder").NewRow

        ' VB's Trim and Len return an empty string and 0 for Nothing. So a blank or Nothing
        ' argument skips the assignment, and that column keeps the new row's default.
        If Len(Trim(WorkOrderNum)) > 0 Then
            WorkOrderRow.Item("WorkOrderNum") = WorkOrderNum
        End If
        If Len(Trim(WorkOrderName)) > 0 Then
            WorkOrderRow.Item("WorkOrderName") = WorkOrderName
        End If
        If Len(Trim(Comments)) > 0 Then
            WorkOrderRow.Item("WOComment") = Comments
        End If
        If Len(Trim(CostCode)) > 0 Then
            WorkOrderRow.Item("CostCode") = CostCode
        End If
        If Len(Trim(WarehouseNum)) > 0 Then
            WorkOrderRow.Item("WareHouseNum") = WarehouseNum
        End If
        If Len(Trim(AccountNum)) > 0 Then
            WorkOrderRow.Item("AccountNum") = AccountNum
        End If
        ' A new order always starts open, with zero hours and zero cost, and not flagged for
        ' editing, whatever the caller passes.
        WorkOrderRow.Item("WOClosed") = False
        WorkOrderRow.Item("WOTotalHours") = 0
        WorkOrderRow.Item("WOTotalCost") = 0
        ' DateCreated is stored as the caller's string, with no check. Any conversion to the
        ' column's type happens when the value is assigned or written.
        WorkOrderRow.Item("WODateCreated") = DateCreated
        WorkOrderRow.Item("OpenForEdit") = False

        ' The row is only queued by Add. It reaches the database at the Update below, through the
        ' INSERT command the builder generates.
        WorkOrderRows.Add(WorkOrderRow)

        Dim WorkOrderBuilder As New OleDbCommandBuilder(WorkOrderDataAdapter)
        WorkOrderDataAdapter.Update(WorkOrderDataSet, "WorkOrder")

    End Sub


    ''' <summary>
    ''' Changes the comment on the first WorkOrder row that matches WorkOrderNum. If no row matches,
    ''' it returns without writing anything.
    ''' </summary>
    Public Sub EditWorkOrderComments(ByVal WorkOrderNum As String, ByVal Comments As String)
        Dim WorkOrderCommand As OleDbCommand
        Dim WorkOrderDataAdapter As New OleDbDataAdapter
        Dim WorkOrderDataSet As New DataSet
        Dim WorkOrderConnection As OleDbConnection

        Dim strWoNum As String

        WorkOrderConnection = New System.Data.OleDb.OleDbConnection(ConnectionString3)
        WorkOrderCommand = New System.Data.OleDb.OleDbCommand("WorkOrder", WorkOrderConnection)
        WorkOrderCommand.Connection = WorkOrderConnection
        ' A Nothing number is turned into an empty string, so the LIKE parameter always has a
        ' value.
        strWoNum = If(WorkOrderNum, "")
        ' The number is passed as a positional ? parameter. Any wildcard characters in it act as a
        ' pattern, and without wildcards LIKE behaves as an equality test.
        WorkOrderCommand.CommandText = "SELECT * FROM WorkOrder " & "WHERE WorkOrderNum LIKE ?" & " ORDER BY WorkOrderNum ;"
        WorkOrderCommand.Parameters.AddWithValue("@WorkOrderNum", strWoNum)
        WorkOrderDataAdapter.SelectCommand = WorkOrderCommand
        WorkOrderDataSet.Clear()
        WorkOrderDataAdapter.Fill(WorkOrderDataSet, "WorkOrder")

        If WorkOrderDataSet.Tables("WorkOrder").Rows.Count = 0 Then
            Exit Sub
        End If

        WorkOrderDataSet.Tables("WorkOrder").Rows(0).BeginEdit()

        ' Unlike the other edit methods, a blank or Nothing comment here is not ignored. It
        ' assigns Nothing to WOComment.
        If Len(Trim(Comments)) > 0 Then
            WorkOrderDataSet.Tables("WorkOrder").Rows(0).Item("WOComment") = Comments
        Else
            WorkOrderDataSet.Tables("WorkOrder").Rows(0).Item("WOComment") = Nothing
        End If
        WorkOrderDataSet.Tables("WorkOrder").Rows(0).EndEdit()

        Dim WorkOrderBuilder As New OleDbCommandBuilder(WorkOrderDataAdapter)
        WorkOrderDataAdapter.Update(WorkOrderDataSet, "WorkOrder")
    End Sub


    ''' <summary>
    ''' Sets CostCode on the first WorkOrder row that matches WorkOrderNum. A blank or Nothing cost
    ''' code leaves the field as it was.
    ''' </summary>
    Public Sub EditWorkOrderCostCode(ByVal WorkOrderNum As String, ByVal CostCode As String)
        Dim WorkOrderCommand As OleDbCommand
        Dim WorkOrderDataAdapter As New OleDbDataAdapter
        Dim WorkOrderDataSet As New DataSet
        Dim WorkOrderConnection As OleDbConnection

        Dim strWoNum As String

        WorkOrderConnection = New System.Data.OleDb.OleDbConnection(ConnectionString3)
        WorkOrderCommand = New System.Data.OleDb.OleDbCommand("WorkOrder", WorkOrderConnection)
        WorkOrderCommand.Connection = WorkOrderConnection
        strWoNum = If(WorkOrderNum, "")
        WorkOrderCommand.CommandText = "SELECT * FROM WorkOrder " & "WHERE WorkOrderNum LIKE ?" & " ORDER BY WorkOrderNum ;"
        WorkOrderCommand.Parameters.AddWithValue("@WorkOrderNum", strWoNum)
        WorkOrderDataAdapter.SelectCommand = WorkOrderCommand
        WorkOrderDataSet.Clear()
        WorkOrderDataAdapter.Fill(WorkOrderDataSet, "WorkOrder")

        If WorkOrderDataSet.Tables("WorkOrder").Rows.Count = 0 Then
            Exit Sub
        End If

        WorkOrderDataSet.Tables("WorkOrder").Rows(0).BeginEdit()
        If Len(Trim(CostCode)) > 0 Then
            WorkOrderDataSet.Tables("WorkOrder").Rows(0).Item("CostCode") = CostCode
        End If
        WorkOrderDataSet.Tables("WorkOrder").Rows(0).EndEdit()

        Dim WorkOrderBuilder As New OleDbCommandBuilder(WorkOrderDataAdapter)
        WorkOrderDataAdapter.Update(WorkOrderDataSet, "WorkOrder")
    End Sub

    ''' <summary>
    ''' Updates the first WorkOrderItems row that matches both the work-order number and the
    ''' assembly number. Only the rows are sorted by WorkOrderNum, so when several items match,
    ''' which one is edited is not fixed by the query.
    ''' </summary>
    Public Sub EditWorkOrderItems(ByVal WorkOrderNum As String, ByVal AssyNum As String, ByVal Comment As String, _
    ByVal Qty As Integer, ByVal WorkStation As String)
        Dim WorkOrderCommand As OleDbCommand
        Dim WorkOrderDataAdapter As New OleDbDataAdapter
        Dim WorkOrderDataSet As New DataSet
        Dim WorkOrderConnection As OleDbConnection
        Dim strAssyNum As String
        Dim strWoNum As String

        WorkOrderConnection = New System.Data.OleDb.OleDbConnection(ConnectionString3)
        WorkOrderCommand = New System.Data.OleDb.OleDbCommand("WorkOrderItems", WorkOrderConnection)
        WorkOrderCommand.Connection = WorkOrderConnection

        strWoNum = If(WorkOrderNum, "")
        strAssyNum = If(AssyNum, "")
        ' The two ? placeholders are filled in the order the parameters are added. OLE DB ignores
        ' the parameter names, so the order of the AddWithValue calls below must match the order
        ' in the SQL.
        WorkOrderCommand.CommandText = "SELECT * FROM WorkOrderItems " & "WHERE WorkOrderNum  LIKE ?" & _
        " AND AssemblyNum LIKE ?" & " ORDER BY WorkOrderNum ;"
        WorkOrderCommand.Parameters.AddWithValue("@WorkOrderNum", strWoNum)
        WorkOrderCommand.Parameters.AddWithValue("@AssemblyNum", strAssyNum)
        WorkOrderDataAdapter.SelectCommand = WorkOrderCommand
        WorkOrderDataSet.Clear()
        WorkOrderDataAdapter.Fill(WorkOrderDataSet, "WorkOrderItems")

        If WorkOrderDataSet.Tables("WorkOrderItems").Rows.Count = 0 Then
            Exit Sub
        End If

        WorkOrderDataSet.Tables("WorkOrderItems").Rows(0).BeginEdit()

        ' A blank workstation or comment keeps the stored value.
        If Len(Trim(WorkStation)) > 0 Then
            WorkOrderDataSet.Tables("WorkOrderItems").Rows(0).Item("ItemWorkStation") = WorkStation
        End If
        If Len(Trim(Comment)) > 0 Then
            WorkOrderDataSet.Tables("WorkOrderItems").Rows(0).Item("ItemComment") = Comment
        End If
        ' ItemQty is always written, so a quantity of 0 replaces the stored quantity.
        WorkOrderDataSet.Tables("WorkOrderItems").Rows(0).Item("ItemQty") = Qty

        WorkOrderDataSet.Tables("WorkOrderItems").Rows(0).EndEdit()

        Dim WorkOrderBuilder As New OleDbCommandBuilder(WorkOrderDataAdapter)
        WorkOrderDataAdapter.Update(WorkOrderDataSet, "WorkOrderItems")
    End Sub


    ''' <summary>
    ''' Updates a single item chosen by its AutoNumber. The closed flag and the returned-to-stock
    ''' count are overwritten, while labor hours are added to the stored total.
    ''' </summary>
    Public Sub EditWorkOrderItemsStatus(ByVal WorkOrderNum As String, ByVal AutoNum As Integer, ByVal ItemClosed As Boolean, _
    ByVal ItemDateClosed As String, ByVal ItemUnitCost As String, ByVal NumAssyReturnedToStock As Integer, ByVal ItemLaborHrs As Single)
        Dim WorkOrderCommand As OleDbCommand
        Dim WorkOrderDataAdapter As New OleDbDataAdapter
        Dim WorkOrderDataSet As New DataSet
        Dim WorkOrderConnection As OleDbConnection


        WorkOrderConnection = New System.Data.OleDb.OleDbConnection(ConnectionString3)
        WorkOrderCommand = New System.Data.OleDb.OleDbCommand("WorkOrderItems", WorkOrderConnection)
        WorkOrderCommand.Connection = WorkOrderConnection

        ' AutoNum is an Integer, so concatenating it puts only its digits into the SQL text.
        WorkOrderCommand.CommandText = "SELECT * FROM WorkOrderItems WHERE AutoNumber = " & AutoNum & " ORDER BY WorkOrderNum ;"

        WorkOrderDataAdapter.SelectCommand = WorkOrderCommand
        WorkOrderDataSet.Clear()
        WorkOrderDataAdapter.Fill(WorkOrderDataSet, "WorkOrderItems")

        If WorkOrderDataSet.Tables("WorkOrderItems").Rows.Count = 0 Then
            Exit Sub
        End If

        WorkOrderDataSet.Tables("WorkOrderItems").Rows(0).BeginEdit()

        WorkOrderDataSet.Tables("WorkOrderItems").Rows(0).Item("ItemClosed") = ItemClosed
        If Len(Trim(ItemDateClosed)) > 0 Then
            WorkOrderDataSet.Tables("WorkOrderItems").Rows(0).Item("ItemDateClosed") = ItemDateClosed
        End If
        If Len(Trim(ItemUnitCost)) > 0 Then
            ' The unit cost comes in as a string and is converted with CSng. "12.5" is stored as
            ' 12.5, and a non-numeric string makes CSng throw before anything is written.
            WorkOrderDataSet.Tables("WorkOrderItems").Rows(0).Item("ItemUnitCost") = CSng(ItemUnitCost)
        End If
        WorkOrderDataSet.Tables("WorkOrderItems").Rows(0).Item("NumAssyReturnedToStock") = NumAssyReturnedToStock
        ' Labor hours accumulate rather than replace. A stored 3.5 plus an ItemLaborHrs of 2
        ' becomes 5.5, and passing 0 leaves the total unchanged.
        WorkOrderDataSet.Tables("WorkOrderItems").Rows(0).Item("ItemLaborHrs") = WorkOrderDataSet.Tables("WorkOrderItems").Rows(0).Item("ItemLaborHrs") + ItemLaborHrs


        WorkOrderDataSet.Tables("WorkOrderItems").Rows(0).EndEdit()

        Dim WorkOrderBuilder As New OleDbCommandBuilder(WorkOrderDataAdapter)
        WorkOrderDataAdapter.Update(WorkOrderDataSet, "WorkOrderItems")
    End Sub

    ''' <summary>
    ''' Stamps DateItemIssuedToWIP on the item with this AutoNumber. It uses the current time,
    ''' formatted with ComputerDateFormat, and replaces any earlier date.
    ''' </summary>
    Public Sub MarkWorkOrderItemIssued(ByVal AutoNumber As Integer)
        Dim WorkOrderCommand As OleDbCommand
        Dim WorkOrderDataAdapter As New OleDbDataAdapter
        Dim WorkOrderDataSet As New DataSet
        Dim WorkOrderConnection As OleDbConnection

        WorkOrderConnection = New System.Data.OleDb.OleDbConnection(ConnectionString3)
        WorkOrderCommand = New System.Data.OleDb.OleDbCommand("WorkOrderItems", WorkOrderConnection)
        WorkOrderCommand.Connection = WorkOrderConnection

        WorkOrderCommand.CommandText = "SELECT * FROM WorkOrderItems " & "WHERE AutoNumber  = " & AutoNumber & " ORDER BY WorkOrderNum ;"

        WorkOrderDataAdapter.SelectCommand = WorkOrderCommand
        WorkOrderDataSet.Clear()
        WorkOrderDataAdapter.Fill(WorkOrderDataSet, "WorkOrderItems")

        If WorkOrderDataSet.Tables("WorkOrderItems").Rows.Count = 0 Then
            Exit Sub
        End If

        WorkOrderDataSet.Tables("WorkOrderItems").Rows(0).BeginEdit()

        WorkOrderDataSet.Tables("WorkOrderItems").Rows(0).Item("DateItemIssuedToWIP") = Format(Now(), ComputerDateFormat)

        WorkOrderDataSet.Tables("WorkOrderItems").Rows(0).EndEdit()

        Dim WorkOrderBuilder As New OleDbCommandBuilder(WorkOrderDataAdapter)
        WorkOrderDataAdapter.Update(WorkOrderDataSet, "WorkOrderItems")
    End Sub

    ''' <summary>
    ''' Deletes only the first WorkOrderItems row that matches both numbers. Any other matches stay
    ''' in the table.
    ''' </summary>
    Public Sub DeleteWorkOrderItem(ByVal WorkOrderNum As String, ByVal AssyNum As String)
        Dim WorkOrderCommand As OleDbCommand
        Dim WorkOrderDataAdapter As New OleDbDataAdapter
        Dim WorkOrderDataSet As New DataSet
        Dim WorkOrderConnection As OleDbConnection
        Dim strAssyNum As String
        Dim strWoNum As String


        WorkOrderConnection = New System.Data.OleDb.OleDbConnection(ConnectionString3)
        WorkOrderCommand = New System.Data.OleDb.OleDbCommand("WorkOrderItems", WorkOrderConnection)
        WorkOrderCommand.Connection = WorkOrderConnection

        strWoNum = If(WorkOrderNum, "")
        strAssyNum = If(AssyNum, "")
        WorkOrderCommand.CommandText = "SELECT * FROM WorkOrderItems " & "WHERE WorkOrderNum  LIKE ?" & _
        " AND AssemblyNum LIKE ?" & " ORDER BY WorkOrderNum ;"
        WorkOrderCommand.Parameters.AddWithValue("@WorkOrderNum", strWoNum)
        WorkOrderCommand.Parameters.AddWithValue("@AssemblyNum", strAssyNum)
        WorkOrderDataAdapter.SelectCommand = WorkOrderCommand
        WorkOrderDataSet.Clear()
        WorkOrderDataAdapter.Fill(WorkOrderDataSet, "WorkOrderItems")

        If WorkOrderDataSet.Tables("WorkOrderItems").Rows.Count = 0 Then
            Exit Sub
        End If

        ' Delete only marks the filled row as Deleted. The DELETE command runs at Update, which
        ' needs the builder created below.
        WorkOrderDataSet.Tables("WorkOrderItems").Rows(0).Delete()

        Dim WorkOrderBuilder As New OleDbCommandBuilder(WorkOrderDataAdapter)
        WorkOrderDataAdapter.Update(WorkOrderDataSet, "WorkOrderItems")
    End Sub

    ''' <summary>
    ''' Deletes every WorkOrderItems row that matches the work-order number.
    ''' </summary>
    Public Sub DeleteCompleteWorkOrderItem(ByVal WorkOrderNum As String)
        Dim WorkOrderCommand As OleDbCommand
        Dim WorkOrderDataAdapter As New OleDbDataAdapter
        Dim WorkOrderDataSet As New DataSet
        Dim WorkOrderConnection As OleDbConnection
        Dim strWoNum As String


        WorkOrderConnection = New System.Data.OleDb.OleDbConnection(ConnectionString3)
        WorkOrderCommand = New System.Data.OleDb.OleDbCommand("WorkOrderItems", WorkOrderConnection)
        WorkOrderCommand.Connection = WorkOrderConnection

        strWoNum = If(WorkOrderNum, "")

        WorkOrderCommand.CommandText = "SELECT * FROM WorkOrderItems " & "WHERE WorkOrderNum  LIKE ?" & " ORDER BY WorkOrderNum ;"
        WorkOrderCommand.Parameters.AddWithValue("@WorkOrderNum", strWoNum)
        WorkOrderDataAdapter.SelectCommand = WorkOrderCommand
        WorkOrderDataSet.Clear()
        WorkOrderDataAdapter.Fill(WorkOrderDataSet, "WorkOrderItems")

        If WorkOrderDataSet.Tables("WorkOrderItems").Rows.Count = 0 Then
            Exit Sub
        End If

        Dim i As Integer
        ' Rows filled from the database stay in the collection after Delete, marked Deleted until
        ' Update. That keeps the count fixed, so indexing from 0 to Count - 1 reaches each row.
        ' For three matches, the loop marks rows 0, 1 and 2.
        For i = 1 To WorkOrderDataSet.Tables("WorkOrderItems").Rows.Count
            WorkOrderDataSet.Tables("WorkOrderItems").Rows(i - 1).Delete()
        Next i

        Dim WorkOrderBuilder As New OleDbCommandBuilder(WorkOrderDataAdapter)
        WorkOrderDataAdapter.Update(WorkOrderDataSet, "WorkOrderItems")
    End Sub

    ''' <summary>
    ''' Sets the issue date on the first item that matches both numbers, using the caller's string
    ''' instead of the current time. A blank date keeps the stored value.
    ''' </summary>
    Public Sub EditWorkOrderItemDateIssued(ByVal WorkOrderNum As String, ByVal AssyNum As String, ByVal DateIssued As String)
        Dim WorkOrderCommand As OleDbCommand
        Dim WorkOrderDataAdapter As New OleDbDataAdapter
        Dim WorkOrderDataSet As New DataSet
        Dim WorkOrderConnection As OleDbConnection
        Dim strAssyNum As String
        Dim strWoNum As String


        WorkOrderConnection = New System.Data.OleDb.OleDbConnection(ConnectionString3)
        WorkOrderCommand = New System.Data.OleDb.OleDbCommand("WorkOrderItems", WorkOrderConnection)
        WorkOrderCommand.Connection = WorkOrderConnection

        strWoNum = If(WorkOrderNum, "")
        strAssyNum = If(AssyNum, "")
        WorkOrderCommand.CommandText = "SELECT * FROM WorkOrderItems " & "WHERE WorkOrderNum  LIKE ?" & _
        " AND AssemblyNum LIKE ?" & " ORDER BY WorkOrderNum ;"
        WorkOrderCommand.Parameters.AddWithValue("@WorkOrderNum", strWoNum)
        WorkOrderCommand.Parameters.AddWithValue("@AssemblyNum", strAssyNum)
        WorkOrderDataAdapter.SelectCommand = WorkOrderCommand
        WorkOrderDataSet.Clear()
        WorkOrderDataAdapter.Fill(WorkOrderDataSet, "WorkOrderItems")

        If WorkOrderDataSet.Tables("WorkOrderItems").Rows.Count = 0 Then
            Exit Sub
        End If

        WorkOrderDataSet.Tables("WorkOrderItems").Rows(0).BeginEdit()

        If Len(Trim(DateIssued)) > 0 Then
            WorkOrderDataSet.Tables("WorkOrderItems").Rows(0).Item("DateItemIssuedToWIP") = DateIssued
        End If

        WorkOrderDataSet.Tables("WorkOrderItems").Rows(0).EndEdit()

        Dim WorkOrderBuilder As New OleDbCommandBuilder(WorkOrderDataAdapter)
        WorkOrderDataAdapter.Update(WorkOrderDataSet, "WorkOrderItems")
    End Sub

    ''' <summary>
    ''' Returns a DataSet that has the WorkOrderItems columns and only the rows whose WorkOrderNum
    ''' matches the dash string. The DataTable inside is named "WorkOrder", so callers must look it
    ''' up by that name.
    ''' </summary>
    Public Function GetEmptyWorkorderItemsDS() As DataSet
        Dim WorkOrderCommand As OleDbCommand
        Dim WorkOrderDataAdapter As New OleDbDataAdapter
        Dim WorkOrderDataSet As New DataSet
        Dim WorkOrderConnection As OleDbConnection
        Dim strWoNum As String

        WorkOrderConnection = New System.Data.OleDb.OleDbConnection(ConnectionString3)
        WorkOrderCommand = New System.Data.OleDb.OleDbCommand("WorkOrderItems", WorkOrderConnection)
        WorkOrderCommand.Connection = WorkOrderConnection

        ' This pattern is wrapped in single quotes and put straight into the SQL as a literal, not
        ' passed as a parameter.
        strWoNum = "'" & "--------------------" & "'"

        WorkOrderCommand.CommandText = "SELECT * FROM WorkOrderItems " & "WHERE WorkOrderNum  LIKE " & strWoNum & " ORDER BY WorkOrderNum ;"
        WorkOrderDataAdapter.SelectCommand = WorkOrderCommand
        WorkOrderDataSet.Clear()
        WorkOrderDataAdapter.Fill(WorkOrderDataSet, "WorkOrder")

        GetEmptyWorkorderItemsDS = WorkOrderDataSet

    End Function

    ''' <summary>
    ''' Inserts one WorkOrderItems row and returns the ItemsIndex it gave that row. Blank text
    ''' arguments leave their columns at the row's defaults, while the counters start at zero and
    ''' the item starts open.
    ''' </summary>
    Public Function AddWorkorderItem(ByVal WorkOrderNum As String, ByVal AssyNum As String, ByVal AssyName As String, _
    ByVal RevNum As String, ByVal ItemWorkStation As String, ByVal ItemQty As Integer, ByVal ItemComment As String, _
    ByVal SubL As Boolean, ByVal IsPiecePart As Boolean, _
    ByVal CostCode As String, ByVal AccountNum As String) As Long
        Dim WorkOrderPartsCommand As OleDbCommand
        Dim WorkOrderPartsDataAdapter As New OleDbDataAdapter
        Dim WorkOrderPartsDataSet As New DataSet
        Dim WorkOrderPartsConnection As OleDbConnection
        Dim strWoNum As String
        Dim ItemsIndex As Long

        Dim WorkOrderItemsRows As DataRowCollection
        Dim WorkOrderItemsRow As DataRow

        WorkOrderPartsConnection = New System.Data.OleDb.OleDbConnection(ConnectionString3)
        WorkOrderPartsCommand = New System.Data.OleDb.OleDbCommand("WorkOrderItems", WorkOrderPartsConnection)

        ' The index is one more than the largest ItemsIndex already stored. If the last index is
        ' 57, the new row gets 58, and 58 is also the return value.
        ItemsIndex = GetLastItemsAutoNum() + 1

        WorkOrderPartsCommand.Connection = WorkOrderPartsConnection
        strWoNum = If(WorkOrderNum, "")
        ' Only this work order's items are filled. That is enough for NewRow to get the columns
        ' and for the builder to produce an INSERT.
        WorkOrderPartsCommand.CommandText = "SELECT * FROM WorkOrderItems WHERE WorkOrderNum  LIKE ?" & " ORDER BY WorkOrderNum ;"
        WorkOrderPartsCommand.Parameters.AddWithValue("@WorkOrderNum", strWoNum)

        WorkOrderPartsDataAdapter.SelectCommand = WorkOrderPartsCommand
        WorkOrderPartsDataSet.Clear()
        WorkOrderPartsDataAdapter.Fill(WorkOrderPartsDataSet, "WorkOrderItems")

        WorkOrderItemsRows = WorkOrderPartsDataSet.Tables("WorkOrderItems").Rows
        WorkOrderItemsRow = WorkOrderPartsDataSet.Tables("WorkOrderItems").NewRow

        If Len(Trim(WorkOrderNum)) > 0 Then
            WorkOrderItemsRow.Item("WorkOrderNum") = WorkOrderNum
        End If
        If Len(Trim(AssyNum)) > 0 Then
            WorkOrderItemsRow.Item("AssemblyNum") = AssyNum
        End If
        If Len(Trim(AssyName)) > 0 Then
            WorkOrderItemsRow.Item("AssemblyName") = AssyName
        End If
        If Len(Trim(RevNum)) > 0 Then
            WorkOrderItemsRow.Item("RevNum") = RevNum
        End If
        If Len(Trim(ItemWorkStation)) > 0 Then
            WorkOrderItemsRow.Item("ItemWorkStation") = ItemWorkStation
        End If
        If Len(Trim(CostCode)) > 0 Then
            WorkOrderItemsRow.Item("CostCode") = CostCode
        End If
        If Len(Trim(AccountNum)) > 0 Then
            WorkOrderItemsRow.Item("AccountNum") = AccountNum
        End If


        ' The quantity is always written. Returned-to-stock, labor hours and unit cost start at 0,
        ' and EditWorkOrderItemsStatus later adds to or replaces these values.
        WorkOrderItemsRow.Item("ItemQty") = ItemQty
        WorkOrderItemsRow.Item("NumAssyReturnedToStock") = 0
        WorkOrderItemsRow.Item("ItemLaborHrs") = 0
        WorkOrderItemsRow.Item("ItemUnitCost") = 0
        If Len(Trim(ItemComment)) > 0 Then
            WorkOrderItemsRow.Item("ItemComment") = ItemComment
        End If
        WorkOrderItemsRow.Item("SubLevel") = SubL
        WorkOrderItemsRow.Item("IsPiecePart") = IsPiecePart
        WorkOrderItemsRow.Item("ItemsIndex") = ItemsIndex
        WorkOrderItemsRow.Item("ItemClosed") = False
        ' The row goes into the collection here and is inserted at the Update below.
        WorkOrderItemsRows.Add(WorkOrderItemsRow)

        Dim WorkOrderPartsBuilder As New OleDbCommandBuilder(WorkOrderPartsDataAdapter)
        WorkOrderPartsDataAdapter.Update(WorkOrderPartsDataSet, "WorkOrderItems")

        AddWorkorderItem = ItemsIndex

    End Function

    ''' <summary>
    ''' Returns the highest ItemsIndex in WorkOrderItems, or 0 when the table is empty. The
    ''' ascending sort puts the largest value in the last row. For stored indexes 1, 2 and 5, it
    ''' returns 5.
    ''' </summary>
    Public Function GetLastItemsAutoNum() As Long
        Dim WorkOrderItemsCommand As OleDbCommand
        Dim WorkOrderItemsDataAdapter As New OleDbDataAdapter
        Dim WorkOrderItemsDataSet As New DataSet
        Dim WorkOrderItemsConnection As OleDbConnection


        WorkOrderItemsConnection = New System.Data.OleDb.OleDbConnection(ConnectionString3)
        WorkOrderItemsCommand = New System.Data.OleDb.OleDbCommand("WorkOrderItems", WorkOrderItemsConnection)

        WorkOrderItemsCommand.Connection = WorkOrderItemsConnection
        WorkOrderItemsCommand.CommandText = "SELECT * FROM WorkOrderItems " & " ORDER BY ItemsIndex ASC ;"

        WorkOrderItemsDataAdapter.SelectCommand = WorkOrderItemsCommand
        WorkOrderItemsDataSet.Clear()
        WorkOrderItemsDataAdapter.Fill(WorkOrderItemsDataSet, "WorkOrderItems")

        If WorkOrderItemsDataSet.Tables("WorkOrderItems").Rows.Count = 0 Then
            GetLastItemsAutoNum = 0
        Else
            'Deleted rows leave gaps, so the row count could repeat an existing key;
            'use the ItemsIndex of the last row instead.
            GetLastItemsAutoNum = WorkOrderItemsDataSet.Tables("WorkOrderItems").Rows(WorkOrderItemsDataSet.Tables("WorkOrderItems").Rows.Count - 1).Item("ItemsIndex")
        End If

    End Function

    ''' <summary>
    ''' Copies the bill of materials for AssyNum into WorkOrderParts for this work order. It writes
    ''' one row per qualifying child part, tagged with ItemsIndex, and moves the progress bar once
    ''' per BOM line.
    ''' </summary>
    Public Sub CreateBOMSnapShot(ByVal WorkOrderNum As String, ByVal AssyNum As String, ByVal Qty As Integer, _
    ByVal PB As ProgressBar, ByVal ItemsIndex As Long)
        Dim PartInventoryItem As New InventoryInfo
        Dim BOMCommand As OleDbCommand
        Dim BOMDataSet As DataSet

        Dim WorkOrderPartsRows As DataRowCollection
        Dim WorkOrderPartsRow As DataRow
        Dim AssyMasterInfo As AssemblyInfo

        Dim strItemNum As String

        Dim PurchCost As Single

        Dim u As Integer
        Dim strChildPartNum As String
        Dim strRev As String
        Dim strRefDes As String
        Dim strUnits As String

        Dim ChildQty As Integer
        Dim ItemNumber As Integer
        Dim WorkOrderBuilder As OleDbCommandBuilder
        Dim IsPartsAssembly As Boolean
        Dim IsPartInventoryManaged As Boolean
        Dim tempcheckbox As New CheckBox
        Dim PurchaseInfo1 As PurchaseInfo


        ' The purchase cost data is loaded once, before the loop, so that GetItemCost1 can price
        ' each child. Both exit paths call ClearALLPurchaseCostInfo afterwards to release it.
        AssyMasterInfo = New AssemblyInfo
        PurchaseInfo1 = New PurchaseInfo
        tempcheckbox.Checked = False
        PurchaseInfo1.GetALLPurchaseCostInfo()

        Dim WorkOrderConnection As OleDbConnection
        Dim WorkOrderCommand As OleDbCommand
        Dim WorkOrderPartsDataAdapter As New OleDbDataAdapter
        Dim WorkOrderPartsDataSet As New DataSet

        ' WorkOrderParts is read and written through ConnectionString2, while every other method
        ' in this class uses ConnectionString3.
        WorkOrderConnection = New System.Data.OleDb.OleDbConnection(ConnectionString2)
        WorkOrderCommand = New System.Data.OleDb.OleDbCommand("WorkOrderParts", WorkOrderConnection)

        WorkOrderCommand.Connection = WorkOrderConnection
        strItemNum = If(WorkOrderNum, "")

        WorkOrderCommand.CommandText = "SELECT * FROM WorkOrderParts WHERE WorkOrderNum  LIKE ?" & " ORDER BY WorkOrderNum ;"
        WorkOrderCommand.Parameters.AddWithValue("@WorkOrderNum", strItemNum)

        WorkOrderPartsDataAdapter.SelectCommand = WorkOrderCommand
        WorkOrderPartsDataSet.Clear()
        ' This work order's existing parts rows are filled only so that new rows can be added to
        ' the same table and inserted in one Update. Existing rows are left untouched.
        WorkOrderPartsDataAdapter.Fill(WorkOrderPartsDataSet, "WorkOrderParts")

        WorkOrderPartsRows = WorkOrderPartsDataSet.Tables("WorkOrderParts").Rows

        ' An unchecked CheckBox is passed as GetAssyInfo's second argument. The rows of the
        ' returned AssemblyMaster table are the BOM lines this loop walks.
        BOMDataSet = AssyMasterInfo.GetAssyInfo(AssyNum, tempcheckbox)

        ' An assembly with no BOM lines adds nothing. The progress bar is not shown in that case,
        ' and the cost data is still cleared.
        If BOMDataSet.Tables("AssemblyMaster").Rows.Count = 0 Then
            PurchaseInfo1.ClearALLPurchaseCostInfo()
            Exit Sub
        End If

        ' Maximum equals the line count and Value runs from 1 to that count, so the bar is full
        ' after the last line.
        PB.Maximum = BOMDataSet.Tables("AssemblyMaster").Rows.Count
        PB.Visible = True

        For u = 1 To BOMDataSet.Tables("AssemblyMaster").Rows.Count

            PB.Value = u

            ' The per-line values are reset on every pass, so a null field on one line cannot
            ' carry over the value from the line before it.
            strChildPartNum = ""
            ChildQty = 0
            strRev = ""
            ItemNumber = 0
            strRefDes = ""
            strUnits = ""
            PurchCost = 0

            ' CheckNull guards the optional text fields. A null field stays as an empty string and
            ' its column is left unset in the new row.
            If CheckNull(BOMDataSet.Tables("AssemblyMaster").Rows(u - 1).Item("ChildPartNum")) = False Then
                strChildPartNum = BOMDataSet.Tables("AssemblyMaster").Rows(u - 1).Item("ChildPartNum")
            End If
            ChildQty = BOMDataSet.Tables("AssemblyMaster").Rows(u - 1).Item("Quantity") 'in table
            If CheckNull(BOMDataSet.Tables("AssemblyMaster").Rows(u - 1).Item("RevLevel")) = False Then
                strRev = BOMDataSet.Tables("AssemblyMaster").Rows(u - 1).Item("RevLevel")
            End If
            ItemNumber = BOMDataSet.Tables("AssemblyMaster").Rows(u - 1).Item("ItemNumber")
            If CheckNull(BOMDataSet.Tables("AssemblyMaster").Rows(u - 1).Item("RefDes")) = False Then
                strRefDes = BOMDataSet.Tables("AssemblyMaster").Rows(u - 1).Item("RefDes")
            End If
            If CheckNull(BOMDataSet.Tables("AssemblyMaster").Rows(u - 1).Item("Units")) = False Then
                strUnits = BOMDataSet.Tables("AssemblyMaster").Rows(u - 1).Item("Units")
            End If

            PurchCost = PurchaseInfo1.GetItemCost1(strChildPartNum)
            IsPartsAssembly = BOMDataSet.Tables("AssemblyMaster").Rows(u - 1).Item("PartIsAnAssembly")
            ' A child that is itself an assembly is skipped when GetAssemblyType reports it as
            ' "Non Inventory".
            If IsPartsAssembly = True Then
                If (AssyMasterInfo.GetAssemblyType(strChildPartNum) = "Non Inventory") Then
                    GoTo NextU
                End If
            End If
            IsPartInventoryManaged = PartInventoryItem.GetInventoryType(strChildPartNum)
            ' When WorkorderIncludeSubLevels is 1, all child assemblies are skipped, and only the
            ' other child parts are considered.
            If WorkorderIncludeSubLevels = 1 Then
                If IsPartsAssembly = True Then
                    GoTo NextU
                End If
            End If
            ' A row is added only when GetInventoryType returns False for the child part. Children
            ' for which it returns True are not copied.
            If IsPartInventoryManaged = False Then
                WorkOrderPartsRow = WorkOrderPartsDataSet.Tables("WorkOrderParts").NewRow()
                If Len(Trim(WorkOrderNum)) > 0 Then
                    WorkOrderPartsRow.Item("WorkOrderNum") = WorkOrderNum
                End If
                If Len(Trim(AssyNum)) > 0 Then
                    WorkOrderPartsRow.Item("AssemblyNumber") = AssyNum
                End If
                If Len(Trim(strChildPartNum)) > 0 Then
                    WorkOrderPartsRow.Item("ChildPartNum") = strChildPartNum
                End If
                If Len(Trim(strRefDes)) > 0 Then
                    WorkOrderPartsRow.Item("RefDes") = strRefDes
                End If
                ' QtyRequired keeps the BOM quantity per assembly, and AssyQty keeps the
                ' work-order quantity, with no multiplication. A BOM quantity of 2 with Qty 5
                ' stores 2 and 5.
                WorkOrderPartsRow.Item("QtyRequired") = ChildQty
                WorkOrderPartsRow.Item("QtyInWIP") = 0
                WorkOrderPartsRow.Item("AssyQty") = Qty

                If Len(Trim(strUnits)) > 0 Then
                    WorkOrderPartsRow.Item("Units") = strUnits
                End If
                WorkOrderPartsRow.Item("ItemNumber") = ItemNumber
                If Len(Trim(strRev)) > 0 Then
                    WorkOrderPartsRow.Item("RevNum") = strRev
                End If
                WorkOrderPartsRow.Item("PartUnitCost") = PurchCost
                ' ItemsIndex links each snapshot row back to one work-order item.
                WorkOrderPartsRow.Item("ItemsIndex") = ItemsIndex

                WorkOrderPartsRows.Add(WorkOrderPartsRow)
            End If
' This label is the target of the GoTo skips above, so a skipped line adds no row but the loop
' still continues.
NextU:
        Next

        ' All the queued parts rows are inserted together by this single Update, after the loop
        ' ends.
        WorkOrderBuilder = New OleDbCommandBuilder(WorkOrderPartsDataAdapter)
        WorkOrderPartsDataAdapter.Update(WorkOrderPartsDataSet, "WorkOrderParts")
        PurchaseInfo1.ClearALLPurchaseCostInfo()

    End Sub

End Class
End Namespace
