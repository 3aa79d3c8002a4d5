Option Strict Off
Option Explicit On
''' <summary>
''' Moves the stock and open records of a single-warehouse database into a warehouse of the
''' multi-warehouse layout, or the stock of a warehouse back to the single layout.
''' </summary>
Public Class TransferSingleMultiFrm
    Private Sub TransferSingleMultiFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim WareHouse As New VIC.WareHouseInfo
        For Each Row As DataRow In WareHouse.LoadWarehouseDataset.Tables("WarehouseNames").Rows
            WarehouseCmb.Items.Add(Row("WareHouseNum") & "")
        Next
    End Sub
    Private Sub TransferSingleMultiFrm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Function Confirmed(ByVal What As String) As Boolean
        If Len(Trim(WarehouseCmb.Text)) = 0 Then
            MsgBox("Please Select a Warehouse First", MsgBoxStyle.Critical, "Information Required")
            Return False
        End If
        Return MsgBox(What & " for Warehouse " & WarehouseCmb.Text & " ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, What) = MsgBoxResult.Yes
    End Function

    Private Sub SingleToMultiCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SingleToMultiCmd.Click
        Dim Inventory As New VIC.InventoryInfo
        Dim Purchase As New VIC.PurchaseInfo
        Dim WorkOrder As New VIC.WorkOrderInfo
        Dim Plan As New VIC.PlanInfo
        If Not Confirmed("Transfer Single to Multi Warehouse") Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        Inventory.TransferSingle_Multi(ProgressBar1, WarehouseCmb.Text)
        Purchase.TransferSingle_Multi(ProgressBar1, WarehouseCmb.Text)
        WorkOrder.TransferSingle_Multi(ProgressBar1, WarehouseCmb.Text)
        Plan.TransferSingle_Multi(ProgressBar1, WarehouseCmb.Text)
        Me.Cursor = Cursors.Default
        MsgBox("Transfer Complete", MsgBoxStyle.Information, "Transfer")
    End Sub

    Private Sub MultiToSingleCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MultiToSingleCmd.Click
        Dim Inventory As New VIC.InventoryInfo
        If Not Confirmed("Transfer Multi to Single Warehouse") Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        Inventory.TransferMulti_Single(ProgressBar1, WarehouseCmb.Text)
        Me.Cursor = Cursors.Default
        MsgBox("Transfer Complete", MsgBoxStyle.Information, "Transfer")
    End Sub

    Private Sub CloseCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseCmd.Click
        Me.Close()
    End Sub
End Class
