Option Strict Off
Option Explicit On
Imports Interop.QBFC6
''' <summary>
''' After a purchase order was edited in Quick Books and made the same by hand on both sides, this
''' takes its Quick Books TxnID, EditSequence and line ids (and, if asked, the quantities received
''' there) into the order here, so the next export is accepted.
''' </summary>
Public Class QuickBooksSynchronizeVICPOFrm

    Private Sub CloseCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseCmd.Click
        Me.Close()
    End Sub

    Private Sub QuickBooksSynchronizeVICPOFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Purchase As New VIC.PurchaseInfo
        Dim Ds As DataSet
        InfoLbl.Text = "Select the Purchase Order(s) already in Quick Books to Synchronize"
        OrderLst.SelectionMode = SelectionMode.MultiExtended
        OrderLst.Items.Clear()
        ' Orders already sent: with new (0), changed (1, 2) or sent (10) lines, and with a
        ' deleted line (QBImportFlag1 5).
        For Each Status As Integer In New Integer() {0, 1, 2, 10}
            If Status = 10 Then
                Ds = Purchase.GetQBPurchaseImportInfo2(Status)
            Else
                Ds = Purchase.GetQBPurchaseImportInfo3(Status)
            End If
            For Each Row As DataRow In Ds.Tables("Purchase").Rows
                If Row.RowState <> DataRowState.Deleted AndAlso Not OrderLst.Items.Contains(Row("PoNum") & "") Then OrderLst.Items.Add(Row("PoNum") & "")
            Next
        Next
    End Sub

    Private Sub SynchronizeCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SynchronizeCmd.Click
        Dim QB As New VIC.QuickBooksInfo
        Dim QbDs As DataSet
        If OrderLst.SelectedItems.Count = 0 Then Exit Sub
        If MsgBox("Quick Books Company File Must Be Open", MsgBoxStyle.OkCancel, "Press OK When Ready") <> MsgBoxResult.Ok Then Exit Sub
        If OpenConnectionBeginSession() = False Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        StatusLst.Items.Clear()
        For Each PoNum As String In OrderLst.SelectedItems
            Try
                QbDs = QB.GetQbPoInfo(qbSessionManager, msgSetRequest, PoNum)
                If ReceiveChk.Checked Then
                    QB.SetVicTxId_EditSequence_sAndReceive(QbDs, PoNum, CloseLinesChk.Checked)
                Else
                    QB.SetVicTxId_EditSequence_s(QbDs, PoNum)
                End If
                StatusLst.Items.Add("P.O. # " & PoNum & " Synchronized")
            Catch ex As Exception
                StatusLst.Items.Add("P.O. # " & PoNum & " NOT Synchronized " & ex.Message)
            End Try
        Next
        EndSessionCloseConnection()
        Me.Cursor = Cursors.Default
    End Sub
End Class
