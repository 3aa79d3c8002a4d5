' Builds a usage history for the stock number in StockNumLbl by adding one row to UsageDT for each
' matching transaction dated between the two date pickers. GetUsedData runs its sections in a
' fixed order: requisitions, inventory adjustments, purchases, sales when SalesOrderDecreaseInvQty
' is nonzero, and, for the "Inventory/Sales/MRP" program type, open work orders and then closed
' work orders when IncludeClosedWorkOrdersChk is checked. Each section turns source rows into
' Qty_In/Qty_Out values and a transaction label, and adds description, stock and reorder figures
' from one inventory snapshot read at the start. CancelFlag is checked after each DoEvents; a
' cancel in the earlier sections jumps to the closed-work-order section, and a cancel inside that
' section ends the method. WorkOrderLst and WorkOrderLst1 hold matching lists of work order
' numbers and dates, filled first and then walked by index.
Partial Friend Class UsageReportFrm
    Inherits System.Windows.Forms.Form

#Region "Procedures"
    ''' <summary>
    ''' Appends rows to UsageDT through Rows and calls AcceptChanges after each add, so the table
    ''' builds up in the order the sections run: requisitions first, closed work orders last. Each
    ''' row carries the StartDate and EndDate of the run.
    ''' </summary>
    Public Sub GetUsedData()
        Dim WOInfo As New VIC.WorkOrderInfo  'Data object
        Dim InvInfo As New VIC.InventoryInfo  'Data object
        Dim DinfoInv As New VIC.InventoryAdjustmentInfo  'Data object
        Dim RinfoPL As New VIC.RequisitionInfo  'Data object
        Dim PLInfo As New VIC.PurchaseInfo  'Data object
        Dim SNInfo As New VIC.SerialNumberInfo  'Data object
        Dim USInfo As New VIC.UsageInfo  'Data object
        Dim SOInfo As New VIC.SalesInfo  'Data object
        Dim NewUsageRow As DataRow
        Dim NewEndDate As Date
        Dim ds As DataSet
        Dim Expression As String
        Dim foundRows() As DataRow
        Dim foundRows1() As DataRow
        Dim Rows As DataRowCollection
        Dim PartSNum As String
        Dim StartDate As Date
        Dim ds1 As DataSet
        Dim Counter1 As Integer
        Dim WorkOrderNum As String
        Dim ds2 As DataSet
        Dim ds5 As DataSet
        Dim SNString As String
        ' Integer total for work order consumption, so a fractional quantity summed into it is
        ' rounded to a whole number.
        Dim Rate2 As Integer
        Dim Counter2 As Integer

        ' The wait cursor is set before the stock-number check, and the early exit below sets it
        ' back to the default.
        Cursor = Cursors.WaitCursor

        ' Purchase cost info is loaded before the stock-number check, so the early exit below
        ' calls ClearALLPurchaseCostInfo to match it.
        PLInfo.GetALLPurchaseCostInfo()
        ' Inventory is read once, and every later Description, QtyInStock and ReOrderPoint lookup
        ' uses this snapshot, so those figures reflect stock as of the start of the run.
        ds5 = InvInfo.GetAllInventoryInfo()

        Rows = UsageDT.Rows
        ViewCmd.Enabled = False
        CancelCmd.Visible = True
        ' CancelFlag is cleared at the start so that a cancel from an earlier run does not stop
        ' this one; it is checked after each DoEvents below.
        CancelFlag = False

        ' A blank or whitespace-only stock number restores the buttons and returns without adding
        ' any rows.
        If Len(Trim(StockNumLbl.Text)) = 0 Then
            Cursor = Cursors.Default
            PLInfo.ClearALLPurchaseCostInfo()
            CancelCmd.Visible = False
            ViewCmd.Enabled = True
            Exit Sub
        End If

        ' The dates are read once, so every row gets the same range even if the pickers change
        ' while DoEvents runs.
        StartDate = StartDateTxt.Value
        NewEndDate = EndDateTxt.Value

        ProgressBar1.Visible = True

        '*** Requisition Section ***
        ds = RinfoPL.GetInfo("StockNum Number/Dates", StockNumLbl.Text, "Stock #", StartDate, NewEndDate)
        If ds.Tables("RequisitionInfo").Rows.Count <> 0 Then
            ' Each section sets the progress bar maximum to its own row count, so the bar starts
            ' again from the beginning for each section.
            ProgressBar1.Maximum = ds.Tables("RequisitionInfo").Rows.Count
            ' X runs from 1 to keep ProgressBar1.Value within range, and source rows are read at X
            ' - 1; with 3 rows, X takes 1 to 3, rows 0 to 2 are read, and the bar ends at its
            ' maximum of 3.
            For X = 1 To ds.Tables("RequisitionInfo").Rows.Count
                NewUsageRow = UsageDT.NewRow()
                ProgressBar1.Value = X
                ' A serial number is copied only when serialized inventory is on (flag 1) and the
                ' source value passes CheckNull.
                If SerializedInvFlag = 1 Then
                    If Not CheckNull(ds.Tables("RequisitionInfo").Rows(X - 1)("SerialNumber")) Then
                        NewUsageRow("SerialNumber") = ds.Tables("RequisitionInfo").Rows(X - 1)("SerialNumber")
                    End If

                End If

                NewUsageRow("StockNum") = ds.Tables("RequisitionInfo").Rows(X - 1)("StockNum")
                NewUsageRow("ManfPartNum") = ds.Tables("RequisitionInfo").Rows(X - 1)("ManfPartNum")
                NewUsageRow("Transaction") = "Requisition"
                NewUsageRow("TransDate") = ds.Tables("RequisitionInfo").Rows(X - 1)("DateReq")

                ' A negative requisition is counted as stock coming back: QtyReq -4 gives Qty_In 4
                ' and Qty_Out 0, while QtyReq 5 gives Qty_In 0 and Qty_Out 5. Zero goes to the
                ' else branch and gives 0 in both.
                If ds.Tables("RequisitionInfo").Rows(X - 1)("QtyReq") < 0 Then
                    NewUsageRow("Qty_In") = Math.Abs(ds.Tables("RequisitionInfo").Rows(X - 1)("QtyReq"))
                    NewUsageRow("Qty_Out") = 0
                Else
                    NewUsageRow("Qty_In") = 0
                    NewUsageRow("Qty_Out") = ds.Tables("RequisitionInfo").Rows(X - 1)("QtyReq")
                End If

                If SerializedInvFlag = 1 Then
                    If Not CheckNull(ds.Tables("RequisitionInfo").Rows(X - 1)("SerialNumber")) Then
                        NewUsageRow("UsedSerialNum") = ds.Tables("RequisitionInfo").Rows(X - 1)("SerialNumber")
                    End If
                End If

                Expression = "StockNum"
                ' The filter compares StockNum with LIKE against the source stock number, and the
                ' matches are sorted by StockNum; only the first match is used.
                PartSNum = "StockNum LIKE '" & ds.Tables("RequisitionInfo").Rows(X - 1)("StockNum") & "'"
                foundRows = ds5.Tables("Inventory").Select(PartSNum, Expression)
                ' An empty Select result has an upper bound of -1, so with no inventory match,
                ' Description, QtyInStock and ReOrderPoint stay unset on the row.
                If foundRows.GetUpperBound(0) > -1 Then
                    NewUsageRow("Description") = foundRows(0)("PartDescription")
                    ' With multiple warehouses, the column names take the warehouse combo text as
                    ' a prefix; a warehouse shown as "Main" reads MainQtyInStock and
                    ' MainReOrderQty.
                    If MultiWarehouseFlag = 1 Then
                        NewUsageRow("QtyInStock") = foundRows(0)(WarehouseCmb.Text & "QtyInStock")
                        NewUsageRow("ReOrderPoint") = foundRows(0)(WarehouseCmb.Text & "ReOrderQty")
                    Else
                        NewUsageRow("QtyInStock") = foundRows(0)("QtyInStock")
                        NewUsageRow("ReOrderPoint") = foundRows(0)("ReOrderQty")
                    End If
                End If

                NewUsageRow("StartDate") = StartDate
                NewUsageRow("EndDate") = NewEndDate

                Rows.Add(NewUsageRow)

                ' AcceptChanges after each add marks the new row unchanged, so UsageDT never holds
                ' pending added rows.
                UsageDT.AcceptChanges()
                ' DoEvents lets a cancel click be processed between rows; a set CancelFlag skips
                ' all remaining sections up to the closed-work-order label.
                System.Windows.Forms.Application.DoEvents()
                If CancelFlag Then GoTo ClosedWorkOrders
            Next
        End If

        WaitLbl.Visible = False
        '*** Inventory Adjustment Section **
        ds = DinfoInv.GetInventoryAdjustmentInfo("StockNum/Date", "Stock #", StockNumLbl.Text, StartDate, NewEndDate)
        ' Inventory adjustments put the whole NewInvQty into Qty_In with Qty_Out 0, whatever its
        ' sign, and the row is dated with DateOfInvUpdate.
        If ds.Tables("InvUpdate").Rows.Count <> 0 Then
            ProgressBar1.Maximum = ds.Tables("InvUpdate").Rows.Count
            For X = 1 To ds.Tables("InvUpdate").Rows.Count
                NewUsageRow = UsageDT.NewRow()
                ProgressBar1.Value = X

                NewUsageRow("StockNum") = ds.Tables("InvUpdate").Rows(X - 1)("StockNum")
                NewUsageRow("ManfPartNum") = ds.Tables("InvUpdate").Rows(X - 1)("ManfPartNum")
                NewUsageRow("Transaction") = "Inv Adj"

                NewUsageRow("TransDate") = ds.Tables("InvUpdate").Rows(X - 1)("DateOfInvUpdate")

                NewUsageRow("Qty_In") = ds.Tables("InvUpdate").Rows(X - 1)("NewInvQty")
                NewUsageRow("Qty_Out") = 0
                Expression = "StockNum"
                PartSNum = "StockNum LIKE '" & ds.Tables("InvUpdate").Rows(X - 1)("StockNum") & "'"
                foundRows = ds5.Tables("Inventory").Select(PartSNum, Expression)
                If foundRows.GetUpperBound(0) > -1 Then
                    NewUsageRow("Description") = foundRows(0)("PartDescription")
                    If MultiWarehouseFlag = 1 Then
                        NewUsageRow("QtyInStock") = foundRows(0)(WarehouseCmb.Text & "QtyInStock")
                        NewUsageRow("ReOrderPoint") = foundRows(0)(WarehouseCmb.Text & "ReOrderQty")
                    Else
                        NewUsageRow("QtyInStock") = foundRows(0)("QtyInStock")
                        NewUsageRow("ReOrderPoint") = foundRows(0)("ReOrderQty")
                    End If
                End If

                NewUsageRow("StartDate") = StartDate
                NewUsageRow("EndDate") = NewEndDate
                Rows.Add(NewUsageRow)
                UsageDT.AcceptChanges()

                System.Windows.Forms.Application.DoEvents()
                If CancelFlag Then GoTo ClosedWorkOrders
            Next
        End If

        WaitLbl.Visible = False
        '*** Purchase Section ***
        ds = PLInfo.GetPurchaseInfoDateRange(StartDate, NewEndDate, "PoDate", "StockNumDateRange", StockNumLbl.Text)

        ' Each purchase line becomes a Qty_In row dated with PoDate, and its PO number is stored
        ' in PoNumber.
        If ds.Tables("Purchase").Rows.Count <> 0 Then
            ProgressBar1.Maximum = ds.Tables("Purchase").Rows.Count
            For X = 1 To ds.Tables("Purchase").Rows.Count
                NewUsageRow = UsageDT.NewRow()
                ProgressBar1.Value = X
                NewUsageRow("StockNum") = ds.Tables("Purchase").Rows(X - 1)("StockNum")
                NewUsageRow("ManfPartNum") = ds.Tables("Purchase").Rows(X - 1)("ManfPartNum")
                NewUsageRow("Transaction") = "Purchase"
                NewUsageRow("TransDate") = ds.Tables("Purchase").Rows(X - 1)("PoDate")
                NewUsageRow("Qty_In") = ds.Tables("Purchase").Rows(X - 1)("Qty")
                NewUsageRow("Qty_Out") = 0
                NewUsageRow("PoNumber") = ds.Tables("Purchase").Rows(X - 1)("PoNum")

                Expression = "StockNum"
                PartSNum = "StockNum LIKE '" & ds.Tables("Purchase").Rows(X - 1)("StockNum") & "'"
                foundRows = ds5.Tables("Inventory").Select(PartSNum, Expression)

                If foundRows.GetUpperBound(0) > -1 Then
                    NewUsageRow("Description") = foundRows(0)("PartDescription")
                    If MultiWarehouseFlag = 1 Then
                        NewUsageRow("QtyInStock") = foundRows(0)(WarehouseCmb.Text & "QtyInStock")
                        NewUsageRow("ReOrderPoint") = foundRows(0)(WarehouseCmb.Text & "ReOrderQty")
                    Else
                        NewUsageRow("QtyInStock") = foundRows(0)("QtyInStock")
                        NewUsageRow("ReOrderPoint") = foundRows(0)("ReOrderQty")
                    End If
                End If

                NewUsageRow("StartDate") = StartDate
                NewUsageRow("EndDate") = NewEndDate

                ' For serialized inventory, the serial numbers recorded for this stock number on
                ' the same PO are joined with ":" into UsedSerialNum, skipping nulls; serials "A1"
                ' then "B2" give "A1:B2".
                If SerializedInvFlag = 1 Then
                    ' Any exception from the serial lookup or join is caught and ignored, so the
                    ' purchase row is still added, with whatever serials were joined before the
                    ' error.
                    Try
                        ' SerialNumberEditFlag is set to 1 before the lookup and is not reset in
                        ' this method.
                        SerialNumberEditFlag = 1
                        ds2 = SNInfo.GetSerialNumbersPoNum(StockNumLbl.Text, ds.Tables("Purchase").Rows(X - 1)("PoNum"))

                        For Counter = 1 To ds2.Tables("SerialNumbers").Rows.Count
                            If Not CheckNull(ds2.Tables("SerialNumbers").Rows(Counter - 1)("SerialNumber")) Then
                                If Not CheckNull(NewUsageRow("UsedSerialNum")) Then
                                    NewUsageRow("UsedSerialNum") = NewUsageRow("UsedSerialNum") + ":" + ds2.Tables("SerialNumbers").Rows(Counter - 1)("SerialNumber")
                                Else
                                    NewUsageRow("UsedSerialNum") = ds2.Tables("SerialNumbers").Rows(Counter - 1)("SerialNumber")
                                End If
                            End If
                            System.Windows.Forms.Application.DoEvents()

                            ' A cancel inside the serial loop jumps out before the current
                            ' purchase row is added.
                            If CancelFlag Then GoTo ClosedWorkOrders
                        Next
                    Catch ex As Exception
                    End Try
                End If

                Rows.Add(NewUsageRow)
                UsageDT.AcceptChanges()

                System.Windows.Forms.Application.DoEvents()
                If CancelFlag Then GoTo ClosedWorkOrders
            Next
        End If

        '*** Sales Section ***
        If SalesOrderDecreaseInvQty <> 0 Then
            ' This section runs only when SalesOrderDecreaseInvQty is nonzero; each sale becomes a
            ' row with Qty_In 0, dated with SODate.
            WaitLbl.Visible = False
            ds = SOInfo.GetSalesDateRangeInfo(StockNumLbl.Text, "StockNumDateRange", StartDate, NewEndDate)

            If ds.Tables("Sales").Rows.Count <> 0 Then
                ProgressBar1.Maximum = ds.Tables("Sales").Rows.Count
                For X = 1 To ds.Tables("Sales").Rows.Count
                    NewUsageRow = UsageDT.NewRow()
                    ProgressBar1.Value = X
                    NewUsageRow("StockNum") = ds.Tables("Sales").Rows(X - 1)("StockNum")
                    NewUsageRow("ManfPartNum") = ds.Tables("Sales").Rows(X - 1)("ManfPartNum")
                    NewUsageRow("Transaction") = "Sales"
                    NewUsageRow("TransDate") = ds.Tables("Sales").Rows(X - 1)("SODate")
                    NewUsageRow("Qty_In") = 0
                    ' Only the value 1 counts the sold Qty as Qty_Out; any other nonzero value
                    ' lists the sale with Qty_Out 0.
                    If SalesOrderDecreaseInvQty = 1 Then
                        NewUsageRow("Qty_Out") = ds.Tables("Sales").Rows(X - 1)("Qty")
                    Else
                        NewUsageRow("Qty_Out") = 0
                    End If

                    If SerializedInvFlag = 1 Then
                        If Not CheckNull(ds.Tables("Sales").Rows(X - 1)("SerialNumber")) Then
                            NewUsageRow("UsedSerialNum") = ds.Tables("Sales").Rows(X - 1)("SerialNumber")
                        End If
                    End If

                    ' The sales order number goes into the PoNumber column, so purchases and sales
                    ' share one document-number field.
                    NewUsageRow("PoNumber") = ds.Tables("Sales").Rows(X - 1)("SalesOrderNum")

                    Expression = "StockNum"
                    PartSNum = "StockNum LIKE '" & ds.Tables("Sales").Rows(X - 1)("StockNum") & "'"
                    foundRows = ds5.Tables("Inventory").Select(PartSNum, Expression)

                    If foundRows.GetUpperBound(0) > -1 Then
                        NewUsageRow("Description") = foundRows(0)("PartDescription")
                        If MultiWarehouseFlag = 1 Then
                            NewUsageRow("QtyInStock") = foundRows(0)(WarehouseCmb.Text & "QtyInStock")
                            NewUsageRow("ReOrderPoint") = foundRows(0)(WarehouseCmb.Text & "ReOrderQty")
                        Else
                            NewUsageRow("QtyInStock") = foundRows(0)("QtyInStock")
                            NewUsageRow("ReOrderPoint") = foundRows(0)("ReOrderQty")
                        End If
                    End If

                    NewUsageRow("StartDate") = StartDate
                    NewUsageRow("EndDate") = NewEndDate
                    Rows.Add(NewUsageRow)
                    UsageDT.AcceptChanges()

                    System.Windows.Forms.Application.DoEvents()
                    If CancelFlag Then GoTo ClosedWorkOrders
                Next
            End If
        End If
        '*** Open Work Orders - Components Section ***
        If ProgramType = "Inventory/Sales/MRP" Then
            ' Open work orders in the range are loaded into two lists at matching positions:
            ' WorkOrderLst gets the number and WorkOrderLst1 gets the creation date. Item X - 1 of
            ' each list therefore describes the same order.
            ds1 = USInfo.CheckOpenWorkOrderInfo(StartDate, NewEndDate)
            If ds1.Tables("WorkOrder").Rows.Count <> 0 Then
                WorkOrderLst.Items.Clear()
                WorkOrderLst1.Items.Clear()
                For Counter1 = 1 To ds1.Tables("WorkOrder").Rows.Count
                    WorkOrderLst.Items.Add(ds1.Tables("WorkOrder").Rows(Counter1 - 1)("WorkOrderNum"))
                    WorkOrderLst1.Items.Add(ds1.Tables("WorkOrder").Rows(Counter1 - 1)("WODateCreated")) 'Date created
                    System.Windows.Forms.Application.DoEvents()

                    If CancelFlag Then GoTo ClosedWorkOrders
                Next

                ' Each open order can add up to two kinds of rows: a consumption row if this stock
                ' number is one of its child parts, and a Qty_In row for each matching assembly
                ' item returned to stock.
                If WorkOrderLst.Items.Count >= 1 Then
                    ProgressBar1.Maximum = WorkOrderLst.Items.Count
                    For X = 1 To WorkOrderLst.Items.Count
                        NewUsageRow = UsageDT.NewRow()
                        ProgressBar1.Value = X
                        SNString = ""
                        ' If the parts table is missing (caught as an exception) or empty, the
                        ' order jumps to SkipWo, so its returned assemblies are still checked.
                        ds2 = WOInfo.GetWorkOrderPartsInfo1(WorkOrderLst.Items(X - 1))

                        Try
                            If ds2.Tables("WorkOrderParts").Rows.Count = 0 Then GoTo SkipWo
                        Catch Myex As Exception

                            GoTo SkipWo
                        End Try

                        Expression = "ChildPartNum"
                        ' Only part rows whose ChildPartNum matches the report's stock number take
                        ' part; they are sorted by ChildPartNum.
                        PartSNum = "ChildPartNum LIKE '" & StockNumLbl.Text & "'"
                        foundRows = ds2.Tables("WorkOrderParts").Select(PartSNum, Expression)

                        If foundRows.GetUpperBound(0) <> -1 Then
                            If SerializedInvFlag = 1 Then
                                Try
                                    If Not CheckNull(foundRows(0)("SerialNumber")) Then
                                        If Len(Trim(SNString)) > 0 Then
                                            SNString = foundRows(0)("SerialNumber")
                                        Else
                                            SNString = SNString & (":" + foundRows(0)("SerialNumber"))
                                        End If
                                    End If
                                Catch myex As Exception
                                End Try
                                If Len(Trim(SNString)) > 0 Then NewUsageRow("UsedSerialNum") = SNString
                            End If

                            ' The component row takes StockNum from the first matched part row,
                            ' and ManfPartNum, Description and the stock figures from the
                            ' inventory snapshot.
                            NewUsageRow = UsageDT.NewRow()
                            NewUsageRow("StockNum") = foundRows(0)("ChildPartNum")
                            Expression = "StockNum"
                            PartSNum = "StockNum LIKE '" & foundRows(0)("ChildPartNum") & "'"
                            foundRows1 = ds5.Tables("Inventory").Select(PartSNum, Expression)
                            If foundRows1.GetUpperBound(0) > -1 Then
                                NewUsageRow("ManfPartNum") = foundRows1(0)("ManfPartNum")
                                NewUsageRow("Description") = foundRows1(0)("PartDescription")
                                If MultiWarehouseFlag = 1 Then
                                    NewUsageRow("QtyInStock") = foundRows1(0)(WarehouseCmb.Text & "QtyInStock")
                                    NewUsageRow("ReOrderPoint") = foundRows1(0)(WarehouseCmb.Text & "ReOrderQty")
                                Else
                                    NewUsageRow("QtyInStock") = foundRows1(0)("QtyInStock")
                                    NewUsageRow("ReOrderPoint") = foundRows1(0)("ReOrderQty")
                                End If
                            End If

                            ' The transaction label includes the work order number, so each
                            ' order's rows can be told apart in the report.
                            NewUsageRow("Transaction") = "Work Odr # " & WorkOrderLst.Items(X - 1)
                            NewUsageRow("Qty_In") = 0
                            Rate2 = 0

                            ' Qty_Out is the sum of QtyInWIP over all matched part rows; two rows
                            ' holding 3 and 2 give Qty_Out 5.
                            For Counter2 = 0 To foundRows.GetUpperBound(0)
                                Rate2 += foundRows(Counter2)("QtyInWIP")
                                System.Windows.Forms.Application.DoEvents()

                                If CancelFlag Then GoTo ClosedWorkOrders
                            Next

                            NewUsageRow("Qty_Out") = Rate2

                            ' Open work order rows are dated with the order's creation date from
                            ' WorkOrderLst1, not with a transaction date.
                            NewUsageRow("TransDate") = WorkOrderLst1.Items(X - 1)

                            NewUsageRow("StartDate") = StartDate
                            NewUsageRow("EndDate") = NewEndDate

                            Rows.Add(NewUsageRow)
                            UsageDT.AcceptChanges()
                        End If
' Reached after a consumption row is added, when no part row matched, and when the parts table was
' missing or empty.
SkipWo:
                        ' Each item row whose AssemblyNum equals the stock number (compared in
                        ' upper case) and whose NumAssyReturnedToStock is above 0 becomes its own
                        ' row; 6 returned gives Qty_In 6 and Qty_Out 0.
                        ds2 = USInfo.GetWorkOrderItemsInfo(WorkOrderLst.Items(X - 1))
                        If ds2.Tables("WorkOrderItems").Rows.Count > 0 Then
                            For Y = 1 To ds2.Tables("WorkOrderItems").Rows.Count
                                ' VB And evaluates both sides, so NumAssyReturnedToStock is read
                                ' even when the assembly number does not match.
                                If UCase(ds2.Tables("WorkOrderItems").Rows(Y - 1)("AssemblyNum")) = UCase(StockNumLbl.Text) And ds2.Tables("WorkOrderItems").Rows(Y - 1)("NumAssyReturnedToStock") > 0 Then
                                    NewUsageRow = UsageDT.NewRow()

                                    NewUsageRow("StockNum") = StockNumLbl.Text
                                    Expression = "StockNum"
                                    PartSNum = "StockNum LIKE '" & StockNumLbl.Text & "'"
                                    foundRows1 = ds5.Tables("Inventory").Select(PartSNum, Expression)
                                    If foundRows1.GetUpperBound(0) > -1 Then
                                        NewUsageRow("ManfPartNum") = foundRows1(0)("ManfPartNum")
                                        NewUsageRow("Description") = foundRows1(0)("PartDescription")
                                        If MultiWarehouseFlag = 1 Then
                                            NewUsageRow("QtyInStock") = foundRows1(0)(WarehouseCmb.Text & "QtyInStock")
                                            NewUsageRow("ReOrderPoint") = foundRows1(0)(WarehouseCmb.Text & "ReOrderQty")
                                        Else
                                            NewUsageRow("QtyInStock") = foundRows1(0)("QtyInStock")
                                            NewUsageRow("ReOrderPoint") = foundRows1(0)("ReOrderQty")
                                        End If
                                    End If

                                    NewUsageRow("Transaction") = "Work Odr # " & WorkOrderLst.Items(X - 1)
                                    NewUsageRow("Qty_In") = ds2.Tables("WorkOrderItems").Rows(Y - 1)("NumAssyReturnedToStock")
                                    NewUsageRow("Qty_Out") = 0
                                    NewUsageRow("TransDate") = WorkOrderLst1.Items(X - 1)

                                    NewUsageRow("StartDate") = StartDate
                                    NewUsageRow("EndDate") = NewEndDate

                                    Rows.Add(NewUsageRow)
                                    UsageDT.AcceptChanges()
                                End If
                            Next

                            ' Cancel is checked once after all of an order's items are processed,
                            ' and again after each order.
                            System.Windows.Forms.Application.DoEvents()
                            If CancelFlag Then GoTo ClosedWorkOrders
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        If CancelFlag Then GoTo ClosedWorkOrders
                    Next
                    ' WaitLbl is hidden only when at least one open work order was processed.
                    WaitLbl.Visible = False
                End If
            End If
        End If
        '*** End Open Work Orders - Components Section ***
ClosedWorkOrders:
        '*** Closed Work Orders - Components Section ***
        If ProgramType = "Inventory/Sales/MRP" And IncludeClosedWorkOrdersChk.Checked = True Then
            ' The same two lists are cleared and reused for closed orders, now paired with the
            ' closing date instead of the creation date.
            ds1 = USInfo.CheckClosedWorkOrderInfo(StartDate, NewEndDate)
            If ds1.Tables("WorkOrder").Rows.Count <> 0 Then
                WorkOrderLst.Items.Clear()
                WorkOrderLst1.Items.Clear()
                For Counter1 = 1 To ds1.Tables("WorkOrder").Rows.Count
                    WorkOrderLst.Items.Add(ds1.Tables("WorkOrder").Rows(Counter1 - 1)("WorkOrderNum"))
                    WorkOrderLst1.Items.Add(ds1.Tables("WorkOrder").Rows(Counter1 - 1)("WODateClosed")) 'Date closed.
                    System.Windows.Forms.Application.DoEvents()

                    ' From here on a cancel ends the method directly, because no later section
                    ' exists to jump to.
                    If CancelFlag Then Exit Sub
                Next

                If WorkOrderLst.Items.Count >= 1 Then
                    ProgressBar1.Maximum = WorkOrderLst.Items.Count
                    For X = 1 To WorkOrderLst.Items.Count
                        NewUsageRow = UsageDT.NewRow()
                        ProgressBar1.Value = X
                        SNString = ""
                        ' A closed order is read from an XML file named after its number, with
                        ' SystemClosedWOPath prepended as is; order 1001 gives SystemClosedWOPath
                        ' & "1001.xml".
                        WorkOrderNum = SystemClosedWOPath & WorkOrderLst.Items(X - 1) & ".xml"

                        ' Dir returns the name of a matching file, and both sides are upper-cased
                        ' for the comparison; when the file is not found, the order skips to
                        ' SkipWo1, so its returned assemblies are still checked.
                        If UCase(Dir(WorkOrderNum)) <> UCase(WorkOrderLst.Items(X - 1) & ".XML") Then GoTo SkipWo1

                        ds2 = USInfo.GetClosedWorkOrder(WorkOrderNum)

                        Try
                            ' A missing or empty parts table in the closed order's data jumps to
                            ' SkipWo1, as the open-order section does.
                            If ds2.Tables("WorkOrderParts").Rows.Count = 0 Then GoTo SkipWo1
                        Catch Myex As Exception
                            GoTo SkipWo1
                        End Try

                        Expression = "ChildPartNum"
                        PartSNum = "ChildPartNum LIKE '" & StockNumLbl.Text & "'"
                        foundRows = ds2.Tables("WorkOrderParts").Select(PartSNum, Expression)

                        If foundRows.GetUpperBound(0) <> -1 Then
                            If SerializedInvFlag = 1 Then
                                Try
                                    If Not CheckNull(foundRows(0)("SerialNumber")) Then
                                        If Len(Trim(SNString)) > 0 Then
                                            SNString = foundRows(0)("SerialNumber")
                                        Else
                                            SNString = SNString & (":" + foundRows(0)("SerialNumber"))
                                        End If
                                    End If
                                Catch myex As Exception
                                End Try
                                If Len(Trim(SNString)) > 0 Then NewUsageRow("UsedSerialNum") = SNString
                            End If

                            ' As with open orders, the consumption row takes StockNum from the
                            ' first matched part and its other figures from the inventory
                            ' snapshot.
                            NewUsageRow = UsageDT.NewRow()
                            NewUsageRow("StockNum") = foundRows(0)("ChildPartNum")
                            Expression = "StockNum"
                            PartSNum = "StockNum LIKE '" & foundRows(0)("ChildPartNum") & "'"
                            foundRows1 = ds5.Tables("Inventory").Select(PartSNum, Expression)
                            If foundRows1.GetUpperBound(0) > -1 Then
                                NewUsageRow("ManfPartNum") = foundRows1(0)("ManfPartNum")
                                NewUsageRow("Description") = foundRows1(0)("PartDescription")
                                If MultiWarehouseFlag = 1 Then
                                    NewUsageRow("QtyInStock") = foundRows1(0)(WarehouseCmb.Text & "QtyInStock")
                                    NewUsageRow("ReOrderPoint") = foundRows1(0)(WarehouseCmb.Text & "ReOrderQty")
                                Else
                                    NewUsageRow("QtyInStock") = foundRows1(0)("QtyInStock")
                                    NewUsageRow("ReOrderPoint") = foundRows1(0)("ReOrderQty")
                                End If
                            End If

                            NewUsageRow("Transaction") = "Work Odr # " & WorkOrderLst.Items(X - 1)
                            NewUsageRow("Qty_In") = 0
                            Rate2 = 0

                            ' For closed orders, consumption is QtyRequired times AssyQty, summed
                            ' over the matched rows; rows (2, 5) and (1, 5) give 10 + 5 = 15.
                            For Counter2 = 0 To foundRows.GetUpperBound(0)
                                Rate2 += foundRows(Counter2)("QtyRequired") * foundRows(Counter2)("AssyQty")
                                System.Windows.Forms.Application.DoEvents()

                                If CancelFlag Then Exit Sub
                            Next

                            NewUsageRow("Qty_Out") = Rate2
                            ' Closed order rows are dated with the closing date held in
                            ' WorkOrderLst1.
                            NewUsageRow("TransDate") = WorkOrderLst1.Items(X - 1)

                            NewUsageRow("StartDate") = StartDate
                            NewUsageRow("EndDate") = NewEndDate

                            Rows.Add(NewUsageRow)
                            UsageDT.AcceptChanges()
                        End If
SkipWo1:
                        ' Returned assemblies are read with the same item lookup as for open
                        ' orders, so a row is added for each matching item with a positive
                        ' returned count.
                        ds2 = USInfo.GetWorkOrderItemsInfo(WorkOrderLst.Items(X - 1))
                        If ds2.Tables("WorkOrderItems").Rows.Count > 0 Then
                            For Y = 1 To ds2.Tables("WorkOrderItems").Rows.Count
                                If UCase(ds2.Tables("WorkOrderItems").Rows(Y - 1)("AssemblyNum")) = UCase(StockNumLbl.Text) And ds2.Tables("WorkOrderItems").Rows(Y - 1)("NumAssyReturnedToStock") > 0 Then
                                    NewUsageRow = UsageDT.NewRow()

                                    NewUsageRow("StockNum") = StockNumLbl.Text
                                    Expression = "StockNum"
                                    PartSNum = "StockNum LIKE '" & StockNumLbl.Text & "'"
                                    foundRows1 = ds5.Tables("Inventory").Select(PartSNum, Expression)
                                    If foundRows1.GetUpperBound(0) > -1 Then
                                        NewUsageRow("ManfPartNum") = foundRows1(0)("ManfPartNum")
                                        NewUsageRow("Description") = foundRows1(0)("PartDescription")
                                        If MultiWarehouseFlag = 1 Then
                                            NewUsageRow("QtyInStock") = foundRows1(0)(WarehouseCmb.Text & "QtyInStock")
                                            NewUsageRow("ReOrderPoint") = foundRows1(0)(WarehouseCmb.Text & "ReOrderQty")
                                        Else
                                            NewUsageRow("QtyInStock") = foundRows1(0)("QtyInStock")
                                            NewUsageRow("ReOrderPoint") = foundRows1(0)("ReOrderQty")
                                        End If
                                    End If

                                    NewUsageRow("Transaction") = "Work Odr # " & WorkOrderLst.Items(X - 1)
                                    NewUsageRow("Qty_In") = ds2.Tables("WorkOrderItems").Rows(Y - 1)("NumAssyReturnedToStock")
                                    NewUsageRow("Qty_Out") = 0
                                    NewUsageRow("TransDate") = WorkOrderLst1.Items(X - 1)

                                    NewUsageRow("StartDate") = StartDate
                                    NewUsageRow("EndDate") = NewEndDate

                                    Rows.Add(NewUsageRow)
                                    UsageDT.AcceptChanges()
                                End If
                            Next

                            System.Windows.Forms.Application.DoEvents()
                            If CancelFlag Then Exit Sub
                        End If
                        System.Windows.Forms.Application.DoEvents()
                        If CancelFlag Then Exit Sub
                    Next

                    ' WaitLbl is hidden only when at least one closed work order was processed.
                    WaitLbl.Visible = False
                End If
            End If
        End If
        '*** End Closed Work Orders - Components Section ***
    End Sub
#End Region

End Class
