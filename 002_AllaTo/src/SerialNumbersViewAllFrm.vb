Option Strict Off
Option Explicit On
''' <summary>
''' Lists the stock numbers that have serial numbers and shows the serial numbers of the one chosen.
''' </summary>
Public Class SerialNumbersViewAllFrm
    Private Sub SerialNumbersViewAllFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Serial As New VIC.SerialNumberInfo
        For Each Row As DataRow In Serial.GetDistinctSerialStockNumbers.Tables(0).Rows
            StockNumLst.Items.Add(Row("StockNum") & "")
        Next
    End Sub
    Private Sub SerialNumbersViewAllFrm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub StockNumLst_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StockNumLst.SelectedIndexChanged
        Dim Serial As New VIC.SerialNumberInfo
        If StockNumLst.SelectedIndex = -1 Then Exit Sub
        DBGrid1.DataSource = Serial.GetSerialNumbers(StockNumLst.Text).Tables(0)
    End Sub

    Private Sub CloseCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseCmd.Click
        Me.Close()
    End Sub
End Class
