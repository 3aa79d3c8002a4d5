' Reads and updates work-order records in an OLE DB database through DataSets. Each method opens
' its own connection from a connection string and lets an OleDbDataAdapter fill a table. Methods
' that write back edit the filled rows and let an OleDbCommandBuilder generate the UPDATE or
' INSERT for Update. The part search merges two sources into one work-order table: closed work
' orders whose parts are read from archived XML files, and open work orders matched through the
' database parts table. The other methods read or set the open-for-edit flag, move every work
' order to one warehouse, add to part shortages and append serial numbers. The methods share no
' state beyond the connection strings and the closed-work-order folder, and they need no
' particular call order.
Imports System.Data.OleDb
Namespace PRIDANIA
Partial Public Class WorkOrderInfo


    ''' <summary>
    ''' Returns the work orders, closed and open, that list a child part matching PurchaseReportNum
    ''' within the chosen date filter, reduced to one row per WorkOrderNum; PB shows progress
    ''' through each pass.
    ''' </summary>
    Function GetAllWO_sThatContainedChildPartNum(ByVal PurchaseReportDateRangeOpt As Integer, _
    ByVal PurchaseReportStartDate As Date, ByVal PurchaseReportEndDate As Date, _
    ByVal PurchaseReportNum As String, ByRef PB As ProgressBar) As DataSet
        Dim FileName As String
        Dim Sorts As String
        Dim RowsArray() As DataRow
        Dim SearchThis As String
        Dim WorkOrderRow As DataRow
        ' Bound to ClosedWODS's rows and used by both loops, so closed and open matches end up in
        ' the same table.
        Dim WorkOrderRows As DataRowCollection
        Dim MainDS As New DataSet
        ' Despite its name, this collects the matches from both the closed and the open pass.
        Dim ClosedWODS As DataSet
        Dim TempWorkOrderDs As DataSet
        Dim WorkOrderDA As New OleDbDataAdapter
        Dim WorkOrderDS As DataSet
        Dim WorkOrderCMD As OleDbCommand
        Dim WorkOrderConn As OleDbConnection
        WorkOrderConn = New OleDbConnection(ConnectionString3)
        ' No Open call is needed here or in the other methods, because Fill and Update open a
        ' closed connection themselves and close it again.
        WorkOrderCMD = New OleDbCommand("WorkOrder", WorkOrderConn)

        '****************************************
        'get closed WO's from system closed WO dir
        '****************************************
        Dim IsValid As Boolean
        ' A # literal is read month first, so the dates are written month first whatever the
        ' machine's culture.
        Dim StartDateStr As String = PurchaseReportStartDate.ToString("MM/dd/yyyy HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture)
        Dim EndDateStr As String = PurchaseReportEndDate.ToString("MM/dd/yyyy HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture)

        TempWorkOrderDs = New DataSet
        WorkOrderDS = New DataSet

        ' A Boolean joined to a string becomes the text True or False, so the query reads
        ' "WOClosed = True" here and "WOClosed = False" in the second pass.
        IsValid = True
        ' Option 0 ignores the dates. Options 1 to 3 filter on the creation date and 4 to 6 on the
        ' closing date. Options 1 and 4 keep dates on or before the start, and 2 and 5 keep dates
        ' on or after it. Options 3 and 6 keep an inclusive BETWEEN range, so only they read the
        ' end date.
        Select Case PurchaseReportDateRangeOpt
            Case 0      'All
                WorkOrderCMD.CommandText = "SELECT *  FROM WorkOrder WHERE WOClosed = " & IsValid & " ORDER BY WorkOrderNum   "
            Case 1      'less than date 
                WorkOrderCMD.CommandText = "SELECT *  FROM WorkOrder WHERE WOClosed = " & IsValid & " AND WODateCreated <= #" & StartDateStr & "# " & _
                "ORDER BY WorkOrderNum ASC ;"
            Case 2      'greater than date
                WorkOrderCMD.CommandText = "SELECT *  FROM WorkOrder WHERE WOClosed = " & IsValid & " AND WODateCreated >= #" & StartDateStr & "# " & _
                "ORDER BY WorkOrderNum ASC ;"
            Case 3      'date range
                WorkOrderCMD.CommandText = "SELECT *  FROM WorkOrder WHERE WOClosed = " & IsValid & "  AND WODateCreated BETWEEN #" & StartDateStr & "# AND #" & EndDateStr & "# " & _
                "ORDER BY WorkOrderNum ASC ;"
            Case 4      'less than date is closing date 
                WorkOrderCMD.CommandText = "SELECT *  FROM WorkOrder WHERE WOClosed = " & IsValid & " AND WODateClosed <= #" & StartDateStr & "# " & _
                "ORDER BY WorkOrderNum ASC ;"
            Case 5      'greater than date is closing date 
                WorkOrderCMD.CommandText = "SELECT *  FROM WorkOrder WHERE WOClosed = " & IsValid & " AND WODateClosed >= #" & StartDateStr & "# " & _
                "ORDER BY WorkOrderNum ASC ;"
            Case 6      'date range is closing date 
                WorkOrderCMD.CommandText = "SELECT *  FROM WorkOrder WHERE WOClosed = " & IsValid & "  AND WODateClosed BETWEEN #" & StartDateStr & "# AND #" & EndDateStr & "# " & _
                "ORDER BY WorkOrderNum ASC ;"
        End Select
        WorkOrderDA.SelectCommand = WorkOrderCMD
        MainDS.Clear()
        WorkOrderDA.Fill(MainDS, "WorkOrder")
        ' When no closed work order passes the filter, this empty result is returned at once, and
        ' open work orders are not searched.
        If MainDS.Tables("WorkOrder").Rows.Count = 0 Then
            Return (MainDS)
        End If
        ' Clone copies only the schema, so rows built below get exactly the columns the query
        ' returned.
        ClosedWODS = MainDS.Clone


        WorkOrderRows = ClosedWODS.Tables("WorkOrder").Rows
        PB.Maximum = MainDS.Tables("WorkOrder").Rows.Count
        PB.Visible = True
        For Counter As Integer = 1 To MainDS.Tables("WorkOrder").Rows.Count
            PB.Value = Counter
            ' SystemClosedWOPath is joined to the number with no separator added, so it must
            ' already end in one.
            FileName = SystemClosedWOPath & MainDS.Tables("WorkOrder").Rows(Counter - 1).Item("WorkOrderNum") & ".xml"

            ' Dir returns the bare file name only when the file exists, so the case-insensitive
            ' comparison doubles as the existence test. Work orders without an archived file are
            ' skipped.
            If UCase(Dir(FileName)) = UCase(MainDS.Tables("WorkOrder").Rows(Counter - 1).Item("WorkOrderNum") & ".XML") Then
                ' Clear drops the previous file's rows; without it, ReadXml would add to them and
                ' a part from an earlier work order could count as a match here.
                TempWorkOrderDs.Clear()
                TempWorkOrderDs.ReadXml(FileName)
                Sorts = "ChildPartNum"
                SearchThis = "ChildPartNum LIKE '" & PurchaseReportNum & "'"
                ' Each archived file must hold a WorkOrderParts table. Without wildcards, LIKE in
                ' a DataTable filter is an exact match.
                RowsArray = TempWorkOrderDs.Tables("WorkOrderParts").Select(SearchThis, Sorts)
                If RowsArray.GetUpperBound(0) > -1 Then
                    ' A work order is added at most once in this pass, because the test is made
                    ' per file, not per matching part.
                    WorkOrderRow = ClosedWODS.Tables("WorkOrder").NewRow
                    WorkOrderRow.Item("WorkOrderNum") = MainDS.Tables("WorkOrder").Rows(Counter - 1).Item("WorkOrderNum")
                    WorkOrderRow.Item("WorkOrderName") = MainDS.Tables("WorkOrder").Rows(Counter - 1).Item("WorkOrderName")
                    WorkOrderRow.Item("WOTotalHours") = MainDS.Tables("WorkOrder").Rows(Counter - 1).Item("WOTotalHours")
                    WorkOrderRow.Item("WOTotalCost") = MainDS.Tables("WorkOrder").Rows(Counter - 1).Item("WOTotalCost")
                    WorkOrderRow.Item("WOClosed") = MainDS.Tables("WorkOrder").Rows(Counter - 1).Item("WOClosed")
                    ' Optional columns are copied only when set, so missing values stay DBNull in
                    ' the new row. AutoNumber and the first five columns are copied
                    ' unconditionally.
                    If CheckNull(MainDS.Tables("WorkOrder").Rows(Counter - 1).Item("WOComment")) = False Then
                        WorkOrderRow.Item("WOComment") = MainDS.Tables("WorkOrder").Rows(Counter - 1).Item("WOComment")
                    End If
                    If CheckNull(MainDS.Tables("WorkOrder").Rows(Counter - 1).Item("WODateCreated")) = False Then
                        WorkOrderRow.Item("WODateCreated") = MainDS.Tables("WorkOrder").Rows(Counter - 1).Item("WODateCreated")
                    End If
                    If CheckNull(MainDS.Tables("WorkOrder").Rows(Counter - 1).Item("WODateClosed")) = False Then
                        WorkOrderRow.Item("WODateClosed") = MainDS.Tables("WorkOrder").Rows(Counter - 1).Item("WODateClosed")
                    End If
                    WorkOrderRow.Item("AutoNumber") = MainDS.Tables("WorkOrder").Rows(Counter - 1).Item("AutoNumber")
                    If CheckNull(MainDS.Tables("WorkOrder").Rows(Counter - 1).Item("WarehouseNum")) = False Then
                        WorkOrderRow.Item("WarehouseNum") = MainDS.Tables("WorkOrder").Rows(Counter - 1).Item("WarehouseNum")
                    End If
                    If CheckNull(MainDS.Tables("WorkOrder").Rows(Counter - 1).Item("CostCode")) = False Then
                        WorkOrderRow.Item("CostCode") = MainDS.Tables("WorkOrder").Rows(Counter - 1).Item("CostCode")
                    End If
                    If CheckNull(MainDS.Tables("WorkOrder").Rows(Counter - 1).Item("AccountNum")) = False Then
                        WorkOrderRow.Item("AccountNum") = MainDS.Tables("WorkOrder").Rows(Counter - 1).Item("AccountNum")
                    End If
                    WorkOrderRows.Add(WorkOrderRow)
                End If
            End If
        Next
        ' Marks the added rows as unchanged before the second pass appends more.
        ClosedWODS.AcceptChanges()

        '****************************************
        'get open WO's
        '****************************************
        IsValid = False
        ' Same filters as the closed pass, now run with WOClosed = False.
        Select Case PurchaseReportDateRangeOpt
            Case 0      'All
                WorkOrderCMD.CommandText = "SELECT *  FROM WorkOrder WHERE WOClosed = " & IsValid & " ORDER BY WorkOrderNum   "
            Case 1      'less than date 
                WorkOrderCMD.CommandText = "SELECT *  FROM WorkOrder WHERE WOClosed = " & IsValid & " AND WODateCreated <= #" & StartDateStr & "# " & _
                "ORDER BY WorkOrderNum ASC ;"
            Case 2      'greater than date
                WorkOrderCMD.CommandText = "SELECT *  FROM WorkOrder WHERE WOClosed = " & IsValid & " AND WODateCreated >= #" & StartDateStr & "# " & _
                "ORDER BY WorkOrderNum ASC ;"
            Case 3      'date range
                WorkOrderCMD.CommandText = "SELECT *  FROM WorkOrder WHERE WOClosed = " & IsValid & "  AND WODateCreated BETWEEN #" & StartDateStr & "# AND #" & EndDateStr & "# " & _
                "ORDER BY WorkOrderNum ASC ;"
            Case 4      'less than date is closing date
                WorkOrderCMD.CommandText = "SELECT *  FROM WorkOrder WHERE WOClosed = " & IsValid & " AND WODateClosed <= #" & StartDateStr & "# " & _
                "ORDER BY WorkOrderNum ASC ;"
            Case 5      'greater than date is closing date
                WorkOrderCMD.CommandText = "SELECT *  FROM WorkOrder WHERE WOClosed = " & IsValid & " AND WODateClosed >= #" & StartDateStr & "# " & _
                "ORDER BY WorkOrderNum ASC ;"
            Case 6      'date range is closing date
                WorkOrderCMD.CommandText = "SELECT *  FROM WorkOrder WHERE WOClosed = " & IsValid & "  AND WODateClosed BETWEEN #" & StartDateStr & "# AND #" & EndDateStr & "# " & _
                "ORDER BY WorkOrderNum ASC ;"
        End Select
        WorkOrderDA.SelectCommand = WorkOrderCMD
        WorkOrderDS.Clear()
        ' WorkOrderDS serves only as the lookup table of open work orders for the parts loop
        ' below.
        WorkOrderDA.Fill(WorkOrderDS, "WorkOrder")
        If WorkOrderDS.Tables("WorkOrder").Rows.Count = 0 Then
            ' With no open work orders, the answer is the closed matches alone.
            MainDS = SelectDistinct(ClosedWODS.Tables("WorkOrder"), "WorkOrder", "WorkOrderNum")
            Return (MainDS)
        End If

        ' MainDS is replaced by the part rows for PurchaseReportNum. The closed query's rows are
        ' no longer needed because ClosedWODS already holds copies of the matches.
        MainDS = GetAllWorkOrderPartsInfo2(PurchaseReportNum)
        If MainDS.Tables("WorkOrderParts").Rows.Count = 0 Then
            MainDS = SelectDistinct(ClosedWODS.Tables("WorkOrder"), "WorkOrder", "WorkOrderNum")
            Return (MainDS)
        End If

        PB.Maximum = MainDS.Tables("WorkOrderParts").Rows.Count
        PB.Visible = True
        ' This loop walks the part rows, not the work orders. A part row whose work order is
        ' closed, or outside the date filter, finds no row in WorkOrderDS and is skipped.
        For Counter As Integer = 1 To MainDS.Tables("WorkOrderParts").Rows.Count
            PB.Value = Counter
            Sorts = "WorkOrderNum"
            SearchThis = "WorkOrderNum LIKE '" & MainDS.Tables("WorkOrderParts").Rows(Counter - 1).Item("WorkOrderNum") & "'"
            RowsArray = WorkOrderDS.Tables("WorkOrder").Select(SearchThis, Sorts)
            If RowsArray.GetUpperBound(0) > -1 Then
                ' An open work order is added once per matching part row. For example, part rows
                ' for WO100, WO100 and WO205, with WO205 closed, add WO100 twice and WO205 never.
                WorkOrderRow = ClosedWODS.Tables("WorkOrder").NewRow
                WorkOrderRow.Item("WorkOrderNum") = RowsArray(0).Item("WorkOrderNum")
                WorkOrderRow.Item("WorkOrderName") = RowsArray(0).Item("WorkOrderName")
                WorkOrderRow.Item("WOTotalHours") = RowsArray(0).Item("WOTotalHours")
                WorkOrderRow.Item("WOTotalCost") = RowsArray(0).Item("WOTotalCost")
                WorkOrderRow.Item("WOClosed") = RowsArray(0).Item("WOClosed")
                If CheckNull(RowsArray(0).Item("WOComment")) = False Then
                    WorkOrderRow.Item("WOComment") = RowsArray(0).Item("WOComment")
                End If
                If CheckNull(RowsArray(0).Item("WODateCreated")) = False Then
                    WorkOrderRow.Item("WODateCreated") = RowsArray(0).Item("WODateCreated")
                End If
                If CheckNull(RowsArray(0).Item("WODateClosed")) = False Then
                    WorkOrderRow.Item("WODateClosed") = RowsArray(0).Item("WODateClosed")
                End If
                If CheckNull(RowsArray(0).Item("WarehouseNum")) = False Then
                    WorkOrderRow.Item("WarehouseNum") = RowsArray(0).Item("WarehouseNum")
                End If
                If CheckNull(RowsArray(0).Item("CostCode")) = False Then
                    WorkOrderRow.Item("CostCode") = RowsArray(0).Item("CostCode")
                End If

                If CheckNull(RowsArray(0).Item("AccountNum")) = False Then
                    WorkOrderRow.Item("AccountNum") = RowsArray(0).Item("AccountNum")
                End If
                WorkOrderRow.Item("AutoNumber") = RowsArray(0).Item("AutoNumber")
                WorkOrderRows.Add(WorkOrderRow)
            End If
        Next
        ClosedWODS.AcceptChanges()
        MainDS.Clear()

        ' SelectDistinct is keyed on WorkOrderNum, so repeated rows from the open pass can be
        ' reduced to one per work order.
        MainDS = SelectDistinct(ClosedWODS.Tables("WorkOrder"), "WorkOrder", "WorkOrderNum")
        Return (MainDS)
    End Function


    ''' <summary>
    ''' Reads the OpenForEdit flag of the given work order. It returns False when no row matches,
    ''' and when several rows match, only the first in WorkOrderNum order counts.
    ''' </summary>
    Function GetWorkOrderOpenForEdit(ByVal WorkOrderNum As String) As Boolean
        Dim WorkOrderCMD As OleDbCommand
        Dim WorkOrderConn As OleDbConnection
        Dim WorkOrderDS As New DataSet
        Dim WorkOrderDA As New OleDbDataAdapter
        Dim SearchThis As String
        WorkOrderConn = New OleDbConnection(ConnectionString3)
        WorkOrderCMD = New OleDbCommand("WorkOrder", WorkOrderConn)

        ' A Nothing argument becomes empty text, so the parameter always has a value.
        SearchThis = If(WorkOrderNum, "")

        WorkOrderCMD.Connection = WorkOrderConn
        WorkOrderCMD.CommandText = "SELECT * FROM WorkOrder WHERE WorkOrderNum LIKE ? ORDER BY WorkOrderNum ;"
        ' OLE DB parameters bind by position to the ? markers. The name given here does not affect
        ' binding.
        WorkOrderCMD.Parameters.AddWithValue("WorkOrderNum", SearchThis)
        WorkOrderDA.SelectCommand = WorkOrderCMD
        WorkOrderDS.Clear()
        WorkOrderDA.Fill(WorkOrderDS, "WorkOrder")
        If WorkOrderDS.Tables("WorkOrder").Rows.Count = 0 Then
            Return (False)
        End If
        ' The field is converted to Boolean implicitly on return.
        Return (WorkOrderDS.Tables("WorkOrder").Rows(0).Item("OpenForEdit"))
    End Function

    ''' <summary>
    ''' Stores OpenForEdit on the first matching work order, then passes the same flag to the
    ''' barcode lock-out. When no row matches, nothing is written and the lock-out is not called.
    ''' </summary>
    Public Sub MarkWorkOrderOpenForEdit(ByVal WorkOrderNum As String, ByVal OpenForEdit As Boolean)
        Dim Body As New BarcoderVoice
        Dim WorkOrderCMD As OleDbCommand
        Dim WorkOrderConn As OleDbConnection
        Dim WorkOrderDS As New DataSet
        Dim WorkOrderDA As New OleDbDataAdapter
        Dim SearchThis As String
        Dim WorkOrderCB As OleDbCommandBuilder
        WorkOrderConn = New OleDbConnection(ConnectionString3)
        WorkOrderCMD = New OleDbCommand("WorkOrder", WorkOrderConn)

        SearchThis = If(WorkOrderNum, "")

        WorkOrderCMD.Connection = WorkOrderConn
        WorkOrderCMD.CommandText = "SELECT * FROM WorkOrder WHERE WorkOrderNum LIKE ? ORDER BY WorkOrderNum ;"
        WorkOrderCMD.Parameters.AddWithValue("WorkOrderNum", SearchThis)
        WorkOrderDA.SelectCommand = WorkOrderCMD
        WorkOrderDS.Clear()
        WorkOrderDA.Fill(WorkOrderDS, "WorkOrder")
        If WorkOrderDS.Tables("WorkOrder").Rows.Count = 0 Then
            Exit Sub
        End If
        WorkOrderDS.Tables("WorkOrder").Rows(0).BeginEdit()
        ' Only the first matched row is changed, mirroring the row GetWorkOrderOpenForEdit reads.
        WorkOrderDS.Tables("WorkOrder").Rows(0).Item("OpenForEdit") = OpenForEdit
        WorkOrderDS.Tables("WorkOrder").Rows(0).EndEdit()
        ' The builder must exist before Update so the adapter can generate an UPDATE from the
        ' SELECT. This needs a primary key or unique column in the table.
        WorkOrderCB = New OleDbCommandBuilder(WorkOrderDA)
        WorkOrderDA.Update(WorkOrderDS, "WorkOrder")
        ' Runs only after the database update has completed without an exception.
        Body.MarkBarcodeLockOutUpdate(OpenForEdit)
    End Sub

    ''' <summary>
    ''' Sets WarehouseNum on every work order in the table to WareHouseNum and writes all rows back
    ''' in one Update. An empty table returns before the progress bar is touched.
    ''' </summary>
    Sub TransferSingle_Multi(ByRef PB As ProgressBar, ByVal WareHouseNum As String)
        Dim WorkOrderCMD As OleDbCommand
        Dim WorkOrderConn As OleDbConnection
        Dim WorkOrderDS As New DataSet
        Dim WorkOrderDA As New OleDbDataAdapter
        Dim WorkOrderCB As OleDbCommandBuilder
        WorkOrderConn = New OleDbConnection(ConnectionString3)
        WorkOrderCMD = New OleDbCommand("WorkOrder", WorkOrderConn)

        WorkOrderCMD.Connection = WorkOrderConn
        WorkOrderCMD.CommandText = "Select *  FROM WorkOrder ORDER BY WorkOrderNum "
        WorkOrderDA.SelectCommand = WorkOrderCMD
        WorkOrderDS.Clear()
        WorkOrderDA.Fill(WorkOrderDS, "WorkOrder")

        If WorkOrderDS.Tables("WorkOrder").Rows.Count = 0 Then
            Exit Sub
        End If

        PB.Maximum = WorkOrderDS.Tables("WorkOrder").Rows.Count
        PB.Visible = True

        For Counter As Integer = 1 To WorkOrderDS.Tables("WorkOrder").Rows.Count
            PB.Value = Counter
            WorkOrderDS.Tables("WorkOrder").Rows(Counter - 1).BeginEdit()
            ' Every row is overwritten, whatever its current warehouse or closed state.
            WorkOrderDS.Tables("WorkOrder").Rows(Counter - 1).Item("WarehouseNum") = WareHouseNum
            WorkOrderDS.Tables("WorkOrder").Rows(Counter - 1).EndEdit()
        Next
        WorkOrderCB = New OleDbCommandBuilder(WorkOrderDA)
        ' One Update sends an UPDATE for each modified row.
        WorkOrderDA.Update(WorkOrderDS, "WorkOrder")
    End Sub


    ''' <summary>
    ''' Adds QtyShort to an existing shortage row for the same work order, assembly and child part,
    ''' or inserts a new row when none exists.
    ''' </summary>
    Public Sub CheckAndAddWorkOrderShortage(ByVal WorkOrderNum As String, ByVal AssyNum As String, ByVal ChildPartNum As String, ByVal QtyShort As Integer)
        Dim Assembly As New AssemblyInfo
        Dim WorkOrderCMD As OleDbCommand
        Dim WorkOrderConn As OleDbConnection
        Dim WorkOrderDS As New DataSet
        Dim WorkOrderDA As New OleDbDataAdapter
        Dim WorkOrderCB As OleDbCommandBuilder
        Dim WorkOrderCB1 As OleDbCommandBuilder
        Dim WorkOrderRows As DataRowCollection
        Dim WorkOrderRow As DataRow
        Dim ItemNumber As Integer
        Dim WONumCond As String
        Dim AssemblyNumCond As String
        Dim ChildPartNumCond As String
        WorkOrderConn = New OleDbConnection(ConnectionString3)
        WorkOrderCMD = New OleDbCommand("WorkOrderShortParts", WorkOrderConn)

        WONumCond = If(WorkOrderNum, "")
        AssemblyNumCond = If(AssyNum, "")
        ChildPartNumCond = If(ChildPartNum, "")

        ' The three ? markers are filled in the order the parameters are added below, so that
        ' order must match the WHERE clause.
        WorkOrderCMD.CommandText = "SELECT * FROM WorkOrderShortParts WHERE WorkOrderNum  LIKE ? AND AssemblyNumber" & _
            " LIKE ? AND ChildPartNum LIKE ?" & _
          " ORDER BY AssemblyNumber ;"
        WorkOrderCMD.Parameters.AddWithValue("WorkOrderNum", WONumCond)
        WorkOrderCMD.Parameters.AddWithValue("AssemblyNumber", AssemblyNumCond)
        WorkOrderCMD.Parameters.AddWithValue("ChildPartNum", ChildPartNumCond)

        WorkOrderDA.SelectCommand = WorkOrderCMD
        WorkOrderDS.Clear()
        WorkOrderDA.Fill(WorkOrderDS, "WorkOrderShortParts")

        If WorkOrderDS.Tables("WorkOrderShortParts").Rows.Count > 0 Then
            WorkOrderDS.Tables("WorkOrderShortParts").Rows(0).BeginEdit()
            ' Shortages accumulate rather than replace. For example, an existing 3 plus a QtyShort
            ' of 2 stores 5. When several rows match, only the first in AssemblyNumber order
            ' grows.
            WorkOrderDS.Tables("WorkOrderShortParts").Rows(0).Item("QtyShort") = WorkOrderDS.Tables("WorkOrderShortParts").Rows(0).Item("QtyShort") + QtyShort
            WorkOrderDS.Tables("WorkOrderShortParts").Rows(0).EndEdit()
            WorkOrderCB = New OleDbCommandBuilder(WorkOrderDA)
            WorkOrderDA.Update(WorkOrderDS, "WorkOrderShortParts")
            Exit Sub
        End If

        ' The item number is looked up only for a new row; existing rows keep theirs.
        ItemNumber = Assembly.GetAssemblyChildPartItemNum(AssyNum, ChildPartNum)

        WorkOrderRows = WorkOrderDS.Tables("WorkOrderShortParts").Rows
        ' The earlier Fill created the table with its columns even though no row matched, so
        ' NewRow has the right schema for the INSERT.
        WorkOrderRow = WorkOrderDS.Tables("WorkOrderShortParts").NewRow

        WorkOrderRow.Item("WorkOrderNum") = WorkOrderNum
        WorkOrderRow.Item("AssemblyNumber") = AssyNum
        WorkOrderRow.Item("ChildPartNum") = ChildPartNum
        WorkOrderRow.Item("ItemNumber") = ItemNumber
        WorkOrderRow.Item("QtyShort") = QtyShort
        WorkOrderRows.Add(WorkOrderRow)
        ' The builder generates the INSERT for the added row.
        WorkOrderCB1 = New OleDbCommandBuilder(WorkOrderDA)
        WorkOrderDA.Update(WorkOrderDS, "WorkOrderShortParts")
    End Sub

    ''' <summary>
    ''' Returns the WorkOrderParts rows for one work order, or an empty table when none match. It
    ''' reads through ConnectionString2, unlike the other methods here, which use ConnectionString3.
    ''' </summary>
    Function GetWorkOrderPartsInfo1(ByVal WorkOrderNum As String) As DataSet
        Dim WorkOrderPartsCMD As OleDbCommand
        Dim WorkOrderPartsConn As OleDbConnection
        Dim WorkOrderPartsDS As New DataSet
        Dim WorkOrderPartsDA As New OleDbDataAdapter
        Dim SearchThis As String
        WorkOrderPartsConn = New OleDbConnection(ConnectionString2)
        WorkOrderPartsCMD = New OleDbCommand("WorkOrderParts", WorkOrderPartsConn)
        WorkOrderPartsCMD.Connection = WorkOrderPartsConn
        SearchThis = If(WorkOrderNum, "")
        WorkOrderPartsCMD.CommandText = "SELECT * FROM WorkOrderParts WHERE WorkOrderNum  LIKE ? ORDER BY WorkOrderNum ;"
        WorkOrderPartsCMD.Parameters.AddWithValue("WorkOrderNum", SearchThis)
        WorkOrderPartsDA.SelectCommand = WorkOrderPartsCMD
        WorkOrderPartsDS.Clear()
        WorkOrderPartsDA.Fill(WorkOrderPartsDS, "WorkOrderParts")

        Return (WorkOrderPartsDS)
    End Function

    ''' <summary>
    ''' Appends SerialNums to the SerialNumber text of the WorkOrderItems row whose AutoNumber
    ''' matches.
    ''' </summary>
    Sub AddWorkOrderTransferedSerialNumbers(ByVal AutoNumber As String, ByVal SerialNums As String)
        Dim WorkOrderCMD As OleDbCommand
        Dim WorkOrderConn As OleDbConnection
        Dim WorkOrderDS As New DataSet
        Dim WorkOrderDA As New OleDbDataAdapter
        Dim WorkOrderCB As OleDbCommandBuilder

        WorkOrderConn = New OleDbConnection(ConnectionString3)
        WorkOrderCMD = New OleDbCommand("WorkOrderItems", WorkOrderConn)

        WorkOrderCMD.Connection = WorkOrderConn
        WorkOrderCMD.CommandText = "SELECT * FROM WorkOrderItems WHERE AutoNumber = ? ORDER BY WorkOrderNum ;"
        ' CInt turns the key text into a number, for example "42" into 42; text that is not
        ' numeric throws before any query runs.
        WorkOrderCMD.Parameters.AddWithValue("AutoNumber", CInt(AutoNumber))
        WorkOrderDA.SelectCommand = WorkOrderCMD
        WorkOrderDS.Clear()
        WorkOrderDA.Fill(WorkOrderDS, "WorkOrderItems")

        If WorkOrderDS.Tables("WorkOrderItems").Rows.Count = 0 Then
            Exit Sub
        End If
        WorkOrderDS.Tables("WorkOrderItems").Rows(0).BeginEdit()
        ' Blank or whitespace-only input leaves the field unchanged. Len and Trim also treat
        ' Nothing as empty.
        If Len(Trim(SerialNums)) > 0 Then
            ' The new numbers are joined directly to the old text with no separator added here, so
            ' any delimiter must come with SerialNums.
            WorkOrderDS.Tables("WorkOrderItems").Rows(0).Item("SerialNumber") = WorkOrderDS.Tables("WorkOrderItems").Rows(0).Item("SerialNumber") + SerialNums
        End If
        WorkOrderDS.Tables("WorkOrderItems").Rows(0).EndEdit()
        WorkOrderCB = New OleDbCommandBuilder(WorkOrderDA)
        ' When nothing was appended, the row has no changes and Update sends no command.
        WorkOrderDA.Update(WorkOrderDS, "WorkOrderItems")
    End Sub

End Class
End Namespace
