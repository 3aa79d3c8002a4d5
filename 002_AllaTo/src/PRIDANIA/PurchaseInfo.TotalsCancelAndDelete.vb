' Reads, edits and deletes purchase-order data in two OleDb tables: Purchase, with one row per
' line item, and PoLastItemNum, with a summary row per PO holding its total cost, sales tax and
' status flags. Every method opens its own connection from ConnectionString1 and fills a fresh
' DataSet with a parameterized SELECT. It then edits the rows in memory and writes them back
' through an OleDbCommandBuilder and the adapter's Update. No state is kept between calls.
' ReCaculatePOTotalCost ties the tables together: it sums a PO's Purchase lines and passes the
' result to UpdatePOTotal.
Namespace PRIDANIA

Partial Public Class PurchaseInfo

    ''' <summary>
    ''' Upserts the PO's summary row. When a row matches, only PoTotalCost, TotalSalesTax and PONum
    ''' are rewritten, so flags, invoice data and LastItemNum keep their stored values; LastItemNum
    ''' is used only when a new row is created. The key goes to LIKE with no wildcard added, so a
    ''' plain PO number acts as an exact match. When several rows match, only the first in
    ''' descending PONum order is edited.
    ''' </summary>
    Public Sub UpdatePOTotal(ByVal Num As String, ByVal NewTotal As Single, ByVal LastItemNum As Integer, ByVal SalesTax As Single)

        ''''**************************************this code adds ot edits info to PoLastItemNum table
        Dim da1 As New OleDb.OleDbDataAdapter
        Dim ds1 As New DataSet

        Dim conn1 As New OleDb.OleDbConnection(ConnectionString1)
        Dim comm1 As New OleDb.OleDbCommand("PoLastItemNum", conn1)
        comm1.Connection = conn1
        Dim key1 As String = Num
        ' OleDb placeholders are positional: the "@PONum" name given below is ignored, and only
        ' the order in which parameters are added matters.
        comm1.CommandText = "SELECT * FROM PoLastItemNum WHERE PONum LIKE ?" _
                            & " ORDER BY POnum DESC;"
        comm1.Parameters.AddWithValue("@PONum", key1)
        da1.SelectCommand = comm1
        ds1.Clear()
        ' Fill opens and closes the connection itself, so conn1 is never opened explicitly; a PO
        ' without a summary row yields an empty table, not an error.
        da1.Fill(ds1, "PoLastItemNum")

        If ds1.Tables("PoLastItemNum").Rows.Count > 0 Then
            ds1.Tables("PoLastItemNum").Rows(0).BeginEdit()
            ds1.Tables("PoLastItemNum").Rows(0).Item("PoTotalCost") = NewTotal
            ds1.Tables("PoLastItemNum").Rows(0).Item("TotalSalesTax") = SalesTax
            ds1.Tables("PoLastItemNum").Rows(0).Item("PONum") = Num
            ds1.Tables("PoLastItemNum").Rows(0).EndEdit()
            ' When Update runs, the builder derives the UPDATE and INSERT statements from the
            ' SELECT above, which requires the selected columns to include the table's primary key
            ' or a unique column.
            Dim builder1 As New OleDb.OleDbCommandBuilder(da1)
            da1.Update(ds1, "PoLastItemNum")
        Else
            With ds1.Tables("PoLastItemNum").Rows
                ' A new summary row starts with a zero lot bid price, both flags False and
                ' QBImportFlag1 at 0; InvoiceNum is left unset here.
                Dim myRow As DataRow = ds1.Tables("PoLastItemNum").NewRow
                myRow.Item("PONum") = Num
                myRow.Item("PoTotalCost") = NewTotal
                myRow.Item("LastItemNum") = LastItemNum
                myRow.Item("CurrentLotBidPrice") = 0
                myRow.Item("TotalSalesTax") = SalesTax
                myRow.Item("PaidInFull") = False
                myRow.Item("Emailed") = False
                myRow.Item("QBImportFlag1") = 0

                ' .Add refers to the Rows collection named on the With line; the row is in Added
                ' state, so Update issues an INSERT.
                .Add(myRow)
                Dim builder1 As New OleDb.OleDbCommandBuilder(da1)
                da1.Update(ds1, "PoLastItemNum")
            End With
        End If
    End Sub

    ''' <summary>
    ''' Returns the raw summary rows for the PO in table "PoLastItemNum"; an unknown PO gives an
    ''' empty table, so callers must check Rows.Count.
    ''' </summary>
    Public Function GetPoLastItemNum(ByVal PONum As String) As DataSet
        Dim da1 As New OleDb.OleDbDataAdapter
        Dim ds1 As New DataSet

        Dim conn1 As New OleDb.OleDbConnection(ConnectionString1)
        Dim comm1 As New OleDb.OleDbCommand("PoLastItemNum", conn1)
        comm1.Connection = conn1
        Dim key1 As String = PONum
        comm1.CommandText = "SELECT * FROM PoLastItemNum WHERE PONum LIKE ?" _
                            & " ORDER BY POnum DESC;"
        comm1.Parameters.AddWithValue("@PONum", key1)
        da1.SelectCommand = comm1
        ds1.Clear()
        da1.Fill(ds1, "PoLastItemNum")
        Return ds1
    End Function

    ''' <summary>
    ''' Sets the Emailed flag on the first matching summary row. A PO without a summary row is left
    ''' alone, so the row must already exist through UpdatePOTotal for the flag to be recorded.
    ''' </summary>
    Public Sub MarkPoEmailed(ByVal PONum As String)
        Dim da1 As New OleDb.OleDbDataAdapter
        Dim ds1 As New DataSet

        Dim conn1 As New OleDb.OleDbConnection(ConnectionString1)
        Dim comm1 As New OleDb.OleDbCommand("PoLastItemNum", conn1)
        comm1.Connection = conn1
        Dim key1 As String = PONum
        comm1.CommandText = "SELECT * FROM PoLastItemNum WHERE PONum LIKE ?" _
                            & " ORDER BY POnum DESC;"
        comm1.Parameters.AddWithValue("@PONum", key1)
        da1.SelectCommand = comm1
        ds1.Clear()
        da1.Fill(ds1, "PoLastItemNum")

        If ds1.Tables("PoLastItemNum").Rows.Count > 0 Then
            ds1.Tables("PoLastItemNum").Rows(0).BeginEdit()
            ds1.Tables("PoLastItemNum").Rows(0).Item("Emailed") = True
            ds1.Tables("PoLastItemNum").Rows(0).EndEdit()
            Dim builder1 As New OleDb.OleDbCommandBuilder(da1)
            da1.Update(ds1, "PoLastItemNum")
        End If
    End Sub



    ''' <summary>
    ''' Returns TotalSalesTax of the first matching summary row, or 0 when the PO has none; the
    ''' stored object is converted to Single by late binding, so the column must hold a number.
    ''' </summary>
    Public Function GetPoTotalSalesTax(ByVal PONum As String) As Single
        Dim da1 As New OleDb.OleDbDataAdapter
        Dim ds1 As New DataSet

        Dim conn1 As New OleDb.OleDbConnection(ConnectionString1)
        Dim comm1 As New OleDb.OleDbCommand("PoLastItemNum", conn1)
        comm1.Connection = conn1
        Dim key1 As String = PONum
        comm1.CommandText = "SELECT * FROM PoLastItemNum WHERE PONum LIKE ?" _
                            & " ORDER BY POnum DESC;"
        comm1.Parameters.AddWithValue("@PONum", key1)
        da1.SelectCommand = comm1
        ds1.Clear()
        da1.Fill(ds1, "PoLastItemNum")
        If ds1.Tables("PoLastItemNum").Rows.Count > 0 Then
            Return ds1.Tables("PoLastItemNum").Rows(0).Item("TotalSalesTax")
        End If
        Return 0
    End Function

    ''' <summary>
    ''' Same lookup as GetPoTotalSalesTax but for PoTotalCost; 0 comes back both for a PO without a
    ''' summary row and for a stored zero total, so callers cannot tell the two apart.
    ''' </summary>
    Public Function GetPoTotalCost(ByVal PONum As String) As Single

        Dim da1 As New OleDb.OleDbDataAdapter
        Dim ds1 As New DataSet

        Dim conn1 As New OleDb.OleDbConnection(ConnectionString1)
        Dim comm1 As New OleDb.OleDbCommand("PoLastItemNum", conn1)
        comm1.Connection = conn1
        Dim key1 As String = PONum
        comm1.CommandText = "SELECT * FROM PoLastItemNum WHERE PONum LIKE ?" _
                            & " ORDER BY POnum DESC;"
        comm1.Parameters.AddWithValue("@PONum", key1)
        da1.SelectCommand = comm1
        ds1.Clear()
        da1.Fill(ds1, "PoLastItemNum")
        If ds1.Tables("PoLastItemNum").Rows.Count > 0 Then
            Return ds1.Tables("PoLastItemNum").Rows(0).Item("PoTotalCost")
        End If
        Return 0
    End Function

    ''' <summary>
    ''' Records the invoice number and paid state on the first matching summary row, and does
    ''' nothing when the PO has no summary row.
    ''' </summary>
    Public Sub AddEditInvoiceNum(ByVal PONum As String, ByVal InvoiceNum As String, ByVal PaidInfull As CheckBox)
        Dim da1 As New OleDb.OleDbDataAdapter
        Dim ds1 As New DataSet

        Dim conn1 As New OleDb.OleDbConnection(ConnectionString1)
        Dim comm1 As New OleDb.OleDbCommand("PoLastItemNum", conn1)
        comm1.Connection = conn1
        Dim key1 As String = PONum
        comm1.CommandText = "SELECT * FROM PoLastItemNum WHERE PONum LIKE ?" _
                            & " ORDER BY POnum DESC;"
        comm1.Parameters.AddWithValue("@PONum", key1)
        da1.SelectCommand = comm1
        ds1.Clear()
        da1.Fill(ds1, "PoLastItemNum")

        If ds1.Tables("PoLastItemNum").Rows.Count > 0 Then
            ds1.Tables("PoLastItemNum").Rows(0).BeginEdit()

            ' A blank or all-space invoice number keeps whatever is stored; Trim of Nothing gives
            ' an empty string, so a null argument takes the same path.
            If Len(Trim(InvoiceNum)) > 0 Then
                ds1.Tables("PoLastItemNum").Rows(0).Item("InvoiceNum") = InvoiceNum
            End If
            ' The CheckState enum is written, not the Checked boolean: Unchecked is 0, Checked 1
            ' and Indeterminate 2, and the column's type decides how that number is stored.
            ds1.Tables("PoLastItemNum").Rows(0).Item("PaidInFull") = PaidInfull.CheckState
            ds1.Tables("PoLastItemNum").Rows(0).EndEdit()
            Dim builder1 As New OleDb.OleDbCommandBuilder(da1)
            da1.Update(ds1, "PoLastItemNum")
        End If
    End Sub

    ''' <summary>
    ''' Searches Purchase on the column named by SearchWhat and returns a DataSet whose "Purchase"
    ''' table holds the eight selected columns. Most modes pass the rows through
    ''' GlobalS.SelectDistinct on one column; PartDescriptionND returns every matching row as
    ''' fetched.
    ''' </summary>
    Public Function SearchPurchase(ByVal KeySearch As String, ByVal SearchWhat As String) As DataSet
        Dim da1 As New OleDb.OleDbDataAdapter
        Dim ds1 As New DataSet
        Dim ds2 As New DataSet

        Dim conn1 As New OleDb.OleDbConnection(ConnectionString1)
        Dim comm1 As New OleDb.OleDbCommand("Purchase", conn1)
        ' Holds False and is spliced into the SQL text by the open-PO modes through CStr, which
        ' yields the literal False.
        Dim LineItemClosed As Boolean = False

        comm1.Connection = conn1
        ' An unlisted SearchWhat leaves CommandText as the constructor's "Purchase" string, and
        ' the second Select then falls through to the final Return ds1.
        Select Case SearchWhat
            Case "PONum"
                comm1.CommandText = "SELECT  PONum , SupplierName , StockNum , ManfName , PartDescription , ManfPartNum , Buyer , VendorInternalPartNum  " _
                                & " FROM Purchase WHERE PONum LIKE ?"
            Case "StockNum"
                comm1.CommandText = "SELECT  PONum , SupplierName , StockNum , ManfName , PartDescription , ManfPartNum , Buyer , VendorInternalPartNum" _
                                & " FROM Purchase WHERE StockNum LIKE ?"
            Case "ManfPartNum"
                comm1.CommandText = "SELECT  PONum , SupplierName , StockNum , ManfName , PartDescription , ManfPartNum , Buyer , VendorInternalPartNum" _
                                & " FROM Purchase WHERE ManfPartNum LIKE ?"
            Case "ManfName"
                comm1.CommandText = "SELECT PONum , SupplierName , StockNum , ManfName , PartDescription , ManfPartNum , Buyer , VendorInternalPartNum " _
                                & " FROM Purchase WHERE ManfName LIKE ?"
            Case "VendorInternalPartNum"
                comm1.CommandText = "SELECT  PONum , SupplierName , StockNum , ManfName , PartDescription , ManfPartNum , Buyer , VendorInternalPartNum" _
                                & " FROM Purchase WHERE VendorInternalPartNum LIKE ?"
            Case "Buyer"
                comm1.CommandText = "SELECT  PONum , SupplierName , StockNum , ManfName , PartDescription , ManfPartNum , Buyer , VendorInternalPartNum" _
                               & " FROM Purchase WHERE Buyer LIKE ?"
            Case "PartDescription"
                comm1.CommandText = "SELECT  PONum , SupplierName , StockNum , ManfName , PartDescription , ManfPartNum , Buyer , VendorInternalPartNum" _
                               & " FROM Purchase WHERE PartDescription LIKE ?"
            ' Runs the same query as PartDescription; the modes differ only in the second Select,
            ' which skips the distinct step for this one.
            Case "PartDescriptionND"
                comm1.CommandText = "SELECT  PONum , SupplierName , StockNum , ManfName , PartDescription , ManfPartNum , Buyer , VendorInternalPartNum" _
                               & " FROM Purchase WHERE PartDescription LIKE ?"
            ' Lists lines neither canceled nor closed, sorted by PO. It has no placeholder, which
            ' is why the parameter step below excludes this mode.
            Case "AllOpenPo"
                comm1.CommandText = "SELECT  PONum , SupplierName , StockNum , ManfName , PartDescription , ManfPartNum , Buyer , VendorInternalPartNum" _
                               & " FROM Purchase WHERE POCanceled =  " & CStr(LineItemClosed) _
                               & " AND  LineItemClosed = " & CStr(LineItemClosed) & " ORDER BY PONum ;"
            Case "SupplierName"
                comm1.CommandText = "SELECT  PONum , SupplierName , StockNum , ManfName , PartDescription , ManfPartNum , Buyer , VendorInternalPartNum" _
                               & " FROM Purchase WHERE SupplierName LIKE ?"
            ' Unlike AllOpenPo, this mode tests only LineItemClosed and not POCanceled.
            Case "SupplierNameOpenPo"
                comm1.CommandText = "SELECT  PONum , SupplierName , StockNum , ManfName , PartDescription , ManfPartNum , Buyer , VendorInternalPartNum" _
                               & " FROM Purchase WHERE SupplierName LIKE ?" _
                                & " AND LineItemClosed = " & CStr(LineItemClosed) _
                & " ORDER BY SupplierName ;"

        End Select

        ' Every other listed mode has exactly one ? placeholder, so exactly one parameter is
        ' added, built from the cleaned search text.
        If SearchWhat <> "AllOpenPo" Then
            comm1.Parameters.AddWithValue("@KeySearch", LikePatternValue(KeySearch))
        End If

        da1.SelectCommand = comm1
        ds1.Clear()
        da1.Fill(ds1, "Purchase")
        ' AllOpenPo reduces to PO numbers and SupplierNameOpenPo to supplier names; the other
        ' reducing modes use the column they searched.
        Select Case SearchWhat
            Case "PONum"
                ds2 = GlobalS.SelectDistinct(ds1.Tables("Purchase"), "Purchase", "PONum")
                Return ds2
            Case "StockNum"
                ds2 = GlobalS.SelectDistinct(ds1.Tables("Purchase"), "Purchase", "StockNum")
                Return ds2
            Case "ManfPartNum"
                ds2 = GlobalS.SelectDistinct(ds1.Tables("Purchase"), "Purchase", "ManfPartNum")
                Return ds2
            Case "ManfName"
                ds2 = GlobalS.SelectDistinct(ds1.Tables("Purchase"), "Purchase", "ManfName")
                Return ds2
            Case "VendorInternalPartNum"
                ds2 = GlobalS.SelectDistinct(ds1.Tables("Purchase"), "Purchase", "VendorInternalPartNum")
                Return ds2
            Case "Buyer"
                ds2 = GlobalS.SelectDistinct(ds1.Tables("Purchase"), "Purchase", "Buyer")
                Return ds2
            Case "PartDescription"
                ds2 = GlobalS.SelectDistinct(ds1.Tables("Purchase"), "Purchase", "PartDescription")
                Return ds2
            Case "PartDescriptionND"
                Return ds1
            Case "AllOpenPo"
                ds2 = GlobalS.SelectDistinct(ds1.Tables("Purchase"), "Purchase", "PONum")
                Return ds2
            Case "SupplierName"
                ds2 = GlobalS.SelectDistinct(ds1.Tables("Purchase"), "Purchase", "SupplierName")
                Return ds2
            Case "SupplierNameOpenPo"
                ds2 = GlobalS.SelectDistinct(ds1.Tables("Purchase"), "Purchase", "SupplierName")
                Return ds2
        End Select
        Return ds1
    End Function

    ''' <summary>
    ''' Turns search text written as a SQL fragment into a bare LIKE value. Example: "'AB''C%' order
    ''' by PONum;" loses everything from " ORDER BY" (matched case-blind), leaving "'AB''C%'". The
    ''' matching outer quotes are then removed and the doubled quotes collapsed, giving "AB'C%". Any
    ''' wildcard inside is kept, so the value can still match many rows.
    ''' </summary>
    Private Function LikePatternValue(ByVal KeySearch As String) As String
        Dim value As String = KeySearch
        ' Callers written for SQL text pass a trailing " ORDER BY ...;"; the LIKE value is what precedes it.
        If value IsNot Nothing AndAlso value.ToUpper().Contains(" ORDER BY") Then value = value.Substring(0, value.ToUpper().IndexOf(" ORDER BY")).Trim()
        ' At least two characters are needed for both an opening and a closing quote; Nothing,
        ' one-character text and text whose end characters differ pass through unchanged.
        If value IsNot Nothing AndAlso value.Length >= 2 Then
            Dim q As Char = value.Chars(0)
            If (q = "'"c OrElse q = """"c) AndAlso value.Chars(value.Length - 1) = q Then
                value = value.Substring(1, value.Length - 2).Replace(New String(q, 2), q.ToString())
            End If
        End If
        Return value
    End Function

    ''' <summary>
    ''' Reopens every Purchase line of the PO: POCanceled and LineItemClosed become False and the
    ''' three received quantities are reset to 0, so recorded receipt counts are lost. The
    ''' PoLastItemNum summary row is not touched.
    ''' </summary>
    Public Sub UnCancelPoInfo(ByVal PoNum As String)
        Dim da As New OleDb.OleDbDataAdapter
        Dim ds As New DataSet
        Dim conn As New OleDb.OleDbConnection(ConnectionString1)
        Dim comm As New OleDb.OleDbCommand("Purchase", conn)
        Dim LineItemClosed As Boolean = False

        Dim KeySearch As String = PoNum
        comm.Connection = conn
        comm.CommandText = "SELECT  * FROM Purchase WHERE PONum LIKE ?"
        comm.Parameters.AddWithValue("@PONum", KeySearch)
        da.SelectCommand = comm
        ds.Clear()
        da.Fill(ds, "Purchase")

        ' Rows are indexed from 0, so the 1-based counter is shifted by one; an empty result skips
        ' the loop and leaves Update nothing to write.
        For I = 1 To ds.Tables("Purchase").Rows.Count
            ds.Tables("Purchase").Rows(I - 1).BeginEdit()
            ds.Tables("Purchase").Rows(I - 1).Item("POCanceled") = CBool(LineItemClosed)
            ds.Tables("Purchase").Rows(I - 1).Item("LineItemClosed") = CBool(LineItemClosed)
            ds.Tables("Purchase").Rows(I - 1).Item("QtyRecv1") = 0
            ds.Tables("Purchase").Rows(I - 1).Item("QtyRecv2") = 0
            ds.Tables("Purchase").Rows(I - 1).Item("QtyRecv3") = 0

            ds.Tables("Purchase").Rows(I - 1).EndEdit()
        Next I
        Dim builder As New OleDb.OleDbCommandBuilder(da)
        da.Update(ds, "Purchase")
    End Sub

    ''' <summary>
    ''' Mirror of UnCancelPoInfo: Not False makes POCanceled and LineItemClosed True on every line
    ''' of the PO, and received quantities are again zeroed.
    ''' </summary>
    Public Sub CancelPoInfo(ByVal PoNum As String)
        Dim da As New OleDb.OleDbDataAdapter
        Dim ds As New DataSet
        Dim conn As New OleDb.OleDbConnection(ConnectionString1)
        Dim comm As New OleDb.OleDbCommand("Purchase", conn)
        Dim LineItemClosed As Boolean = False

        Dim KeySearch As String = PoNum
        comm.Connection = conn
        comm.CommandText = "SELECT  * FROM Purchase WHERE PONum LIKE ?"
        comm.Parameters.AddWithValue("@PONum", KeySearch)
        da.SelectCommand = comm
        ds.Clear()
        da.Fill(ds, "Purchase")

        With ds.Tables("Purchase").Rows
            For I = 1 To ds.Tables("Purchase").Rows.Count

                ds.Tables("Purchase").Rows(I - 1).BeginEdit()
                ds.Tables("Purchase").Rows(I - 1).Item("POCanceled") = CBool(Not LineItemClosed)
                ds.Tables("Purchase").Rows(I - 1).Item("LineItemClosed") = CBool(Not LineItemClosed)
                ds.Tables("Purchase").Rows(I - 1).Item("QtyRecv1") = 0
                ds.Tables("Purchase").Rows(I - 1).Item("QtyRecv2") = 0
                ds.Tables("Purchase").Rows(I - 1).Item("QtyRecv3") = 0
                ds.Tables("Purchase").Rows(I - 1).EndEdit()

            Next I
            ' All edited rows are written by one Update after the loop, each as its own UPDATE
            ' statement.
            Dim builder As New OleDb.OleDbCommandBuilder(da)
            da.Update(ds, "Purchase")
        End With
    End Sub

    ''' <summary>
    ''' Writes the same Purchase_InventoryUnits value into every Purchase line carrying the stock
    ''' number, across all POs.
    ''' </summary>
    Public Sub UpdatePurchaseUnitInfo(ByVal StockNum As String, ByVal Purchase_InventoryUnits As Integer)
        Dim da As New OleDb.OleDbDataAdapter
        Dim ds As New DataSet
        Dim conn As New OleDb.OleDbConnection(ConnectionString1)
        Dim comm As New OleDb.OleDbCommand("Purchase", conn)

        Dim KeySearch As String = StockNum
        comm.Connection = conn
        comm.CommandText = "SELECT  * FROM Purchase WHERE StockNum LIKE ?"
        comm.Parameters.AddWithValue("@StockNum", KeySearch)
        da.SelectCommand = comm
        ds.Clear()
        da.Fill(ds, "Purchase")

        For I = 1 To ds.Tables("Purchase").Rows.Count
            ds.Tables("Purchase").Rows(I - 1).BeginEdit()
            ds.Tables("Purchase").Rows(I - 1).Item("Purchase_InventoryUnits") = Purchase_InventoryUnits
            ds.Tables("Purchase").Rows(I - 1).EndEdit()

        Next I
        Dim builder As New OleDb.OleDbCommandBuilder(da)
        da.Update(ds, "Purchase")
    End Sub

    ''' <summary>
    ''' Removes the PO's summary row. Delete only marks the row, and Update then sends the DELETE;
    ''' when several rows match, only the first is removed.
    ''' </summary>
    Public Sub DeleteLastPoItemNumInfo(ByVal PoNum As String)
        Dim da1 As New OleDb.OleDbDataAdapter
        Dim ds1 As New DataSet

        Dim conn1 As New OleDb.OleDbConnection(ConnectionString1)
        Dim comm1 As New OleDb.OleDbCommand("PoLastItemNum", conn1)
        Dim key1 As String = PoNum
        comm1.Connection = conn1
        comm1.CommandText = "SELECT  * FROM PoLastItemNum WHERE PoNum LIKE ?"
        comm1.Parameters.AddWithValue("@PoNum", key1)
        da1.SelectCommand = comm1
        ds1.Clear()
        da1.Fill(ds1, "PoLastItemNum")

        If ds1.Tables("PoLastItemNum").Rows.Count > 0 Then
            ds1.Tables("PoLastItemNum").Rows(0).Delete()
            Dim builder1 As New OleDb.OleDbCommandBuilder(da1)
            da1.Update(ds1, "PoLastItemNum")
        End If
    End Sub

    Public Function ReCaculatePOTotalCost(ByVal PoNum As String) As Single
        Dim da As New OleDb.OleDbDataAdapter
        Dim ds As New DataSet
        Dim salestax As New SalesTaxInfo
        Dim SalesTaxPercent As Single

        Dim conn As New OleDb.OleDbConnection(ConnectionString1)
        Dim comm As New OleDb.OleDbCommand("Purchase", conn)

        Dim KeySearch As String = PoNum
        comm.Connection = conn
        comm.CommandText = "SELECT  * FROM Purchase WHERE PONum LIKE ?"
        comm.Parameters.AddWithValue("@PONum", KeySearch)
        da.SelectCommand = comm
        ds.Clear()
        da.Fill(ds, "Purchase")
        Dim POTotalPrice As Single
        Dim POTotalSalesTax As Single
        If ds.Tables("Purchase").Rows.Count > 0 Then
            POTotalPrice = 0
            POTotalSalesTax = 0
            For I = 1 To ds.Tables("Purchase").Rows.Count
                If I = 1 Then
                    POTotalPrice = POTotalPrice + ds.Tables("Purchase").Rows(I - 1).Item("ShippingCost") + (ds.Tables("Purchase").Rows(I - 1).Item("UnitCost") * ds.Tables("Purchase").Rows(I - 1).Item("Qty"))
                Else
                    POTotalPrice = POTotalPrice + (ds.Tables("Purchase").Rows(I - 1).Item("UnitCost") * ds.Tables("Purchase").Rows(I - 1).Item("Qty"))
                End If
                ' Tax is added only when UseSalesTaxFlag is 1 and the line is marked Taxable; the
                ' same amount goes into both the total and the tax sum.
                If UseSalesTaxFlag = 1 Then
                    If ds.Tables("Purchase").Rows(I - 1).Item("Taxable") Then
                        ' The rate is looked up again for each taxable line from that line's
                        ' supplier and multiplied in directly, so it acts as a fraction of the
                        ' unit cost.
                        SalesTaxPercent = salestax.GetVendorSalesTaxPercent(ds.Tables("Purchase").Rows(I - 1).Item("SupplierName"))
                        POTotalPrice = POTotalPrice + (SalesTaxPercent * ds.Tables("Purchase").Rows(I - 1).Item("UnitCost")) * ds.Tables("Purchase").Rows(I - 1).Item("Qty")
                        POTotalSalesTax = POTotalSalesTax + (SalesTaxPercent * ds.Tables("Purchase").Rows(I - 1).Item("UnitCost")) * ds.Tables("Purchase").Rows(I - 1).Item("Qty")
                    End If
                End If
            Next I
        End If
        ' Called even for a PO with no lines: both sums then stay at 0, and the summary row is
        ' updated to zero totals, or created with them and a LastItemNum of 0.
        UpdatePOTotal(PoNum, POTotalPrice, ds.Tables("Purchase").Rows.Count, POTotalSalesTax)
        Return POTotalPrice
    End Function

    ''' <summary>
    ''' Deletes one Purchase line by its AutoNumber. The Integer is concatenated into the SQL as
    ''' digits, and a number that matches no line leaves the table unchanged.
    ''' </summary>
    Public Sub DeletePoLineItem(ByVal AutoNum As Integer)
        Dim da1 As New OleDb.OleDbDataAdapter
        Dim ds1 As New DataSet

        Dim conn1 As New OleDb.OleDbConnection(ConnectionString1)
        Dim comm1 As New OleDb.OleDbCommand("Purchase", conn1)
        comm1.Connection = conn1
        comm1.CommandText = "SELECT  * FROM Purchase WHERE AutoNumber = " & CStr(AutoNum) & " ;"
        da1.SelectCommand = comm1
        ds1.Clear()
        da1.Fill(ds1, "Purchase")

        If ds1.Tables("Purchase").Rows.Count > 0 Then
            ds1.Tables("Purchase").Rows(0).Delete()
            Dim builder1 As New OleDb.OleDbCommandBuilder(da1)
            da1.Update(ds1, "Purchase")
        End If
    End Sub
    ''' <summary>
    ''' Deletes every Purchase line for the stock number on every PO. Deleting by position inside
    ''' the loop works because Delete on a loaded row only marks it Deleted and leaves it in Rows,
    ''' so the count and positions do not shift.
    ''' </summary>
    Public Sub DeleteALLPoStockNum(ByVal StockNum As String)
        Dim da As New OleDb.OleDbDataAdapter
        Dim ds As New DataSet

        Dim conn As New OleDb.OleDbConnection(ConnectionString1)
        Dim comm As New OleDb.OleDbCommand("Purchase", conn)
        Dim key1 As String = StockNum
        comm.Connection = conn
        comm.CommandText = "SELECT  * FROM Purchase WHERE StockNum LIKE ?" & " ;"
        comm.Parameters.AddWithValue("@StockNum", key1)
        da.SelectCommand = comm
        ds.Clear()
        da.Fill(ds, "Purchase")

        If ds.Tables("Purchase").Rows.Count > 0 Then
            For I = 1 To ds.Tables("Purchase").Rows.Count
                ds.Tables("Purchase").Rows(I - 1).Delete()
            Next I
            Dim builder As New OleDb.OleDbCommandBuilder(da)
            da.Update(ds, "Purchase")
        End If
    End Sub

    ''' <summary>
    ''' Deletes one line of the PO carrying that stock number. The two placeholders are filled in
    ''' the order the parameters are added, PO first. When the stock number appears on several lines
    ''' of the PO, only the first one returned is removed.
    ''' </summary>
    Public Sub DeleteAssyPoLineItem(ByVal PoNum As String, ByVal StockNum As String)
        Dim da As New OleDb.OleDbDataAdapter
        Dim ds As New DataSet

        Dim conn As New OleDb.OleDbConnection(ConnectionString1)
        Dim comm As New OleDb.OleDbCommand("Purchase", conn)
        Dim Key1 As String = PoNum
        Dim Key3 As String = StockNum
        comm.Connection = conn
        comm.CommandText = "SELECT  * FROM Purchase WHERE PONum LIKE ?" _
                            & " AND StockNum LIKE ?" & " ;"
        comm.Parameters.AddWithValue("@PONum", Key1)
        comm.Parameters.AddWithValue("@StockNum", Key3)
        da.SelectCommand = comm
        ds.Clear()
        da.Fill(ds, "Purchase")

        If ds.Tables("Purchase").Rows.Count > 0 Then
            ds.Tables("Purchase").Rows(0).Delete()
            Dim builder As New OleDb.OleDbCommandBuilder(da)
            da.Update(ds, "Purchase")
        End If
    End Sub

End Class

End Namespace
