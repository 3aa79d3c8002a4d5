''' <summary>
''' Traces where one serial number went. The serial is looked up, the user picks a stock number when
''' several match, and an in-memory usage table is built. That table starts with a purchase row,
''' followed by at most one matching sales row, one requisition row and, in the MRP program type,
''' one work order row. ViewDataCmd_Click does all the querying and fills UsageDT, which is bound to
''' DBGrid1; SetupDbGrid1 runs at load so the "PartUsageInfo" style is in place before binding. The
''' global CancelFlag, reset before the scans, lets the loops stop early and jump straight to
''' showing the rows gathered so far.
''' </summary>
Public Class SerialNumbersFindUsedFrm
    ''' <summary>
    ''' Replaced with a fresh blank table from UsageInfo.CreateBlankDT on each click, so earlier
    ''' results are dropped; it becomes the grid's data source at the end.
    ''' </summary>
    Dim UsageDT As DataTable

    Private Sub SerialNumbersFindUsed_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Outside the MRP program type the checkbox is only unchecked, so its visibility stays as
        ' set in the designer.
        If ProgramType = "Inventory/Sales/MRP" Then IncludeClosedWorkOrdersChk.Visible = True Else IncludeClosedWorkOrdersChk.Checked = False
        SetupDbGrid1()
    End Sub

    Private Sub SerialNumbersFindUsed_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        ' Disposing on close releases the form and its controls, so a closed instance cannot be
        ' shown again.
        Me.Dispose()
    End Sub

    Private Sub ViewDataCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewDataCmd.Click
        Dim SerialNumberInfo As New PRIDANIA.SerialNumberInfo, _
        InventoryInfo As New PRIDANIA.InventoryInfo, _
        InventoryAdjustmentInfo As New PRIDANIA.InventoryAdjustmentInfo, _
        RequisitionInfo As New PRIDANIA.RequisitionInfo, _
        PurchaseInfo As New PRIDANIA.PurchaseInfo, _
        UsageInfo As New PRIDANIA.UsageInfo, _
        SalesInfo As New PRIDANIA.SalesInfo, _
        WorkOrderInfo As New PRIDANIA.WorkOrderInfo
        Dim Row As DataRow, DS As DataSet, sFilter, sOrder As String, aDataRow() As DataRow, _
        PurchaseDS As DataSet, Rows As DataRowCollection, _
        Answer As MsgBoxResult, WorkDS As DataSet
        Dim InventoryDS As DataSet

        ' Zero rows ends the click with a message and leaves the grid as it was.
        DS = SerialNumberInfo.GetStockNumbers(SerialNumberTxt.Text)
        If DS.Tables("SerialNumbers").Rows.Count = 0 Then
            Answer = MsgBox("Serial Not Nound in Serial Number Table", MsgBoxStyle.Critical, "Invalid Serial Number")
            Exit Sub
        End If

        ' The first match is only a default; when several stock numbers share the serial, the
        ' picker dialog below is where GlobalStockNum can change.
        GlobalStockNum = DS.Tables("SerialNumbers").Rows(0).Item("StockNum") 'GlobalStockNum is being set to contain the stock number because we 
        'want ViewSerialNumberDataFrm.vb to have it the way it wants it when it gets called
        GlobalPurchaseReportOptStr = SerialNumberTxt.Text

        Dim SelectStockNumForm As SerialNumberSelectWhichStockNumFrm, DS1 As DataSet
        If DS.Tables("SerialNumbers").Rows.Count > 1 Then
            'here is where we want it to bring up to pick which S/N is wanted
            Cursor = Cursors.WaitCursor
            Try
                ' SelectStockNumForm has not been assigned at this point, so the dialog actually
                ' opens from the Catch branch, which creates a new instance.
                SelectStockNumForm.ShowDialog()
            Catch ex As Exception
                SelectStockNumForm = New SerialNumberSelectWhichStockNumFrm
                SelectStockNumForm.ShowDialog()
            End Try
            Try
                SelectStockNumForm = Nothing
            Catch ex As Exception

            End Try
            Cursor = Cursors.Default
        End If

        ' Looks the serial up again under the chosen stock number; the first row's PoNum drives
        ' the purchase row below.
        DS1 = SerialNumberInfo.GetSingleSerialNumberInfo1(GlobalStockNum, GlobalPurchaseReportOptStr)
        If DS1.Tables("SerialNumbers").Rows.Count = 0 Then Cursor = Cursors.Default : ViewDataCmd.Enabled = True : Exit Sub
        UsageDT = UsageInfo.CreateBlankDT

        Cursor = Cursors.WaitCursor
        PurchaseInfo.GetALLPurchaseCostInfo()
        ' Loaded once so the manufacturer part numbers for the purchase and work order rows come
        ' from the same inventory data without further queries.
        InventoryDS = InventoryInfo.GetAllInventoryInfo()

        Rows = UsageDT.Rows
        ' Disables the button and shows Cancel for the scans; ViewDataCmd is re-enabled after the
        ' grid is bound.
        ViewDataCmd.Enabled = False
        CancelCmd.Visible = True
        CancelFlag = False
        PurchaseDS = PurchaseInfo.GetPurchaseInfo(DS1.Tables("SerialNumbers").Rows(0).Item("PoNum"), "PONum", "")
        Row = UsageDT.NewRow
        Row.Item("StockNum") = GlobalStockNum
        sOrder = "StockNum"
        ' LIKE without wildcards acts as an equality test, unless the stock number itself contains
        ' * or %.
        sFilter = "StockNum LIKE '" & GlobalStockNum & "'"
        aDataRow = InventoryDS.Tables("Inventory").Select(sFilter, sOrder)
        ' GetUpperBound(0) is -1 for an empty result, so ManfPartNum stays null when the stock
        ' number is not in inventory.
        If aDataRow.GetUpperBound(0) > -1 Then Row.Item("ManfPartNum") = aDataRow(0).Item("ManfPartNum")
        Row.Item("Transaction") = "Purchase"
        Row.Item("TransDate") = PurchaseDS.Tables("Purchase").Rows(0).Item("PoDate")
        ' A serial number is a single unit, so its purchase always counts as one in and none out.
        Row.Item("Qty_In") = 1
        Row.Item("Qty_Out") = 0
        Row.Item("PoNumber") = DS1.Tables("SerialNumbers").Rows(0).Item("PoNum")
        Rows.Add(Row)
        ' Committing each row and pumping messages lets the form repaint and the Cancel click be
        ' handled during the long scans.
        UsageDT.AcceptChanges()
        Application.DoEvents()

        Dim i As Integer

        'Sales Info
        DS = SalesInfo.GetSalesInfo(GlobalStockNum, "Stock #", "")
        ' Skips to requisitions when the stock number has no sales.
        If DS.Tables("Sales").Rows.Count = 0 Then GoTo NoSales
        ProgressBar1.Maximum = DS.Tables("Sales").Rows.Count
        For i = 1 To DS.Tables("Sales").Rows.Count
            ProgressBar1.Value = i
            If CheckNull(DS.Tables("Sales").Rows(i - 1).Item("SerialNumber")) = False Then
                sOrder = DS.Tables("Sales").Rows(i - 1).Item("SerialNumber")
            Else
                sOrder = ""
            End If

            ' InStr gives a 1-based position or 0, so this is a substring test. For example,
            ' serial "123" matches a SerialNumber field of "A123, B456", and also one of "51234".
            If InStr(sOrder, SerialNumberTxt.Text) > 0 Then
                Row = UsageDT.NewRow
                Row.Item("StockNum") = DS.Tables("Sales").Rows(i - 1).Item("StockNum")
                Row.Item("ManfPartNum") = DS.Tables("Sales").Rows(i - 1).Item("ManfPartNum")
                Row.Item("Transaction") = "Sales"
                Row.Item("TransDate") = DS.Tables("Sales").Rows(i - 1).Item("SODate")
                Row.Item("Qty_In") = 0
                ' Sales count as outgoing only when the setting says sales orders reduce
                ' inventory; otherwise the row is shown with 0 out.
                If SalesOrderDecreaseInvQty = 1 Then
                    Row.Item("Qty_Out") = DS.Tables("Sales").Rows(i - 1).Item("Qty")
                Else
                    Row.Item("Qty_Out") = 0
                End If
                Row.Item("PoNumber") = DS.Tables("Sales").Rows(i - 1).Item("SalesOrderNum")
                Rows.Add(Row)
                UsageDT.AcceptChanges()
                Application.DoEvents()
                ' Only the first matching sales row is recorded.
                Exit For
            End If
            ' Cancel is checked only after non-matching rows. Jumping to NoWork skips the
            ' remaining sources, but the rows gathered so far are still bound.
            If CancelFlag = True Then GoTo NoWork
        Next i

NoSales:
        'Requisition Info
        DS = RequisitionInfo.GetInfo("Stock #", GlobalStockNum, "Stock #", "", "")
        If DS.Tables("RequisitionInfo").Rows.Count = 0 Then GoTo NoReq
        ProgressBar1.Maximum = DS.Tables("RequisitionInfo").Rows.Count
        For i = 1 To DS.Tables("RequisitionInfo").Rows.Count
            ProgressBar1.Value = i
            If CheckNull(DS.Tables("RequisitionInfo").Rows(i - 1).Item("SerialNumber")) = False Then
                sOrder = DS.Tables("RequisitionInfo").Rows(i - 1).Item("SerialNumber")
            Else
                sOrder = ""
            End If

            If InStr(sOrder, SerialNumberTxt.Text) > 0 Then
                Row = UsageDT.NewRow
                Row.Item("StockNum") = DS.Tables("RequisitionInfo").Rows(i - 1).Item("StockNum")
                Row.Item("ManfPartNum") = DS.Tables("RequisitionInfo").Rows(i - 1).Item("ManfPartNum")
                Row.Item("Transaction") = "Requisition"
                Row.Item("TransDate") = DS.Tables("RequisitionInfo").Rows(i - 1).Item("DateReq")
                ' A negative requisition quantity is treated as stock coming back. For example,
                ' QtyReq -2 gives Qty_In 2 and Qty_Out 0, while QtyReq 3 gives Qty_In 0 and
                ' Qty_Out 3.
                If DS.Tables("RequisitionInfo").Rows(i - 1).Item("QtyReq") < 0 Then
                    Row.Item("Qty_In") = Math.Abs(DS.Tables("RequisitionInfo").Rows(i - 1).Item("QtyReq"))
                    Row.Item("Qty_Out") = 0
                Else
                    Row.Item("Qty_In") = 0
                    Row.Item("Qty_Out") = DS.Tables("RequisitionInfo").Rows(i - 1).Item("QtyReq")
                End If
                ' The PoNumber column holds the account number for requisitions, which is why its
                ' header lists three kinds of number.
                Row.Item("PoNumber") = DS.Tables("RequisitionInfo").Rows(i - 1).Item("AccountNumber")
                Rows.Add(Row)
                UsageDT.AcceptChanges()
                Application.DoEvents()
                Exit For
            End If
            If CancelFlag = True Then GoTo NoWork
        Next i

NoReq:
        'WorkOrder Info
        If ProgramType = "Inventory/Sales/MRP" Then
            WorkDS = WorkOrderInfo.GetAllWorkOrderPartsInfo2(GlobalStockNum)
            If WorkDS.Tables("WorkOrderParts").Rows.Count = 0 Then GoTo NoWork
            ProgressBar1.Maximum = WorkDS.Tables("WorkOrderParts").Rows.Count
            For i = 1 To WorkDS.Tables("WorkOrderParts").Rows.Count
                ProgressBar1.Value = i
                If CheckNull(WorkDS.Tables("WorkOrderParts").Rows(i - 1).Item("SerialNumber")) = False Then
                    sOrder = WorkDS.Tables("WorkOrderParts").Rows(i - 1).Item("SerialNumber")
                Else
                    sOrder = ""
                End If

                If InStr(sOrder, SerialNumberTxt.Text) > 0 Then
                    Row = UsageDT.NewRow
                    ' The row's stock number comes from the work order's child part, while
                    ' ManfPartNum below is still looked up by GlobalStockNum.
                    Row.Item("StockNum") = WorkDS.Tables("WorkOrderParts").Rows(i - 1).Item("ChildPartNum")
                    ' sOrder is reused as the sort key after holding the serial text; this is
                    ' harmless because the loop exits right after this match.
                    sOrder = "StockNum"
                    sFilter = "StockNum LIKE '" & GlobalStockNum & "'"
                    aDataRow = InventoryDS.Tables("Inventory").Select(sFilter, sOrder)
                    If aDataRow.GetUpperBound(0) > -1 Then Row.Item("ManfPartNum") = aDataRow(0).Item("ManfPartNum")
                    Row.Item("Transaction") = "Work Odr # " & WorkDS.Tables("WorkOrderParts").Rows(i - 1).Item("WorkOrderNum")
                    DS = WorkOrderInfo.GetInfo(WorkDS.Tables("WorkOrderParts").Rows(i - 1).Item("WorkOrderNum"))
                    ' TransDate stays null when the work order header is not found, and no
                    ' PoNumber is set for work order rows.
                    If DS.Tables("WorkOrder").Rows.Count > 0 Then Row.Item("TransDate") = DS.Tables("WorkOrder").Rows(0).Item("WODateCreated")
                    Row.Item("Qty_In") = 0
                    ' Consuming the serial in a work order counts as one unit out.
                    Row.Item("Qty_Out") = 1
                    Rows.Add(Row)
                    UsageDT.AcceptChanges()
                    Application.DoEvents()
                    Exit For
                End If
                If CancelFlag = True Then GoTo NoWork
            Next i
        End If


NoWork:

        With DBGrid1
            .DataSource = UsageDT
            ' NavigateTo with the table name opens the child "PartUsageInfo" view of row 0 instead
            ' of leaving the grid at its top-level link.
            If UsageDT.Rows.Count > 0 Then
                ExpandAllRows(DBGrid1)
                .NavigateTo(0, "PartUsageInfo")
            End If
            .Visible = True
        End With

        ViewDataCmd.Enabled = True
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Builds one grid style with five read-only columns, in the order they are added. It applies
    ''' only to a bound table whose name is "PartUsageInfo".
    ''' </summary>
    Private Sub SetupDbGrid1()
        Dim GridStyle As New DataGridTableStyle
        GridStyle.MappingName = "PartUsageInfo"

        Dim TextBoxColumn1 As New System.Windows.Forms.DataGridTextBoxColumn, _
TextBoxColumn2 As New System.Windows.Forms.DataGridTextBoxColumn, _
TextBoxColumn3 As New System.Windows.Forms.DataGridTextBoxColumn, _
TextBoxColumn4 As New System.Windows.Forms.DataGridTextBoxColumn, _
TextBoxColumn5 As New System.Windows.Forms.DataGridTextBoxColumn

        ' The alternating row color is taken by name from a shared setting; Color.FromName does
        ' not raise an error for an unknown name.
        GridStyle.AlternatingBackColor = System.Drawing.Color.FromName(GlobalS.CurrentAlternatingBackColor)

        With TextBoxColumn1
            .MappingName = "Transaction"
            .HeaderText = "Transaction"
            .Width = 200
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            ' Disabling the cell's text box keeps users from editing the read-only usage data.
            .TextBox.Enabled = False
        End With

        ' No NullText is set here, so a work order row without a date shows the grid's default
        ' null text.
        With TextBoxColumn2
            .MappingName = "TransDate"
            .HeaderText = "Trans Date"
            .Width = 200
            .Alignment = HorizontalAlignment.Left
            .TextBox.Enabled = False
        End With

        With TextBoxColumn3
            .MappingName = "Qty_In"
            .HeaderText = "Qty In"
            .Width = 100
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With

        With TextBoxColumn4
            .MappingName = "Qty_Out"
            .HeaderText = "Qty Out"
            .Width = 50
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With

        With TextBoxColumn5
            .MappingName = "PoNumber"
            .HeaderText = "P.O. # / S.O. # / Account #"
            .Width = 150
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With

        ' Adding column styles can raise an error, for example on a duplicate mapping name; the
        ' empty Catch lets the form load without the columns that failed.
        Try
            With GridStyle.GridColumnStyles
                .Add(TextBoxColumn1)
                .Add(TextBoxColumn2)
                .Add(TextBoxColumn3)
                .Add(TextBoxColumn4)
                .Add(TextBoxColumn5)
            End With
        Catch ex As Exception
        End Try

        ' Adding a second style with the same MappingName raises an error; the empty Catch keeps
        ' whatever style the grid already has.
        Try
            DBGrid1.TableStyles.Add(GridStyle)
        Catch ex As Exception
        End Try
    End Sub
End Class
