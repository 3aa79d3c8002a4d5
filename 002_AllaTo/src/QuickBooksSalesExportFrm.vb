Option Strict Off
Option Explicit On
Imports Interop.QBFC6
''' <summary>
''' Sends the sales orders not yet in Quick Books, and the new lines and changes of those already
''' there, as sales receipts, invoices or sales orders as the Quick Books configuration says
''' (QuickBooksType 0/2, 1/3, 4). An order sent is marked imported (QBImportFlag 10,
''' QBImportFlag1 1).
''' </summary>
Public Class QuickBooksSalesExportFrm

    Private Sub CloseCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseCmd.Click
        Me.Close()
    End Sub

    Dim NewDs, AddLinesDs, ChangedDs As DataSet

    Private Sub QuickBooksSalesExportFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillList()
    End Sub

    ''' <summary>
    ''' Orders never sent (QBImportFlag1 0), orders with new lines (line flag 0), and orders with
    ''' changed lines (line flag 2) or a deleted line (QBImportFlag1 5).
    ''' </summary>
    Private Sub FillList()
        Dim Sales As New VIC.SalesInfo
        NewDs = Sales.GetQBSalesImportInfo1(0)
        AddLinesDs = Sales.GetQBSalesImportInfo2(0)
        ChangedDs = Sales.GetQBSalesImportInfo2(2)
        OrderLst.Items.Clear()
        For Each Ds As DataSet In New DataSet() {NewDs, AddLinesDs, ChangedDs}
            For Each Row As DataRow In Ds.Tables("Sales").Rows
                If Not OrderLst.Items.Contains(Row("SalesOrderNum") & "") Then OrderLst.Items.Add(Row("SalesOrderNum") & "")
            Next
        Next
        InfoLbl.Text = OrderLst.Items.Count & " Sales Order(s) to Export"
    End Sub

    ''' <summary>
    ''' Makes sure the customer, ship method, terms, sales tax item and items of the order exist in
    ''' Quick Books. Returns the customer's Quick Books name, or "" (with StatusMsg) on failure.
    ''' </summary>
    Private Function CheckOrderLists(ByVal QB As VIC.QuickBooksInfo, ByVal SalesDs As DataSet, ByVal QuickBooksType As Integer, ByRef SalesTaxState As String, ByRef StatusMsg As String) As String
        Dim Customer As New VIC.CustomerInfo
        Dim Header As DataRow = SalesDs.Tables("Sales").Rows(0)
        Dim CustomerName As String = Header("CustomerName") & ""
        Dim TaxPercent As Single
        ' A customer named like a supplier is kept in Quick Books with "_C" added.
        If QB.CheckForCustomerName(qbSessionManager, msgSetRequest, CustomerName) = False Then
            If QB.CheckForSupplierName(qbSessionManager, msgSetRequest, CustomerName) Then CustomerName = CustomerName & "_C"
            If QB.CheckForCustomerName(qbSessionManager, msgSetRequest, CustomerName) = False Then
                If QB.AddCustomer(qbSessionManager, msgSetRequest, CustomerName, StatusMsg) = False Then Return ""
            End If
        End If
        If Not CheckNull(Header("ShipVia")) AndAlso QB.CheckForShipVia(qbSessionManager, msgSetRequest, Header("ShipVia")) = False Then
            QB.AddShipVia(qbSessionManager, msgSetRequest, Header("ShipVia"))
        End If
        ' Invoices carry the terms as terms; receipts and sales orders as the payment method.
        If Not CheckNull(Header("Terms")) Then
            If QuickBooksType = 1 Or QuickBooksType = 3 Then
                If QB.CheckForTerms(qbSessionManager, msgSetRequest, Header("Terms")) = False Then QB.AddTerms(qbSessionManager, msgSetRequest, Header("Terms"))
            Else
                If QB.CheckForPaymentMethod(qbSessionManager, msgSetRequest, Header("Terms")) = False Then QB.AddPaymentMethod(qbSessionManager, msgSetRequest, Header("Terms"))
            End If
        End If
        SalesTaxState = ""
        If UseSalesTaxFlag = 1 Then
            SalesTaxState = Customer.GetCustomerSalesTaxState(Header("CustomerName") & "", TaxPercent)
            If Len(Trim(SalesTaxState)) > 0 AndAlso QB.CheckForItemSalesTax(qbSessionManager, msgSetRequest, SalesTaxState) = False Then
                If QB.CheckForSupplierName(qbSessionManager, msgSetRequest, SalesTaxState & " TAX AGENCY") = False Then
                    QB.AddTaxSupplier(qbSessionManager, msgSetRequest, SalesTaxState & " TAX AGENCY", StatusMsg)
                End If
                QB.AddItemSalesTax(qbSessionManager, msgSetRequest, SalesTaxState, TaxPercent)
            End If
        End If
        If CheckItems(QB, SalesDs, "Sales", "", StatusMsg) = False Then Return ""
        Return CustomerName
    End Function

    Private Sub ExportCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportCmd.Click
        Dim QB As New VIC.QuickBooksInfo
        Dim Sales As New VIC.SalesInfo
        Dim ConnectStrings As New VIC.ConnectionStrings
        Dim S1, S2, S3, S4, S5, S6, S7, S8, S11, S12, S13, S14, S15, S16, S17 As String
        Dim B1, B2 As Boolean
        Dim QuickBooksType As Integer
        Dim Done As New ArrayList
        Dim SoNum, CustomerName, SalesTaxState, StatusMsg As String
        Dim SalesDs As DataSet
        Dim Ok As Boolean

        ConnectStrings.ReadQbConfigConfig(S1, S2, S3, S4, S5, S6, S7, S8, B1, B2, S11, S12, S13, S14, S15, S16, S17, QuickBooksType)
        If MsgBox("Quick Books Company File Must Be Open", MsgBoxStyle.OkCancel, "Press OK When Ready") <> MsgBoxResult.Ok Then Exit Sub
        If OpenConnectionBeginSession() = False Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        StatusLst.Items.Clear()
        ' New orders first, then changes, then new lines; an order is sent once per run.
        For Each Pass As Integer In New Integer() {1, 2, 3}
            Dim Ds As DataSet = Nothing
            Select Case Pass
                Case 1 : Ds = NewDs
                Case 2 : Ds = ChangedDs
                Case 3 : Ds = AddLinesDs
            End Select
            For Each Row As DataRow In Ds.Tables("Sales").Rows
                SoNum = Row("SalesOrderNum") & ""
                If Done.Contains(SoNum) Then Continue For
                Done.Add(SoNum)
                StatusMsg = ""
                SalesTaxState = ""
                SalesDs = Sales.GetSalesInfo(SoNum, "SoNum1", "")
                If SalesDs.Tables("Sales").Rows.Count = 0 Then Continue For
                CustomerName = CheckOrderLists(QB, SalesDs, QuickBooksType, SalesTaxState, StatusMsg)
                Ok = False
                If Len(CustomerName) > 0 Then
                    Select Case QuickBooksType
                        Case 1, 3
                            If Pass = 1 Then Ok = QB.AddInvoice(qbSessionManager, msgSetRequest, SalesDs, CustomerName, SalesTaxState, StatusMsg)
                            If Pass = 2 Then Ok = QB.ModifyInvoice(qbSessionManager, msgSetRequest, SalesDs, CustomerName, SalesTaxState, StatusMsg)
                            If Pass = 3 Then Ok = QB.AddInvoiceLineItem(qbSessionManager, msgSetRequest, SalesDs, CustomerName, StatusMsg)
                        Case 4
                            If Pass = 1 Then Ok = QB.AddSales_Order(qbSessionManager, msgSetRequest, SalesDs, CustomerName, SalesTaxState, StatusMsg)
                            If Pass = 2 Then Ok = QB.ModifySalesOrder(qbSessionManager, msgSetRequest, SalesDs, CustomerName, SalesTaxState, StatusMsg)
                            If Pass = 3 Then Ok = QB.AddSalesOrderLineItem(qbSessionManager, msgSetRequest, SalesDs, CustomerName, StatusMsg)
                        Case Else
                            If Pass = 1 Then Ok = QB.AddSales_Receipt(qbSessionManager, msgSetRequest, SalesDs, CustomerName, SalesTaxState, StatusMsg)
                            If Pass = 2 Then Ok = QB.ModifySalesReceipt(qbSessionManager, msgSetRequest, SalesDs, CustomerName, SalesTaxState, StatusMsg)
                            If Pass = 3 Then Ok = QB.AddSalesReceiptLineItem(qbSessionManager, msgSetRequest, SalesDs, CustomerName, StatusMsg)
                    End Select
                End If
                If Ok Then
                    Sales.MarkCompleteSalesOrderImported(SoNum)
                    Sales.SetSoQbImportStatus(SoNum, 1)
                    StatusLst.Items.Add("S.O. # " & SoNum & " Exported")
                Else
                    StatusLst.Items.Add("S.O. # " & SoNum & " NOT Exported " & StatusMsg)
                End If
                Application.DoEvents()
            Next
        Next
        EndSessionCloseConnection()
        Me.Cursor = Cursors.Default
        FillList()
    End Sub
End Class
