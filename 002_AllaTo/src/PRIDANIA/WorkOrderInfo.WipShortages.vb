' Reads the work-order shortage and parts tables through OLE DB and builds DataSets for shortage
' reports. Each shortage is filled in with the part's inventory description, manufacturer part
' number and stock quantity. GetAllWipShortage merges all shortage rows into one row per child
' part and sums the shortage, while GetSingleStockNumWipShortage keeps one row per shortage,
' filtered by its SearchWhat mode. Both load the whole inventory list once and look parts up in
' memory, but when MultiWarehouseFlag is 1 the stock figure is queried per part for the given
' warehouse. AddAssemblyToQtyInWip writes a QtyInWIP value into WorkOrderParts, and the detailed
' report mode reads a QtyInWIP column from the table that GetWorkOrderPartsInfo returns.
Namespace PRIDANIA
Partial Public Class WorkOrderInfo

#Region "WIP JIT FUNCTIONS"

    ''' <summary>
    ''' Finds the WorkOrderParts rows whose work order matches WorkOrderNum and whose AssemblyNumber
    ''' and ChildPartNum both match AssyNum, then sets QtyInWIP on the first such row to Qty. The
    ''' new value replaces the stored quantity rather than being added to it. Nothing is written
    ''' when no row matches.
    ''' </summary>
    Public Sub AddAssemblyToQtyInWip(ByVal WorkOrderNum As String, ByVal AssyNum As String, ByVal Qty As Integer)
        Dim WorkOrderPartsDataAdapter As New OleDb.OleDbDataAdapter
        Dim WorkOrderPartsDataSet As New DataSet
        Dim WorkOrderPartsConnection As OleDb.OleDbConnection = New OleDb.OleDbConnection(ConnectionString2)
        Dim WorkOrderPartsCommand As OleDb.OleDbCommand = New OleDb.OleDbCommand("WorkOrderParts", WorkOrderPartsConnection)
        WorkOrderPartsCommand.Connection = WorkOrderPartsConnection
        ' OLE DB parameters are positional, so the three AddWithValue calls below must stay in the
        ' order of the question marks; the names passed to them are not used for matching. Because
        ' every filter uses LIKE, wildcard characters in the inputs can match several rows.
        WorkOrderPartsCommand.CommandText = "SELECT * FROM WorkOrderParts WHERE WorkOrderNum  LIKE ? AND AssemblyNumber LIKE ? AND ChildPartNum LIKE ? ORDER BY WorkOrderNum ;"
        WorkOrderPartsCommand.Parameters.AddWithValue("WorkOrderNum", WorkOrderNum)
        WorkOrderPartsCommand.Parameters.AddWithValue("AssemblyNumber", AssyNum)
        WorkOrderPartsCommand.Parameters.AddWithValue("ChildPartNum", AssyNum)
        WorkOrderPartsDataAdapter.SelectCommand = WorkOrderPartsCommand
        WorkOrderPartsDataSet.Clear()
        ' Fill opens and closes the connection itself when it starts out closed, so no explicit
        ' Open is needed here.
        WorkOrderPartsDataAdapter.Fill(WorkOrderPartsDataSet, "WorkOrderParts")

        If WorkOrderPartsDataSet.Tables("WorkOrderParts").Rows.Count = 0 Then Exit Sub
        'If the ChildPartNum is already in the database, then update the qty in WIP.
        WorkOrderPartsDataSet.Tables("WorkOrderParts").Rows(0).BeginEdit()
        ' Only the first matching row is changed, even when the LIKE filters matched more than
        ' one.
        WorkOrderPartsDataSet.Tables("WorkOrderParts").Rows(0).Item("QtyInWIP") = Qty
        WorkOrderPartsDataSet.Tables("WorkOrderParts").Rows(0).EndEdit()
        ' The command builder attaches to the adapter and generates the UPDATE statement from the
        ' SELECT * query, so it must exist before Update is called. Generating that statement
        ' requires the selected table to have a primary key or unique column.
        Dim cb As New OleDb.OleDbCommandBuilder(WorkOrderPartsDataAdapter)
        ' Update sends only rows whose state is Modified, so just the edited row is written back.
        WorkOrderPartsDataAdapter.Update(WorkOrderPartsDataSet, "WorkOrderParts")

    End Sub

    ''' <summary>
    ''' Builds one row per distinct ChildPartNum across all work orders, with QtyShort summed over
    ''' every shortage row for that part, plus current stock, description and manufacturer part
    ''' number. DetailedFlag is a string passed through CBool, so it must read True or False or be
    ''' numeric, or an InvalidCastException is raised. WarehouseNum is used only when
    ''' MultiWarehouseFlag is 1.
    ''' </summary>
    Public Function GetAllWipShortage(ByVal WarehouseNum As String, ByRef PB As System.Windows.Forms.ProgressBar, ByVal DetailedFlag As String) As DataSet
        Dim II As New InventoryInfo
        'This sub is called by the Reorder Report and the button from the Parts Table.
        'It creates a table with a list of ONLY the component parts that are short: WorkOrderShortParts
        Dim WorkOrderShortPartsDataAdapter As New OleDb.OleDbDataAdapter
        Dim WorkOrderShortPartsDataSet As New DataSet
        Dim DistinctPartsDataSet As DataSet
        Dim WorkOrderPartsDataSet As DataSet
        Dim WorkOrderShortDR() As DataRow
        Dim WorkOrderPartsDR() As DataRow
        Dim InventoryDR() As DataRow
        Dim InventoryDataSet As DataSet
        Dim SelectStr As String

        Dim WorkOrderShortPartsConnection As OleDb.OleDbConnection = New OleDb.OleDbConnection(ConnectionString3)
        Dim WorkOrderShortPartsCommand As OleDb.OleDbCommand = New OleDb.OleDbCommand("WorkOrderShortParts", WorkOrderShortPartsConnection)
        Dim IIStockNum As Integer
        Dim IInStock As Integer
        Dim IIStr1 As String
        Dim IIPartDesc As String = ""
        Dim IIManfPartNum As String = ""
        Dim QtyShort As Integer
        Dim QtyInWIP As Integer
        Dim AssyQty As Integer
        Dim QtyRequired As Integer
        Dim Sort As String
        Dim RecordCount As Integer

        WorkOrderShortPartsCommand.Connection = WorkOrderShortPartsConnection
        WorkOrderShortPartsCommand.CommandText = "SELECT *  FROM WorkOrderShortParts  ORDER BY WorkOrderNum , AssemblyNumber ;"
        WorkOrderShortPartsDataAdapter.SelectCommand = WorkOrderShortPartsCommand
        WorkOrderShortPartsDataSet.Clear()
        ' The whole shortage table is read once, and all later grouping and lookups run on this
        ' in-memory copy.
        WorkOrderShortPartsDataAdapter.Fill(WorkOrderShortPartsDataSet, "WorkOrderShortParts")

        ' With no shortages, the empty set is returned before the extra columns are added. Callers
        ' can therefore get a table without CurrentQtyInInv, PartDescription or ManfPartNum.
        If WorkOrderShortPartsDataSet.Tables("WorkOrderShortParts").Rows.Count = 0 Then Return WorkOrderShortPartsDataSet

        'Get all StockNum,ManfPart and descriptions for Inventory ahead of time
        InventoryDataSet = II.GetALLStockNum_ManfPartNum_PartDescriptionInfo

        ' Now add new columns to these these datasets:
        WorkOrderShortPartsDataSet.Tables("WorkOrderShortParts").Columns.Add("CurrentQtyInInv", System.Type.GetType("System.Int32"))
        ' These columns are added to the source table before SelectDistinct runs, and the loop
        ' below writes them on the rows of the distinct table.
        WorkOrderShortPartsDataSet.Tables("WorkOrderShortParts").Columns.Add("PartDescription", System.Type.GetType("System.String"))
        WorkOrderShortPartsDataSet.Tables("WorkOrderShortParts").Columns.Add("ManfPartNum", System.Type.GetType("System.String"))

        ' The three detail columns exist only in detailed mode, and every later write to them is
        ' guarded by the same flag.
        If CBool(DetailedFlag) = True Then
            WorkOrderShortPartsDataSet.Tables("WorkOrderShortParts").Columns.Add("QtyInWIP", System.Type.GetType("System.Int32"))
            WorkOrderShortPartsDataSet.Tables("WorkOrderShortParts").Columns.Add("AssyQty", System.Type.GetType("System.Int32"))
            WorkOrderShortPartsDataSet.Tables("WorkOrderShortParts").Columns.Add("QtyRequired", System.Type.GetType("System.Int32"))
        End If

        'Make a DataSet of distinct ChildPartNums. These are the only parts which we want to sum up for the total Qty.
        'Note, That is we are interested in the QtyInInventory for each distinct ChildPartNum.


        DistinctPartsDataSet = SelectDistinct(WorkOrderShortPartsDataSet.Tables("WorkOrderShortParts"), "WorkOrderShortParts", "ChildPartNum")

        ' Maximum equals the number of distinct parts, and the loop sets Value from 1 up to that
        ' count, so the bar ends full.
        PB.Maximum = DistinctPartsDataSet.Tables("WorkOrderShortParts").Rows.Count
        PB.Visible = True
        'Loop thru and add the QtyShort of each record from the ChildPartNum for each WorkOrderNum.
        'Sum them up and store them in the QtyShort column of the distinct row.

        For RecordCount = 1 To DistinctPartsDataSet.Tables("WorkOrderShortParts").Rows.Count
            Sort = "ChildPartNum"
            PB.Value = RecordCount
            ' Single quotes in the part number are doubled so the DataTable filter stays a valid
            ' string literal. For example, O'Ring becomes ChildPartNum = 'O''Ring'.
            SelectStr = "ChildPartNum = '" & Replace(Convert.ToString(DistinctPartsDataSet.Tables("WorkOrderShortParts").Rows(RecordCount - 1).Item("ChildPartNum")), "'", "''") & "'"
            WorkOrderShortDR = WorkOrderShortPartsDataSet.Tables("WorkOrderShortParts").Select(SelectStr, Sort)
            ' Reset for each part. Example: if part P is short 2 on one work order, 5 on a second
            ' and 1 on a third, the three selected rows give QtyShort = 8. That sum replaces the
            ' QtyShort copied into P's distinct row.
            QtyShort = 0
            For icounter As Integer = 0 To WorkOrderShortDR.GetUpperBound(0)
                QtyShort = QtyShort + WorkOrderShortDR(icounter).Item("QtyShort")
            Next

            ' Get the current QtyInStock of the current ChildPartNum from the Inventory table.
            ' If Multiwarehouse is enabled for Quickbooks, then only get the Qty for the current warehouse.
            Sort = "StockNum"
            SelectStr = "StockNum = '" & Replace(Convert.ToString(DistinctPartsDataSet.Tables("WorkOrderShortParts").Rows(RecordCount - 1).Item("ChildPartNum")), "'", "''") & "'"
            ' The inventory table was loaded once before the loop, so each part costs an in-memory
            ' Select rather than a database query.
            InventoryDR = InventoryDataSet.Tables("Inventory").Select(SelectStr, Sort)

            ' Only the first inventory row is used. When the part has no inventory row, these
            ' three values are cleared in this pass.
            If InventoryDR.GetUpperBound(0) > -1 Then
                If CheckNull(InventoryDR(0).Item("PartDescription")) = False Then
                    IIPartDesc = CStr(InventoryDR(0).Item("PartDescription"))
                Else
                    IIPartDesc = ""
                End If
                If CheckNull(InventoryDR(0).Item("ManfPartNum")) = False Then
                    IIManfPartNum = CStr(InventoryDR(0).Item("ManfPartNum"))
                Else
                    IIManfPartNum = ""
                End If
                IInStock = InventoryDR(0).Item("QtyInStock")
            Else
                IIPartDesc = ""
                IIManfPartNum = ""
                IInStock = 0
            End If


            ' In multi-warehouse mode, the stock read from the preloaded inventory is replaced by
            ' a per-part query for WarehouseNum. Description and manufacturer number still come
            ' from the preloaded row.
            If MultiWarehouseFlag = 1 Then
                ' For Multiwarehousing: Call GetQtyInStock function instead of using the one in the datatable
                IInStock = II.GetQtyInStock(CStr(DistinctPartsDataSet.Tables("WorkOrderShortParts").Rows(RecordCount - 1).Item("ChildPartNum")), WarehouseNum)
            End If


            If CBool(DetailedFlag) Then

                ' Detailed figures come only from the first shortage row selected for this part,
                ' so they describe one work order and assembly and are not summed. The Select
                ' sorts by ChildPartNum, which is the same on every selected row, so the first row
                ' is whichever one Select returns first.
                WorkOrderPartsDataSet = GetWorkOrderPartsInfo(CStr(WorkOrderShortDR(0).Item("WorkOrderNum")), CStr(WorkOrderShortDR(0).Item("AssemblyNumber")), CStr(WorkOrderShortDR(0).Item("ChildPartNum")))
                If WorkOrderPartsDataSet.Tables("WorkOrderParts").Rows.Count > 0 Then
                    QtyInWIP = WorkOrderPartsDataSet.Tables("WorkOrderParts").Rows(0).Item("QtyInWIP")
                    AssyQty = WorkOrderPartsDataSet.Tables("WorkOrderParts").Rows(0).Item("AssyQty")
                    QtyRequired = WorkOrderPartsDataSet.Tables("WorkOrderParts").Rows(0).Item("QtyRequired")
                End If
            End If

            ' BeginEdit and EndEdit group the field writes below into a single edit of the
            ' distinct row.
            DistinctPartsDataSet.Tables("WorkOrderShortParts").Rows(RecordCount - 1).BeginEdit()

            If CBool(DetailedFlag) Then
                DistinctPartsDataSet.Tables("WorkOrderShortParts").Rows(RecordCount - 1).Item("QtyInWIP") = QtyInWIP
                DistinctPartsDataSet.Tables("WorkOrderShortParts").Rows(RecordCount - 1).Item("AssyQty") = AssyQty
                DistinctPartsDataSet.Tables("WorkOrderShortParts").Rows(RecordCount - 1).Item("QtyRequired") = QtyRequired
            End If

            DistinctPartsDataSet.Tables("WorkOrderShortParts").Rows(RecordCount - 1).Item("QtyShort") = QtyShort
            DistinctPartsDataSet.Tables("WorkOrderShortParts").Rows(RecordCount - 1).Item("CurrentQtyInInv") = IInStock
            DistinctPartsDataSet.Tables("WorkOrderShortParts").Rows(RecordCount - 1).Item("PartDescription") = IIPartDesc
            DistinctPartsDataSet.Tables("WorkOrderShortParts").Rows(RecordCount - 1).Item("ManfPartNum") = IIManfPartNum
            DistinctPartsDataSet.Tables("WorkOrderShortParts").Rows(RecordCount - 1).EndEdit()
            ' DoEvents lets the form repaint the progress bar and handle input while this loop
            ' runs on the UI thread.
            Application.DoEvents()
        Next

        ' AcceptChanges marks the edited rows Unchanged, so the returned set carries no pending
        ' changes if it is later given to a data adapter.
        DistinctPartsDataSet.AcceptChanges()
        Return DistinctPartsDataSet
    End Function


    ''' <summary>
    ''' Returns the shortage rows chosen by SearchWhat as one output row per shortage, with no
    ''' summing. Each row gets the part's current stock, description and manufacturer part number,
    ''' and in detailed mode its WIP, assembly and required quantities. The StockNum argument is the
    ''' search value for both the StockNum and WorkOrderNum modes, and QtyShort is returned as read.
    ''' </summary>
    Public Function GetSingleStockNumWipShortage(ByVal StockNum As String, ByVal WarehouseNum As String, _
    ByRef PB As ProgressBar, ByVal SearchWhat As String, ByVal DetailedFlag As Boolean) As DataSet
        'Accepts either: a Work Order Number, a Stock Number, or an assembly number and ALL Short Parts.
        ' Goes thru ALL parts short and adds up ALL the qty short into ANOTHER field called QtyShort
        Dim II As New InventoryInfo
        Dim AI As New AssemblyInfo

        Dim WorkOrderShortPartsDataAdapter As New OleDb.OleDbDataAdapter
        Dim WorkOrderShortPartsDataSet As New DataSet
        Dim WorkOrderPartsDataSet As DataSet
        Dim WorkOrderPartsDR() As DataRow
        Dim InventoryDR() As DataRow
        Dim InventoryDataSet As DataSet

        Dim WorkOrderShortPartsConnection As OleDb.OleDbConnection = New OleDb.OleDbConnection(ConnectionString3)
        Dim WorkOrderShortPartsCommand As OleDb.OleDbCommand = New OleDb.OleDbCommand("WorkOrderShortParts", WorkOrderShortPartsConnection)

        Dim IIStockNum As Integer
        Dim IInStock As Integer
        Dim IIStr1 As String
        Dim Sort As String
        Dim tempStr As String
        Dim IIPartDesc As String = ""
        Dim IIManfPartNum As String = ""
        Dim WorkOrderNum As String
        Dim AssemblyNum As String
        Dim ChildPartNum As String
        Dim IndividualPartShort As String
        Dim QtyInWIP As Integer
        Dim AssyQty As Integer
        Dim QtyRequired As Integer
        Dim CurrentRow As Integer
        Dim RecordCount As Integer

        WorkOrderShortPartsCommand.Connection = WorkOrderShortPartsConnection
        If SearchWhat = "StockNum" Then
            ' The StockNum mode matches ChildPartNum with LIKE, so a value containing a wildcard
            ' returns shortages for several parts.
            WorkOrderShortPartsCommand.CommandText = "SELECT *  FROM WorkOrderShortParts WHERE ChildPartNum LIKE ? ORDER BY WorkOrderNum , AssemblyNumber  "
            WorkOrderShortPartsCommand.Parameters.AddWithValue("ChildPartNum", StockNum)
        End If

        If SearchWhat = "WorkOrderNum" Then
            WorkOrderShortPartsCommand.CommandText = "SELECT *  FROM WorkOrderShortParts WHERE WorkOrderNum LIKE ? ORDER BY WorkOrderNum , AssemblyNumber "
            ' In this mode the StockNum argument carries the work order number, bound to the
            ' single question mark.
            WorkOrderShortPartsCommand.Parameters.AddWithValue("WorkOrderNum", StockNum)
        End If

        If SearchWhat = "ALL" Then
            WorkOrderShortPartsCommand.CommandText = "SELECT *  FROM WorkOrderShortParts ORDER BY WorkOrderNum , AssemblyNumber "
        End If

        ' ALL-ASSY keeps only the shortages whose child part is also listed in AssemblyName. The
        ' join returns two AssemblyNumber columns, so the work order's own assembly is read later
        ' under the qualified name WorkOrderShortParts.AssemblyNumber.
        If SearchWhat = "ALL-ASSY" Then
            WorkOrderShortPartsCommand.CommandText = "SELECT WorkOrderShortParts.* , AssemblyName.AssemblyNumber FROM WorkOrderShortParts INNER JOIN " & _
            " AssemblyName ON AssemblyName.AssemblyNumber = WorkOrderShortParts.ChildPartNum " & _
            " ORDER BY WorkOrderShortParts.WorkOrderNum , WorkOrderShortParts.AssemblyNumber "
        End If

        ' If SearchWhat matches none of the four modes, the command keeps the text passed to its
        ' constructor and has no parameters.
        WorkOrderShortPartsDataAdapter.SelectCommand = WorkOrderShortPartsCommand
        WorkOrderShortPartsDataSet.Clear()
        WorkOrderShortPartsDataAdapter.Fill(WorkOrderShortPartsDataSet, "WorkOrderShortParts")
        ' As in GetAllWipShortage, an empty result is returned before the extra columns exist.
        If WorkOrderShortPartsDataSet.Tables("WorkOrderShortParts").Rows.Count = 0 Then Return WorkOrderShortPartsDataSet

        'Get all StockNum,ManfPart and descriptions for Inventory ahead of time
        InventoryDataSet = II.GetALLStockNum_ManfPartNum_PartDescriptionInfo

        ' Now add new columns to these these datasets:
        WorkOrderShortPartsDataSet.Tables("WorkOrderShortParts").Columns.Add("CurrentQtyInInv", System.Type.GetType("System.Int32"))

        WorkOrderShortPartsDataSet.Tables("WorkOrderShortParts").Columns.Add("PartDescription", System.Type.GetType("System.String"))
        WorkOrderShortPartsDataSet.Tables("WorkOrderShortParts").Columns.Add("ManfPartNum", System.Type.GetType("System.String"))


        If DetailedFlag = True Then
            WorkOrderShortPartsDataSet.Tables("WorkOrderShortParts").Columns.Add("QtyInWIP", System.Type.GetType("System.Int32"))
            WorkOrderShortPartsDataSet.Tables("WorkOrderShortParts").Columns.Add("AssyQty", System.Type.GetType("System.Int32"))
            WorkOrderShortPartsDataSet.Tables("WorkOrderShortParts").Columns.Add("QtyRequired", System.Type.GetType("System.Int32"))
        End If


        ' Here the bar counts raw shortage rows, not distinct parts.
        PB.Maximum = WorkOrderShortpartsDataSet.Tables("WorkOrderShortParts").Rows.Count
        PB.Visible = True
        CurrentRow = 0
        For RecordCount = 1 To WorkOrderShortPartsDataSet.Tables("WorkOrderShortParts").Rows.Count
            PB.Value = RecordCount
            ' Get List of inventory Items
            Sort = "StockNum"
            ' Get the current QtyInStock of the current ChildPartNum from the Inventory table.
            ' If Multiwarehouse is enabled for Quickbooks, then only get the Qty for the current warehouse.
            tempStr = "StockNum = '" & Replace(Convert.ToString(WorkOrderShortPartsDataSet.Tables("WorkOrderShortParts").Rows(RecordCount - 1).Item("ChildPartNum")), "'", "''") & "'"
            ' The same part can appear on several shortage rows, and each of those rows repeats
            ' this lookup.
            InventoryDR = InventoryDataSet.Tables("Inventory").Select(tempStr, Sort)

            ' When the part is missing from the inventory list, description, manufacturer number
            ' and stock are reset to empty and zero, so nothing carries over from the previous
            ' row.
            If InventoryDR.GetUpperBound(0) > -1 Then
                If CheckNull(InventoryDR(0).Item("PartDescription")) = False Then
                    IIPartDesc = CStr(InventoryDR(0).Item("PartDescription"))
                Else
                    IIPartDesc = ""
                End If
                If CheckNull(InventoryDR(0).Item("ManfPartNum")) = False Then
                    IIManfPartNum = CStr(InventoryDR(0).Item("ManfPartNum"))
                Else
                    IIManfPartNum = ""
                End If
                IInStock = InventoryDR(0).Item("QtyInStock")
            Else
                IIPartDesc = ""
                IIManfPartNum = ""
                IInStock = 0
            End If
            ' In multi-warehouse mode, a per-part query for WarehouseNum overrides the preloaded
            ' stock figure.
            If MultiWarehouseFlag = 1 Then
                ' For Multiwarehousing: Call GetQtyInStock function instead of using the one in the datatable
                IInStock = II.GetQtyInStock(CStr(WorkOrderShortpartsDataSet.Tables("WorkOrderShortParts").Rows(RecordCount - 1).Item("ChildPartNum")), WarehouseNum)
            End If

            If DetailedFlag Then
                ' ALL-ASSY rows must use the qualified assembly column because of the join; the
                ' other modes read the plain AssemblyNumber.
                If SearchWhat = "ALL-ASSY" Then
                    WorkOrderPartsDataSet = GetWorkOrderPartsInfo(CStr(WorkOrderShortpartsDataSet.Tables("WorkOrderShortParts").Rows(RecordCount - 1).Item("WorkOrderNum")), CStr(WorkOrderShortpartsDataSet.Tables("WorkOrderShortParts").Rows(RecordCount - 1).Item("WorkOrderShortParts.AssemblyNumber")), CStr(WorkOrderShortpartsDataSet.Tables("WorkOrderShortParts").Rows(RecordCount - 1).Item("ChildPartNum")))

                Else
                    WorkOrderPartsDataSet = GetWorkOrderPartsInfo(CStr(WorkOrderShortpartsDataSet.Tables("WorkOrderShortParts").Rows(RecordCount - 1).Item("WorkOrderNum")), CStr(WorkOrderShortpartsDataSet.Tables("WorkOrderShortParts").Rows(RecordCount - 1).Item("AssemblyNumber")), CStr(WorkOrderShortpartsDataSet.Tables("WorkOrderShortParts").Rows(RecordCount - 1).Item("ChildPartNum")))
                End If
                If WorkOrderPartsDataSet.Tables("WorkOrderParts").Rows.Count > 0 Then
                    QtyInWIP = WorkOrderPartsDataSet.Tables("WorkOrderParts").Rows(0).Item("QtyInWIP")
                    AssyQty = WorkOrderPartsDataSet.Tables("WorkOrderParts").Rows(0).Item("AssyQty")
                    QtyRequired = WorkOrderPartsDataSet.Tables("WorkOrderParts").Rows(0).Item("QtyRequired")
                End If
            End If
            ' Each fetched row is edited in place, so the returned table is the fetched table with
            ' its extra columns filled.
            WorkOrderShortPartsDataSet.Tables("WorkOrderShortParts").Rows(RecordCount - 1).BeginEdit()
            If DetailedFlag Then
                WorkOrderShortPartsDataSet.Tables("WorkOrderShortParts").Rows(RecordCount - 1).Item("QtyInWIP") = QtyInWIP
                WorkOrderShortPartsDataSet.Tables("WorkOrderShortParts").Rows(RecordCount - 1).Item("AssyQty") = AssyQty
                WorkOrderShortPartsDataSet.Tables("WorkOrderShortParts").Rows(RecordCount - 1).Item("QtyRequired") = QtyRequired
            End If
            WorkOrderShortPartsDataSet.Tables("WorkOrderShortParts").Rows(RecordCount - 1).Item("PartDescription") = IIPartDesc
            WorkOrderShortPartsDataSet.Tables("WorkOrderShortParts").Rows(RecordCount - 1).Item("ManfPartNum") = IIManfPartNum
            WorkOrderShortPartsDataSet.Tables("WorkOrderShortParts").Rows(RecordCount - 1).Item("CurrentQtyInInv") = IInStock
            WorkOrderShortPartsDataSet.Tables("WorkOrderShortParts").Rows(RecordCount - 1).EndEdit()


            ' Keeps the progress bar repainting while the loop runs on the UI thread.
            Application.DoEvents()
        Next
        ' Marks the edited rows Unchanged so the returned set holds no pending changes.
        WorkOrderShortPartsDataSet.AcceptChanges()
        Return WorkOrderShortPartsDataSet
    End Function

#End Region

End Class
End Namespace
