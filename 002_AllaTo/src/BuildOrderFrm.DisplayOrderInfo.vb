Option Strict Off
Imports AllaTo.PRIDANIA
Imports VB = Microsoft.VisualBasic

Partial Public Class BuildOrderFrm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Lists the build orders that the last search put in SearchBODS by number or by name, and
    ''' shows the first one.
    ''' </summary>
    Private Sub DisplayBuildOrderInfo()
        DoNotExecFlag = True
        BOSearchLst.DataSource = Nothing
        BOSearchLst.Items.Clear()
        If SearchBODS.Tables("BuildOrder").Rows.Count = 0 Then
            DoNotExecFlag = False
            NameLbl.Text = ""
            BuildOrderStatusFrame.Visible = False
            Exit Sub
        End If
        If BONameOpt.Checked Then
            BOSearchLst.DisplayMember = "BuildOrderName"
        Else
            BOSearchLst.DisplayMember = "BuildOrderNum"
        End If
        BOSearchLst.DataSource = SearchBODS.Tables("BuildOrder")
        BOSearchLst.Visible = True
        DoNotExecFlag = False
        DisplayBuildOrderInfo_1()
    End Sub

    ''' <summary>
    ''' Shows the header of the build order in row 0 of SearchBODS.
    ''' </summary>
    Private Sub DisplayBuildOrderInfo_1()
        If SearchBODS.Tables("BuildOrder").Rows.Count = 0 Then Exit Sub
        With SearchBODS.Tables("BuildOrder").Rows(0)
            If BONameOpt.Checked Then
                NameLbl.Text = Convert.ToString(.Item("BuildOrderNum"))
            Else
                NameLbl.Text = Convert.ToString(.Item("BuildOrderName"))
            End If
            NameLbl.Visible = True
            If CheckNull(.Item("BuildDateCreated")) = False Then
                BuildDateCreatedLbl.Text = VB.Format(.Item("BuildDateCreated"), ComputerDateFormat)
            Else
                BuildDateCreatedLbl.Text = ""
            End If
            If CheckNull(.Item("BuildStart_DueDate")) = False Then
                Start_DueDateTxt.Text = VB.Format(.Item("BuildStart_DueDate"), ComputerDateFormat)
            Else
                Start_DueDateTxt.Text = ""
            End If
            CheckQtyInStockChk.Checked = CBool(.Item("SubtractQtyInStock"))
            IncludeSubAssembliesChk.Checked = CBool(.Item("IncludeSubAssemblies"))
            UseLeadTimeOpt.Checked = CBool(.Item("UseLeadTime"))
            UseOffsetDaysOpt.Checked = CBool(.Item("UseOffsetDays"))
            BOCommentTxt.Text = Convert.ToString(.Item("BuildComment"))
            DropShipAddressTxt.Text = Convert.ToString(.Item("DropShipAddress"))
            WarehouseCmb.Text = Convert.ToString(.Item("BuildOrderWarehouseNum"))
            PoPrefixTxt.Text = Convert.ToString(.Item("POPreFix"))
            ' EditCmd_Click reads this caption back ("YES" or "Sí").
            If CBool(.Item("POsCreated")) Then
                If LanguageFlag = 1 Then PurchaseOrderCreatedLbl.Text = "Sí" Else PurchaseOrderCreatedLbl.Text = "YES"
            Else
                PurchaseOrderCreatedLbl.Text = "NO"
            End If
            If CBool(.Item("BOClosed")) Then
                StatusLbl.Text = "Closed"
            Else
                StatusLbl.Text = "Open"
            End If
        End With
        BuildOrderStatusFrame.Visible = True
    End Sub

    ''' <summary>
    ''' Binds the items of the opened build order (CurrentBuildOrderItemsDS) to the item grid.
    ''' </summary>
    Private Sub DisplayBOItemDataGrid()
        BOItemDataGrid.DataSource = Nothing
        If CurrentBuildOrderItemsDS.Tables("BuildOrderItems").Rows.Count = 0 Then
            ' An open order without items still shows its (empty) grid: Delete and Print look for it.
            BOItemDataGrid.Visible = True
            ItemModifyFrame.Visible = True
            Exit Sub
        End If
        With BOItemDataGrid
            .DataSource = CurrentBuildOrderItemsDS.Tables("BuildOrderItems")
            ExpandAllRows(BOItemDataGrid)
            .NavigateTo(0, "BuildOrderItems")
            .Visible = True
        End With
        ItemModifyFrame.Visible = True
    End Sub

    ''' <summary>
    ''' Shows the purchase orders made from the build order (PurchaseDs), one grid row per PO
    ''' number with the PO number first, as LoadPrintPo reads it, and their total cost.
    ''' </summary>
    Private Sub DisplayPurchaseInfo()
        Dim PoTable As DataTable = PurchaseDs.Tables(0)
        Dim PurchaseTotals As New PurchaseInfo
        Dim Total As Single
        Dim Row As DataRow

        ' PurchaseDs holds one row per P.O., so each total is read from the P.O. itself.
        For Each Row In PoTable.Rows
            Total = Total + PurchaseTotals.GetPoTotalCost(Convert.ToString(Row.Item("PONum")))
        Next
        With DBGrid1
            .DataSource = PoTable.DefaultView.ToTable(True, "PONum", "SupplierName")
            .Visible = True
        End With
        DBGrid2.DataSource = PoTable
        TotalPOCost.Text = VB.Format(Total, "###,###,##0.00")
        PurchaseOrderFrame.Visible = True
        PurchaseDetailsFrame.Visible = PoTable.Rows.Count > 0
    End Sub
End Class
