Option Strict Off
Option Explicit On
''' <summary>
''' Gross profit of the sales order lines in a date range: each line's sale price less its purchase
''' cost (GrossItemProfit), with the total below the grid.
''' </summary>
Public Class GrossProfitFrm
    Private Sub GrossProfitFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If UCase(GlobalPassword) <> SP Then
            If RightsDs.Tables("Passwords").Rows(0)("SalesReportGrossProfit") = False Then
                MsgBox("You do NOT have Rights to Access this Screen", MsgBoxStyle.Critical, "Password does NOT Provide Rights")
                SearchCmd.Enabled = False
            End If
        End If
        StartDateTxt.Value = Today.AddMonths(-1)
        EndDateTxt.Value = Today
    End Sub
    Private Sub GrossProfitFrm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    ' 0 for all dates, 3 for the From - To range (the date codes of the report queries).
    Private Function DateRangeOpt() As Integer
        If WithInDateRangeOpt.Checked Then Return 3
        Return 0
    End Function

    Private Sub SearchCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SearchCmd.Click
        Dim Sales As New VIC.SalesInfo
        Dim SalesDs As DataSet
        Dim TotalSales, TotalProfit As Single
        Me.Cursor = Cursors.WaitCursor
        ' Option 3 is every sales order line.
        SalesDs = Sales.GetSalesReportInfo(3, DateRangeOpt, StartDateTxt.Value.Date, EndDateTxt.Value.Date, "", "", "", "", 0, CurrentUserWarehouse)
        For Each Row As DataRow In SalesDs.Tables(0).Rows
            If Not CheckNull(Row("SalesPrice")) Then TotalSales += Row("SalesPrice")
            If Not CheckNull(Row("GrossItemProfit")) Then TotalProfit += Row("GrossItemProfit")
        Next
        DBGrid1.DataSource = SalesDs.Tables(0)
        TotalLbl.Text = "Total Sales: " & Format(TotalSales, "##,###,##0.00") & "     Total Gross Profit: " & Format(TotalProfit, "##,###,##0.00")
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub CloseCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseCmd.Click
        Me.Close()
    End Sub
End Class
