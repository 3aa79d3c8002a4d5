Option Strict Off
Option Explicit On
''' <summary>
''' Lists the inventory items marked as needing a reorder (ReorderParts.GetInfo), for one warehouse
''' when several are kept. "Create Purchase Order" hands the chosen supplier's parts to the P.O. screen, which takes
''' its line items from the reorder list (ReorderListOfPartsFrm) until it is empty.
''' </summary>
Public Class PartsToReorderFrm
    Private VendorTable As DataTable

    Private Sub PartsToReorderFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim WareHouse As New VIC.WareHouseInfo
        SortCmb.Items.AddRange(New Object() {"StockNum", "ManfPartNum", "PartDescription", "SupplierName", "Category"})
        SortCmb.SelectedIndex = 0
        For Each Row As DataRow In WareHouse.LoadWarehouseDataset.Tables("WarehouseNames").Rows
            WarehouseCmb.Items.Add(Row("WareHouseNum") & "")
        Next
        WarehouseCmb.Text = CurrentUserWarehouse
        WarehouseCmb.Enabled = (MultiWarehouseFlag = 1)
        DisplayGrid()
    End Sub

    Private Sub PartsToReorderFrm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub DisplayGrid()
        Dim Reorder As New VIC.ReorderParts
        Me.Cursor = Cursors.WaitCursor
        DBGrid1.DataSource = Reorder.GetInfo(SortCmb.Text, WarehouseCmb.Text, IncludeAssembliesChk).Tables("Inventory")
        ' Each part's supplier is the one it was last bought from; a part never bought has none.
        Try
            VendorTable = Reorder.GetVendorInfo(SupplierCmb, WarehouseCmb.Text, IncludeAssembliesChk)
        Catch ex As IndexOutOfRangeException
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub RefreshCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RefreshCmd.Click
        DisplayGrid()
    End Sub

    Private Sub CreatePOCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CreatePOCmd.Click
        Dim Reorder As New VIC.ReorderParts
        Dim Parts As DataTable = DBGrid1.DataSource
        If VendorTable Is Nothing Or SupplierCmb.Text = "" Then Exit Sub
        CreatePurchaseReorderPurchaseOrderDT = Reorder.CreateBlankReorderDT
        For Each Part As DataRow In Parts.Rows
            For Each Vendor As DataRow In VendorTable.Rows
                If Vendor.Item("SupplierName") & "" = SupplierCmb.Text And Vendor.Item("ManfPartNum") & "" = Part.Item("ManfPartNum") & "" Then
                    Dim Item As DataRow = CreatePurchaseReorderPurchaseOrderDT.NewRow()
                    For Each Column As DataColumn In CreatePurchaseReorderPurchaseOrderDT.Columns
                        If Parts.Columns.Contains(Column.ColumnName) AndAlso Parts.Columns(Column.ColumnName).DataType Is Column.DataType Then Item.Item(Column.ColumnName) = Part.Item(Column.ColumnName)
                    Next
                    Item.Item("SupplierName") = SupplierCmb.Text
                    CreatePurchaseReorderPurchaseOrderDT.Rows.Add(Item)
                    Exit For
                End If
            Next
        Next
        ReorderListOfPartsFrm.DefInstance.Show()
        Try
            PurchaseForm.Show()
        Catch ex As Exception
            PurchaseForm = New InvPurchaseFrm()
            PurchaseForm.Show()
        End Try
        PurchaseForm.NewCmd.PerformClick()
        PurchaseForm.GetNewItemFromReorderList()
        Me.Close()
    End Sub

    Private Sub CloseCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseCmd.Click
        Me.Close()
    End Sub
End Class
