Option Strict Off
Option Explicit On
''' <summary>
''' Lists work orders (all or only the open ones), optionally those opened within a date range.
''' </summary>
Public Class WorkOrderReportFrm
    Private Sub WorkOrderReportFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        StartDateTxt.Value = Today.AddMonths(-1)
        EndDateTxt.Value = Today
        ' One row a work order (its first item's columns are not shown).
        AddGridStyle(DBGrid1, "WorkOrder", "WorkOrderNum", "Work Order #", 85, "WorkOrderName", "Work Order Name", 175, "WODateCreated", "Date Created", 125, _
            "WOClosed", "Closed", 50, "WODateClosed", "Date Closed", 125, "WOTotalHours", "Total Hours", 75, "WOTotalCost", "Total Cost", 75, "WarehouseNum", "Warehouse", 85)
    End Sub
    Private Sub WorkOrderReportFrm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    ' 0 for all dates, 3 for the From - To range (the date codes of the report queries).
    Private Function DateRangeOpt() As Integer
        If WithInDateRangeOpt.Checked Then Return 3
        Return 0
    End Function

    Private Sub SearchCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SearchCmd.Click
        Dim WorkOrder As New VIC.WorkOrderInfo
        ' Report option 2 is the standard list of all work orders, 3 the open orders only.
        Dim Opt As Integer = 2
        If OpenOpt.Checked Then Opt = 3
        Me.Cursor = Cursors.WaitCursor
        DBGrid1.DataSource = WorkOrder.GetWorkOrderReportInfo(Opt, DateRangeOpt, StartDateTxt.Value.Date, EndDateTxt.Value.Date, "", "", "%").Tables(0)
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub CloseCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseCmd.Click
        Me.Close()
    End Sub
End Class
