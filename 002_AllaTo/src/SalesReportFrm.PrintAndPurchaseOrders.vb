Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic

Partial Friend Class SalesReportFrm
    Inherits System.Windows.Forms.Form

    Private Sub SalesReportFrm_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        GlobalS.gotoweb("http://www.vendor-help.example/HtmlHelpFiles/Sales-Reports.htm")
    End Sub

    ''' <summary>
    ''' Prints the displayed sales orders with their line items: Salesdetail.rpt for the simple
    ''' report, Salesdetail1.rpt for the detailed one. The criteria text heads the report.
    ''' </summary>
    Private Sub PrintCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintCmd.Click
        Dim SalesInfo As New VIC.SalesInfo
        Dim InventoryInfo As New VIC.InventoryInfo
        Dim Dt As DataTable
        Dim Row As DataRow
        Dim LinesDs As DataSet
        Dim LastItemDs As DataSet
        Dim InvDs As DataSet
        Dim Done As New Collection
        Dim SONum As String
        Dim I As Integer
        Dim J As Integer
        Dim Col As String

        Try
            If SalesDs.Tables("Sales").Rows.Count = 0 Then Exit Sub
        Catch ex As Exception
            Exit Sub
        End Try
        Dt = SalesInfo.CreateBlankSO
        ProgressBar1.Visible = True
        ProgressBar1.Maximum = SalesDs.Tables("Sales").Rows.Count
        PrintCmd.Enabled = False
        Me.Cursor = Cursors.WaitCursor
        For I = 1 To SalesDs.Tables("Sales").Rows.Count
            ProgressBar1.Value = I
            SONum = CStr(SalesDs.Tables("Sales").Rows(I - 1)("SalesOrderNum"))
            ' Options 12 to 15 list every line, so an order can appear more than once.
            If Done.Contains(SONum) Then Continue For
            Done.Add(SONum, SONum)
            LinesDs = SalesInfo.GetSalesInfo(SONum, "SoNum1", "")
            LastItemDs = SalesInfo.GetSalesLastItemInfo(SONum)
            For J = 1 To LinesDs.Tables("Sales").Rows.Count
                Row = Dt.NewRow
                For Each Col In New String() {"SalesOrderNum", "CustomerName", "CustomerOrderNum", "SODate", "SalesPerson", "Service", "ShipVia", "ShippingCompany", "FobPoint", "Terms", "StockNum", "PartDescription", "ManfPartNum", "PartDateCode", "Comment", "Qty", "UnitPrice", "TotalPrice", "ShippingCost", "DateShip", "DateDue", "TrackingNum", "ItemNum", "QtyIssued", "ItemIssued", "DropShipItem", "BatchCode", "RevNum", "SerialNumber", "Amendment"}
                    If CheckNull(LinesDs.Tables("Sales").Rows(J - 1)(Col)) = False Then Row(Col) = LinesDs.Tables("Sales").Rows(J - 1)(Col)
                Next
                If IncludeGrossProfitChk.Checked = True Then
                    Row("PurchaseUnitCost") = LinesDs.Tables("Sales").Rows(J - 1)("PurchaseUnitCost")
                    Row("GrossItemProfit") = LinesDs.Tables("Sales").Rows(J - 1)("GrossItemProfit")
                End If
                If LastItemDs.Tables("SalesLastItemNum").Rows.Count > 0 Then
                    With LastItemDs.Tables("SalesLastItemNum").Rows(0)
                        Row("SOTotalPrice") = .Item("SalesOrderTotalCost")
                        If IncludeGrossProfitChk.Checked = True Then Row("TotalGrossProfit") = .Item("TotalGrossProfit")
                        If CheckNull(.Item("InvoiceNum")) = False Then Row("InvoiceNum") = .Item("InvoiceNum")
                        If .Item("PaidInFull") = True Then Row("PaidInFull") = "PAID IN FULL"
                        If UseSalesTaxFlag = 1 Then Row("SalesTax") = .Item("TotalSalesTax")
                    End With
                End If
                If IncludeCurrentStockQtyChk.Checked = True Then
                    InvDs = InventoryInfo.GetInventoryStockNumInfo(CStr(LinesDs.Tables("Sales").Rows(J - 1)("StockNum")))
                    If InvDs.Tables("Inventory").Rows.Count > 0 Then
                        If MultiWarehouseFlag = 1 Then
                            Row("QtyInStock") = InvDs.Tables("Inventory").Rows(0)(WarehouseCmb.Text & "QtyInStock")
                        Else
                            Row("QtyInStock") = InvDs.Tables("Inventory").Rows(0)("QtyInStock")
                        End If
                    End If
                End If
                Row("ReportDetail") = GlobalPurchaseReportOptStr
                Row("SalesOrderCanceled") = False
                Row("CompanyName") = CompanyName1
                Dt.Rows.Add(Row)
            Next
        Next
        Dt.AcceptChanges()
        ProgressBar1.Visible = False
        If DetailedOpt.Checked = True Then
            PrintReportName = "Salesdetail1.rpt"
        Else
            PrintReportName = "Salesdetail.rpt"
        End If
        PrintDt = Dt
        Dim fnlfrm As Form = New PrintLandscape
        fnlfrm.Show()
        Me.Cursor = Cursors.Default
        PrintCmd.Enabled = True
    End Sub

    ''' <summary>
    ''' Prints the hardware release form of the sales order selected in the grid (from its packing
    ''' list).
    ''' </summary>
    Private Sub PrintHardwareReleaseFormCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintHardwareReleaseFormCmd.Click
        If DBGrid1.CurrentRowIndex = -1 Then Exit Sub
        PackingListFrm.PrintHardwareReleaseForm(CStr(DBGrid1.Item(DBGrid1.CurrentRowIndex, 0)))
    End Sub

    ''' <summary>
    ''' Creates purchase orders for the purchased parts of every displayed sales order: one purchase
    ''' order per supplier (the part's last supplier), for the line quantity or, with Check
    ''' Inventory, for what the stock does not cover. Assemblies are left to Create Work Orders.
    ''' </summary>
    Private Sub CreatePurchaseOrdersCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CreatePurchaseOrdersCmd.Click
        Dim SalesInfo As New VIC.SalesInfo
        Dim InventoryInfo As New VIC.InventoryInfo
        Dim PurchaseInfo As New VIC.PurchaseInfo
        Dim AssemblyInfo As New VIC.AssemblyInfo
        Dim LastNum As New VIC.LastNumInfo
        Dim Response As MsgBoxResult
        Dim LinesDs As DataSet
        Dim InvDs As DataSet
        Dim LastPoDs As DataSet
        Dim PoBySupplier As New Collection
        Dim Done As New Collection
        Dim SONum As String
        Dim StockNum As String
        Dim Supplier As String
        Dim PoNum As String
        Dim Qty As Integer
        Dim InStock As Integer
        Dim Created As Integer
        Dim I As Integer
        Dim J As Integer

        Try
            If SalesDs.Tables("Sales").Rows.Count = 0 Then Exit Sub
        Catch ex As Exception
            Exit Sub
        End Try
        If LanguageFlag = 0 Then Response = MsgBox("Are You Sure you Want to Create Purchase Orders" & Chr(13) & "FOR EVERY PURCHASED PART IN ALL THE DISPLAYED SALES ORDERS", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Confirm Create Purchase Orders")
        If LanguageFlag = 1 Then Response = MsgBox("¿Está seguro de que desea crear órdenes de compra" & Chr(13) & "Por cada parte comprada en todos los órdenes de venta", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Confirmar crear órdenes de compra")
        If Response <> MsgBoxResult.Yes Then Exit Sub

        GlobalBOWarehouseNum = If(MultiWarehouseFlag = 1, WarehouseCmb.Text, "")
        ProgressBar1.Visible = True
        ProgressBar1.Maximum = SalesDs.Tables("Sales").Rows.Count
        Cursor = Cursors.WaitCursor
        For I = 1 To SalesDs.Tables("Sales").Rows.Count
            ProgressBar1.Value = I
            SONum = CStr(SalesDs.Tables("Sales").Rows(I - 1)("SalesOrderNum"))
            If Done.Contains(SONum) Then Continue For
            Done.Add(SONum, SONum)
            LinesDs = SalesInfo.GetSalesInfo(SONum, "SoNum1", "")
            For J = 1 To LinesDs.Tables("Sales").Rows.Count
                StockNum = CStr(LinesDs.Tables("Sales").Rows(J - 1)("StockNum"))
                If AssemblyInfo.CheckForDupAssemblyNum(StockNum) = True Then Continue For
                InvDs = InventoryInfo.GetInventoryStockNumInfo(StockNum)
                If InvDs.Tables("Inventory").Rows.Count = 0 Then Continue For
                LastPoDs = PurchaseInfo.GetLastPurchaseInfo(StockNum)
                If LastPoDs.Tables("Purchase").Rows.Count = 0 Then Continue For
                Qty = CInt(LinesDs.Tables("Sales").Rows(J - 1)("Qty")) - CInt(LinesDs.Tables("Sales").Rows(J - 1)("QtyIssued"))
                If CheckInventoryChk.Checked = True Then
                    If MultiWarehouseFlag = 1 Then
                        InStock = CInt(InvDs.Tables("Inventory").Rows(0)(WarehouseCmb.Text & "QtyInStock"))
                    Else
                        InStock = CInt(InvDs.Tables("Inventory").Rows(0)("QtyInStock"))
                    End If
                    Qty = Qty - Math.Max(InStock, 0)
                End If
                If Qty <= 0 Then Continue For
                Supplier = CStr(LastPoDs.Tables("Purchase").Rows(0)("SupplierName"))
                If PoBySupplier.Contains(Supplier) Then
                    PoNum = CStr(PoBySupplier(Supplier))
                Else
                    PoNum = CStr(LastNum.GetAndIncrementLastPONum())
                    PoBySupplier.Add(PoNum, Supplier)
                End If
                LoadInfoAry(StockNum, Supplier, PoNum, If(CheckNull(LinesDs.Tables("Sales").Rows(J - 1)("DateDue")), Today, LinesDs.Tables("Sales").Rows(J - 1)("DateDue")), _
                            Qty, False, Format(Today, ComputerDateFormat), "", "", "", "", "", "", SONum)
                Created = Created + 1
            Next
        Next
        ProgressBar1.Visible = False
        Cursor = Cursors.Default
        MsgBox(Created & " Line Item(s) on " & PoBySupplier.Count & " Purchase Order(s) Created", MsgBoxStyle.Information, "Create Purchase Orders")
    End Sub

End Class
