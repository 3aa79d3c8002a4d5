' Reads, edits and checks work-order part and item records through OLE DB data adapters. For a
' closed work order, the parts come from an XML file named after the order. They are widened with
' display columns and filled row by row from the matching work-order item record and a preloaded
' inventory description table. When the file is missing or holds no parts table, an empty table
' with the same thirteen display columns is returned instead. The edit routines select rows with
' positional LIKE parameters, change the first matched row or every row, and write back through an
' update generated by a command builder.
Imports System.Data.OleDb
Imports VB = Microsoft.VisualBasic
Namespace PRIDANIA
Partial Public Class WorkOrderInfo


    ''' <summary>
    ''' Returns a DataSet whose WorkOrderParts table is ready for display. It holds either the
    ''' closed order's saved parts with description, cost and date columns filled in, or an empty
    ''' table carrying the added columns. PB gets one step per row and is made visible only when
    ''' rows are actually processed. Each early return hands back the dataset as it stands at that
    ''' point, so the shape differs by path: a file whose parts table has no rows comes back without
    ''' any added columns.
    ''' </summary>
    Public Function GetAllClosedWorkOrderPartsInfo(ByVal WorkOrderNum As String, ByRef PB As System.Windows.Forms.ProgressBar) As DataSet
        Dim objCommand As OleDbCommand
        Dim strPath As String
        Dim fullPath As String
        Dim AllClosedWorkOrderItemsInfoDS As DataSet
        Dim strFilter As String
        Dim strSort As String
        Dim foundRows() As DataRow

        Dim InventoryDescriptionInfoDS As DataSet
        Dim InventoryInfoClass As New InventoryInfo
        ' The whole inventory description table is loaded once here, before the file check, and is
        ' then filtered in memory for every row instead of being queried per part.
        InventoryDescriptionInfoDS = InventoryInfoClass.GetALLInventoryDescriptionInfo()
        Dim selectString As String

        Dim cnSQLserver As OleDbConnection
        Dim strSelectCmd, org As String
        ' create a new data adapter 
        Dim daWorkOrderInfo As New OleDbDataAdapter
        ' create a new dataset 
        Dim ds As New DataSet

        ' create ADO.NET objects 
        cnSQLserver = New OleDbConnection(GlobalS.ConnectionString2)
        ' create the command object 
        objCommand = New OleDbCommand("WorkOrderParts", cnSQLserver)
        objCommand.Connection = cnSQLserver

        org = ""
        ' The file name is the work order number plus ".xml" in the closed-orders folder. Dir
        ' returns the file's name when it exists, and the comparison ignores case, so any other
        ' result sends the call down the empty-table branch.
        strPath = GlobalS.SystemClosedWOPath & WorkOrderNum & ".xml"
        If UCase(Dir(strPath)) <> UCase(WorkOrderNum & ".XML") Then


            ' The pattern is a fixed literal rather than the requested order, so this query mainly
            ' gives the table its database columns; it only returns rows whose WorkOrderNum
            ' matches that literal.
            selectString = "'" & "--------------" & "'"
            objCommand.CommandText = "SELECT * FROM WorkOrderParts" & " WHERE WorkOrderNum  LIKE " & selectString & " ORDER BY WorkOrderNum , ChildPartNum ;"


            ' set the command property of the data adapter object 
            daWorkOrderInfo.SelectCommand = objCommand
            ds.Clear()
            ' fill the table within the WorkOrder dataset 
            daWorkOrderInfo.Fill(ds, "WorkOrderParts")

            ' These thirteen columns are the ones the per-row loop fills below. The same list
            ' appears in all three places that build a result, so a change to one list must be
            ' repeated in the other two or callers will see different shapes.
            ds.Tables("WorkOrderParts").Columns.Add("AssemblyName", Type.GetType("System.String"))
            ds.Tables("WorkOrderParts").Columns.Add("PartDescription", Type.GetType("System.String"))
            ds.Tables("WorkOrderParts").Columns.Add("TotalQtyUsed", Type.GetType("System.Int32"))

            ds.Tables("WorkOrderParts").Columns.Add("CostCode", Type.GetType("System.String"))
            ds.Tables("WorkOrderParts").Columns.Add("AccountNum", Type.GetType("System.String"))
            ds.Tables("WorkOrderParts").Columns.Add("AssemblyRevNum", Type.GetType("System.String"))
            ds.Tables("WorkOrderParts").Columns.Add("ItemComment", Type.GetType("System.String"))
            ds.Tables("WorkOrderParts").Columns.Add("ItemWorkStation", Type.GetType("System.String"))

            ds.Tables("WorkOrderParts").Columns.Add("DateItemIssuedToWIP", Type.GetType("System.String"))
            ds.Tables("WorkOrderParts").Columns.Add("ItemDateClosed", Type.GetType("System.String"))
            ds.Tables("WorkOrderParts").Columns.Add("NumAssyReturnedToStock", Type.GetType("System.Int32"))
            ds.Tables("WorkOrderParts").Columns.Add("ItemUnitCost", Type.GetType("System.Double"))
            ds.Tables("WorkOrderParts").Columns.Add("ItemLaborHrs", Type.GetType("System.Double"))

            GetAllClosedWorkOrderPartsInfo = ds
            Exit Function
        End If

        ds.Clear()
        ' ReadXml infers the schema from the file. If the file holds no WorkOrderParts table, the
        ' table lookup below returns Nothing and reading Rows throws, which routes control into
        ' the Catch.
        ds.ReadXml(strPath)

        Try
            ' A parts table with no rows is returned as read, without the display columns that are
            ' added further down.
            If ds.Tables("WorkOrderParts").Rows.Count = 0 Then
                GetAllClosedWorkOrderPartsInfo = ds
                Exit Function
            End If

        Catch excep As Exception
            ' Same empty-table query as the missing-file branch. ds.Clear only empties rows, so
            ' any other tables read from the XML stay in the returned dataset.
            selectString = "'" & "--------------" & "'"
            objCommand.CommandText = "SELECT * FROM WorkOrderParts" & " WHERE WorkOrderNum  LIKE " & selectString & " ORDER BY WorkOrderNum , ChildPartNum ;"


            ' set the command property of the data adapter object 
            daWorkOrderInfo.SelectCommand = objCommand
            ds.Clear()
            ' fill the table within the WorkOrder dataset 
            daWorkOrderInfo.Fill(ds, "WorkOrderParts")

            ds.Tables("WorkOrderParts").Columns.Add("AssemblyName", Type.GetType("System.String"))
            ds.Tables("WorkOrderParts").Columns.Add("PartDescription", Type.GetType("System.String"))
            ds.Tables("WorkOrderParts").Columns.Add("TotalQtyUsed", Type.GetType("System.Int32"))

            ds.Tables("WorkOrderParts").Columns.Add("CostCode", Type.GetType("System.String"))
            ds.Tables("WorkOrderParts").Columns.Add("AccountNum", Type.GetType("System.String"))
            ds.Tables("WorkOrderParts").Columns.Add("AssemblyRevNum", Type.GetType("System.String"))
            ds.Tables("WorkOrderParts").Columns.Add("ItemComment", Type.GetType("System.String"))
            ds.Tables("WorkOrderParts").Columns.Add("ItemWorkStation", Type.GetType("System.String"))

            ds.Tables("WorkOrderParts").Columns.Add("DateItemIssuedToWIP", Type.GetType("System.String"))
            ds.Tables("WorkOrderParts").Columns.Add("ItemDateClosed", Type.GetType("System.String"))
            ds.Tables("WorkOrderParts").Columns.Add("NumAssyReturnedToStock", Type.GetType("System.Int32"))
            ds.Tables("WorkOrderParts").Columns.Add("ItemUnitCost", Type.GetType("System.Double"))
            ds.Tables("WorkOrderParts").Columns.Add("ItemLaborHrs", Type.GetType("System.Double"))

            GetAllClosedWorkOrderPartsInfo = ds
            Exit Function
        End Try


        ' Each of these four columns is added in its own Try because the file may already contain
        ' it. Columns.Add then throws on the duplicate name, the existing column is kept, and the
        ' remaining additions still run.
        Try


            ' Add a column to the table:
            ds.Tables("WorkOrderParts").Columns.Add("RevNum", Type.GetType("System.String"))
        Catch excep As Exception
        End Try
        Try
            ' Add a column to the table:
            ds.Tables("WorkOrderParts").Columns.Add("RefDes", Type.GetType("System.String"))
        Catch excep As Exception
        End Try
        Try

            ' Add a column to the table:
            ds.Tables("WorkOrderParts").Columns.Add("Units", Type.GetType("System.String"))
        Catch excep As Exception
        End Try
        Try


            ' Add a column to the table:
            ds.Tables("WorkOrderParts").Columns.Add("SerialNumber", Type.GetType("System.String"))
        Catch excep As Exception
        End Try

        ' Unlike the four above, these additions are not guarded: if the file already has any of
        ' these column names, the exception leaves the function and reaches the caller.
        ds.Tables("WorkOrderParts").Columns.Add("AssemblyName", Type.GetType("System.String"))
        ds.Tables("WorkOrderParts").Columns.Add("PartDescription", Type.GetType("System.String"))
        ds.Tables("WorkOrderParts").Columns.Add("TotalQtyUsed", Type.GetType("System.Int32"))

        ds.Tables("WorkOrderParts").Columns.Add("CostCode", Type.GetType("System.String"))
        ds.Tables("WorkOrderParts").Columns.Add("AccountNum", Type.GetType("System.String"))
        ds.Tables("WorkOrderParts").Columns.Add("AssemblyRevNum", Type.GetType("System.String"))
        ds.Tables("WorkOrderParts").Columns.Add("ItemComment", Type.GetType("System.String"))
        ds.Tables("WorkOrderParts").Columns.Add("ItemWorkStation", Type.GetType("System.String"))

        ds.Tables("WorkOrderParts").Columns.Add("DateItemIssuedToWIP", Type.GetType("System.String"))
        ds.Tables("WorkOrderParts").Columns.Add("ItemDateClosed", Type.GetType("System.String"))
        ds.Tables("WorkOrderParts").Columns.Add("NumAssyReturnedToStock", Type.GetType("System.Int32"))
        ds.Tables("WorkOrderParts").Columns.Add("ItemUnitCost", Type.GetType("System.Double"))
        ds.Tables("WorkOrderParts").Columns.Add("ItemLaborHrs", Type.GetType("System.Double"))

        If ds.Tables("WorkOrderParts").Rows.Count = 0 Then
            GetAllClosedWorkOrderPartsInfo = ds
            Exit Function
        End If


        ' Maximum equals the row count, so the 1-based loop counter can be assigned to Value
        ' directly and reaches the maximum on the last row.
        PB.Maximum = ds.Tables("WorkOrderParts").Rows.Count
        PB.Visible = True

        Dim i, coli, j, counter As Long
        ' Rows are addressed as i - 1. For each row the item fields are copied first, then the
        ' assembly and part descriptions are looked up. Finally TotalQtyUsed is set to QtyRequired
        ' times AssyQty, e.g. 3 per assembly for 4 assemblies gives 12.
        For i = 1 To ds.Tables("WorkOrderParts").Rows.Count
            PB.Value = i
            ' The edit opened here is not closed inside the loop; the AcceptChanges call after the
            ' loop ends it.
            ds.Tables("WorkOrderParts").Rows(i - 1).BeginEdit()
            ' The row's ItemsIndex selects the work-order item record. Only the first row of the
            ' returned WorkOrderItems table is used, and when that table is empty every
            ' item-derived column stays DBNull.
            AllClosedWorkOrderItemsInfoDS = GetWorkOrderItemsInfo1(ds.Tables("WorkOrderParts").Rows(i - 1).Item("ItemsIndex"))


            If AllClosedWorkOrderItemsInfoDS.Tables("WorkOrderItems").Rows.Count > 0 Then
                ' Each value is copied only when CheckNull reports it as present, so a null source
                ' leaves the target DBNull. The item's RevNum goes to AssemblyRevNum, leaving the
                ' part's own RevNum column untouched.
                If Not GlobalS.CheckNull(AllClosedWorkOrderItemsInfoDS.Tables("WorkOrderItems").Rows(0).Item("CostCode")) Then ds.Tables("WorkOrderParts").Rows(i - 1).Item("CostCode") = AllClosedWorkOrderItemsInfoDS.Tables("WorkOrderItems").Rows(0).Item("CostCode")
                If Not GlobalS.CheckNull(AllClosedWorkOrderItemsInfoDS.Tables("WorkOrderItems").Rows(0).Item("AccountNum")) Then ds.Tables("WorkOrderParts").Rows(i - 1).Item("AccountNum") = AllClosedWorkOrderItemsInfoDS.Tables("WorkOrderItems").Rows(0).Item("AccountNum")
                If Not GlobalS.CheckNull(AllClosedWorkOrderItemsInfoDS.Tables("WorkOrderItems").Rows(0).Item("RevNum")) Then ds.Tables("WorkOrderParts").Rows(i - 1).Item("AssemblyRevNum") = AllClosedWorkOrderItemsInfoDS.Tables("WorkOrderItems").Rows(0).Item("RevNum")
                If Not GlobalS.CheckNull(AllClosedWorkOrderItemsInfoDS.Tables("WorkOrderItems").Rows(0).Item("ItemComment")) Then ds.Tables("WorkOrderParts").Rows(i - 1).Item("ItemComment") = AllClosedWorkOrderItemsInfoDS.Tables("WorkOrderItems").Rows(0).Item("ItemComment")
                If Not GlobalS.CheckNull(AllClosedWorkOrderItemsInfoDS.Tables("WorkOrderItems").Rows(0).Item("ItemWorkStation")) Then ds.Tables("WorkOrderParts").Rows(i - 1).Item("ItemWorkStation") = AllClosedWorkOrderItemsInfoDS.Tables("WorkOrderItems").Rows(0).Item("ItemWorkStation")
                ' Both date columns were added as String, so the dates are stored already
                ' formatted with the machine date format and will not sort or compare as dates.
                If Not GlobalS.CheckNull(AllClosedWorkOrderItemsInfoDS.Tables("WorkOrderItems").Rows(0).Item("DateItemIssuedToWIP")) Then ds.Tables("WorkOrderParts").Rows(i - 1).Item("DateItemIssuedToWIP") = VB.Format(AllClosedWorkOrderItemsInfoDS.Tables("WorkOrderItems").Rows(0).Item("DateItemIssuedToWIP"), GlobalS.ComputerDateFormat)
                If Not GlobalS.CheckNull(AllClosedWorkOrderItemsInfoDS.Tables("WorkOrderItems").Rows(0).Item("ItemDateClosed")) Then ds.Tables("WorkOrderParts").Rows(i - 1).Item("ItemDateClosed") = VB.Format(AllClosedWorkOrderItemsInfoDS.Tables("WorkOrderItems").Rows(0).Item("ItemDateClosed"), GlobalS.ComputerDateFormat)
                If Not GlobalS.CheckNull(AllClosedWorkOrderItemsInfoDS.Tables("WorkOrderItems").Rows(0).Item("NumAssyReturnedToStock")) Then ds.Tables("WorkOrderParts").Rows(i - 1).Item("NumAssyReturnedToStock") = AllClosedWorkOrderItemsInfoDS.Tables("WorkOrderItems").Rows(0).Item("NumAssyReturnedToStock")
                If Not GlobalS.CheckNull(AllClosedWorkOrderItemsInfoDS.Tables("WorkOrderItems").Rows(0).Item("ItemUnitCost")) Then ds.Tables("WorkOrderParts").Rows(i - 1).Item("ItemUnitCost") = AllClosedWorkOrderItemsInfoDS.Tables("WorkOrderItems").Rows(0).Item("ItemUnitCost")
                If Not GlobalS.CheckNull(AllClosedWorkOrderItemsInfoDS.Tables("WorkOrderItems").Rows(0).Item("ItemLaborHrs")) Then ds.Tables("WorkOrderParts").Rows(i - 1).Item("ItemLaborHrs") = AllClosedWorkOrderItemsInfoDS.Tables("WorkOrderItems").Rows(0).Item("ItemLaborHrs")
            End If


            ' get part description
            strSort = "StockNum"
            ' The part number is placed inside a DataTable = expression. When several stock
            ' numbers match, the first after sorting by StockNum is used.
            strFilter = "StockNum = '" & Replace(Convert.ToString(ds.Tables("WorkOrderParts").Rows(i - 1).Item("AssemblyNumber")), "'", "''") & "'"
            foundRows = InventoryDescriptionInfoDS.Tables("Inventory").Select(strFilter, strSort)
            org = ""
            ' GetUpperBound(0) is -1 for an empty match array, so with no inventory match org
            ' stays blank and the column is left unset.
            If foundRows.GetUpperBound(0) > -1 Then
                If Not GlobalS.CheckNull(foundRows(0).Item("PartDescription")) Then
                    org = foundRows(0).Item("PartDescription")
                Else
                    org = ""
                End If
            End If
            ' A description made only of spaces counts as missing, and AssemblyName keeps DBNull.
            If VB.Len(VB.Trim(org)) > 0 Then ds.Tables("WorkOrderParts").Rows(i - 1).Item("AssemblyName") = org
            strSort = "StockNum"
            ' Same lookup as above, keyed on the child part instead of the assembly and written to
            ' PartDescription. org is reset first so the assembly's description cannot carry over.
            strFilter = "StockNum = '" & Replace(Convert.ToString(ds.Tables("WorkOrderParts").Rows(i - 1).Item("ChildPartNum")), "'", "''") & "'"
            org = ""
            foundRows = InventoryDescriptionInfoDS.Tables("Inventory").Select(strFilter, strSort)
            If foundRows.GetUpperBound(0) > -1 Then
                If Not GlobalS.CheckNull(foundRows(0).Item("PartDescription")) Then
                    org = foundRows(0).Item("PartDescription")
                Else
                    org = ""
                End If
            End If
            If VB.Len(VB.Trim(org)) > 0 Then ds.Tables("WorkOrderParts").Rows(i - 1).Item("PartDescription") = org
            ' get total Qty Used
            ds.Tables("WorkOrderParts").Rows(i - 1).Item("TotalQtyUsed") = ds.Tables("WorkOrderParts").Rows(i - 1).Item("QtyRequired") * ds.Tables("WorkOrderParts").Rows(i - 1).Item("AssyQty")

        Next i

        ' AcceptChanges ends the open row edits and marks every row unchanged. As a result, the
        ' filled-in columns do not appear as pending modifications to code that later inspects row
        ' state or passes this dataset to an adapter.
        ds.AcceptChanges()
        GetAllClosedWorkOrderPartsInfo = ds
        Exit Function
    End Function

    ''' <summary>
    ''' Replaces the SerialNumber of one WorkOrderParts row matched by order, assembly and child
    ''' part. A memo that is blank after trimming changes nothing, so the later Update has no
    ''' modified row to send.
    ''' </summary>
    Public Sub UpdateWorkOrderPartsSerialNumber(ByVal WorkOrderNum As String, ByVal AssyNum As String, ByVal ChildPartNum As String, ByVal SerialNumMemo As String)
        Dim objCommand As OleDbCommand
        Dim sqlCmd, selectstring, selectstring2, selectstring3 As String
        Dim cnSQLserver As OleDbConnection
        Dim strSelectCmd As String
        Dim daWorkOrder As New OleDbDataAdapter
        Dim ds As New DataSet
        Dim sqlCmdBuilder As OleDbCommandBuilder

        '   ------------update work order table-------------
        ' create ADO.NET objects 
        cnSQLserver = New OleDbConnection(GlobalS.ConnectionString2)
        ' create the command object 
        objCommand = New OleDbCommand("WorkOrderParts", cnSQLserver)
        objCommand.Connection = cnSQLserver
        ' If(x, "") turns a Nothing argument into an empty pattern instead of passing a null
        ' parameter. When the arguments contain no wildcard characters, LIKE compares each whole
        ' value.
        selectstring = If(WorkOrderNum, "")
        selectstring2 = If(AssyNum, "")
        selectstring3 = If(ChildPartNum, "")
        ' OLE DB binds the ? placeholders by position, so the AddWithValue calls must stay in the
        ' same order as the placeholders; the names given to them are not used for matching.
        objCommand.CommandText = "SELECT * FROM WorkOrderParts" & " WHERE WorkOrderNum  LIKE ?" & " AND AssemblyNumber LIKE ?" & " AND ChildPartNum LIKE ?" & " ORDER BY WorkOrderNum ;"
        objCommand.Parameters.AddWithValue("@WorkOrderNum", selectstring)
        objCommand.Parameters.AddWithValue("@AssemblyNumber", selectstring2)
        objCommand.Parameters.AddWithValue("@ChildPartNum", selectstring3)
        ' command object to method 
        ' set the command property of the data adapter object 
        daWorkOrder.SelectCommand = objCommand
        ' The adapter opens the closed connection for Fill and closes it again afterward, and does
        ' the same for Update, so no explicit Open is needed.
        ds.Clear()
        ' fill the table within the WorkOrder dataset 
        daWorkOrder.Fill(ds, "WorkOrderParts")
        If ds.Tables("WorkOrderParts").Rows.Count = 0 Then
            Exit Sub
        End If


        ' Only the first matched row in WorkOrderNum order is changed, even if the patterns match
        ' several rows.
        ds.Tables("WorkOrderParts").Rows(0).BeginEdit()

        If Len(VB.Trim(SerialNumMemo)) > 0 Then ds.Tables("WorkOrderParts").Rows(0).Item("SerialNumber") = VB.Trim(SerialNumMemo)

        ds.Tables("WorkOrderParts").Rows(0).EndEdit()

        ' build the update using command builder 
        sqlCmdBuilder = New OleDbCommandBuilder(daWorkOrder)

        ' perform the update on the correct table within the dataset 
        daWorkOrder.Update(ds, "WorkOrderParts")

    End Sub

    ''' <summary>
    ''' Same row selection as UpdateWorkOrderPartsSerialNumber, but the trimmed memo is appended to
    ''' the stored serial text with no separator. For example, stored "SN1" plus memo " SN2 " gives
    ''' "SN1SN2". A blank memo leaves the row unchanged.
    ''' </summary>
    Public Sub AppendWorkOrderPartsSerialNumber(ByVal WorkOrderNum As String, ByVal AssyNum As String, ByVal ChildPartNum As String, ByVal SerialNumMemo As String)
        Dim objCommand As OleDbCommand
        Dim sqlCmd, selectstring, selectstring2, selectstring3 As String
        Dim cnSQLserver As OleDbConnection
        Dim strSelectCmd As String
        Dim daWorkOrder As New OleDbDataAdapter
        Dim ds As New DataSet
        Dim sqlCmdBuilder As OleDbCommandBuilder
        '   ------------update work order table-------------
        ' create ADO.NET objects 
        cnSQLserver = New OleDbConnection(GlobalS.ConnectionString2)
        ' create the command object 
        objCommand = New OleDbCommand("WorkOrderParts", cnSQLserver)
        objCommand.Connection = cnSQLserver
        selectstring = If(WorkOrderNum, "")
        selectstring2 = If(AssyNum, "")
        selectstring3 = If(ChildPartNum, "")
        objCommand.CommandText = "SELECT * FROM WorkOrderParts" & " WHERE WorkOrderNum  LIKE ?" & " AND AssemblyNumber LIKE ?" & " AND ChildPartNum LIKE ?" & " ORDER BY WorkOrderNum ;"
        objCommand.Parameters.AddWithValue("@WorkOrderNum", selectstring)
        objCommand.Parameters.AddWithValue("@AssemblyNumber", selectstring2)
        objCommand.Parameters.AddWithValue("@ChildPartNum", selectstring3)
        ' command object to method 
        ' set the command property of the data adapter object 
        daWorkOrder.SelectCommand = objCommand
        ds.Clear()
        ' fill the table within the WorkOrder dataset 
        daWorkOrder.Fill(ds, "WorkOrderParts")
        If ds.Tables("WorkOrderParts").Rows.Count = 0 Then
            Exit Sub
        End If


        ds.Tables("WorkOrderParts").Rows(0).BeginEdit()

        If Len(VB.Trim(SerialNumMemo)) > 0 Then ds.Tables("WorkOrderParts").Rows(0).Item("SerialNumber") = ds.Tables("WorkOrderParts").Rows(0).Item("SerialNumber") & VB.Trim(SerialNumMemo)

        ds.Tables("WorkOrderParts").Rows(0).EndEdit()

        ' build the update using command builder 
        sqlCmdBuilder = New OleDbCommandBuilder(daWorkOrder)

        ' perform the update on the correct table within the dataset 
        daWorkOrder.Update(ds, "WorkOrderParts")

    End Sub

    ''' <summary>
    ''' Copies QtyInwip from NewInfoDs into every stored part row of one order and assembly, pairing
    ''' rows by position. NewInfoDs must have a WorkOrderParts table with at least as many rows, in
    ''' the order this query returns them. If it has fewer, the copy throws before anything is
    ''' written, since Update runs only after the loop. PB gets its maximum and values here but is
    ''' not made visible.
    ''' </summary>
    Public Sub EditWorkOrderPartsQtyInWipDs(ByVal WorkOrderNum As String, ByVal AssyNum As String, ByVal NewInfoDs As DataSet, ByRef PB As System.Windows.Forms.ProgressBar)
        Dim objCommand As OleDbCommand
        Dim sqlCmd, selectstring, selectstring2 As String
        Dim cnSQLserver As OleDbConnection
        Dim strSelectCmd As String
        Dim daWorkOrder As New OleDbDataAdapter
        Dim ds As New DataSet
        Dim sqlCmdBuilder As OleDbCommandBuilder

        '   ------------update work order table-------------
        ' create ADO.NET objects 
        cnSQLserver = New OleDbConnection(GlobalS.ConnectionString2)
        ' create the command object 
        objCommand = New OleDbCommand("WorkOrderParts", cnSQLserver)
        objCommand.Connection = cnSQLserver
        selectstring = If(WorkOrderNum, "")
        selectstring2 = If(AssyNum, "")
        objCommand.CommandText = "SELECT * FROM WorkOrderParts" & " WHERE WorkOrderNum  LIKE ?" & " AND AssemblyNumber LIKE ?" & " ORDER BY WorkOrderNum , AssemblyNumber  ;"
        objCommand.Parameters.AddWithValue("@WorkOrderNum", selectstring)
        objCommand.Parameters.AddWithValue("@AssemblyNumber", selectstring2)
        ' command object to method 
        ' set the command property of the data adapter object 
        daWorkOrder.SelectCommand = objCommand
        ds.Clear()
        ' fill the table within the WorkOrder dataset 
        daWorkOrder.Fill(ds, "WorkOrderParts")
        If ds.Tables("WorkOrderParts").Rows.Count = 0 Then
            Exit Sub
        End If


        PB.Maximum = ds.Tables("WorkOrderParts").Rows.Count
        Dim i, coli, j, counter As Integer
        For i = 1 To ds.Tables("WorkOrderParts").Rows.Count
            PB.Value = i
            ds.Tables("WorkOrderParts").Rows(i - 1).BeginEdit()
            ' Only QtyInwip is carried over. Identifying fields in the source row are not checked
            ' against the target row, so a misaligned NewInfoDs writes quantities to the wrong
            ' parts.
            ds.Tables("WorkOrderParts").Rows(i - 1).Item("QtyInwip") = NewInfoDs.Tables("WorkOrderParts").Rows(i - 1).Item("QtyInwip")
            ds.Tables("WorkOrderParts").Rows(i - 1).EndEdit()
        Next i

        ' build the update using command builder 
        sqlCmdBuilder = New OleDbCommandBuilder(daWorkOrder)

        ' perform the update on the correct table within the dataset 
        daWorkOrder.Update(ds, "WorkOrderParts")

    End Sub
    ''' <summary>
    ''' Sets or increases QtyInwip on the first row matched by order, assembly and child part. With
    ''' a stored value of 5 and NewQtyInWip of 3, passing AddtoExistingQtyInWip True stores 8 and
    ''' False stores 3. When no row matches, nothing is logged or written.
    ''' </summary>
    Public Sub EditWorkOrderPartsQtyInWip(ByVal WorkOrderNum As String, ByVal AssyNum As String, ByVal ChildPartNum As String, ByVal NewQtyInWip As Integer, ByVal AddtoExistingQtyInWip As Boolean)
        Dim objCommand As OleDbCommand
        Dim sqlCmd, selectstring, selectstring2, selectstring3 As String
        Dim cnSQLserver As OleDbConnection
        Dim strSelectCmd As String
        Dim daWorkOrder As New OleDbDataAdapter
        Dim ds As New DataSet
        Dim sqlCmdBuilder As OleDbCommandBuilder
        Dim mode As String
        '   ------------update work order table-------------
        ' create ADO.NET objects 
        cnSQLserver = New OleDbConnection(GlobalS.ConnectionString2)
        ' create the command object 
        objCommand = New OleDbCommand("WorkOrderParts", cnSQLserver)
        objCommand.Connection = cnSQLserver
        mode = ""
        ' mode only labels the log entries below; it has no effect on the stored value.
        If AddtoExistingQtyInWip = True Then mode = "AddtoExistingQtyInWip = True"
        If AddtoExistingQtyInWip = False Then mode = "AddtoExistingQtyInWip = False"
        selectstring = If(WorkOrderNum, "")
        selectstring2 = If(AssyNum, "")
        selectstring3 = If(ChildPartNum, "")
        objCommand.CommandText = "SELECT * FROM WorkOrderParts" & " WHERE WorkOrderNum  LIKE ?" & " AND AssemblyNumber LIKE ?" & " AND ChildPartNum LIKE ?" & "  ORDER BY WorkOrderNum ;"
        objCommand.Parameters.AddWithValue("@WorkOrderNum", selectstring)
        objCommand.Parameters.AddWithValue("@AssemblyNumber", selectstring2)
        objCommand.Parameters.AddWithValue("@ChildPartNum", selectstring3)
        ' command object to method 
        ' set the command property of the data adapter object 
        daWorkOrder.SelectCommand = objCommand
        ds.Clear()
        ' fill the table within the WorkOrder dataset 
        daWorkOrder.Fill(ds, "WorkOrderParts")
        If ds.Tables("WorkOrderParts").Rows.Count = 0 Then
            Exit Sub
        End If

        If GlobalS.TrackAllInventoryQtyMovementFlag = 1 Then
            ' With tracking on, the movement is logged once before the change, with the stored
            ' quantity, and once after it, with the resulting quantity in a different argument
            ' position. The fixed negative numbers occupy the remaining slot in each call.
            GlobalS.LogInventoryMovement(AssyNum, "EditWorkOrderPartsQtyInWip (" & mode & ") (Before)", ds.Tables("WorkOrderParts").Rows(0).Item("QtyInwip"), NewQtyInWip, WorkOrderNum, -999999)
        End If
        ds.Tables("WorkOrderParts").Rows(0).BeginEdit()
        If AddtoExistingQtyInWip = False Then ds.Tables("WorkOrderParts").Rows(0).Item("QtyInwip") = NewQtyInWip
        If AddtoExistingQtyInWip = True Then ds.Tables("WorkOrderParts").Rows(0).Item("QtyInwip") = ds.Tables("WorkOrderParts").Rows(0).Item("QtyInwip") + NewQtyInWip
        ds.Tables("WorkOrderParts").Rows(0).EndEdit()
        If GlobalS.TrackAllInventoryQtyMovementFlag = 1 Then
            GlobalS.LogInventoryMovement(AssyNum, "EditWorkOrderPartsQtyInWip (" & mode & ") (After)", -99999, NewQtyInWip, WorkOrderNum, ds.Tables("WorkOrderParts").Rows(0).Item("QtyInwip"))
        End If

        ' build the update using command builder 
        sqlCmdBuilder = New OleDbCommandBuilder(daWorkOrder)

        ' perform the update on the correct table within the dataset 
        daWorkOrder.Update(ds, "WorkOrderParts")

    End Sub

    ''' <summary>
    ''' Returns True when at least one WorkOrder row matches the number, read through
    ''' ConnectionString3 rather than the ConnectionString2 used by the part edits. All columns are
    ''' fetched only to be counted.
    ''' </summary>
    Public Function CheckForDupWorkOrder(ByVal WorkOrderNum As String) As Boolean
        Dim objCommand As OleDbCommand
        Dim sqlCmd, selectstring As String
        Dim cnSQLserver As OleDbConnection
        Dim strSelectCmd As String
        Dim daWorkOrder As New OleDbDataAdapter
        Dim ds As New DataSet
        CheckForDupWorkOrder = False
        ' create ADO.NET objects 
        cnSQLserver = New OleDbConnection(GlobalS.ConnectionString3)
        ' create the command object 
        objCommand = New OleDbCommand("WorkOrder", cnSQLserver)
        objCommand.Connection = cnSQLserver
        selectstring = If(WorkOrderNum, "")
        objCommand.CommandText = "SELECT * FROM WorkOrder" & " WHERE WorkOrderNum  LIKE ?" & " ORDER BY WorkOrderNum ;"
        objCommand.Parameters.AddWithValue("@WorkOrderNum", selectstring)
        ' command object to method 
        ' set the command property of the data adapter object 
        daWorkOrder.SelectCommand = objCommand
        ds.Clear()
        ' fill the table within the WorkOrder dataset 
        daWorkOrder.Fill(ds, "WorkOrder")
        If ds.Tables("WorkOrder").Rows.Count = 0 Then
            CheckForDupWorkOrder = False
        Else
            CheckForDupWorkOrder = True
        End If
    End Function

    Public Function CheckForDupWorkOrder1(ByVal WorkOrderNum As String) As Boolean
        Dim objCommand As OleDbCommand
        Dim sqlCmd, selectstring As String
        Dim cnSQLserver As OleDbConnection
        Dim strSelectCmd As String
        Dim daWorkOrder As New OleDbDataAdapter
        Dim ds As New DataSet
        CheckForDupWorkOrder1 = False
        ' create ADO.NET objects 
        cnSQLserver = New OleDbConnection(GlobalS.ConnectionString3)
        ' create the command object 
        objCommand = New OleDbCommand("WorkOrder", cnSQLserver)
        objCommand.Connection = cnSQLserver
        ' Appending "%" makes this a prefix check, so "WO12" also matches "WO123". A Nothing
        ' argument concatenates to "%" alone, which matches every row, so the result is then True
        ' whenever the table has any row.
        selectstring = WorkOrderNum & "%"
        objCommand.CommandText = "SELECT * FROM WorkOrder" & " WHERE WorkOrderNum  LIKE ?" & " ORDER BY WorkOrderNum ;"
        objCommand.Parameters.AddWithValue("@WorkOrderNum", selectstring)
        ' command object to method 
        ' set the command property of the data adapter object 
        daWorkOrder.SelectCommand = objCommand
        ds.Clear()
        ' fill the table within the WorkOrder dataset 
        daWorkOrder.Fill(ds, "WorkOrder")
        If ds.Tables("WorkOrder").Rows.Count = 0 Then
            CheckForDupWorkOrder1 = False
        Else
            CheckForDupWorkOrder1 = True
        End If
    End Function

    ''' <summary>
    ''' Reports whether WorkOrderItems holds a row for the order and assembly. This table names its
    ''' assembly column AssemblyNum, unlike AssemblyNumber in WorkOrderParts, so the query strings
    ''' are not interchangeable between the two tables.
    ''' </summary>
    Public Function CheckForDupWorkOrderItem(ByVal WorkOrderNum As String, ByVal AssyNum As String) As Boolean
        Dim objCommand As OleDbCommand
        Dim selectstring, selectstring2 As String
        Dim cnSQLserver As OleDbConnection
        Dim daWorkOrderItems As New OleDbDataAdapter
        Dim ds As New DataSet
        CheckForDupWorkOrderItem = False

        ' create ADO.NET objects 
        cnSQLserver = New OleDbConnection(GlobalS.ConnectionString3)
        ' create the command object 
        objCommand = New OleDbCommand("WorkOrderItems", cnSQLserver)
        objCommand.Connection = cnSQLserver
        selectstring = If(WorkOrderNum, "")
        selectstring2 = If(AssyNum, "")
        objCommand.CommandText = "SELECT * FROM WorkOrderItems" & " WHERE WorkOrderNum  LIKE ?" & " AND AssemblyNum LIKE ?" & "  ORDER BY WorkOrderNum ;"
        objCommand.Parameters.AddWithValue("@WorkOrderNum", selectstring)
        objCommand.Parameters.AddWithValue("@AssemblyNum", selectstring2)
        ' command object to method 
        ' set the command property of the data adapter object 
        daWorkOrderItems.SelectCommand = objCommand
        ds.Clear()
        ' fill the table within the WorkOrder dataset 
        daWorkOrderItems.Fill(ds, "WorkOrderItems")

        If ds.Tables("WorkOrderItems").Rows.Count > 0 Then
            CheckForDupWorkOrderItem = True
        Else
            CheckForDupWorkOrderItem = False
        End If
    End Function

    ''' <summary>
    ''' Returns ItemQty from the first matching WorkOrderItems row in WorkOrderNum order, or 0 when
    ''' none matches. A returned 0 therefore cannot tell a missing item from a stored zero.
    ''' </summary>
    Public Function GetWorkOrderItemQty(ByVal WorkOrderNum As String, ByVal AssyNum As String) As Integer
        Dim objCommand As OleDbCommand
        Dim sqlCmd, selectstring, selectstring2 As String
        Dim cnSQLserver As OleDbConnection
        Dim strSelectCmd As String
        Dim daWorkOrderItems As New OleDbDataAdapter
        Dim ds As New DataSet

        GetWorkOrderItemQty = 0
        ' create ADO.NET objects 
        cnSQLserver = New OleDbConnection(GlobalS.ConnectionString3)
        ' create the command object 
        objCommand = New OleDbCommand("WorkOrderItems", cnSQLserver)
        objCommand.Connection = cnSQLserver
        selectstring = If(WorkOrderNum, "")
        selectstring2 = If(AssyNum, "")
        objCommand.CommandText = "SELECT * FROM WorkOrderItems" & " WHERE WorkOrderNum  LIKE ?" & " AND AssemblyNum LIKE ?" & "  ORDER BY WorkOrderNum ;"
        objCommand.Parameters.AddWithValue("@WorkOrderNum", selectstring)
        objCommand.Parameters.AddWithValue("@AssemblyNum", selectstring2)
        ' command object to method 
        ' set the command property of the data adapter object 
        daWorkOrderItems.SelectCommand = objCommand
        ds.Clear()
        ' fill the table within the WorkOrder dataset 
        daWorkOrderItems.Fill(ds, "WorkOrderItems")

        If ds.Tables("WorkOrderItems").Rows.Count > 0 Then
            ' ItemQty arrives as Object and is converted implicitly to Integer on return.
            GetWorkOrderItemQty = ds.Tables("WorkOrderItems").Rows(0).Item("ItemQty")
        Else
            GetWorkOrderItemQty = 0
        End If
    End Function

End Class
End Namespace
