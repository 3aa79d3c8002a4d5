Option Strict Off
Option Explicit On
Imports Interop.QBFC6
''' <summary>
''' After a sales order was edited in Quick Books and made the same by hand on both sides, this
''' takes the TxnID, EditSequence and line ids of its Quick Books sales receipt, invoice or sales
''' order into the order here, so the next export is accepted.
''' </summary>
Public Class QuickBooksSynchronizeVICSOFrm

    Private Sub CloseCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseCmd.Click
        Me.Close()
    End Sub

    Private Sub QuickBooksSynchronizeVICSOFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Sales As New VIC.SalesInfo
        Dim Ds As DataSet
        InfoLbl.Text = "Select the Sales Order(s) already in Quick Books to Synchronize"
        OrderLst.SelectionMode = SelectionMode.MultiExtended
        OrderLst.Items.Clear()
        For Each Status As Integer In New Integer() {0, 2, 10}
            Ds = Sales.GetQBSalesImportInfo2(Status)
            For Each Row As DataRow In Ds.Tables("Sales").Rows
                If Row("QBImportFlag1") <> 0 AndAlso Not OrderLst.Items.Contains(Row("SalesOrderNum") & "") Then OrderLst.Items.Add(Row("SalesOrderNum") & "")
            Next
        Next
    End Sub

    Private Sub SynchronizeCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SynchronizeCmd.Click
        Dim QB As New VIC.QuickBooksInfo
        Dim ConnectStrings As New VIC.ConnectionStrings
        Dim S1, S2, S3, S4, S5, S6, S7, S8, S11, S12, S13, S14, S15, S16, S17 As String
        Dim B1, B2 As Boolean
        Dim QuickBooksType As Integer
        Dim QbDs As DataSet
        If OrderLst.SelectedItems.Count = 0 Then Exit Sub
        ConnectStrings.ReadQbConfigConfig(S1, S2, S3, S4, S5, S6, S7, S8, B1, B2, S11, S12, S13, S14, S15, S16, S17, QuickBooksType)
        If MsgBox("Quick Books Company File Must Be Open", MsgBoxStyle.OkCancel, "Press OK When Ready") <> MsgBoxResult.Ok Then Exit Sub
        If OpenConnectionBeginSession() = False Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        StatusLst.Items.Clear()
        For Each SoNum As String In OrderLst.SelectedItems
            Try
                ' The order is kept in Quick Books as a sales receipt, an invoice or a sales order,
                ' as configured.
                Select Case QuickBooksType
                    Case 1, 3 : QbDs = QB.GetQbInvoiceInfo(qbSessionManager, msgSetRequest, SoNum)
                    Case 4 : QbDs = QB.GetQbSalesOrderInfo(qbSessionManager, msgSetRequest, SoNum)
                    Case Else : QbDs = QB.GetQbSalesReceiptInfo(qbSessionManager, msgSetRequest, SoNum)
                End Select
                QB.SetVicTxId_EditSequence_Sales(QbDs, SoNum)
                StatusLst.Items.Add("S.O. # " & SoNum & " Synchronized")
            Catch ex As Exception
                StatusLst.Items.Add("S.O. # " & SoNum & " NOT Synchronized " & ex.Message)
            End Try
        Next
        EndSessionCloseConnection()
        Me.Cursor = Cursors.Default
    End Sub
End Class
