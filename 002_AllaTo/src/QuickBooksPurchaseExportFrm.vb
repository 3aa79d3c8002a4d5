Option Strict Off
Option Explicit On
Imports Interop.QBFC6
''' <summary>
''' Sends the purchase orders not yet in Quick Books, the new lines, changes and receipts of those
''' already there. An order sent is marked imported (QBImportFlag 10, QBImportFlag1 1).
''' </summary>
Public Class QuickBooksPurchaseExportFrm

    Private Sub CloseCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseCmd.Click
        Me.Close()
    End Sub

    Dim NewDs, AddLinesDs, ChangedDs, ChangedDs2, ExportedDs As DataSet

    Private Sub QuickBooksPurchaseExportFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillList()
    End Sub

    ''' <summary>
    ''' Orders never sent (QBImportFlag1 0), sent orders with new lines (line flag 0), and sent
    ''' orders with changed lines (line flag 1 or 2) or a deleted line (QBImportFlag1 5).
    ''' </summary>
    Private Sub FillList()
        Dim Purchase As New VIC.PurchaseInfo
        NewDs = Purchase.GetQBPurchaseImportInfo1(0)
        AddLinesDs = Purchase.GetQBPurchaseImportInfo3(0)
        ChangedDs = Purchase.GetQBPurchaseImportInfo2(1)
        ChangedDs2 = Purchase.GetQBPurchaseImportInfo3(2)
        OrderLst.Items.Clear()
        For Each Ds As DataSet In New DataSet() {NewDs, AddLinesDs, ChangedDs, ChangedDs2}
            For Each Row As DataRow In Ds.Tables("Purchase").Rows
                If Row.RowState <> DataRowState.Deleted AndAlso Not OrderLst.Items.Contains(Row("PoNum") & "") Then OrderLst.Items.Add(Row("PoNum") & "")
            Next
        Next
        InfoLbl.Text = OrderLst.Items.Count & " Purchase Order(s) to Export"
    End Sub

    ''' <summary>
    ''' Makes sure the supplier, ship method and terms of the order and its items exist in Quick
    ''' Books. Returns the supplier's Quick Books name, or "" (with StatusMsg) on failure.
    ''' </summary>
    Private Function CheckOrderLists(ByVal QB As VIC.QuickBooksInfo, ByVal PoDs As DataSet, ByRef StatusMsg As String) As String
        Dim Header As DataRow = PoDs.Tables("Purchase").Rows(0)
        Dim SupplierName As String = Header("SupplierName") & ""
        ' A supplier named like a customer is kept in Quick Books with "_S" added.
        If QB.CheckForSupplierName(qbSessionManager, msgSetRequest, SupplierName) = False Then
            If QB.CheckForCustomerName(qbSessionManager, msgSetRequest, SupplierName) Then SupplierName = SupplierName & "_S"
            If QB.CheckForSupplierName(qbSessionManager, msgSetRequest, SupplierName) = False Then
                If QB.AddSupplier(qbSessionManager, msgSetRequest, SupplierName, StatusMsg) = False Then Return ""
            End If
        End If
        If Not CheckNull(Header("ShipVia")) AndAlso QB.CheckForShipVia(qbSessionManager, msgSetRequest, Header("ShipVia")) = False Then
            QB.AddShipVia(qbSessionManager, msgSetRequest, Header("ShipVia"))
        End If
        If Not CheckNull(Header("Terms")) AndAlso QB.CheckForTerms(qbSessionManager, msgSetRequest, Header("Terms")) = False Then
            QB.AddTerms(qbSessionManager, msgSetRequest, Header("Terms"))
        End If
        If CheckItems(QB, PoDs, "Purchase", SupplierName, StatusMsg) = False Then Return ""
        Return SupplierName
    End Function

    Private Sub ExportCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportCmd.Click
        Dim QB As New VIC.QuickBooksInfo
        Dim Purchase As New VIC.PurchaseInfo
        Dim Done As New ArrayList
        Dim PoNum, SupplierName, StatusMsg As String
        Dim PoDs As DataSet
        Dim Ok As Boolean

        If MsgBox("Quick Books Company File Must Be Open", MsgBoxStyle.OkCancel, "Press OK When Ready") <> MsgBoxResult.Ok Then Exit Sub
        If OpenConnectionBeginSession() = False Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        StatusLst.Items.Clear()
        ' Changes first, then new lines, then new orders; an order is sent once per run.
        For Each Pass As Integer In New Integer() {1, 2, 3, 4}
            Dim Ds As DataSet = Nothing
            Select Case Pass
                Case 1 : Ds = ChangedDs
                Case 2 : Ds = ChangedDs2
                Case 3 : Ds = AddLinesDs
                Case 4 : Ds = NewDs
            End Select
            For Each Row As DataRow In Ds.Tables("Purchase").Rows
                If Row.RowState = DataRowState.Deleted Then Continue For
                PoNum = Row("PoNum") & ""
                If Done.Contains(PoNum) Then Continue For
                Done.Add(PoNum)
                StatusMsg = ""
                PoDs = Purchase.GetPurchaseInfo(PoNum, "PONumAutoNum", "")
                If PoDs.Tables("Purchase").Rows.Count = 0 Then Continue For
                SupplierName = CheckOrderLists(QB, PoDs, StatusMsg)
                Ok = False
                If Len(SupplierName) > 0 Then
                    Select Case Pass
                        Case 1, 2 : Ok = QB.ModifyPurchase(qbSessionManager, msgSetRequest, PoDs, SupplierName)
                        Case 3 : Ok = QB.AddPurchaseLineItem(qbSessionManager, msgSetRequest, PoDs, SupplierName)
                        Case 4 : Ok = QB.AddPurchase(qbSessionManager, msgSetRequest, PoDs, SupplierName)
                    End Select
                End If
                If Ok Then
                    Purchase.MarkCompletePurchaseOrderImported(PoNum)
                    Purchase.SetPoQbImportStatus(PoNum, 1)
                    StatusLst.Items.Add("P.O. # " & PoNum & " Exported")
                Else
                    StatusLst.Items.Add("P.O. # " & PoNum & " NOT Exported " & StatusMsg)
                End If
                Application.DoEvents()
            Next
        Next
        ' Quantities received since, on orders already in Quick Books, are received there too.
        ExportedDs = Purchase.GetQBPurchaseImportInfo3(10)
        For Each Row As DataRow In ExportedDs.Tables("Purchase").Rows
            If Row.RowState = DataRowState.Deleted Then Continue For
            SupplierName = Row("SupplierName") & ""
            If QB.CheckForSupplierName(qbSessionManager, msgSetRequest, SupplierName) = False Then SupplierName = SupplierName & "_S"
            If QB.CheckAndReceiveLineItem_s(qbSessionManager, msgSetRequest, Row("PoNum") & "", SupplierName) = False Then
                StatusLst.Items.Add("P.O. # " & Row("PoNum") & " Receipts NOT Exported")
            End If
        Next
        EndSessionCloseConnection()
        Me.Cursor = Cursors.Default
        FillList()
    End Sub
End Class
