' Tracks and changes the import state of sales orders, keeps ship dates and invoice details on
' sales records, and works out sales tax from stored percentages. Every method builds its own
' OleDbConnection from ConnectionString1 and fills a fresh DataSet with a query that matches the
' order, supplier or customer through a LIKE parameter. The methods that write edit the filled
' rows and save them with DA.Update, using UPDATE statements generated by an OleDbCommandBuilder.
' Import state lives in two flags: Sales.QBImportFlag on each line of an order, and
' SalesLastItemNum.QBImportFlag1 on the first summary row that matches the order. The
' GetQBSalesImportInfo queries read both flags, the Mark and Set methods move them forward, and
' the Reset methods put them back to 0 and clear the stored transaction values. SalesTaxInfo turns
' a stored percent into a fraction and applies it to the taxable lines of a purchase order.
Option Strict Off
Option Explicit On
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data
Imports System.Data.OleDb
Namespace PRIDANIA
Partial Public Class SalesInfo
#Region " Sales "
    Public Function CreateBlankGrossProfit() As DataTable
        '
        ' This Procedure Simply creates a blank datatable for use
        ' in printing a non filed Gross Profit Report
        '
        CreateBlankGrossProfit = New ReportDataset.GrossProfitDataTable
    End Function

    ''' <summary>
    ''' Returns orders whose Sales.QBImportFlag equals Status and whose
    ''' SalesLastItemNum.QBImportFlag1 is 0, with the newest SODate first. The join gives one row
    ''' per Sales line, so an order with three lines comes back three times before the table goes to
    ''' SelectDistinct, keyed on SalesOrderNum.
    ''' </summary>
    Public Function GetQBSalesImportInfo1(ByVal Status As Integer) As DataSet
        Dim QbC As New ConnectionStrings
        Dim CompanyName As String = ""
        Dim CompanyLocation As String = ""
        Dim QBSecurityPassword As String = ""
        Dim AppUserName As String = ""
        Dim QBItemsSetup As String = ""
        Dim QBShipMethodSetup As String = ""
        Dim QVendorNameForSales As String = ""
        Dim QVendorNumberForSales As String = ""
        Dim QBCustomerNumberForSales As String = ""
        Dim QBCustomerNameForSales As String = ""
        Dim DoCreateCustomerIfNotExist As Boolean
        Dim DoCreateVendorIfNotExist As Boolean
        Dim IncludeVicNumbers As String = ""
        Dim IncludeQBNumbers As String = ""
        Dim ConvertFromSubAcct As String = ""
        Dim ConvertToSubAcct As String = ""
        Dim RptVendorInvoiceNum As String = ""
        Dim QbInvoiceNumAfterBill As Integer

        QbC.ReadQbConfigConfig(CompanyName, CompanyLocation, _
             QBSecurityPassword, AppUserName, QBItemsSetup, QBShipMethodSetup, QVendorNameForSales, QVendorNumberForSales, _
             DoCreateCustomerIfNotExist, DoCreateVendorIfNotExist, _
             IncludeVicNumbers, IncludeQBNumbers, RptVendorInvoiceNum, _
             ConvertFromSubAcct, ConvertToSubAcct, _
             QBCustomerNumberForSales, QBCustomerNameForSales, QbInvoiceNumAfterBill)

        Dim DA As New OleDbDataAdapter
        Dim DS As New DataSet
        Dim cnRPT As OleDbConnection = New OleDbConnection(ConnectionString1)
        Dim cmdRpt As New OleDbCommand("Sales", cnRPT)
        cmdRpt.Connection = cnRPT
        ' Status is an Integer joined straight into the SQL text. NOT LIKE without a wildcard
        ' leaves out only the literal order number 'CANCELED SO'.
        cmdRpt.CommandText = "SELECT Sales.* , SalesLastItemNum.QBImportFlag1 FROM Sales" & _
         " INNER JOIN SalesLastItemNum ON SalesLastItemNum.SalesOrderNum " & _
         "=  Sales.SalesOrderNum " & _
         " WHERE Sales.QBImportFlag  = " & Status & _
         "  AND Sales.SalesOrderNum NOT LIKE 'CANCELED SO'" & _
         " AND SalesLastItemNum.QBImportFlag1 = 0 ORDER BY Sales.SODate DESC;"
        DA.SelectCommand = cmdRpt
        DS.Clear()
        ' Fill opens the closed connection and closes it again afterwards, so no explicit Open or
        ' Close is needed here or in the other methods.
        DA.Fill(DS, "Sales")

        GetQBSalesImportInfo1 = SelectDistinct(DS.Tables("Sales"), "Sales", "SalesOrderNum")

    End Function
    ''' <summary>
    ''' Uses the same join as GetQBSalesImportInfo1 with a different filter. SQL binds AND before
    ''' OR, so a row is returned when it has QBImportFlag = Status and is not 'CANCELED SO', or when
    ''' its QBImportFlag1 is 5, whatever its status or order number. For example, the 'CANCELED SO'
    ''' row with QBImportFlag1 = 5 is still returned.
    ''' </summary>
    Public Function GetQBSalesImportInfo2(ByVal Status As Integer) As DataSet
        Dim QbC As New ConnectionStrings
        Dim CompanyName As String = ""
        Dim CompanyLocation As String = ""
        Dim QBSecurityPassword As String = ""
        Dim AppUserName As String = ""
        Dim QBItemsSetup As String = ""
        Dim QBShipMethodSetup As String = ""
        Dim QVendorNameForSales As String = ""
        Dim QVendorNumberForSales As String = ""
        Dim QBCustomerNumberForSales As String = ""
        Dim QBCustomerNameForSales As String = ""
        Dim DoCreateCustomerIfNotExist As Boolean
        Dim DoCreateVendorIfNotExist As Boolean
        Dim IncludeVicNumbers As String = ""
        Dim IncludeQBNumbers As String = ""
        Dim ConvertFromSubAcct As String = ""
        Dim ConvertToSubAcct As String = ""
        Dim RptVendorInvoiceNum As String = ""
        Dim QbInvoiceNumAfterBill As Integer

        QbC.ReadQbConfigConfig(CompanyName, CompanyLocation, _
            QBSecurityPassword, AppUserName, QBItemsSetup, QBShipMethodSetup, QVendorNameForSales, QVendorNumberForSales, _
            DoCreateCustomerIfNotExist, DoCreateVendorIfNotExist, _
            IncludeVicNumbers, IncludeQBNumbers, RptVendorInvoiceNum, _
            ConvertFromSubAcct, ConvertToSubAcct, _
            QBCustomerNumberForSales, QBCustomerNameForSales, QbInvoiceNumAfterBill)

        Dim DA As New OleDbDataAdapter
        Dim DS As New DataSet
        Dim cnRPT As OleDbConnection = New OleDbConnection(ConnectionString1)
        Dim cmdRpt As New OleDbCommand("Sales", cnRPT)
        cmdRpt.Connection = cnRPT
        cmdRpt.CommandText = "SELECT Sales.* , SalesLastItemNum.QBImportFlag1 FROM Sales" & _
         " INNER JOIN SalesLastItemNum ON SalesLastItemNum.SalesOrderNum " & _
         "=  Sales.SalesOrderNum " & _
         " WHERE Sales.QBImportFlag  = " & Status & _
         " AND Sales.SalesOrderNum NOT LIKE 'CANCELED SO' " & _
         " OR SalesLastItemNum.QBImportFlag1 = 5 " & _
         "ORDER BY Sales.SODate DESC;"
        DA.SelectCommand = cmdRpt
        DS.Clear()
        DA.Fill(DS, "Sales")

        GetQBSalesImportInfo2 = SelectDistinct(DS.Tables("Sales"), _
            "Sales", "SalesOrderNum")

    End Function
    ''' <summary>
    ''' Sets QBImportFlag to 10 on every Sales line whose SalesOrderNum matches. After this, a later
    ''' GetQBSalesImportInfo1 call with Status 0 no longer returns the order.
    ''' </summary>
    Public Sub MarkCompleteSalesOrderImported(ByVal SoNum As String)
        Dim cb As OleDbCommandBuilder
        Dim DA As New OleDbDataAdapter
        Dim DS As New DataSet
        Dim cnRPT As OleDbConnection = New OleDbConnection(ConnectionString1)
        Dim cmdRpt As New OleDbCommand("Sales", cnRPT)
        ' A Nothing order number is sent as an empty string. With no wildcards LIKE acts as
        ' equality, but wildcard characters in SoNum would widen the match to several orders.
        cmdRpt.Parameters.AddWithValue("@SalesOrderNum", If(SoNum, ""))
        cmdRpt.Connection = cnRPT
        cmdRpt.CommandText = "SELECT  * FROM Sales WHERE" & _
            " SalesOrderNum LIKE ?" & " Order by AutoNumber"
        DA.SelectCommand = cmdRpt
        DS.Clear()
        DA.Fill(DS, "Sales")
        ' When no line matches there is nothing to write, so the method returns before any command
        ' builder is made.
        If DS.Tables("Sales").Rows.Count = 0 Then Exit Sub
        For i As Integer = 1 To DS.Tables("Sales").Rows.Count
            DS.Tables("Sales").Rows(i - 1).BeginEdit()
            DS.Tables("Sales").Rows(i - 1).Item("QBImportFlag") = 10
            DS.Tables("Sales").Rows(i - 1).EndEdit()
        Next
        ' The command builder works out the UPDATE from the SELECT when Update runs. Update then
        ' writes only the rows edited above.
        cb = New OleDbCommandBuilder(DA)
        DA.Update(DS, "Sales")
    End Sub
    ''' <summary>
    ''' Stores Status in QBImportFlag1 of the first matching SalesLastItemNum row and leaves any
    ''' later rows unchanged. A value of 5 makes the order eligible for GetQBSalesImportInfo2, and
    ''' any value other than 0 drops it from GetQBSalesImportInfo1.
    ''' </summary>
    Public Sub SetSoQbImportStatus(ByVal SONum As String, ByVal Status As Integer)
        Dim cb As OleDbCommandBuilder
        Dim DA As New OleDbDataAdapter
        Dim DS As New DataSet
        Dim cnRPT As OleDbConnection = New OleDbConnection(ConnectionString1)
        Dim cmdRpt As New OleDbCommand("SalesLastItemNum", cnRPT)
        cmdRpt.Connection = cnRPT
        cmdRpt.Parameters.AddWithValue("@SalesOrderNum", If(SONum, ""))
        cmdRpt.CommandText = "SELECT * FROM SalesLastItemNum WHERE SalesOrderNum LIKE ?" & " ORDER BY SalesOrderNum DESC;"
        DA.SelectCommand = cmdRpt
        DS.Clear()
        DA.Fill(DS, "SalesLastItemNum")
        If DS.Tables("SalesLastItemNum").Rows.Count = 0 Then Exit Sub
        DS.Tables("SalesLastItemNum").Rows(0).BeginEdit()
        DS.Tables("SalesLastItemNum").Rows(0).Item("QBImportFlag1") = Status
        DS.Tables("SalesLastItemNum").Rows(0).EndEdit()
        cb = New OleDbCommandBuilder(DA)
        DA.Update(DS, "SalesLastItemNum")
    End Sub
    ''' <summary>
    ''' Undoes MarkCompleteSalesOrderImported. Every Sales line of the order goes back to
    ''' QBImportFlag 0 and has its TxnLineID cleared. GetQBSalesImportInfo1 with Status 0 can then
    ''' find the order again, but only once ResetSetSoQbImportStatus has also zeroed QBImportFlag1.
    ''' </summary>
    Public Sub ResetMarkCompleteSalesOrderImported(ByVal SoNum As String)
        Dim cb As OleDbCommandBuilder
        Dim DA As New OleDbDataAdapter
        Dim DS As New DataSet
        Dim cnRPT As OleDbConnection = New OleDbConnection(ConnectionString1)
        Dim cmdRpt As New OleDbCommand("Sales", cnRPT)
        cmdRpt.Parameters.AddWithValue("@SalesOrderNum", If(SoNum, ""))
        cmdRpt.Connection = cnRPT
        cmdRpt.CommandText = "SELECT  * FROM Sales WHERE" & _
            " SalesOrderNum LIKE ?" & " Order by AutoNumber"
        DA.SelectCommand = cmdRpt
        DS.Clear()
        DA.Fill(DS, "Sales")
        If DS.Tables("Sales").Rows.Count = 0 Then Exit Sub
        For i As Integer = 1 To DS.Tables("Sales").Rows.Count
            DS.Tables("Sales").Rows(i - 1).BeginEdit()
            DS.Tables("Sales").Rows(i - 1).Item("QBImportFlag") = 0
            DS.Tables("Sales").Rows(i - 1).Item("TxnLineID") = Nothing
            DS.Tables("Sales").Rows(i - 1).EndEdit()
        Next
        cb = New OleDbCommandBuilder(DA)
        DA.Update(DS, "Sales")
    End Sub
    ''' <summary>
    ''' Counterpart of SetSoQbImportStatus. It zeroes QBImportFlag1 and clears TxnID and
    ''' EditSequence on the first matching SalesLastItemNum row, the two values that GetVicTxnID and
    ''' GetVicEditSequence read back.
    ''' </summary>
    Public Sub ResetSetSoQbImportStatus(ByVal SONum As String)
        Dim cb As OleDbCommandBuilder
        Dim DA As New OleDbDataAdapter
        Dim DS As New DataSet
        Dim cnRPT As OleDbConnection = New OleDbConnection(ConnectionString1)
        Dim cmdRpt As New OleDbCommand("SalesLastItemNum", cnRPT)
        cmdRpt.Connection = cnRPT
        cmdRpt.Parameters.AddWithValue("@SalesOrderNum", If(SONum, ""))
        cmdRpt.CommandText = "SELECT * FROM SalesLastItemNum WHERE SalesOrderNum LIKE ?" & " ORDER BY SalesOrderNum DESC;"
        DA.SelectCommand = cmdRpt
        DS.Clear()
        DA.Fill(DS, "SalesLastItemNum")
        If DS.Tables("SalesLastItemNum").Rows.Count = 0 Then Exit Sub
        DS.Tables("SalesLastItemNum").Rows(0).BeginEdit()
        DS.Tables("SalesLastItemNum").Rows(0).Item("QBImportFlag1") = 0
        DS.Tables("SalesLastItemNum").Rows(0).Item("TxnID") = Nothing
        DS.Tables("SalesLastItemNum").Rows(0).Item("EditSequence") = Nothing
        DS.Tables("SalesLastItemNum").Rows(0).EndEdit()
        cb = New OleDbCommandBuilder(DA)
        DA.Update(DS, "SalesLastItemNum")
    End Sub
    ''' <summary>
    ''' Returns the TxnID of the first matching SalesLastItemNum row, or "0" when no row matches.
    ''' CStr on a DBNull TxnID throws an InvalidCastException instead of returning a value.
    ''' </summary>
    Public Function GetVicTxnID(ByVal SONum As String) As String
        Dim DA As New OleDbDataAdapter
        Dim DS As New DataSet
        Dim cnRPT As OleDbConnection = New OleDbConnection(ConnectionString1)
        Dim cmdRpt As New OleDbCommand("SalesLastItemNum", cnRPT)
        cmdRpt.Connection = cnRPT
        cmdRpt.Parameters.AddWithValue("@SalesOrderNum", If(SONum, ""))
        cmdRpt.CommandText = "SELECT * FROM SalesLastItemNum WHERE SalesOrderNum LIKE ?" & " ORDER BY SalesOrderNum DESC;"
        DA.SelectCommand = cmdRpt
        DS.Clear()
        DA.Fill(DS, "SalesLastItemNum")
        If DS.Tables("SalesLastItemNum").Rows.Count = 0 Then Return CStr(0)
        Return CStr(DS.Tables("SalesLastItemNum").Rows(0).Item("TxnID"))
    End Function
    ''' <summary>
    ''' Does the same lookup as GetVicTxnID but returns EditSequence, with the same "0" fallback and
    ''' the same behaviour on a null value.
    ''' </summary>
    Public Function GetVicEditSequence(ByVal SONum As String) As String
        Dim DA As New OleDbDataAdapter
        Dim DS As New DataSet
        Dim cnRPT As OleDbConnection = New OleDbConnection(ConnectionString1)
        Dim cmdRpt As New OleDbCommand("SalesLastItemNum", cnRPT)
        cmdRpt.Connection = cnRPT
        cmdRpt.Parameters.AddWithValue("@SalesOrderNum", If(SONum, ""))
        cmdRpt.CommandText = "SELECT * FROM SalesLastItemNum WHERE SalesOrderNum LIKE ?" & " ORDER BY SalesOrderNum DESC;"
        DA.SelectCommand = cmdRpt
        DS.Clear()
        DA.Fill(DS, "SalesLastItemNum")
        If DS.Tables("SalesLastItemNum").Rows.Count = 0 Then Return CStr(0)
        Return CStr(DS.Tables("SalesLastItemNum").Rows(0).Item("EditSequence"))
    End Function
    ''' <summary>
    ''' Writes an invoice number and the paid-in-full state to the first SalesLastItemNum row for
    ''' the order. An order number that matches nothing changes nothing.
    ''' </summary>
    Public Sub AddEditInvoiceNum(ByVal SalesOrderNum As String, _
        ByVal InvoiceNum As String, ByVal PaidInfull As CheckBox)
        Dim DA As New OleDbDataAdapter
        Dim DS As New DataSet
        Dim cnRPT As OleDbConnection = New OleDbConnection(ConnectionString1)
        Dim cmdRpt As New OleDbCommand("SalesLastItemNum", cnRPT)
        cmdRpt.Connection = cnRPT
        cmdRpt.Parameters.AddWithValue("@SalesOrderNum", If(SalesOrderNum, ""))
        cmdRpt.CommandText = "SELECT * FROM SalesLastItemNum WHERE " & _
        "SalesOrderNum LIKE ?" & " ORDER BY SalesOrderNum DESC;"
        DA.SelectCommand = cmdRpt
        DS.Clear()
        DA.Fill(DS, "SalesLastItemNum")
        If DS.Tables("SalesLastItemNum").Rows.Count > 0 Then
            DS.Tables("SalesLastItemNum").Rows(0).BeginEdit()
            ' A blank or whitespace-only InvoiceNum keeps the stored number, so a caller can
            ' update PaidInFull on its own.
            If Len(Trim(InvoiceNum)) > 0 Then _
            DS.Tables("SalesLastItemNum").Rows(0).Item("InvoiceNum") = InvoiceNum
            ' CheckState is stored as its enum value: 0 for Unchecked, 1 for Checked and 2 for
            ' Indeterminate.
            DS.Tables("SalesLastItemNum").Rows(0).Item("PaidInFull") = _
                PaidInfull.CheckState
            DS.Tables("SalesLastItemNum").Rows(0).EndEdit()
            Dim cb As New OleDbCommandBuilder(DA)
            DA.Update(DS, "SalesLastItemNum")
        End If
    End Sub
    ''' <summary>
    ''' Copies DateShip into DateDue on every Sales row that has a ship date and shows progress on
    ''' PB. Rows with a null DateShip keep their DateDue.
    ''' </summary>
    Public Sub CopyShipDateToDueDate(ByRef PB As System.Windows.Forms.ProgressBar)
        Dim DA As New OleDbDataAdapter
        Dim DS As New DataSet
        Dim cnRPT As OleDbConnection = New OleDbConnection(ConnectionString1)
        Dim cmdRpt As New OleDbCommand("Sales", cnRPT)
        cmdRpt.Connection = cnRPT
        cmdRpt.CommandText = "SELECT * FROM Sales " & _
        " ORDER BY SODate DESC;"
        DA.SelectCommand = cmdRpt
        DS.Clear()
        DA.Fill(DS, "Sales")

        If DS.Tables("Sales").Rows.Count > 0 Then
            PB.Visible = True
            ' Maximum equals the row count and Value runs from 1 up to it, so with 250 rows the
            ' bar fills exactly on the last row. When there are no rows the bar is never shown or
            ' hidden.
            PB.Maximum = DS.Tables("Sales").Rows.Count
            For i As Integer = 1 To DS.Tables("Sales").Rows.Count
                PB.Value = i
                DS.Tables("Sales").Rows(i - 1).BeginEdit()
                If CheckNull(DS.Tables("Sales").Rows(i - 1).Item("DateShip")) = False Then
                    DS.Tables("Sales").Rows(i - 1).Item("DateDue") = _
                        DS.Tables("Sales").Rows(i - 1).Item("DateShip")
                End If
                DS.Tables("Sales").Rows(i - 1).EndEdit()
            Next
            ' All edited rows are written in a single Update after the loop, so an exception
            ' inside the loop leaves the database unchanged.
            Dim cb As New OleDbCommandBuilder(DA)
            DA.Update(DS, "Sales")
            PB.Visible = False
        End If

    End Sub
    ''' <summary>
    ''' Sets DateShip on one Sales line, found by order number and ItemNum, and edits only the first
    ''' matching row. SalesOrderItemNum is an Integer joined into the SQL, while the order number
    ''' goes through the parameter.
    ''' </summary>
    Public Sub SetDateShip(ByVal SalesOrderNum As String, _
        ByVal SalesOrderItemNum As Integer, ByVal DateShip As String)
        Dim DA As New OleDbDataAdapter
        Dim DS As New DataSet
        Dim cnRPT As OleDbConnection = New OleDbConnection(ConnectionString1)
        Dim cmdRpt As New OleDbCommand("Sales", cnRPT)
        cmdRpt.Connection = cnRPT
        cmdRpt.Parameters.AddWithValue("@SalesOrderNum", If(SalesOrderNum, ""))
        cmdRpt.CommandText = "SELECT AutoNumber , SalesOrderNum " & _
         " , DateShip " & _
         " , ItemNum FROM Sales " & _
         " WHERE SalesOrderNum LIKE ?" & _
         " AND ItemNum = " & SalesOrderItemNum & _
         " ORDER BY " & _
         " ItemNum ;"
        DA.SelectCommand = cmdRpt
        DS.Clear()
        DA.Fill(DS, "Sales")
        If DS.Tables("Sales").Rows.Count = 0 Then Exit Sub
        DS.Tables("Sales").Rows(0).BeginEdit()
        ' An empty or whitespace-only DateShip keeps the stored value, although Update still runs.
        If Len(Trim(DateShip)) > 0 Then _
        DS.Tables("Sales").Rows(0).Item("DateShip") = DateShip
        DS.Tables("Sales").Rows(0).EndEdit()
        Dim cb As New OleDbCommandBuilder(DA)
        DA.Update(DS, "Sales")
    End Sub
#End Region
End Class

''' <summary>
''' Reads sales-tax rates stored as percentages on Supplier and Customer rows, and applies the
''' vendor rate to purchase order lines.
''' </summary>
Public Class SalesTaxInfo
    ''' <summary>
    ''' Returns the first matching supplier's SalesTaxPercent as a fraction, so 8.25 becomes 0.0825.
    ''' A missing row, a null percent or a failed conversion throws inside the Try and gives 0.
    ''' </summary>
    Public Function GetVendorSalesTaxPercent(ByVal SupplierName As String) As Single
        Dim DA As New OleDbDataAdapter
        Dim DS As New DataSet
        Dim cnRPT As OleDbConnection = New OleDbConnection(ConnectionString1)
        Dim cmdRpt As New OleDbCommand("Supplier", cnRPT)
        cmdRpt.Parameters.AddWithValue("@SupplierName", If(SupplierName, ""))
        cmdRpt.Connection = cnRPT
        cmdRpt.CommandText = "SELECT * FROM Supplier WHERE SupplierName LIKE ?" & " ORDER BY SupplierName " & ";"
        DA.SelectCommand = cmdRpt
        DS.Clear()
        DA.Fill(DS, "Supplier")
        Try
            GetVendorSalesTaxPercent = CSng(DS.Tables("Supplier").Rows(0).Item("SalesTaxPercent") * 0.01)
        Catch ex As Exception
            GetVendorSalesTaxPercent = 0
        End Try
    End Function
    ''' <summary>
    ''' Adds up TotalCost times the vendor rate over the purchase order's lines that are not
    ''' canceled and are marked Taxable. With a rate of 0.05, taxable lines of 100 and 40 and a
    ''' non-taxable line of 60, the result is 7. A PO or supplier that matches nothing gives 0.
    ''' </summary>
    Public Function GetTotalSalesTax(ByVal PONum As String, ByVal SupplierName As String) As Single
        Dim Test As Boolean = False
        Dim SalesTaxPercent As Single
        SalesTaxPercent = GetVendorSalesTaxPercent(SupplierName)
        Dim DA As New OleDbDataAdapter
        Dim DS As New DataSet
        Dim cnRPT As OleDbConnection = New OleDbConnection(ConnectionString1)
        Dim cmdRpt As New OleDbCommand("Purchase", cnRPT)
        cmdRpt.Parameters.AddWithValue("@PONum", If(PONum, ""))
        ' Test is False, so the Boolean joins the SQL as the text False and only lines with
        ' POCanceled false are read. The command takes its connection from the constructor.
        cmdRpt.CommandText = "SELECT *  FROM Purchase WHERE PONum LIKE ?" & " AND POCanceled =  " & Test & " ORDER BY StockNum ;"
        DA.SelectCommand = cmdRpt
        DS.Clear()
        DA.Fill(DS, "Purchase")
        Dim bTest As Boolean
        GetTotalSalesTax = 0
        For i As Integer = 1 To DS.Tables("Purchase").Rows.Count
            Try
                ' bTest is declared once, outside the loop. A row whose Taxable cannot be
                ' converted is therefore judged by the previous row's value, or by the starting
                ' False if it is the first row.
                bTest = CBool(DS.Tables("Purchase").Rows(i - 1).Item("Taxable"))
            Catch ex As Exception
            End Try
            If bTest Then
                GetTotalSalesTax = GetTotalSalesTax + DS.Tables("Purchase").Rows(i - 1).Item("TotalCost") * SalesTaxPercent
            End If
        Next
    End Function
    ''' <summary>
    ''' Uses the same conversion as GetVendorSalesTaxPercent but reads the Customer row: a stored 6
    ''' returns 0.06, and a missing or unreadable value returns 0.
    ''' </summary>
    Public Function GetCustomerSalesTaxPercent(ByVal CustomerName As String) As Single
        Dim DA As New OleDbDataAdapter
        Dim DS As New DataSet
        Dim cnRPT As OleDbConnection = New OleDbConnection(ConnectionString1)
        Dim cmdRpt As New OleDbCommand("Customer", cnRPT)
        cmdRpt.Parameters.AddWithValue("@CustomerName", If(CustomerName, ""))
        cmdRpt.Connection = cnRPT
        cmdRpt.CommandText = "SELECT * FROM Customer WHERE CustomerName LIKE ?" & " ORDER BY CustomerName " & ";"
        DA.SelectCommand = cmdRpt
        DS.Clear()
        DA.Fill(DS, "Customer")
        Try
            GetCustomerSalesTaxPercent = CSng(DS.Tables("Customer").Rows(0).Item("SalesTaxPercent") * 0.01)
        Catch ex As Exception
            GetCustomerSalesTaxPercent = 0
        End Try
    End Function
End Class
End Namespace
