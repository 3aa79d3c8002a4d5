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

    Private Sub SearchCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SearchCmd.Click
        Dim Sales As New VIC.SalesInfo
        Dim SalesDs As DataSet
        Dim TotalSales, TotalProfit As Single
        ' Every sales order line, of all dates or of the From - To days.
        Dim FromDate As Date = #1/1/1900#
        Dim ToDate As Date = Today.AddYears(100)
        If WithInDateRangeOpt.Checked Then
            FromDate = StartDateTxt.Value.Date
            ToDate = EndDateTxt.Value.Date.AddDays(1).AddSeconds(-1)
        End If
        Me.Cursor = Cursors.WaitCursor
        SalesDs = Sales.GetSalesDateRangeInfo("", "DateRange", CStr(FromDate), CStr(ToDate))
        For Each Row As DataRow In SalesDs.Tables(0).Rows
            If Not CheckNull(Row("TotalPrice")) Then TotalSales += Row("TotalPrice")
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
