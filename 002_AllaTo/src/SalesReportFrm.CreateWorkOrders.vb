' Turns every sales order listed in the form's Sales table into work orders after the user
' confirms. For each listed order it fetches that order's lines from the server and builds one
' work order per item number. It then adds the ordered assembly and, optionally, its
' sub-assemblies, and takes BOM and piece snapshots. Work order number, name, warehouse and stock
' number pass between steps through shared Global variables, which each CreateWorkOrder call and
' the item calls after it read. FillSubLevelList_1 fills SubLevelLst and SubLevelQtyLst, which the
' click handler reads in parallel by index.
Partial Friend Class SalesReportFrm
    Inherits System.Windows.Forms.Form

#Region "CreateWorkOrdersCmd_Click"
    Private Sub CreateWorkOrdersCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CreateWorkOrdersCmd.Click

        Dim AssemblyC As New VIC.AssemblyInfo
        Dim AssemblySvr As DataSet
        Dim Response As MsgBoxResult
        Dim DeptNum As Integer
        Dim ExistingQty As Integer
        Dim n As Integer
        Dim SalesInfoItem As DataSet
        Dim SalesC As New VIC.SalesInfo
        Dim SalesOrderNumLine As Integer
        Dim SalesSvr As DataSet
        Dim SoLine As Integer
        Dim LastSONum As String
        Dim LastItem As Integer
        Dim AssemblyNumber As String
        Dim SalesItemQty As Integer
        Dim AssemblyRevNumber As String
        Dim SONum As String
        Dim CustomerName As String
        Dim WorkOrderC As New VIC.WorkOrderInfo
        Dim L As Integer
        Dim SalesNum As Integer
        Dim NewAssemblyNum As String

        ' -1 means no item seen yet, so the first line with any other ItemNum starts a new work
        ' order.
        LastItem = -1
        Try
            ' If SalesDs or its Sales table does not exist, the Count access throws, and the
            ' handler quietly exits just as it does for an empty table.
            If SalesDs.Tables("Sales").Rows.Count = 0 Then Exit Sub
        Catch ex As Exception
            Exit Sub
        End Try
        ' Only LanguageFlag values 0 and 1 show a prompt; for any other value Response keeps its
        ' default, which is not Yes, so nothing is created.
        If LanguageFlag = 0 Then Response = _
        MsgBox("Are You Sure you Want to Create Work Orders" & Chr(13) & _
             "FOR EVERY ASSEMBLY IN ALL THE DISPLAYED SALES ORDERS", _
             MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Confirm Create Work Orders")
        If LanguageFlag = 1 Then Response = _
        MsgBox("¿Está seguro de que desea crear órdenes de trabajo" & Chr(13) & _
             "Por cada asamblea está representada en todos los órdenes de venta", _
             MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Confirmar crear órdenes de trabajo")

        If Response = MsgBoxResult.Yes Then
            ProgressBar1.Visible = True
            Cursor = Cursors.WaitCursor
            ' The loop runs from 1 to Count, so each row index is SoLine - 1. Maximum is set
            ' before Value on every pass, so Value never exceeds Maximum.
            For SoLine = 1 To SalesDs.Tables("Sales").Rows.Count Step 1
                ProgressBar1.Maximum = SalesDs.Tables("Sales").Rows.Count
                ProgressBar1.Value = SoLine
                ' Null customer order numbers and names become empty strings so that the string
                ' assignments below cannot fail.
                If Not CheckNull(SalesDs.Tables("Sales").Rows(SoLine - 1).Item("CustomerOrderNum")) Then
                    SONum = SalesDs.Tables("Sales").Rows(SoLine - 1).Item("CustomerOrderNum")
                Else
                    SONum = ""
                End If

                If Not CheckNull(SalesDs.Tables("Sales").Rows(SoLine - 1).Item("CustomerName")) Then
                    CustomerName = SalesDs.Tables("Sales").Rows(SoLine - 1).Item("CustomerName")
                Else
                    CustomerName = ""
                End If

                ' Any existing work order for this customer order number skips the whole sales
                ' order. OK moves on to the next row; Cancel ends the run.
                If WorkOrderC.CheckForDupWorkOrder1(SONum) = True Then
                    If LanguageFlag = 0 Then Response = _
                        MsgBox("Work Order already Exists for Customer Order # " & SONum & Chr(13) & _
                            "Press OK to Skip or Cancel to Exit", MsgBoxStyle.OkCancel, "Duplicate Number Found")
                    If LanguageFlag = 1 Then Response = _
                        MsgBox("Orden de trabajo ya existe para el cliente Orden #" & SONum & Chr(13) & _
                            "Pulse Aceptar para Pasar o en Cancelar para Salir", MsgBoxStyle.OkCancel, "Duplicar el número encontrado")
                    ' Cancelling restores the progress bar and cursor before exiting. Work orders
                    ' created for earlier rows are kept.
                    If Not Response = MsgBoxResult.Ok Then
                        ProgressBar1.Visible = False
                        Cursor = Cursors.Default
                        Exit Sub
                    End If

                Else
                    ' Re-queries the server by SalesOrderNum to get every line of this sales
                    ' order, not just the displayed row.
                    SalesSvr = SalesC.GetSalesInfo(SalesDs.Tables("Sales").Rows(SoLine - 1).Item("SalesOrderNum"), "SoNum", "")

                    For SalesOrderNumLine = 1 To SalesSvr.Tables("Sales").Rows.Count Step 1

                        If Not CheckNull(SalesSvr.Tables("Sales").Rows(SalesOrderNumLine - 1).Item("StockNum")) Then
                            ' GlobalAssemblyStockNum is the key for every assembly and work-order
                            ' call made for this line.
                            GlobalAssemblyStockNum = SalesSvr.Tables("Sales").Rows(SalesOrderNumLine - 1).Item("StockNum")
                        Else
                            GlobalAssemblyStockNum = ""
                        End If
                        If Not CheckNull(SalesSvr.Tables("Sales").Rows(SalesOrderNumLine - 1).Item("PartDescription")) Then
                            AssemblyNumber = SalesSvr.Tables("Sales").Rows(SalesOrderNumLine - 1).Item("PartDescription")
                        Else
                            AssemblyNumber = ""
                        End If


                        ' ItemNum and Qty are converted without a null check, so a null value in
                        ' either raises a conversion error.
                        SalesNum = SalesSvr.Tables("Sales").Rows(SalesOrderNumLine - 1).Item("ItemNum")
                        SalesItemQty = SalesSvr.Tables("Sales").Rows(SalesOrderNumLine - 1).Item("Qty")

                        ' Lines whose stock number is not a known assembly are skipped without a
                        ' message.
                        If AssemblyC.CheckForDupAssemblyNum(GlobalAssemblyStockNum) = True Then
                            AssemblyRevNumber = AssemblyC.GetAssemblyRevision(GlobalAssemblyStockNum)
                            ' A new work order starts only when the item number or the sales order
                            ' number changes. Consecutive lines that share both go into the work
                            ' order already created, and their quantities are merged by the
                            ' duplicate-item branch below.
                            If Not SalesNum = LastItem Or _
                            LastSONum <> SalesSvr.Tables("Sales").Rows(SalesOrderNumLine - 1).Item("SalesOrderNum") Then
                                If Not CheckNull(SalesSvr.Tables("Sales").Rows(SalesOrderNumLine - 1).Item("SalesOrderNum")) Then
                                    LastSONum = SalesSvr.Tables("Sales").Rows(SalesOrderNumLine - 1).Item("SalesOrderNum")
                                Else
                                    LastSONum = ""
                                End If

                                LastItem = SalesNum
                                ' The number is the customer order number, cut to 15 characters,
                                ' plus "-" plus the item number. For example, "ABC123" and item 4
                                ' give "ABC123-4". A 15-character order number with item 123456
                                ' gives 22 characters, which are cut to 20, dropping the last two
                                ' digits.
                                GlobalWorkOrderNum = Strings.Left(SONum, 15) & "-" & SalesNum
                                If Len(Trim(GlobalWorkOrderNum)) > 20 Then
                                    GlobalWorkOrderNum = Strings.Left(GlobalWorkOrderNum, 20)
                                End If
                                GlobalWorkOrderName = CustomerName
                                GlobalWorkOrderComments = ""
                                GlobalWorkOrderCostCode = ""
                                MMAAccountNum = ""
                                ' The warehouse comes from the combo box only in multi-warehouse
                                ' mode; otherwise it stays empty.
                                If MultiWarehouseFlag = 1 Then
                                    GlobalWorkOrderWarehouse = WarehouseCmb.Text
                                Else
                                    GlobalWorkOrderWarehouse = ""
                                End If
                                ' With the flag set, the due date comes from the sales line;
                                ' otherwise today's date is formatted with ComputerDateFormat.
                                If WorkOrderDate_DueDateFlag = 1 Then
                                    WorkOrderC.CreateWorkOrder(GlobalWorkOrderNum, GlobalWorkOrderName, _
                                    GlobalWorkOrderComments, GlobalWorkOrderWarehouse, GlobalWorkOrderCostCode, _
                                    MMAAccountNum, SalesSvr.Tables("Sales").Rows(SalesOrderNumLine - 1).Item("DateDue"))
                                Else
                                    WorkOrderC.CreateWorkOrder(GlobalWorkOrderNum, GlobalWorkOrderName, _
                                    GlobalWorkOrderComments, GlobalWorkOrderWarehouse, GlobalWorkOrderCostCode, _
                                    MMAAccountNum, Format(Now, ComputerDateFormat))
                                End If

                            End If

                            ' A line whose assembly is locked for editing only gets a message and
                            ' is not added. The work order header created above still remains.
                            If AssemblyC.GetAssemblyOpenForEdit(GlobalAssemblyStockNum) = True Then
                                If LanguageFlag = 0 Then Response = _
                                    MsgBox("This Assembly is Being Edited by another User", MsgBoxStyle.Critical, "Cannot Add at this Time")
                                If LanguageFlag = 1 Then Response = _
                                    MsgBox("Esta Asamblea es Ser Editado por otro usuario", MsgBoxStyle.Critical, "No pueden agregar en este tiempo")

                            Else
                                ' Non Inventory assemblies are reported and never added as work
                                ' order items.
                                If AssemblyC.GetAssemblyType(GlobalAssemblyStockNum) = "Non Inventory" Then
                                    If LanguageFlag = 0 Then Response = _
                                        MsgBox("This Assembly is Marked as Non Inventory", MsgBoxStyle.Critical, "Cannot Add This Assembly")
                                    If LanguageFlag = 1 Then Response = _
                                        MsgBox("Esta Asamblea está marcado como no inventario", MsgBoxStyle.Critical, "No se pueden añadir a esta Asamblea")
                                Else

                                    ' If the assembly is already on this work order, its quantity
                                    ' is summed, not duplicated. For example, 5 existing plus 3
                                    ' ordered gives 8, written to both the items and the parts
                                    ' assembly quantity. No new snapshots are taken in this
                                    ' branch.
                                    If WorkOrderC.CheckForDupWorkOrderItem(GlobalWorkOrderNum, GlobalAssemblyStockNum) = True Then
                                        ExistingQty = WorkOrderC.GetWorkOrderItemQty(GlobalWorkOrderNum, GlobalAssemblyStockNum)
                                        WorkOrderC.EditWorkOrderItems(GlobalWorkOrderNum, GlobalAssemblyStockNum, _
                                        "", SalesItemQty + ExistingQty, "")
                                        WorkOrderC.EditWorkOrderPartsAssyQty(GlobalWorkOrderNum, GlobalAssemblyStockNum, SalesItemQty + ExistingQty)
                                    Else

                                        ' The returned DeptNum is passed to every snapshot call
                                        ' below.
                                        DeptNum = WorkOrderC.AddWorkorderItem(GlobalWorkOrderNum, GlobalAssemblyStockNum, AssemblyNumber, AssemblyRevNumber, "", SalesItemQty, "", False, False, GlobalWorkOrderNum, "")
                                        If WorkorderIncludeSubLevels = 1 Then

                                            ' Fills SubLevelLst with the sub-assembly entries of
                                            ' this assembly, and SubLevelQtyLst with their
                                            ' quantities at the same indexes.
                                            FillSubLevelList_1(GlobalAssemblyStockNum)
                                            For L = 1 To SubLevelLst.Items.Count Step 1
                                                ' Each entry is expected to hold "~", and the text
                                                ' before its first "~" is the sub-assembly number;
                                                ' for example, "A100~..." yields "A100".
                                                n = _
                                                InStr(SubLevelLst.Items(L - 1), "~")
                                                NewAssemblyNum = Strings.Left(SubLevelLst.Items(L - 1), n - 1)
                                                AssemblySvr = AssemblyC.GetAssemblyName(NewAssemblyNum)
                                                ' Sub-assemblies not found by GetAssemblyName, or
                                                ' marked Non Inventory, are skipped.
                                                If AssemblySvr.Tables("AssemblyName").Rows.Count > 0 Then
                                                    If AssemblySvr.Tables("AssemblyName").Rows(0).Item("AssemblyType") <> "Non Inventory" Then
                                                        ' The sub-level quantity is multiplied by the
                                                        ' ordered quantity; for example, 4 ordered times 3
                                                        ' per assembly gives 12.
                                                        DeptNum = WorkOrderC.AddWorkorderItem(GlobalWorkOrderNum, NewAssemblyNum, AssemblySvr.Tables("AssemblyName").Rows(0).Item("AssemblyName"), AssemblySvr.Tables("AssemblyName").Rows(0).Item("RevNum"), "", SalesItemQty * CInt(SubLevelQtyLst.Items(L - 1)), "", True, False, GlobalWorkOrderNum, "")
                                                    End If
                                                End If
                                            Next

                                        End If

                                        If WorkorderIncludeSubLevels = 1 Then
                                            ' Parts are cleared and rebuilt from every item now on
                                            ' the work order. Items added for earlier lines are
                                            ' therefore snapshotted again, each with the latest
                                            ' DeptNum.
                                            WorkOrderC.DeleteCompleteWorkOrderParts(GlobalWorkOrderNum)
                                            SalesInfoItem = WorkOrderC.GetWorkOrderItemsInfo(GlobalWorkOrderNum)
                                            If SalesInfoItem.Tables("WorkOrderItems").Rows.Count > 0 Then
                                                For L = 1 To SalesInfoItem.Tables("WorkOrderItems").Rows.Count Step 1
                                                    WorkOrderC.CreateBOMSnapShot(GlobalWorkOrderNum, SalesInfoItem.Tables("WorkOrderItems").Rows(L - 1).Item("AssemblyNum"), SalesInfoItem.Tables("WorkOrderItems").Rows(L - 1).Item("ItemQty"), ProgressBar1, DeptNum)
                                                    AssemblyRevNumber = AssemblyC.GetAssemblyRevision(SalesInfoItem.Tables("WorkOrderItems").Rows(L - 1).Item("AssemblyNum"))
                                                    WorkOrderC.CreateWorkOrderPieceSnapShot(GlobalWorkOrderNum, SalesInfoItem.Tables("WorkOrderItems").Rows(L - 1).Item("AssemblyNum"), 0, 0, AssemblyRevNumber, DeptNum)


                                                Next
                                            End If
                                        Else
                                            ' Without sub-levels, only the newly added assembly is
                                            ' snapshotted, at the ordered quantity.
                                            WorkOrderC.CreateBOMSnapShot(GlobalWorkOrderNum, GlobalAssemblyStockNum, SalesItemQty, ProgressBar1, DeptNum)
                                            AssemblyRevNumber = AssemblyC.GetAssemblyRevision(GlobalAssemblyStockNum)
                                            WorkOrderC.CreateWorkOrderPieceSnapShot(GlobalWorkOrderNum, GlobalAssemblyStockNum, 0, 0, AssemblyRevNumber, DeptNum)
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    Next
                End If
            Next
            ' The progress bar and wait cursor are reset only after all rows are processed.
            ProgressBar1.Visible = False
            Cursor = Cursors.Default
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Fills the form's SubLevelLst and SubLevelQtyLst for the given top-level assembly through
    ''' AssemblyInfo, using ProgressBar1 for progress. The click handler relies on both lists
    ''' sharing the same indexes.
    ''' </summary>
    Public Sub FillSubLevelList_1(ByVal TopLevelNum As String)
        Dim AssemblyC As New VIC.AssemblyInfo
        AssemblyC.FillSubLevelList(TopLevelNum, SubLevelLst, SubLevelQtyLst, ProgressBar1)
    End Sub

End Class
