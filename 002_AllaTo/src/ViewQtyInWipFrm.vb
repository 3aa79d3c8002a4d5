Option Strict Off
Option Explicit On
''' <summary>
''' Shows the quantities in work in process, for every part or for one stock number.
''' </summary>
Public Class ViewQtyInWipFrm
    Private Sub ViewQtyInWipFrm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub SearchCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SearchCmd.Click
        Dim WorkOrder As New VIC.WorkOrderInfo
        Me.Cursor = Cursors.WaitCursor
        If Len(Trim(StockNumTxt.Text)) = 0 Then
            DBGrid1.DataSource = WorkOrder.GetAllQtyInWip(IncludeUnitCostChk.Checked, IncludeZeroWipChk.Checked, CurrentUserWarehouse, ProgressBar1).Tables(0)
        Else
            DBGrid1.DataSource = WorkOrder.GetSingleStockNumQtyInWip(Trim(StockNumTxt.Text), IncludeUnitCostChk.Checked, IncludeZeroWipChk.Checked, CurrentUserWarehouse, ProgressBar1, "StockNum").Tables(0)
        End If
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub CloseCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseCmd.Click
        Me.Close()
    End Sub
End Class
