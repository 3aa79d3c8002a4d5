Option Strict Off
Option Explicit On
''' <summary>
''' Lists packing lists: all of them, one number, or one customer's, optionally within a date range.
''' </summary>
Public Class PackingListReportFrm
    Private Sub PackingListReportFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        StartDateTxt.Value = Today.AddMonths(-1)
        EndDateTxt.Value = Today
        ' One row a sales order (its first line's columns are not shown).
        AddGridStyle(DBGrid1, "Sales", "SalesOrderNum", "Sales Order #", 90, "CustomerName", "Customer Name", 170, "CustomerOrderNum", "Customer Order #", 110, _
            "SODate", "Order Date", 125, "DateShipped", "Date Shipped", 125, "ShipVia", "Ship Via", 70, "TrackingNum", "Tracking #", 115)
    End Sub
    Private Sub PackingListReportFrm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    ' 0 for all dates, 3 for the From - To range (the date codes of the report queries).
    Private Function DateRangeOpt() As Integer
        If WithInDateRangeOpt.Checked Then Return 3
        Return 0
    End Function

    Private Sub SearchCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SearchCmd.Click
        Dim PackingList As New VIC.PackingListInfo
        Dim Opt As Integer = 3
        If NumOpt.Checked Then Opt = 4
        If CustomerOpt.Checked Then Opt = 2
        Me.Cursor = Cursors.WaitCursor
        DBGrid1.DataSource = PackingList.GetPackingListReportInfo(Opt, DateRangeOpt, StartDateTxt.Value.Date, EndDateTxt.Value.Date, "", _
            Trim(NumTxt.Text), "", Trim(NumTxt.Text), 0, CurrentUserWarehouse).Tables(0)
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub CloseCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseCmd.Click
        Me.Close()
    End Sub
End Class
