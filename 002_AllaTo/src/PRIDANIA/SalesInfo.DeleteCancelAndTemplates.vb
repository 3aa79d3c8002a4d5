' Maintains sales orders and sales order templates in the OleDb tables Sales, SalesLastItemNum and
' SalesOrderTemplate. Each method opens its own connection, adapter and DataSet, then fills a
' table with a parameterized LIKE query. It changes the rows in memory, and an OleDbCommandBuilder
' on the same adapter produces the INSERT, UPDATE or DELETE statements that da.Update sends.
' DeleteSoInfo is the one method that also recomputes the order's money totals and passes them on
' to UpdateSOTotal and UpdateSOTotalGP. The rest only delete, flag, copy or check rows, and
' GenerateCustomerOrderBarcode writes a barcode image file.
Option Strict Off
Option Explicit On

Imports System.Data.OleDb
Imports Microsoft.VisualBasic.Compatibility
Imports System.Drawing.Imaging
Imports System.Windows.Forms

Namespace PRIDANIA
Partial Public Class SalesInfo

    ''' <summary>
    ''' Deletes one line of an order, then reloads the lines that remain and recomputes price, tax
    ''' and margin from them. It optionally renumbers ItemNum, saves, and pushes the new figures
    ''' through UpdateSOTotal and UpdateSOTotalGP. If no line matches, it exits before any total is
    ''' touched.
    ''' </summary>
    Public Sub DeleteSoInfo(ByVal Sonum As String, ByVal StockNum As String, ByVal SalesFooter As String)

        Dim cmd As OleDbCommand
        Dim da As OleDbDataAdapter
        Dim cb As OleDbCommandBuilder
        Dim SalesOrderNumb As String
        Dim StockNumber As String
        Dim dscmd2 As DataSet
        Dim TotalCost As Single
        Dim TotalPrice As Single


        Dim con As OleDbConnection
        Dim countb As OleDbCommandBuilder


        ' Used once per taxable row to look up the customer's tax percent.
        Dim SalesTaxInfo As New SalesTaxInfo

        da = New OleDbDataAdapter
        dscmd2 = New DataSet


        con = New OleDbConnection(ConnectionString1)
        cmd = New OleDbCommand("Sales", con)
        ' A separate SalesInfo instance receives the recomputed totals at the end of the method.
        Dim SoInfo As New SalesInfo
        Dim SalesTaxAmount As Single
        Dim SalesTaxPercent As Single
        Dim SalesTotal As Single


        cmd.Connection = con

        '-----------------------------------------------------------
        'BOF Delete Line Item
        '------------------------------------------------------------

        SalesOrderNumb = If(Sonum, "")
        StockNumber = If(StockNum, "")
        ' Only Rows(0) is deleted below. If several lines share this order and stock number, or
        ' wildcards in the values match more than one, each call removes just one of them.
        cmd.CommandText = "SELECT * FROM Sales WHERE SalesOrderNum LIKE ? AND StockNum LIKE ? ORDER BY SalesOrderNum DESC;"
        cmd.Parameters.AddWithValue("SalesOrderNum", SalesOrderNumb)
        cmd.Parameters.AddWithValue("StockNum", StockNumber)
        da.SelectCommand = cmd
        dscmd2.Clear()
        da.Fill(dscmd2, "Sales")

        If dscmd2.Tables("Sales").Rows.Count = 0 Then Exit Sub

        ' Delete only marks the row as Deleted. The matching DELETE is sent by da.Update once the
        ' command builder is attached.
        dscmd2.Tables("Sales").Rows(0).Delete()

        ' The builder must exist before Update so the adapter has a DeleteCommand derived from the
        ' SELECT. The builder needs a key column in the selected rows to build it.
        cb = New OleDbCommandBuilder(da)
        da.Update(dscmd2, "Sales")


        '-----------------------------------------------------------
        'Eof Delete Line Item
        '------------------------------------------------------------

        SalesOrderNumb = If(Sonum, "")

        ' The command is reused for the second query, so the old StockNum parameter must be
        ' cleared. Otherwise two values would bind to the single positional placeholder.
        cmd.Parameters.Clear()
        cmd.CommandText = "SELECT * FROM Sales WHERE SalesOrderNum LIKE ? ORDER BY ItemNum ;"
        cmd.Parameters.AddWithValue("SalesOrderNum", SalesOrderNumb)
        da.SelectCommand = cmd
        ' Fill merges into an existing table, so the table is cleared first and holds only the
        ' lines that are still on the order.
        dscmd2.Clear()
        da.Fill(dscmd2, "Sales")


        ' All running totals start at zero. If no lines remain, these zeros and a count of 0 are
        ' what gets sent to the total updates.
        TotalPrice = 0
        TotalPrice = 0
        TotalCost = 0
        SalesTaxAmount = 0
        SalesTotal = 0

        If dscmd2.Tables("Sales").Rows.Count > 0 Then
            Dim x As Integer
            For x = 0 To dscmd2.Tables("Sales").Rows.Count - 1
                ' Each line's own Taxable flag counts, as when lines are added; the customer name
                ' is read from the first line. Reset per row so a non-taxable row adds no tax.
                SalesTaxAmount = 0
                If dscmd2.Tables("Sales").Rows(x)("Taxable") = True Then
                    ' The percent comes from the first line's customer and is fetched again for
                    ' every taxable line. It is multiplied straight into TotalPrice, so a stored
                    ' 0.05 on a 100 line adds 5.
                    SalesTaxPercent = SalesTaxInfo.GetCustomerSalesTaxPercent(CStr(dscmd2.Tables("Sales").Rows(0)("CustomerName")))
                    SalesTaxAmount = dscmd2.Tables("Sales").Rows(x)("TotalPrice") * SalesTaxPercent
                    SalesTotal = SalesTotal + SalesTaxAmount
                End If


                ' Only the first line in ItemNum order adds ShippingCost to the price, so shipping
                ' is counted once per order.
                If x = 0 Then

                    TotalPrice = TotalPrice + dscmd2.Tables("Sales").Rows(x)("ShippingCost") + dscmd2.Tables("Sales").Rows(x)("TotalPrice") + SalesTaxAmount
                    ' WePayShipping is read from the first line. When it is true, shipping is
                    ' subtracted from the margin figure as a cost we bear.
                    If dscmd2.Tables("Sales").Rows(0)("WePayShipping") = True Then

                        TotalCost = (TotalCost + dscmd2.Tables("Sales").Rows(x)("TotalPrice") + SalesTaxAmount) - ((dscmd2.Tables("Sales").Rows(x)("PurchaseUnitCost") * dscmd2.Tables("Sales").Rows(x)("Qty")) + dscmd2.Tables("Sales").Rows(x)("ShippingCost"))

                    Else
                        TotalCost = (TotalCost + dscmd2.Tables("Sales").Rows(x)("TotalPrice") + SalesTaxAmount) - (dscmd2.Tables("Sales").Rows(x)("PurchaseUnitCost") * dscmd2.Tables("Sales").Rows(x)("Qty"))
                    End If
                Else
                    TotalPrice = TotalPrice + dscmd2.Tables("Sales").Rows(x)("TotalPrice") + SalesTaxAmount

                    TotalCost = (TotalCost + dscmd2.Tables("Sales").Rows(x)("TotalPrice") + SalesTaxAmount) - ((dscmd2.Tables("Sales").Rows(x)("PurchaseUnitCost") * dscmd2.Tables("Sales").Rows(x)("Qty")))

                End If


                ' When the global setting is 1, lines are renumbered 1..n in their ItemNum order
                ' to close the gap left by the delete. For example, items 1, 2, 3 with 2 removed
                ' become 1, 2.
                If GlobalS.SalesOrderAutoItemNum = 1 Then
                    dscmd2.Tables("Sales").Rows(x).BeginEdit()
                    dscmd2.Tables("Sales").Rows(x)("ItemNum") = x + 1
                    dscmd2.Tables("Sales").Rows(x).EndEdit()
                End If
            Next
        End If

        countb = New OleDbCommandBuilder(da)
        ' Writes only the renumbered ItemNum values. If nothing was renumbered, no rows are
        ' modified and nothing is sent.
        da.Update(dscmd2, "Sales")
        ' The row count passed here is the number of lines left after the delete.
        SoInfo.UpdateSOTotal(Sonum, TotalPrice, dscmd2.Tables("Sales").Rows.Count, SalesTotal, SalesFooter)
        SoInfo.UpdateSOTotalGP(Sonum, TotalCost, dscmd2.Tables("Sales").Rows.Count)

    End Sub
    ''' <summary>
    ''' Deletes a single Sales row by its AutoNumber, which is concatenated into the SQL as an
    ''' integer rather than matched with LIKE. Unlike DeleteSoInfo, it leaves order totals and item
    ''' numbering as they were.
    ''' </summary>
    Public Sub DeleteSoLineItem(ByVal AutoNum As Integer)

        Dim cmd As OleDbCommand
        Dim da As OleDbDataAdapter
        Dim cb As OleDbCommandBuilder
        Dim dscmd2 As DataSet
        Dim countb As OleDbCommandBuilder
        Dim con As OleDbConnection

        da = New OleDbDataAdapter
        dscmd2 = New DataSet


        con = New OleDbConnection(ConnectionString1)
        cmd = New OleDbCommand("Sales", con)

        cmd.Connection = con

        '-----------------------------------------------------------
        'BOF Delete Line Item
        '------------------------------------------------------------
        cmd.CommandText = "SELECT * FROM Sales WHERE AutoNumber = " & AutoNum & " ORDER BY AutoNumber ;"
        da.SelectCommand = cmd
        dscmd2.Clear()
        da.Fill(dscmd2, "Sales")

        ' No row with that AutoNumber means there is nothing to delete.
        If dscmd2.Tables("Sales").Rows.Count = 0 Then Exit Sub

        dscmd2.Tables("Sales").Rows(0).Delete()

        cb = New OleDbCommandBuilder(da)
        da.Update(dscmd2, "Sales")

    End Sub
    ''' <summary>
    ''' Removes the SalesLastItemNum row for an order. Only the first match is deleted when several
    ''' rows share the order number.
    ''' </summary>
    Public Sub DeleteSalesLastItemInfo(ByVal SalesOrderNum As String)
        Dim cmd As OleDbCommand
        Dim da As OleDbDataAdapter
        Dim cb As OleDbCommandBuilder
        Dim SalesNum As String
        Dim dscmd2 As DataSet
        Dim countb As OleDbCommandBuilder
        Dim con As OleDbConnection

        da = New OleDbDataAdapter
        dscmd2 = New DataSet


        con = New OleDbConnection(ConnectionString1)
        cmd = New OleDbCommand("SalesLastItemNum", con)


        cmd.Connection = con

        '-----------------------------------------------------------
        'BOF Delete Line Item
        '------------------------------------------------------------

        SalesNum = If(SalesOrderNum, "")
        cmd.CommandText = "SELECT * FROM SalesLastItemNum WHERE SalesOrderNum LIKE ? ORDER BY SalesOrderNum DESC;"
        cmd.Parameters.AddWithValue("SalesOrderNum", SalesNum)
        da.SelectCommand = cmd
        dscmd2.Clear()
        da.Fill(dscmd2, "SalesLastItemNum")

        If dscmd2.Tables("SalesLastItemNum").Rows.Count = 0 Then Exit Sub

        dscmd2.Tables("SalesLastItemNum").Rows(0).Delete()

        cb = New OleDbCommandBuilder(da)
        da.Update(dscmd2, "SalesLastItemNum")

    End Sub
    ''' <summary>
    ''' Marks every line of the order as canceled by setting SalesOrderCanceled to True. No rows are
    ''' removed, so RestoreSo can undo it.
    ''' </summary>
    Public Sub CancelSo(ByVal SalesOrderNum As String)
        Dim cmd As OleDbCommand
        Dim da As OleDbDataAdapter
        Dim cb As OleDbCommandBuilder
        Dim SalesNum As String
        Dim dscmd2 As DataSet
        Dim countb As OleDbCommandBuilder
        Dim con As OleDbConnection

        da = New OleDbDataAdapter
        dscmd2 = New DataSet


        con = New OleDbConnection(ConnectionString1)
        cmd = New OleDbCommand("Sales", con)


        cmd.Connection = con

        '-----------------------------------------------------------
        'BOF
        '------------------------------------------------------------

        SalesNum = If(SalesOrderNum, "")
        cmd.CommandText = "SELECT * FROM Sales WHERE SalesOrderNum LIKE ? ORDER BY SalesOrderNum DESC;"
        cmd.Parameters.AddWithValue("SalesOrderNum", SalesNum)
        da.SelectCommand = cmd
        dscmd2.Clear()
        da.Fill(dscmd2, "Sales")

        If dscmd2.Tables("Sales").Rows.Count = 0 Then Exit Sub

        Dim x As Integer
        For x = 0 To dscmd2.Tables("Sales").Rows.Count - 1
            dscmd2.Tables("Sales").Rows(x).BeginEdit()
            ' BeginEdit and EndEdit bracket the change so the row is flagged Modified and
            ' da.Update issues an UPDATE for it.
            dscmd2.Tables("Sales").Rows(x)("SalesOrderCanceled") = True
            dscmd2.Tables("Sales").Rows(x).EndEdit()
        Next


        cb = New OleDbCommandBuilder(da)
        da.Update(dscmd2, "Sales")

    End Sub
    ''' <summary>
    ''' Reverses CancelSo by setting SalesOrderCanceled back to False on every line. The Ponum
    ''' argument is matched against SalesOrderNum.
    ''' </summary>
    Public Sub RestoreSo(ByVal Ponum As String)
        Dim cmd As OleDbCommand
        Dim da As OleDbDataAdapter
        Dim cb As OleDbCommandBuilder
        Dim VendorNumb As String
        Dim dscmd2 As DataSet
        Dim countb As OleDbCommandBuilder
        Dim con As OleDbConnection

        da = New OleDbDataAdapter
        dscmd2 = New DataSet


        con = New OleDbConnection(ConnectionString1)
        cmd = New OleDbCommand("Sales", con)


        cmd.Connection = con

        '-----------------------------------------------------------
        'BOF
        '------------------------------------------------------------

        VendorNumb = If(Ponum, "")
        cmd.CommandText = "SELECT * FROM Sales WHERE SalesOrderNum LIKE ? ORDER BY SalesOrderNum DESC;"
        cmd.Parameters.AddWithValue("SalesOrderNum", VendorNumb)
        da.SelectCommand = cmd
        dscmd2.Clear()
        da.Fill(dscmd2, "Sales")

        If dscmd2.Tables("Sales").Rows.Count = 0 Then Exit Sub

        Dim x As Integer
        For x = 0 To dscmd2.Tables("Sales").Rows.Count - 1
            dscmd2.Tables("Sales").Rows(x).BeginEdit()
            dscmd2.Tables("Sales").Rows(x)("SalesOrderCanceled") = False
            dscmd2.Tables("Sales").Rows(x).EndEdit()
        Next


        cb = New OleDbCommandBuilder(da)
        da.Update(dscmd2, "Sales")

    End Sub
    ''' <summary>
    ''' Returns True when the order already has at least one line whose stock number matches, using
    ''' LIKE on both values. Callers can use this to avoid adding the same stock number twice.
    ''' </summary>
    Public Function CheckForDuplicateStockNum(ByVal SalesOrderNum As String, ByVal StockNum As String) As Boolean
        Dim Cmd As OleDbCommand
        Dim da As OleDbDataAdapter
        Dim ds As DataSet
        Dim SO As String
        Dim ST As String

        Dim con As OleDbConnection

        da = New OleDbDataAdapter
        ds = New DataSet
        con = New OleDbConnection(ConnectionString1)
        Cmd = New OleDbCommand("Sales", con)
        Cmd.Connection = con


        SO = If(SalesOrderNum, "")
        ST = If(StockNum, "")

        Cmd.CommandText = "SELECT * FROM Sales WHERE SalesOrderNum LIKE ? AND StockNum LIKE ? ORDER BY SalesOrderNum DESC;"
        Cmd.Parameters.AddWithValue("SalesOrderNum", SO)
        Cmd.Parameters.AddWithValue("StockNum", ST)
        da.SelectCommand = Cmd
        ds.Clear()
        da.Fill(ds, "Sales")

        ' Fill creates the Sales table even when no rows come back, so this count is safe to read
        ' on an empty result.
        If ds.Tables("Sales").Rows.Count = 0 Then
            Return False
        Else
            Return True
        End If
    End Function
    ''' <summary>
    ''' Loads the whole template table, then hands it to SelectDistinct keyed on TemplateNum. It
    ''' returns the DataSet that call produces rather than the one filled here, giving a list of
    ''' template numbers.
    ''' </summary>
    Public Function GetSalesOrderTemplateList() As DataSet

        Dim cmd As OleDbCommand
        Dim da As OleDbDataAdapter
        Dim ds As DataSet

        Dim con As OleDbConnection

        da = New OleDbDataAdapter
        ds = New DataSet
        con = New OleDbConnection(ConnectionString1)


        cmd = New OleDbCommand("SalesOrderTemplate", con)

        cmd.Connection = con

        cmd.CommandText = "SELECT *   FROM  SalesOrderTemplate ORDER BY TemplateNum;"
        da.SelectCommand = cmd
        ds.Clear()
        da.Fill(ds, "SalesOrderTemplate")
        ds = SelectDistinct(ds.Tables("SalesOrderTemplate"), "SalesOrderTemplate", "TemplateNum")

        Return ds

    End Function
    ''' <summary>
    ''' Returns all item rows of one template sorted by StockNum. If the template has no rows, the
    ''' returned table is empty.
    ''' </summary>
    Public Function GetSalesOrderTemplate(ByVal TemplateNumber As String) As DataSet


        Dim cmd As OleDbCommand
        Dim da As OleDbDataAdapter
        Dim ds As DataSet
        Dim TN As String

        Dim con As OleDbConnection

        da = New OleDbDataAdapter
        ds = New DataSet
        con = New OleDbConnection(ConnectionString1)
        cmd = New OleDbCommand("SalesOrderTemplate", con)
        cmd.Connection = con


        TN = If(TemplateNumber, "")
        cmd.CommandText = "SELECT * FROM  SalesOrderTemplate WHERE TemplateNum LIKE ? ORDER BY StockNum;"
        cmd.Parameters.AddWithValue("TemplateNum", TN)
        da.SelectCommand = cmd
        ds.Clear()
        da.Fill(ds, "SalesOrderTemplate")

        Return ds

    End Function
    ''' <summary>
    ''' True when the template already contains a row for this stock number. This is the template
    ''' counterpart of CheckForDuplicateStockNum.
    ''' </summary>
    Public Function CheckForDupSalesOrderTemplateStockNum(ByVal TemplateNumber As String, ByVal StockNum As String) As Boolean
        Dim cmd As OleDbCommand
        Dim da As OleDbDataAdapter
        Dim ds As DataSet
        Dim TN As String
        Dim ST As String

        Dim con As OleDbConnection

        da = New OleDbDataAdapter
        ds = New DataSet
        con = New OleDbConnection(ConnectionString1)
        cmd = New OleDbCommand("SalesOrderTemplate", con)
        cmd.Connection = con


        TN = If(TemplateNumber, "")
        ST = If(StockNum, "")

        cmd.CommandText = "SELECT * FROM  SalesOrderTemplate WHERE TemplateNum LIKE ? AND StockNum LIKE ? ORDER BY StockNum;"
        cmd.Parameters.AddWithValue("TemplateNum", TN)
        cmd.Parameters.AddWithValue("StockNum", ST)
        da.SelectCommand = cmd
        ds.Clear()
        da.Fill(ds, "SalesOrderTemplate")

        If ds.Tables("SalesOrderTemplate").Rows.Count > 0 Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Adds one item row to a template. The whole table is loaded only to get its schema for
    ''' NewRow; no duplicate check is made here.
    ''' </summary>
    Public Sub AddSalesOrderTemplateStockNum(ByVal TemplateNumber As String, ByVal StockNum As String, ByVal TemplateName As String, ByVal Qty As Integer, ByVal Price As Single)

        Dim ds2 As DataSet
        Dim AdapterCmd2 As OleDbDataAdapter
        Dim CmdCmd As OleDbCommand
        Dim cb2 As OleDbCommandBuilder


        Dim cn As OleDbConnection

        Dim NewRows2 As DataRowCollection
        Dim NewRows3 As DataRow

        AdapterCmd2 = New OleDbDataAdapter
        ds2 = New DataSet
        cn = New OleDbConnection(ConnectionString1)
        CmdCmd = New OleDbCommand("SalesOrderTemplate", cn)
        CmdCmd.Connection = cn

        CmdCmd.CommandText = "SELECT * FROM  SalesOrderTemplate  ORDER BY TemplateNum;"
        AdapterCmd2.SelectCommand = CmdCmd
        ds2.Clear()
        AdapterCmd2.Fill(ds2, "SalesOrderTemplate")
        NewRows2 = ds2.Tables("SalesOrderTemplate").Rows
        NewRows3 = ds2.Tables("SalesOrderTemplate").NewRow()


        ' A blank, whitespace-only or Nothing template number, name or stock number leaves that
        ' column unset. Trim(Nothing) gives an empty string, so Len returns 0.
        If Len(Trim(TemplateNumber)) > 0 Then
            NewRows3("TemplateNum") = TemplateNumber
        End If
        If Len(Trim(TemplateName)) > 0 Then
            ' The template name is stored on every item row of the template, not in a separate
            ' header row.
            NewRows3("TemplateName") = TemplateName
        End If
        If Len(Trim(StockNum)) > 0 Then
            NewRows3("StockNum") = StockNum
        End If


        NewRows3("Qty") = Qty
        NewRows3("Price") = Price

        ' The new row is in the Added state, so Update sends it as an INSERT.
        NewRows2.Add(NewRows3)

        cb2 = New OleDbCommandBuilder(AdapterCmd2)
        AdapterCmd2.Update(ds2, "SalesOrderTemplate")

    End Sub
    ''' <summary>
    ''' Deletes every row of the given template, which means all of its items.
    ''' </summary>
    Public Sub DeleteSalesOrderTemplate(ByVal TemplateNumber As String)
        Dim cmd As OleDbCommand
        Dim da As OleDbDataAdapter
        Dim cb As OleDbCommandBuilder
        Dim TN As String

        Dim dscmd2 As DataSet
        Dim con As OleDbConnection

        da = New OleDbDataAdapter
        dscmd2 = New DataSet


        con = New OleDbConnection(ConnectionString1)
        cmd = New OleDbCommand("SalesOrderTemplate", con)
        cmd.Connection = con


        TN = If(TemplateNumber, "")
        cmd.CommandText = "SELECT * FROM  SalesOrderTemplate WHERE TemplateNum LIKE ?  ORDER BY TemplateNum;"
        cmd.Parameters.AddWithValue("TemplateNum", TN)
        da.SelectCommand = cmd
        dscmd2.Clear()
        da.Fill(dscmd2, "SalesOrderTemplate")

        If dscmd2.Tables("SalesOrderTemplate").Rows.Count = 0 Then Exit Sub

        Dim x As Integer
        For x = 0 To dscmd2.Tables("SalesOrderTemplate").Rows.Count - 1
            ' Delete on rows loaded by Fill only marks them as Deleted and keeps them in the
            ' collection, so the indexes stay valid while the loop runs.
            dscmd2.Tables("SalesOrderTemplate").Rows(x).Delete()
        Next

        cb = New OleDbCommandBuilder(da)
        da.Update(dscmd2, "SalesOrderTemplate")

    End Sub

    ''' <summary>
    ''' Overwrites Qty and Price on the first row that matches both the template and the stock
    ''' number. If none matches, nothing changes.
    ''' </summary>
    Public Sub EditSalesOrderTemplate(ByVal TemplateNumber As String, ByVal StockNum As String, ByVal Qty As Integer, ByVal Price As Single)
        Dim Cmd As OleDbCommand
        Dim da As OleDbDataAdapter
        Dim cb As OleDbCommandBuilder
        Dim TN As String
        Dim ST As String

        Dim dscmd3 As DataSet
        Dim con As OleDbConnection


        da = New OleDbDataAdapter
        dscmd3 = New DataSet
        con = New OleDbConnection(ConnectionString1)
        Cmd = New OleDbCommand("SalesOrderTemplate", con)
        TN = If(TemplateNumber, "")
        ST = If(StockNum, "")

        Cmd.Connection = con
        Cmd.CommandText = "SELECT * FROM  SalesOrderTemplate WHERE TemplateNum LIKE ? AND StockNum LIKE ? ORDER BY StockNum;"
        Cmd.Parameters.AddWithValue("TemplateNum", TN)
        Cmd.Parameters.AddWithValue("StockNum", ST)
        da.SelectCommand = Cmd
        dscmd3.Clear()
        da.Fill(dscmd3, "SalesOrderTemplate")

        If dscmd3.Tables("SalesOrderTemplate").Rows.Count = 0 Then Exit Sub

        dscmd3.Tables("SalesOrderTemplate").Rows(0).BeginEdit()
        dscmd3.Tables("SalesOrderTemplate").Rows(0)("Qty") = Qty
        dscmd3.Tables("SalesOrderTemplate").Rows(0)("Price") = Price

        dscmd3.Tables("SalesOrderTemplate").Rows(0).EndEdit()

        cb = New OleDbCommandBuilder(da)
        da.Update(dscmd3, "SalesOrderTemplate")


    End Sub

    ''' <summary>
    ''' Removes one item from a template. Only the first matching row is deleted.
    ''' </summary>
    Public Sub DeleteSalesOrderTemplateItem(ByVal TemplateNumber As String, ByVal StockNum As String)

        Dim cmd As OleDbCommand
        Dim da As OleDbDataAdapter
        Dim cb As OleDbCommandBuilder
        Dim TN As String
        Dim ST As String

        Dim dscmd2 As DataSet
        Dim con As OleDbConnection


        da = New OleDbDataAdapter
        dscmd2 = New DataSet


        con = New OleDbConnection(ConnectionString1)
        cmd = New OleDbCommand("SalesOrderTemplate", con)
        TN = If(TemplateNumber, "")
        ST = If(StockNum, "")

        cmd.Connection = con

        cmd.CommandText = "SELECT * FROM  SalesOrderTemplate WHERE TemplateNum LIKE ? AND StockNum LIKE ? ORDER BY StockNum;"
        cmd.Parameters.AddWithValue("TemplateNum", TN)
        cmd.Parameters.AddWithValue("StockNum", ST)
        da.SelectCommand = cmd
        dscmd2.Clear()
        da.Fill(dscmd2, "SalesOrderTemplate")

        If dscmd2.Tables("SalesOrderTemplate").Rows.Count = 0 Then Exit Sub

        dscmd2.Tables("SalesOrderTemplate").Rows(0).Delete()

        cb = New OleDbCommandBuilder(da)
        da.Update(dscmd2, "SalesOrderTemplate")

    End Sub
    ''' <summary>
    ''' Returns a new, empty typed Sales table from ReportDataset. It is not filled from or linked
    ''' to the database.
    ''' </summary>
    Public Function CreateBlankSO() As DataTable

        Dim BlankSo As DataTable = New ReportDataset.SalesDataTable
        Return BlankSo

    End Function
    ''' <summary>
    ''' Writes a Code39 barcode image for a customer order unless the file already exists. An
    ''' existing image is never regenerated.
    ''' </summary>
    Public Sub GenerateCustomerOrderBarcode(ByVal CustomerOrderNum As String)

        Dim FileExists As Boolean
        Dim fnum As Integer

        Dim barcode As IDAutomation.LinearServerControl.LinearBarcode
        barcode = New IDAutomation.LinearServerControl.LinearBarcode
        Dim TO3 As String
        TO3 = CustomerOrderNum

        fnum = FreeFile()
        ' For order 123, the file is SystemBarcodeImageDir & "CON123.jpg". The directory string is
        ' concatenated directly, so it must end with a path separator.
        FileExists = System.IO.File.Exists(SystemBarcodeImageDir & "CON" & TO3 & ".jpg")

        If FileExists = False Then
            barcode.ShowText = False
            barcode.BarHeightCM = 1
            barcode.SymbologyID = IDAutomation.LinearServerControl.LinearBarcode.Symbologies.Code39
            ' For order 123, the encoded data is "AC123", without the CON prefix used in the file
            ' name.
            barcode.DataToEncode = "AC" & TO3
            barcode.SaveImageAs(SystemBarcodeImageDir & "CON" & TO3 & ".jpg", Imaging.ImageFormat.Jpeg)

        End If

    End Sub

    ''' <summary>
    ''' Deletes every line of the order from Sales. Related SalesLastItemNum rows are left to
    ''' DeleteSalesLastItemInfo.
    ''' </summary>
    Public Sub DeleteSalesOrder(ByVal SalesOrderNum As String)
        Dim cmd As OleDbCommand
        Dim da As OleDbDataAdapter
        Dim cb As OleDbCommandBuilder
        Dim SalesNum As String
        Dim dscmd2 As DataSet
        Dim con As OleDbConnection

        da = New OleDbDataAdapter
        dscmd2 = New DataSet


        con = New OleDbConnection(ConnectionString1)
        cmd = New OleDbCommand("Sales", con)


        cmd.Connection = con

        '-----------------------------------------------------------
        'BOF Delete Line Item
        '------------------------------------------------------------

        SalesNum = If(SalesOrderNum, "")
        cmd.CommandText = "SELECT * FROM Sales WHERE SalesOrderNum LIKE ? ORDER BY SalesOrderNum DESC;"
        cmd.Parameters.AddWithValue("SalesOrderNum", SalesNum)
        da.SelectCommand = cmd
        dscmd2.Clear()
        da.Fill(dscmd2, "Sales")

        If dscmd2.Tables("Sales").Rows.Count = 0 Then Exit Sub
        Dim x As Integer
        ' The loop runs 1..Count and indexes x-1. Because Delete only marks rows, Count and the
        ' indexes do not shift during the loop.
        For x = 1 To dscmd2.Tables("Sales").Rows.Count
            dscmd2.Tables("Sales").Rows(x - 1).Delete()
        Next


        cb = New OleDbCommandBuilder(da)
        da.Update(dscmd2, "Sales")
    End Sub

End Class
End Namespace
