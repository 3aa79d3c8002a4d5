Option Strict Off
Option Explicit On
''' <summary>
''' Lists the shopping cart orders that are pending (or not), optionally within a date range; an
''' order can be closed with its sales order number, put back to pending or deleted.
''' </summary>
Public Class PendingOrdersFrm
    Dim OrdersDs As DataSet

    Private Sub PendingOrdersFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        StartDateTxt.Value = Today.AddMonths(-1)
        EndDateTxt.Value = Today
        ' One row a web order (its first line's columns are not shown).
        AddGridStyle(DBGrid1, "ShoppingCartOrders", "CustomerOrderNum", "Order #", 100, "CustomerName", "Customer Name", 190, "ContactName", "Contact", 140, _
            "DateOrdered", "Date Ordered", 130, "EmailAddress", "E-Mail Address", 150, "SalesOrderNum", "Sales Order #", 100)
        DisplayGrid()
    End Sub
    Private Sub PendingOrdersFrm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub DisplayGrid()
        Dim Cart As New VIC.ShoppingCartInfo
        Dim Mode As String = "Pending_NotPending"
        If WithInDateRangeOpt.Checked Then Mode = "Pending_NotPending_Dates"
        OrdersDs = Cart.GetPendingOrders(Mode, PendingOpt.Checked, StartDateTxt.Value.Date, EndDateTxt.Value.Date.AddDays(1).AddSeconds(-1))
        DBGrid1.DataSource = OrdersDs.Tables(0)
    End Sub

    Private Sub SearchCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SearchCmd.Click
        DisplayGrid()
    End Sub

    Private Sub MarkPendingCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MarkPendingCmd.Click
        Dim Cart As New VIC.ShoppingCartInfo
        If OrdersDs.Tables(0).Rows.Count = 0 Or DBGrid1.CurrentRowIndex = -1 Then Exit Sub
        For Each Row As DataRow In Cart.GetInfo(OrdersDs.Tables(0).Rows(DBGrid1.CurrentRowIndex)("CustomerOrderNum")).Tables("ShoppingCartOrders").Rows
            Cart.MarkAsPending(Row("AutoNumber"))
        Next
        DisplayGrid()
    End Sub

    Private Sub DelCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DelCmd.Click
        Dim Cart As New VIC.ShoppingCartInfo
        If OrdersDs.Tables(0).Rows.Count = 0 Or DBGrid1.CurrentRowIndex = -1 Then Exit Sub
        If MsgBox("Delete the selected order ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Delete Order") <> MsgBoxResult.Yes Then Exit Sub
        Cart.DeleteOrder(OrdersDs.Tables(0).Rows(DBGrid1.CurrentRowIndex)("CustomerOrderNum"))
        DisplayGrid()
    End Sub

    ''' <summary>
    ''' Closes the selected web order with the sales order it was turned into: each of its lines is
    ''' marked not pending with that sales order number.
    ''' </summary>
    Private Sub CloseOrderCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseOrderCmd.Click
        Dim Cart As New VIC.ShoppingCartInfo
        Dim OrderNum, SalesOrderNum As String
        If OrdersDs.Tables(0).Rows.Count = 0 Or DBGrid1.CurrentRowIndex = -1 Then Exit Sub
        OrderNum = OrdersDs.Tables(0).Rows(DBGrid1.CurrentRowIndex)("CustomerOrderNum")
        SalesOrderNum = Trim(InputBox("Please Enter the Sales Order # of Order " & OrderNum, "Close Order"))
        If Len(SalesOrderNum) = 0 Then Exit Sub
        For Each Row As DataRow In Cart.GetInfo(OrderNum).Tables("ShoppingCartOrders").Rows
            Cart.MarkAsNotPending(Row("AutoNumber"), SalesOrderNum)
        Next
        DisplayGrid()
    End Sub

    Private Sub CloseCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseCmd.Click
        Me.Close()
    End Sub
End Class
