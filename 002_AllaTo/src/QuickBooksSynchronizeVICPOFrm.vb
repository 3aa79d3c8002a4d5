Option Strict Off
Option Explicit On
Imports Interop.QBFC6
''' <summary>
''' After a purchase order was edited in Quick Books and made the same by hand on both sides, this
''' takes its Quick Books TxnID, EditSequence and line ids (and, if asked, the quantities received
''' there) into the order here, so the next export is accepted.
''' </summary>
Public Class QuickBooksSynchronizeVICPOFrm

    Private qbSessionManager As QBSessionManager
    Private msgSetRequest As IMsgSetRequest
    Private booSessionBegun As Boolean

    ''' <summary>
    ''' Opens the QuickBooks session the way the Quick Books configuration screen does (qbXML 2.0,
    ''' whichever company file is open). False when it cannot be opened.
    ''' </summary>
    Private Function OpenConnectionBeginSession() As Boolean
        booSessionBegun = False
        Try
            qbSessionManager = New QBSessionManager
            qbSessionManager.OpenConnection("", "Visual Inventory Control - QBFC")
            qbSessionManager.BeginSession("", ENOpenMode.omDontCare)
            booSessionBegun = True
            For Each Version As String In qbSessionManager.QBXMLVersionsForSession
                If Version = "2.0" Then
                    msgSetRequest = qbSessionManager.CreateMsgSetRequest("US", 2, 0)
                    Return True
                End If
            Next
            MsgBox("This program only runs against QuickBooks installations which support the 2.0 qbXML spec.  Your version of QuickBooks does not support qbXML 2.0")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error Opening Quick Books")
        End Try
        EndSessionCloseConnection()
        Return False
    End Function

    Private Sub EndSessionCloseConnection()
        Try
            If booSessionBegun = True Then
                qbSessionManager.EndSession()
                qbSessionManager.CloseConnection()
            End If
        Catch ex As Exception
        End Try
        booSessionBegun = False
    End Sub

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
