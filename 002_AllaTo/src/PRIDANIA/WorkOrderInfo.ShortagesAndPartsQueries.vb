' Reads and maintains work-order records through OLE DB. It covers the shortage list in
' WorkOrderShortParts, the item rows in WorkOrderItems and the WorkOrder header, all through
' ConnectionString3, and the parts list in WorkOrderParts through ConnectionString2. Every method
' builds its own connection, command and adapter, binds its filters as positional ? parameters
' matched with LIKE, and lets the adapter's Fill open and close the connection. Read methods
' return the filled DataSet, some after adding computed columns and calling AcceptChanges so those
' values are not pending edits. Write methods fill first, change rows in memory, then let an
' OleDbCommandBuilder produce the DELETE or INSERT that Update sends.
Namespace PRIDANIA
Partial Public Class WorkOrderInfo
    ''' <summary>
    ''' Returns every non-null ItemWorkStation of the matching item rows joined into one string, and
    ''' may set DateIssued as a side result. For two rows with stations A and B the result is "A , B
    ''' , ", with the separator also after the last entry. When no row matches it returns an empty
    ''' string and leaves DateIssued unchanged.
    ''' </summary>
    Public Function GetWorkOrderItemWorkStation(ByVal WorkOrderNum As String, ByVal AssemblyNum As String, ByRef DateIssued As String) As String
        Dim WOADA As New OleDb.OleDbDataAdapter
        Dim WOADS As New DataSet
        Dim WOACMD As OleDb.OleDbCommand
        Dim WOCNN As OleDb.OleDbConnection
        Dim Qty As Integer
        WOCNN = New OleDb.OleDbConnection(ConnectionString3)

        WOACMD = New OleDb.OleDbCommand("WorkOrderItems", WOCNN)
        Dim strStation As String
        strStation = ""

        WOACMD.Connection = WOCNN
        ' OLE DB ignores parameter names and binds the ? markers by position, so the parameters
        ' must be added in the same order as the markers appear here.
        WOACMD.CommandText = "SELECT * FROM WorkOrderItems WHERE WorkOrderNum  LIKE ? AND AssemblyNum LIKE ? ORDER BY  WorkOrderNum"
        ' A Nothing argument is sent as an empty string rather than as a null parameter. The
        ' caller may pass LIKE wildcards to widen the match.
        WOACMD.Parameters.AddWithValue("@WorkOrderNum", If(WorkOrderNum, ""))
        WOACMD.Parameters.AddWithValue("@AssemblyNum", If(AssemblyNum, ""))
        WOADA.SelectCommand = WOACMD
        WOADS.Clear()
        WOADA.Fill(WOADS, "WorkOrderItems")
        If WOADS.Tables("WorkOrderItems").Rows.Count = 0 Then
            Return ""
        End If

        ' The loop counter runs from 1 to the count, so each row is read at index Qty - 1.
        For Qty = 1 To WOADS.Tables("WorkOrderItems").Rows.Count
            ' Rows whose station is null are skipped entirely, so they add no separator to the
            ' result.
            If CheckNull(WOADS.Tables("WorkOrderItems").Rows(Qty - 1).Item("ItemWorkStation")) = False Then
                strStation = strStation + WOADS.Tables("WorkOrderItems").Rows(Qty - 1).Item("ItemWorkStation") + " , "
            End If
        Next Qty
        ' The issue date comes only from the first row in WorkOrderNum order. If that value is
        ' null, DateIssued keeps whatever the caller passed in, even when later rows have a date.
        If CheckNull(WOADS.Tables("WorkOrderItems").Rows(0).Item("DateItemIssuedToWIP")) = False Then

            ' The date is turned into text with the shared ComputerDateFormat pattern before it is
            ' handed back through the ByRef argument.
            DateIssued = Format(WOADS.Tables("WorkOrderItems").Rows(0).Item("DateItemIssuedToWIP"), ComputerDateFormat)
        End If

        Return strStation
    End Function

    ''' <summary>
    ''' Loads the shortage rows for one work order and assembly, then adds a PartDescription text
    ''' column filled from InventoryInfo. The column exists only in memory, so it is not part of the
    ''' database table.
    ''' </summary>
    Public Function GetWorkOrderShortageInfo(ByVal WorkOrderNum As String, ByVal AssyNum As String) As DataSet
        Dim WOACMD As OleDb.OleDbCommand
        Dim WOCNN As OleDb.OleDbConnection
        Dim WOADA As New OleDb.OleDbDataAdapter
        Dim WOADS As New DataSet
        Dim EI As New InventoryInfo
        Dim Qty As Integer

        WOCNN = New OleDb.OleDbConnection(ConnectionString3)
        WOACMD = New OleDb.OleDbCommand("WorkOrderShortParts", WOCNN)
        WOACMD.Connection = WOCNN

        WOACMD.CommandText = "SELECT * FROM WorkOrderShortParts WHERE WorkOrderNum  LIKE ? AND AssemblyNumber LIKE ? ORDER BY ChildPartNum ;"
        WOACMD.Parameters.AddWithValue("@WorkOrderNum", If(WorkOrderNum, ""))
        WOACMD.Parameters.AddWithValue("@AssemblyNumber", If(AssyNum, ""))
        WOADA.SelectCommand = WOACMD

        WOADS.Clear()
        ' Fill creates the WorkOrderShortParts table, which is why the extra column can be added
        ' only after this call.
        WOADA.Fill(WOADS, "WorkOrderShortParts")

        WOADS.Tables("WorkOrderShortParts").Columns.Add("PartDescription", System.Type.GetType("System.String"))
        ' Each row needs one GetPartDescription call, so the cost of this step grows with the
        ' number of shortage rows.
        For Qty = 1 To WOADS.Tables("WorkOrderShortParts").Rows.Count
            WOADS.Tables("WorkOrderShortParts").Rows(Qty - 1).BeginEdit()
            WOADS.Tables("WorkOrderShortParts").Rows(Qty - 1).Item("PartDescription") = EI.GetPartDescription(WOADS.Tables("WorkOrderShortParts").Rows(Qty - 1).Item("ChildPartNum"))
            WOADS.Tables("WorkOrderShortParts").Rows(Qty - 1).EndEdit()
        Next Qty

        ' AcceptChanges marks the description edits as original values. A later adapter Update on
        ' this DataSet would then not treat the rows as modified.
        WOADS.AcceptChanges()
        Return WOADS
    End Function

    ''' <summary>
    ''' Does the same as GetWorkOrderShortageInfo, but returns the shortages for every assembly of
    ''' the work order because it has no assembly filter.
    ''' </summary>
    Public Function GetALLWorkOrderShortageInfo(ByVal WorkOrderNum As String) As DataSet
        Dim WOACMD As OleDb.OleDbCommand
        Dim WOCNN As OleDb.OleDbConnection
        Dim WOADA As New OleDb.OleDbDataAdapter
        Dim WOADS As New DataSet
        Dim EI As New InventoryInfo
        Dim Qty As Integer

        WOCNN = New OleDb.OleDbConnection(ConnectionString3)
        WOACMD = New OleDb.OleDbCommand("WorkOrderShortParts", WOCNN)
        WOACMD.Connection = WOCNN

        WOACMD.CommandText = "SELECT * FROM WorkOrderShortParts WHERE WorkOrderNum  LIKE ? ORDER BY ChildPartNum ;"
        WOACMD.Parameters.AddWithValue("@WorkOrderNum", If(WorkOrderNum, ""))
        WOADA.SelectCommand = WOACMD

        WOADS.Clear()
        WOADA.Fill(WOADS, "WorkOrderShortParts")

        WOADS.Tables("WorkOrderShortParts").Columns.Add("PartDescription", System.Type.GetType("System.String"))
        For Qty = 1 To WOADS.Tables("WorkOrderShortParts").Rows.Count
            WOADS.Tables("WorkOrderShortParts").Rows(Qty - 1).BeginEdit()
            WOADS.Tables("WorkOrderShortParts").Rows(Qty - 1).Item("PartDescription") = EI.GetPartDescription(WOADS.Tables("WorkOrderShortParts").Rows(Qty - 1).Item("ChildPartNum"))
            WOADS.Tables("WorkOrderShortParts").Rows(Qty - 1).EndEdit()
        Next Qty

        WOADS.AcceptChanges()
        Return WOADS
    End Function

    ''' <summary>
    ''' Removes from the database every shortage row that matches the work order and assembly, and
    ''' advances PB once per row. If nothing matches, it returns before touching the progress bar.
    ''' </summary>
    Public Sub DeleteWorkOrderShortParts(ByVal WorkOrderNum As String, ByVal AssyNum As String, ByRef PB As System.Windows.Forms.ProgressBar)
        Dim WOACMD As OleDb.OleDbCommand
        Dim WOCNN As OleDb.OleDbConnection
        Dim WOADA As New OleDb.OleDbDataAdapter
        Dim WOADS As New DataSet
        Dim EI As New InventoryInfo
        Dim Qty As Integer
        Dim Kal As OleDb.OleDbCommandBuilder

        WOCNN = New OleDb.OleDbConnection(ConnectionString3)
        WOACMD = New OleDb.OleDbCommand("WorkOrderShortParts", WOCNN)
        WOACMD.Connection = WOCNN

        WOACMD.CommandText = "SELECT * FROM WorkOrderShortParts WHERE WorkOrderNum  LIKE ? AND AssemblyNumber LIKE ? ORDER BY ChildPartNum ;"
        WOACMD.Parameters.AddWithValue("@WorkOrderNum", If(WorkOrderNum, ""))
        WOACMD.Parameters.AddWithValue("@AssemblyNumber", If(AssyNum, ""))
        WOADA.SelectCommand = WOACMD

        WOADS.Clear()
        WOADA.Fill(WOADS, "WorkOrderShortParts")

        If WOADS.Tables("WorkOrderShortParts").Rows.Count = 0 Then
            Exit Sub
        End If

        PB.Visible = True
        ' The progress bar range is 1 to the row count; the loop sets Value from 1 up to that
        ' count.
        PB.Maximum = WOADS.Tables("WorkOrderShortParts").Rows.Count

        For Qty = 1 To WOADS.Tables("WorkOrderShortParts").Rows.Count
            PB.Value = Qty
            ' Delete only marks the row as Deleted and keeps it in the collection until changes
            ' are accepted. This keeps index Qty - 1 valid for the whole loop.
            WOADS.Tables("WorkOrderShortParts").Rows(Qty - 1).Delete()
        Next Qty
        ' The command builder must exist before Update, because it generates the DELETE statement
        ' from the SELECT. That generation needs key information on WorkOrderShortParts.
        Kal = New OleDb.OleDbCommandBuilder(WOADA)
        ' Update sends one DELETE for each row marked Deleted. Only after this do the rows leave
        ' the database.
        WOADA.Update(WOADS, "WorkOrderShortParts")
        PB.Visible = False
    End Sub

    ''' <summary>
    ''' Deletes every shortage row of the work order across all assemblies, using the same
    ''' mark-then-Update sequence as DeleteWorkOrderShortParts. PB is taken ByVal here, but as a
    ''' control reference it is the same bar the caller sees.
    ''' </summary>
    Public Sub DeleteCompleteWorkOrderShortParts(ByVal WorkOrderNum As String, ByVal PB As System.Windows.Forms.ProgressBar)
        Dim WOACMD As OleDb.OleDbCommand
        Dim WOCNN As OleDb.OleDbConnection
        Dim WOADA As New OleDb.OleDbDataAdapter
        Dim WOADS As New DataSet
        Dim EI As New InventoryInfo
        Dim Qty As Integer
        Dim Kal As OleDb.OleDbCommandBuilder

        WOCNN = New OleDb.OleDbConnection(ConnectionString3)
        WOACMD = New OleDb.OleDbCommand("WorkOrderShortParts", WOCNN)
        WOACMD.Connection = WOCNN

        WOACMD.CommandText = "SELECT * FROM WorkOrderShortParts WHERE WorkOrderNum  LIKE ? ORDER BY ChildPartNum ;"
        WOACMD.Parameters.AddWithValue("@WorkOrderNum", If(WorkOrderNum, ""))
        WOADA.SelectCommand = WOACMD

        WOADS.Clear()
        WOADA.Fill(WOADS, "WorkOrderShortParts")

        ' An empty result exits before the progress bar is shown or changed.
        If WOADS.Tables("WorkOrderShortParts").Rows.Count = 0 Then
            Exit Sub
        End If

        PB.Visible = True
        PB.Maximum = WOADS.Tables("WorkOrderShortParts").Rows.Count

        For Qty = 1 To WOADS.Tables("WorkOrderShortParts").Rows.Count
            PB.Value = Qty
            ' Rows are only marked here, so the row indexes stay fixed while the loop runs.
            WOADS.Tables("WorkOrderShortParts").Rows(Qty - 1).Delete()
        Next Qty
        ' The builder hooks into the adapter, so the Update that follows can produce DELETE
        ' statements without any written by hand.
        Kal = New OleDb.OleDbCommandBuilder(WOADA)
        WOADA.Update(WOADS, "WorkOrderShortParts")
        PB.Visible = False
    End Sub

    ''' <summary>
    ''' Inserts one shortage row for the work order and assembly. Only the five given fields are
    ''' set, and any other column is left to its database default or null. No check is made for an
    ''' existing row with the same ChildPartNum.
    ''' </summary>
    Public Sub AddWorkOrderShortPart(ByVal WorkOrderNum As String, ByVal AssyNum As String, ByVal ChildPartNum As String, ByVal ItemNumber As Integer, ByVal QtyShort As Integer)
        Dim WOACMD As OleDb.OleDbCommand
        Dim WOCNN As OleDb.OleDbConnection
        Dim WOADA As New OleDb.OleDbDataAdapter
        Dim WOADS As New DataSet
        Dim WORows As DataRowCollection
        Dim WOROW As DataRow
        Dim EI As New InventoryInfo
        Dim Kal As OleDb.OleDbCommandBuilder

        WOCNN = New OleDb.OleDbConnection(ConnectionString3)
        WOACMD = New OleDb.OleDbCommand("WorkOrderShortParts", WOCNN)
        WOACMD.Connection = WOCNN

        WOACMD.CommandText = "SELECT * FROM WorkOrderShortParts WHERE WorkOrderNum  LIKE ? AND AssemblyNumber LIKE ? ORDER BY ChildPartNum ;"
        WOACMD.Parameters.AddWithValue("@WorkOrderNum", If(WorkOrderNum, ""))
        WOACMD.Parameters.AddWithValue("@AssemblyNumber", If(AssyNum, ""))
        WOADA.SelectCommand = WOACMD

        WOADS.Clear()
        ' The existing rows are loaded to give the table its schema for NewRow. They stay
        ' Unchanged, so Update leaves them alone.
        WOADA.Fill(WOADS, "WorkOrderShortParts")

        WORows = WOADS.Tables("WorkOrderShortParts").Rows
        ' NewRow builds a detached row with the loaded columns. It is not part of the table until
        ' it is added below.
        WOROW = WOADS.Tables("WorkOrderShortParts").NewRow

        WOROW.Item("WorkOrderNum") = WorkOrderNum
        WOROW.Item("AssemblyNumber") = AssyNum
        WOROW.Item("ChildPartNum") = ChildPartNum
        WOROW.Item("ItemNumber") = ItemNumber
        WOROW.Item("QtyShort") = QtyShort

        ' Adding the row marks it as Added, which is the only state change in this DataSet.
        WORows.Add(WOROW)

        Kal = New OleDb.OleDbCommandBuilder(WOADA)

        ' Update sends exactly one INSERT, built by the command builder from the SELECT.
        WOADA.Update(WOADS, "WorkOrderShortParts")
    End Sub

    ''' <summary>
    ''' Returns the WorkOrder header rows whose WorkOrderNum matches the pattern, under a table
    ''' named WorkOrder.
    ''' </summary>
    Public Function GetWorkOrderInfo(ByVal WorkOrderNum As String) As DataSet
        Dim WOACMD As OleDb.OleDbCommand
        Dim WOCNN As OleDb.OleDbConnection
        Dim WOADA As New OleDb.OleDbDataAdapter
        Dim WOADS As New DataSet

        WOCNN = New OleDb.OleDbConnection(ConnectionString3)

        WOACMD = New OleDb.OleDbCommand("WorkOrder", WOCNN)
        WOACMD.Connection = WOCNN
        WOACMD.CommandText = "SELECT * FROM WorkOrder WHERE WorkOrderNum  LIKE ? ORDER BY WorkOrderNum ;"
        WOACMD.Parameters.AddWithValue("@WorkOrderNum", If(WorkOrderNum, ""))
        WOADA.SelectCommand = WOACMD
        WOADS.Clear()
        WOADA.Fill(WOADS, "WorkOrder")
        Return WOADS
    End Function

    ''' <summary>
    ''' Returns the parts rows matching the work order, assembly and child part. Unlike the shortage
    ''' and item queries, this uses ConnectionString2.
    ''' </summary>
    Public Function GetWorkOrderPartsInfo(ByVal WorkOrderNum As String, ByVal AssyNum As String, ByVal ChildPartNum As String) As DataSet
        Dim WOACMD As OleDb.OleDbCommand
        Dim WOCNN As OleDb.OleDbConnection
        Dim WOADA As New OleDb.OleDbDataAdapter
        Dim WOADS As New DataSet
        WOCNN = New OleDb.OleDbConnection(ConnectionString2)
        WOACMD = New OleDb.OleDbCommand("WorkOrderParts", WOCNN)
        WOACMD.Connection = WOCNN

        WOACMD.CommandText = "SELECT * FROM WorkOrderParts WHERE WorkOrderNum  LIKE ? AND AssemblyNumber LIKE ? AND ChildPartNum LIKE ? ORDER BY WorkOrderNum ;"
        WOACMD.Parameters.AddWithValue("@WorkOrderNum", If(WorkOrderNum, ""))
        WOACMD.Parameters.AddWithValue("@AssemblyNumber", If(AssyNum, ""))
        WOACMD.Parameters.AddWithValue("@ChildPartNum", If(ChildPartNum, ""))
        WOADA.SelectCommand = WOACMD

        WOADS.Clear()
        WOADA.Fill(WOADS, "WorkOrderParts")

        Return WOADS

    End Function

    ''' <summary>
    ''' Returns every part of one work-order assembly, ordered by work order and then assembly.
    ''' </summary>
    Public Function GetAllWorkOrderPartsInfo(ByVal WorkOrderNum As String, ByVal AssyNum As String) As DataSet
        Dim WOACMD As OleDb.OleDbCommand
        Dim WOCNN As OleDb.OleDbConnection
        Dim WOADA As New OleDb.OleDbDataAdapter
        Dim WOADS As New DataSet
        WOCNN = New OleDb.OleDbConnection(ConnectionString2)
        WOACMD = New OleDb.OleDbCommand("WorkOrderParts", WOCNN)
        WOACMD.Connection = WOCNN

        WOACMD.CommandText = "SELECT * FROM WorkOrderParts WHERE WorkOrderNum  LIKE ? AND AssemblyNumber LIKE ? ORDER BY WorkOrderNum , AssemblyNumber ;"
        WOACMD.Parameters.AddWithValue("@WorkOrderNum", If(WorkOrderNum, ""))
        WOACMD.Parameters.AddWithValue("@AssemblyNumber", If(AssyNum, ""))
        WOADA.SelectCommand = WOACMD

        WOADS.Clear()
        WOADA.Fill(WOADS, "WorkOrderParts")
        Return WOADS

    End Function

    ''' <summary>
    ''' Returns all parts of a work order with 13 extra in-memory columns. It fills them from the
    ''' matching work-order item and from the inventory descriptions, and computes TotalQtyUsed. PB
    ''' tracks progress over the part rows.
    ''' </summary>
    Public Function GetAllWorkOrderPartsInfo1(ByVal WorkOrderNum As String, ByRef PB As System.Windows.Forms.ProgressBar) As DataSet
        Dim WOACMD As OleDb.OleDbCommand
        Dim WOCNN As OleDb.OleDbConnection
        Dim WOADA As New OleDb.OleDbDataAdapter
        Dim WOADS As New DataSet
        Dim strSearch As String
        Dim strOutField As String
        Dim Row As Long
        Dim foundrow() As System.Data.DataRow
        Dim strOutFile As String
        Dim NewDataSet As DataSet
        Dim InvInfo As New InventoryInfo

        ' All inventory descriptions are loaded once and searched in memory for each row, so the
        ' loop needs no per-row inventory query.
        Dim InvDS As DataSet = InvInfo.GetALLInventoryDescriptionInfo

        Dim WOItemADS As DataSet
        WOItemADS = GetWorkOrderItemsInfo(WorkOrderNum)

        WOCNN = New OleDb.OleDbConnection(ConnectionString2)
        WOACMD = New OleDb.OleDbCommand("WorkOrderParts", WOCNN)
        WOACMD.Connection = WOCNN
        strOutFile = ""

        WOACMD.CommandText = "SELECT * FROM WorkOrderParts WHERE WorkOrderNum  LIKE ? ORDER BY WorkOrderNum , ChildPartNum ;"
        WOACMD.Parameters.AddWithValue("@WorkOrderNum", If(WorkOrderNum, ""))
        WOADS.Clear()
        WOADA.SelectCommand = WOACMD
        WOADA.Fill(WOADS, "WorkOrderParts")
        ' The columns are added before the empty check, so even an empty result has the full
        ' column set for any bound grid.
        WOADS.Tables("WorkOrderParts").Columns.Add("AssemblyName", System.Type.GetType("System.String"))
        WOADS.Tables("WorkOrderParts").Columns.Add("PartDescription", System.Type.GetType("System.String"))
        WOADS.Tables("WorkOrderParts").Columns.Add("TotalQtyUsed", System.Type.GetType("System.Int32"))
        WOADS.Tables("WorkOrderParts").Columns.Add("CostCode", System.Type.GetType("System.String"))
        WOADS.Tables("WorkOrderParts").Columns.Add("AccountNum", System.Type.GetType("System.String"))
        WOADS.Tables("WorkOrderParts").Columns.Add("AssemblyRevNum", System.Type.GetType("System.String"))
        WOADS.Tables("WorkOrderParts").Columns.Add("ItemComment", System.Type.GetType("System.String"))
        WOADS.Tables("WorkOrderParts").Columns.Add("ItemWorkStation", System.Type.GetType("System.String"))
        WOADS.Tables("WorkOrderParts").Columns.Add("DateItemIssuedToWIP", System.Type.GetType("System.String"))
        WOADS.Tables("WorkOrderParts").Columns.Add("ItemDateClosed", System.Type.GetType("System.String"))
        WOADS.Tables("WorkOrderParts").Columns.Add("NumAssyReturnedToStock", System.Type.GetType("System.Int32"))
        WOADS.Tables("WorkOrderParts").Columns.Add("ItemUnitCost", System.Type.GetType("System.Double"))
        WOADS.Tables("WorkOrderParts").Columns.Add("ItemLaborHrs", System.Type.GetType("System.Double"))

        ' With no part rows, the progress bar is never touched and the unannotated DataSet is
        ' returned.
        If WOADS.Tables("WorkOrderParts").Rows.Count = 0 Then
            Return WOADS
        End If

        PB.Maximum = WOADS.Tables("WorkOrderParts").Rows.Count
        PB.Visible = True

        For Row = 1 To WOADS.Tables("WorkOrderParts").Rows.Count
            PB.Value = Row
            WOADS.Tables("WorkOrderParts").Rows(Row - 1).BeginEdit()
            ' Each part row runs its own item query keyed by its ItemsIndex value, so the query
            ' count equals the number of part rows.
            NewDataSet = GetWorkOrderItemsInfo1(WOADS.Tables("WorkOrderParts").Rows(Row - 1).Item("ItemsIndex"))
            ' Only the first returned item row is used. If none is found, all item-derived columns
            ' stay DBNull.
            If NewDataSet.Tables("WorkOrderItems").Rows.Count > 0 Then
                ' Each field is copied only when non-null, so a null source leaves the added
                ' column as DBNull instead of an empty value.
                If CheckNull(NewDataSet.Tables("WorkOrderItems").Rows(0).Item("CostCode")) = False Then
                    WOADS.Tables("WorkOrderParts").Rows(Row - 1).Item("CostCode") = NewDataSet.Tables("WorkOrderItems").Rows(0).Item("CostCode")
                End If
                If CheckNull(NewDataSet.Tables("WorkOrderItems").Rows(0).Item("AccountNum")) = False Then
                    WOADS.Tables("WorkOrderParts").Rows(Row - 1).Item("AccountNum") = NewDataSet.Tables("WorkOrderItems").Rows(0).Item("AccountNum")
                End If
                ' The item's RevNum column feeds the part row's AssemblyRevNum column.
                If CheckNull(NewDataSet.Tables("WorkOrderItems").Rows(0).Item("RevNum")) = False Then
                    WOADS.Tables("WorkOrderParts").Rows(Row - 1).Item("AssemblyRevNum") = NewDataSet.Tables("WorkOrderItems").Rows(0).Item("RevNum")
                End If
                If CheckNull(NewDataSet.Tables("WorkOrderItems").Rows(0).Item("ItemComment")) = False Then
                    WOADS.Tables("WorkOrderParts").Rows(Row - 1).Item("ItemComment") = NewDataSet.Tables("WorkOrderItems").Rows(0).Item("ItemComment")
                End If
                If CheckNull(NewDataSet.Tables("WorkOrderItems").Rows(0).Item("ItemWorkStation")) = False Then
                    WOADS.Tables("WorkOrderParts").Rows(Row - 1).Item("ItemWorkStation") = NewDataSet.Tables("WorkOrderItems").Rows(0).Item("ItemWorkStation")
                End If
                ' Dates are stored as text in ComputerDateFormat, which is why these two columns
                ' were added as String.
                If CheckNull(NewDataSet.Tables("WorkOrderItems").Rows(0).Item("DateItemIssuedToWIP")) = False Then
                    WOADS.Tables("WorkOrderParts").Rows(Row - 1).Item("DateItemIssuedToWIP") = Format(NewDataSet.Tables("WorkOrderItems").Rows(0).Item("DateItemIssuedToWIP"), ComputerDateFormat)
                End If
                If CheckNull(NewDataSet.Tables("WorkOrderItems").Rows(0).Item("ItemDateClosed")) = False Then
                    WOADS.Tables("WorkOrderParts").Rows(Row - 1).Item("ItemDateClosed") = Format(NewDataSet.Tables("WorkOrderItems").Rows(0).Item("ItemDateClosed"), ComputerDateFormat)
                End If
                If CheckNull(NewDataSet.Tables("WorkOrderItems").Rows(0).Item("NumAssyReturnedToStock")) = False Then
                    WOADS.Tables("WorkOrderParts").Rows(Row - 1).Item("NumAssyReturnedToStock") = NewDataSet.Tables("WorkOrderItems").Rows(0).Item("NumAssyReturnedToStock")
                End If
                If CheckNull(NewDataSet.Tables("WorkOrderItems").Rows(0).Item("ItemUnitCost")) = False Then
                    WOADS.Tables("WorkOrderParts").Rows(Row - 1).Item("ItemUnitCost") = NewDataSet.Tables("WorkOrderItems").Rows(0).Item("ItemUnitCost")
                End If
                If CheckNull(NewDataSet.Tables("WorkOrderItems").Rows(0).Item("ItemLaborHrs")) = False Then
                    WOADS.Tables("WorkOrderParts").Rows(Row - 1).Item("ItemLaborHrs") = NewDataSet.Tables("WorkOrderItems").Rows(0).Item("ItemLaborHrs")
                End If
            End If

            ' The sort column decides which match comes first in the Select results.
            strOutField = "StockNum"
            ' This is a DataTable filter expression that matches the exact stock number. The sort
            ' by StockNum makes foundrow(0) the lowest match when several rows match.
            strSearch = "StockNum = '" & Replace(Convert.ToString(WOADS.Tables("WorkOrderParts").Rows(Row - 1).Item("AssemblyNumber")), "'", "''") & "'"
            ' Select returns an empty array when nothing matches. GetUpperBound(0) is then -1, so
            ' the else branch sets a blank description.
            foundrow = InvDS.Tables("Inventory").Select(strSearch, strOutField)
            If foundrow.GetUpperBound(0) > -1 Then
                strOutFile = foundrow(0).Item("PartDescription")
            Else
                strOutFile = ""
            End If
            ' A blank or whitespace-only description is not written, so the column keeps DBNull.
            If Len(Trim(strOutFile)) > 0 Then
                WOADS.Tables("WorkOrderParts").Rows(Row - 1).Item("AssemblyName") = strOutFile
            End If
            strOutField = "StockNum"
            ' The child part is looked up the same way as the assembly, with single quotes doubled
            ' so the filter expression stays valid.
            strSearch = "StockNum = '" & Replace(Convert.ToString(WOADS.Tables("WorkOrderParts").Rows(Row - 1).Item("ChildPartNum")), "'", "''") & "'"
            foundrow = InvDS.Tables("Inventory").Select(strSearch, strOutField)
            If foundrow.GetUpperBound(0) > -1 Then
                strOutFile = foundrow(0).Item("PartDescription")
            Else
                strOutFile = ""
            End If
            If Len(Trim(strOutFile)) > 0 Then
                WOADS.Tables("WorkOrderParts").Rows(Row - 1).Item("PartDescription") = strOutFile
            End If
            ' TotalQtyUsed is the per-assembly requirement times the assembly count. For example,
            ' QtyRequired 3 with AssyQty 4 gives 12.
            WOADS.Tables("WorkOrderParts").Rows(Row - 1).Item("TotalQtyUsed") = WOADS.Tables("WorkOrderParts").Rows(Row - 1).Item("QtyRequired") * WOADS.Tables("WorkOrderParts").Rows(Row - 1).Item("AssyQty")
        Next Row

        ' AcceptChanges leaves the enriched rows Unchanged, so the computed columns are not
        ' pending changes for any later Update.
        WOADS.AcceptChanges()
        Return WOADS

    End Function

    ''' <summary>
    ''' Finds every work-order part row that uses a given child part, across all work orders,
    ''' ordered by work order and then assembly.
    ''' </summary>
    Public Function GetAllWorkOrderPartsInfo2(ByVal ChildPartNum As String) As DataSet
        Dim WOACMD As OleDb.OleDbCommand
        Dim WOCNN As OleDb.OleDbConnection
        Dim WOADA As New OleDb.OleDbDataAdapter
        Dim WOADS As New DataSet
        WOCNN = New OleDb.OleDbConnection(ConnectionString2)
        WOACMD = New OleDb.OleDbCommand("WorkOrderParts", WOCNN)
        WOACMD.Connection = WOCNN

        WOACMD.CommandText = "SELECT * FROM WorkOrderParts WHERE ChildPartNum LIKE ? ORDER BY WorkOrderNum , AssemblyNumber ;"
        WOACMD.Parameters.AddWithValue("@ChildPartNum", If(ChildPartNum, ""))
        WOADA.SelectCommand = WOACMD

        WOADS.Clear()
        WOADA.Fill(WOADS, "WorkOrderParts")
        Return WOADS

    End Function

    ''' <summary>
    ''' Returns all parts of a work order in work-order and assembly order, without the added
    ''' columns or progress reporting of GetAllWorkOrderPartsInfo1.
    ''' </summary>
    Public Function GetAllWorkOrderPartsInfo3(ByVal WorkOrderNum As String) As DataSet
        Dim WOACMD As OleDb.OleDbCommand
        Dim WOCNN As OleDb.OleDbConnection
        Dim WOADA As New OleDb.OleDbDataAdapter
        Dim WOADS As New DataSet
        WOCNN = New OleDb.OleDbConnection(ConnectionString2)
        WOACMD = New OleDb.OleDbCommand("WorkOrderParts", WOCNN)
        WOACMD.Connection = WOCNN

        WOACMD.CommandText = "SELECT * FROM WorkOrderParts WHERE WorkOrderNum LIKE ? ORDER BY WorkOrderNum , AssemblyNumber ;"
        WOACMD.Parameters.AddWithValue("@WorkOrderNum", If(WorkOrderNum, ""))
        WOADA.SelectCommand = WOACMD

        WOADS.Clear()
        WOADA.Fill(WOADS, "WorkOrderParts")
        Return WOADS

    End Function


End Class
End Namespace
