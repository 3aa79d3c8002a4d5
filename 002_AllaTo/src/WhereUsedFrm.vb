Option Strict Off
Option Explicit On
''' <summary>
''' Lists the assemblies whose bill of materials uses a stock number.
''' </summary>
Public Class WhereUsedFrm
    Private Sub WhereUsedFrm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub FindCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FindCmd.Click
        Dim Assy As New VIC.AssemblyInfo
        If Len(Trim(StockNumTxt.Text)) = 0 Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        DBGrid1.DataSource = Assy.FindWhereUsedAll(Trim(StockNumTxt.Text), ViewHistoryChk).Tables(0)
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub CloseCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseCmd.Click
        Me.Close()
    End Sub
End Class
