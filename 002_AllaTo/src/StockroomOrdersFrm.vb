Option Strict Off
Option Explicit On
''' <summary>
''' Lists the parts requested from the stockroom, newest first, and removes filled or unwanted
''' requests.
''' </summary>
Public Class StockroomOrdersFrm
    Dim OrdersDs As DataSet

    Private Sub StockroomOrdersFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DisplayGrid()
    End Sub

    Private Sub StockroomOrdersFrm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub DisplayGrid()
        Dim Orders As New VIC.StockRoomOrders
        OrdersDs = Orders.GetStockroomOrdersInfo
        OrdersDs.Tables("OrdersFromStockRoom").DefaultView.AllowNew = False ' read-only list: no new row (Mono's DataGrid throws on focus when empty)
        DBGrid1.DataSource = OrdersDs.Tables("OrdersFromStockRoom")
    End Sub

    Private Sub DelCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DelCmd.Click
        Dim Orders As New VIC.StockRoomOrders
        If OrdersDs.Tables("OrdersFromStockRoom").Rows.Count = 0 Or DBGrid1.CurrentRowIndex = -1 Then Exit Sub
        If MsgBox("Delete the selected order ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Delete Order") <> MsgBoxResult.Yes Then Exit Sub
        Orders.DeleteStockroomOrdersItem(OrdersDs.Tables("OrdersFromStockRoom").Rows(DBGrid1.CurrentRowIndex)("AutoNumber"))
        DisplayGrid()
    End Sub

    Private Sub RefreshCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RefreshCmd.Click
        DisplayGrid()
    End Sub

    Private Sub CloseCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseCmd.Click
        Me.Close()
    End Sub
End Class
