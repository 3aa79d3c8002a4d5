Option Strict Off
Option Explicit On
''' <summary>
''' Lists every RMA.
''' </summary>
Public Class RMAListViewFrm
    Private Sub RMAListViewFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim RMA As New VIC.RMAInfo
        DBGrid1.DataSource = RMA.GetAllRMAInfo.Tables(0)
    End Sub
    Private Sub RMAListViewFrm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub NewRMACmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewRMACmd.Click
        Dim NewRMA As New NewRMAFrm
        NewRMA.ShowDialog()
        If CancelFlag = False Then DBGrid1.DataSource = New VIC.RMAInfo().GetAllRMAInfo.Tables(0)
    End Sub

    Private Sub CloseCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseCmd.Click
        Me.Close()
    End Sub
End Class
