Option Strict Off
Option Explicit On
''' <summary>
''' Lists the inventory items marked as needing a reorder (ReorderParts.GetInfo), for one warehouse
''' when several are kept.
''' </summary>
Public Class PartsToReorderFrm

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
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub RefreshCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RefreshCmd.Click
        DisplayGrid()
    End Sub

    Private Sub CloseCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseCmd.Click
        Me.Close()
    End Sub
End Class
