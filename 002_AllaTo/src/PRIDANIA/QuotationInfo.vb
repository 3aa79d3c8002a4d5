' Reads and writes quote line items in the OLE DB table Quotation and one header row per quote in
' QuoteLastItemNum. Every method that touches the database builds its own connection from
' ConnectionString1, fills a new DataSet through an OleDbDataAdapter, edits rows in memory and
' lets an OleDbCommandBuilder generate the insert, update or delete commands when Update runs.
' Line-item values arrive as a positional array whose indexes map to fixed columns, and Option
' Strict Off is what allows that untyped Array to be indexed and compared late-bound.
' ReCaculateQuoteTotalCost writes its totals through UpdateQuoteTotal, and the cost, tax and
' footer getters read them back from the header row. The global settings UseSalesTaxFlag and
' IncludePOShippingInfo decide whether the tax and shipping columns are touched at all.
Option Strict Off
Option Explicit On 

Namespace PRIDANIA
''' <summary>
''' The class has no fields, so an instance can be created per call. The only ordering between
''' methods is through the database: the header getters return zero or empty until UpdateQuoteTotal
''' has created the header row.
''' </summary>
Public Class QuotationInfo


    ''' <summary>
    ''' Inserts one line item built from Infoary. It then re-reads every line of the same quote and
    ''' returns their combined cost. NumberOfLineItems is ByRef and receives the line count after
    ''' the insert. Units are passed as separate arguments rather than through the array.
    ''' </summary>
    Public Function AddNewQuoteInfo(ByVal Infoary As Array, ByVal OkToReceiveFlag As Boolean, ByVal OktoCloseFlag As Boolean, ByRef NumberOfLineItems As Integer, ByVal PurchaseUnits As String, ByVal InventoryUnits As String, ByVal Purchase_InventoryUnits As Integer) As Single
        Dim cmd As OleDb.OleDbCommand
        Dim Row As DataRow
        Dim NumOfRows As Integer
        Dim I As Integer
        Dim Total As Single
        Dim WhereClause As String
        Dim Oledbconnection1 As OleDb.OleDbConnection
        Dim Oledbdatadapter1 As New OleDb.OleDbDataAdapter
        Dim Dataset1 As New DataSet
        Dim Rows As DataRowCollection
        Dim Sinfo As New SecondSourceInfo
        Dim VendCost As New InventoryInfo
        Dim NewQuote As Boolean
        NewQuote = False
        Oledbconnection1 = New OleDb.OleDbConnection(ConnectionString1)
        cmd = New OleDb.OleDbCommand("Quotation", Oledbconnection1)
        cmd.Connection = Oledbconnection1
        ' Index 0 of Infoary is the quote number. This first select loads the quote's existing
        ' lines mainly so that the table exists with the right columns for NewRow and for the
        ' command builder.
        WhereClause = Infoary(0)
        cmd.CommandText = "SELECT *  FROM Quotation WHERE QuoteNum LIKE ? ORDER BY StockNum ;"
        ' If(WhereClause, "") turns a null quote number into an empty string so the parameter
        ' always has a value. No wildcards are added, so LIKE matches the text as given, apart
        ' from any wildcard characters it already contains.
        cmd.Parameters.AddWithValue("?", If(WhereClause, ""))
        Oledbdatadapter1.SelectCommand = cmd
        Dataset1.Clear()
        Oledbdatadapter1.Fill(Dataset1, "Quotation")

        Rows = Dataset1.Tables("Quotation").Rows
        ' NewRow copies the column layout from the filled table. Any column not assigned below
        ' stays DBNull in the new row.
        Row = Dataset1.Tables("Quotation").NewRow
        ' Each text entry is copied only when it is non-blank after trimming. Trim of Nothing
        ' gives an empty string, so a Nothing entry is treated like a blank one and leaves the
        ' column DBNull.
        If Len(Trim(Infoary(0))) > 0 Then
            Row("QuoteNum") = Infoary(0)
        End If
        If Len(Trim(Infoary(1))) > 0 Then
            Row("SupplierName") = Infoary(1)
        End If
        If Len(Trim(Infoary(2))) > 0 Then
            Row("QuoteDate") = Infoary(2)
        End If
        If Len(Trim(Infoary(3))) > 0 Then
            Row("StockNum") = Infoary(3)
        End If
        If Len(Trim(Infoary(4))) > 0 Then
            Row("ManfName") = Infoary(4)
        End If
        If Len(Trim(Infoary(5))) > 0 Then
            Row("PartDescription") = Infoary(5)
        End If
        If Len(Trim(Infoary(6))) > 0 Then
            Row("ManfPartNum") = Infoary(6)
        End If
        If Len(Trim(Infoary(7))) > 0 Then
            Row("PartDateCode") = Infoary(7)
        End If
        If Len(Trim(Infoary(8))) > 0 Then
            Row("BuyForWhich") = Infoary(8)
        End If
        ' Weight is the one text-style field that falls back to 0 instead of staying null when
        ' blank.
        If Len(Trim(Infoary(9))) > 0 Then
            Row("Weight") = Infoary(9)
        Else
            Row("Weight") = 0
        End If
        If Len(Trim(Infoary(10))) > 0 Then
            Row("Buyer") = Infoary(10)
        End If
        If Len(Trim(Infoary(11))) > 0 Then
            ' CInt throws on non-numeric text. Because Update has not run yet, nothing is saved in
            ' that case. CInt rounds fractional text to the nearest even integer on a tie, so
            ' "3.5" becomes 4 and "2.5" becomes 2.
            Row("Qty") = CInt(Infoary(11))
        End If
        If Len(Trim(Infoary(12))) > 0 Then
            Row("UnitCost") = CSng(Infoary(12))
        End If
        If Len(Trim(Infoary(13))) > 0 Then
            Row("ShippingCost") = CSng(Infoary(13))
        End If
        If Len(Trim(Infoary(14))) > 0 Then
            Row("Comment") = Infoary(14)
        End If
        If Len(Trim(Infoary(15))) > 0 Then
            ' TotalCost is stored exactly as supplied and is not derived from Qty and UnitCost
            ' here. For Qty 10 at 2.5, the caller must pass "25" itself.
            Row("TotalCost") = CSng(Infoary(15))
        End If
        If Len(Trim(Infoary(16))) > 0 Then
            Row("VendorInternalPartNum") = Infoary(16)
        End If
        ' Taxable is written only when sales tax is enabled, and otherwise stays DBNull. Index 17
        ' must be exactly "1" for True; any other value, including blank, gives False.
        If UseSalesTaxFlag = 1 Then
            If Infoary(17) = "1" Then
                Row("Taxable") = True
            Else
                Row("Taxable") = False
            End If
        End If
        ' SingleLotBid is always written, regardless of the global settings.
        If Infoary(18) = "1" Then
            Row("SingleLotBid") = True
        Else
            Row("SingleLotBid") = False
        End If
        ' The shipping and payment block, indexes 20 to 32, is applied only when
        ' IncludePOShippingInfo is 1. Otherwise all of those columns stay DBNull on the new line.
        If IncludePOShippingInfo = 1 Then
            If Len(Trim(Infoary(20))) > 0 Then
                Row("Terms") = Infoary(20)
            End If

            If Len(Trim(Infoary(21))) > 0 Then
                Row("ShipVia") = Infoary(21)
            End If
            If Len(Trim(Infoary(22))) > 0 Then
                Row("FobPoint") = Infoary(22)
            End If
            If Len(Trim(Infoary(23))) > 0 Then
                Row("TrackingNum") = Infoary(23)
            End If
            If Len(Trim(Infoary(24))) > 0 Then
                Row("ShippingCompany") = Infoary(24)
            End If
            If Len(Trim(Infoary(25))) > 0 Then
                Row("Service") = Infoary(25)
            End If
            If Len(Trim(Infoary(26))) > 0 Then
                Row("CreditCardNum") = Infoary(26)
            End If
            If Len(Trim(Infoary(27))) > 0 Then
                Row("CreditCardExp") = Infoary(27)
            End If
            If Len(Trim(Infoary(28))) > 0 Then
                Row("CheckNum") = Infoary(28)
            End If
            If Len(Trim(Infoary(29))) > 0 Then
                Row("ShippingAccountNum") = Infoary(29)
            End If
            If Infoary(30) = "1" Then
                Row("ShipOnOurAccount") = True
            Else
                Row("ShipOnOurAccount") = False
            End If

            ' DropShipAddress is copied only when index 31 marks a drop-ship item. A supplied
            ' address is ignored when the flag is not "1".
            If Infoary(31) = "1" Then
                Row("DropShipItem") = True
                If Len(Trim(Infoary(32))) > 0 Then
                    Row("DropShipAddress") = Infoary(32)
                End If
            Else
                Row("DropShipItem") = False
            End If
        End If
        If Len(Trim(Infoary(33))) > 0 Then
            ' CDate parses the text using the current culture's date format and throws on text it
            ' cannot read.
            Row("DateShip") = CDate(Infoary(33))
        End If

        If Len(Trim(Infoary(34))) > 0 Then
            Row("LeadTime") = CInt(Infoary(34))
        End If
        If Len(Trim(Infoary(48))) > 0 Then
            Row("CostCode") = Infoary(48)
        End If

        If Len(Trim(Infoary(47))) > 0 Then
            Row("MarkedUpSellingPrice") = CSng(Infoary(47))
        Else
            ' A blank marked-up price is stored as zero rather than null. This keeps later
            ' arithmetic on the column from meeting DBNull.
            Row("MarkedUpSellingPrice") = CDbl(0)
        End If

        If Len(Trim(Infoary(35))) > 0 Then
            Row("ProductRootNumber") = Infoary(35)
        End If

        If Len(Trim(Infoary(36))) > 0 Then
            Row("ExtenedDescription") = Infoary(36)
            
        End If
        If Len(Trim(Infoary(37))) > 0 Then
            Row("ItemSize") = Infoary(37)
        End If
        If Len(Trim(Infoary(38))) > 0 Then
            Row("ItemColor") = Infoary(38)
        End If
        If Len(Trim(Infoary(39))) > 0 Then
            Row("ItemStyle") = Infoary(39)
        End If
        If Len(Trim(Infoary(40))) > 0 Then
            ' The non-blank value is assigned as text. The DataRow converts it to the column's
            ' type and throws if that conversion fails.
            Row("OemSellingPrice") = Infoary(40)
        Else
            Row("OemSellingPrice") = CDbl(0)
        End If
        If Infoary(41) = "1" Then
            Row("Serialized") = True
        Else
            Row("Serialized") = False
        End If

        If Len(Trim(Infoary(43))) > 0 Then
            Row("UsageLocation") = Infoary(43)
        End If
        If Len(Trim(Infoary(44))) > 0 Then
            Row("ReOrderQty") = CInt(Infoary(44))
        End If
       
        If Len(Trim(Infoary(45))) > 0 Then
            Row("Category") = Infoary(45)
        End If
        If Len(Trim(Infoary(46))) > 0 Then
            Row("SubCategory") = Infoary(46)
        End If
        If Len(Trim(PurchaseUnits)) > 0 Then
            Row("PurchaseUnits") = PurchaseUnits

        End If
        If Len(Trim(InventoryUnits)) > 0 Then
            Row("InventoryUnits") = InventoryUnits
        End If
        ' Purchase_InventoryUnits is always written, even when it is 0. The two unit names are
        ' written only when non-blank.
        Row("Purchase_InventoryUnits") = Purchase_InventoryUnits

        ' WePayShipping is forced to False on every new line; it is not taken from the array.
        Row("WePayShipping") = False
        ' Rows.Add only marks the row as Added in memory. The INSERT happens when Update runs
        ' below.
        Rows.Add(Row)
        ' The builder must exist before Update so the adapter has an insert command. It derives
        ' that command from the SELECT * text above.
        Dim Ocb As New OleDb.OleDbCommandBuilder(Oledbdatadapter1)
        Oledbdatadapter1.Update(Dataset1, "Quotation")
        '--------calculate total cost of this quote-------------------------------------------------------
        WhereClause = Infoary(0)
        ' The re-query reuses the parameter added earlier by changing its value, so the command
        ' still has exactly one placeholder value.
        cmd.CommandText = "SELECT TotalCost ,ShippingCost , QuoteNum , StockNum  FROM Quotation WHERE QuoteNum LIKE ? ORDER BY StockNum ;"
        cmd.Parameters(0).Value = If(WhereClause, "")
        Oledbdatadapter1.SelectCommand = cmd
        ' Clear removes the rows loaded before the insert, so the count and the sum below reflect
        ' only the fresh read, which includes the new line.
        Dataset1.Clear()
        Oledbdatadapter1.Fill(Dataset1, "Quotation")
        Total = 0
        NumberOfLineItems = Dataset1.Tables("Quotation").Rows.Count
        i = 0
        ' Only the first row in StockNum order adds its ShippingCost; every row adds its
        ' TotalCost. For example, lines (shipping 5, total 100) and (shipping 5, total 40) give 5
        ' + 100 + 40 = 145.
        Do Until (i = Dataset1.Tables("Quotation").Rows.Count)
            If i = 0 Then
                Total = Total + NullToZero(Dataset1.Tables("Quotation").Rows(I).Item("ShippingCost")) + NullToZero(Dataset1.Tables("Quotation").Rows(I).Item("TotalCost"))
            Else
                Total = Total + NullToZero(Dataset1.Tables("Quotation").Rows(I).Item("TotalCost"))
            End If
            i = i + 1
        Loop
        AddNewQuoteInfo = Total
        ' This call runs after the insert has been committed, so if it throws, the quote line is
        ' already saved. The unit cost is passed as the raw array text, and the last argument is
        ' an empty string.
        Sinfo.AddNewSource(Infoary(3), Infoary(6), Infoary(1), Infoary(16), Infoary(12), "")

    End Function


   
    ''' <summary>
    ''' Copies quote-level values onto every line of the quote found by OldQuoteNum: quote number,
    ''' supplier, date, buyer, shipping cost and, when enabled, the shipping block. Because the
    ''' lookup uses the old number, a new value at index 0 renames all lines at once.
    ''' </summary>
    Public Sub ChangeALLQuoteLineItemInfo(ByVal OldQuoteNum As String, ByVal Infoary As Array, ByVal AutoNumber As Integer)
        Dim cmd As OleDb.OleDbCommand
        Dim I As Integer
        Dim builder As OleDb.OleDbCommandBuilder
        Dim Selectstr As String
        Dim WhereClause As String
        Dim Oledbconnection1 As OleDb.OleDbConnection
        Dim Oledbdatadapter1 As New OleDb.OleDbDataAdapter
        Dim Dataset1 As New DataSet
        Oledbconnection1 = New OleDb.OleDbConnection(ConnectionString1)
        cmd = New OleDb.OleDbCommand("Quotation", Oledbconnection1)
        cmd.Connection = Oledbconnection1
        '-----Get Current Field Values For Item------------------------------------------
        Selectstr = OldQuoteNum
        WhereClause = "'" & Infoary(3) & "'"
        cmd.CommandText = "SELECT *  FROM Quotation WHERE QuoteNum LIKE ? ORDER BY StockNum ;"
        cmd.Parameters.AddWithValue("?", If(Selectstr, ""))
        Oledbdatadapter1.SelectCommand = cmd
        Dataset1.Clear()
        Oledbdatadapter1.Fill(Dataset1, "Quotation")
        ' A quote with no lines is left untouched and nothing is written.
        If Dataset1.Tables("Quotation").Rows.Count = 0 Then
            Exit Sub
        End If
        ' The loop counts from 1, and rows are addressed with i - 1 because DataRowCollection is
        ' zero-based.
        For i = 1 To Dataset1.Tables("Quotation").Rows.Count
            ' BeginEdit and EndEdit bracket each row's changes so they are committed to the row as
            ' one edit before Update sends them.
            Dataset1.Tables("Quotation").Rows(i - 1).BeginEdit()
            If Len(Trim(Infoary(0))) > 0 Then
                Dataset1.Tables("Quotation").Rows(i - 1).Item("QuoteNum") = Infoary(0)
            End If
            If Len(Trim(Infoary(1))) > 0 Then
                Dataset1.Tables("Quotation").Rows(i - 1).Item("SupplierName") = Infoary(1)
            End If
            If Len(Trim(Infoary(2))) > 0 Then
                Dataset1.Tables("Quotation").Rows(i - 1).Item("QuoteDate") = Infoary(2)
            End If

            If Len(Trim(Infoary(10))) > 0 Then
                Dataset1.Tables("Quotation").Rows(i - 1).Item("Buyer") = Infoary(10)
            End If

            ' The same shipping cost is written to every line. The totals in this class add
            ' ShippingCost from only one row per quote, so repeating it does not multiply it.
            If Len(Trim(Infoary(13))) > 0 Then
                Dataset1.Tables("Quotation").Rows(i - 1).Item("ShippingCost") = CSng(Infoary(13))
            End If


            If IncludePOShippingInfo = 1 Then
                If Len(Trim(Infoary(20))) > 0 Then
                    Dataset1.Tables("Quotation").Rows(i - 1).Item("Terms") = Infoary(20)
                End If

                If Len(Trim(Infoary(21))) > 0 Then
                    Dataset1.Tables("Quotation").Rows(i - 1).Item("ShipVia") = Infoary(21)
                End If
                If Len(Trim(Infoary(22))) > 0 Then
                    Dataset1.Tables("Quotation").Rows(i - 1).Item("FobPoint") = Infoary(22)
                End If
                If Len(Trim(Infoary(23))) > 0 Then
                    Dataset1.Tables("Quotation").Rows(i - 1).Item("TrackingNum") = Infoary(23)
                End If
                If Len(Trim(Infoary(24))) > 0 Then
                    Dataset1.Tables("Quotation").Rows(i - 1).Item("ShippingCompany") = Infoary(24)
                End If
                If Len(Trim(Infoary(25))) > 0 Then
                    Dataset1.Tables("Quotation").Rows(i - 1).Item("Service") = Infoary(25)
                End If
                If Len(Trim(Infoary(26))) > 0 Then
                    Dataset1.Tables("Quotation").Rows(i - 1).Item("CreditCardNum") = Infoary(26)
                End If
                If Len(Trim(Infoary(27))) > 0 Then
                    Dataset1.Tables("Quotation").Rows(i - 1).Item("CreditCardExp") = Infoary(27)
                End If
                If Len(Trim(Infoary(28))) > 0 Then
                    Dataset1.Tables("Quotation").Rows(i - 1).Item("CheckNum") = Infoary(28)
                End If
                If Len(Trim(Infoary(29))) > 0 Then
                    Dataset1.Tables("Quotation").Rows(i - 1).Item("ShippingAccountNum") = Infoary(29)
                End If
                ' Unlike the text fields, the two shipping flags always overwrite the stored value
                ' when the shipping block is enabled. A blank entry therefore clears them to
                ' False.
                If Infoary(30) = "1" Then
                    Dataset1.Tables("Quotation").Rows(i - 1).Item("ShipOnOurAccount") = True
                Else
                    Dataset1.Tables("Quotation").Rows(i - 1).Item("ShipOnOurAccount") = False
                End If

                If Infoary(31) = "1" Then
                    Dataset1.Tables("Quotation").Rows(i - 1).Item("DropShipItem") = True
                    If Len(Trim(Infoary(32))) > 0 Then
                        Dataset1.Tables("Quotation").Rows(i - 1).Item("DropShipAddress") = Infoary(32)
                    End If
                Else
                    Dataset1.Tables("Quotation").Rows(i - 1).Item("DropShipItem") = False
                End If
            End If
            Dataset1.Tables("Quotation").Rows(i - 1).EndEdit()
        Next i
        ' Update sends one UPDATE per modified row. The header row in QuoteLastItemNum is not
        ' renamed here when index 0 changes the quote number.
        builder = New OleDb.OleDbCommandBuilder(Oledbdatadapter1)
        Oledbdatadapter1.Update(Dataset1, "Quotation")

    End Sub


   

    ''' <summary>
    ''' Recomputes the quote total from UnitCost times Qty on each line, ignoring the stored
    ''' TotalCost. It adds vendor sales tax on taxable lines, saves the result through
    ''' UpdateQuoteTotal, and returns the total including tax.
    ''' </summary>
    Public Function ReCaculateQuoteTotalCost(ByVal QuoteNum As String, ByVal footer As String) As Single
        Dim CmdQuotation As OleDb.OleDbCommand
        Dim WhereClause As String
        Dim Oledbconnection1 As OleDb.OleDbConnection
        Dim Oledbdatadapter1 As New OleDb.OleDbDataAdapter
        Dim Dataset1 As New DataSet
        Dim TheTotal As Single
        Dim salestax As SalesTaxInfo = New SalesTaxInfo
        Dim TotalSalesTax As Single
        Dim SalesTaxPercent As Single
        Dim i As Integer
        Oledbconnection1 = New OleDb.OleDbConnection(ConnectionString1)
        CmdQuotation = New OleDb.OleDbCommand("Quotation", Oledbconnection1)
        WhereClause = QuoteNum
        CmdQuotation.Connection = Oledbconnection1

        ' This query has no ORDER BY, so which line contributes its ShippingCost depends on the
        ' order the provider returns.
        CmdQuotation.CommandText = "SELECT  * FROM Quotation WHERE QuoteNum LIKE ?"
        CmdQuotation.Parameters.AddWithValue("?", If(WhereClause, ""))
        Oledbdatadapter1.SelectCommand = CmdQuotation
        Dataset1.Clear()
        Oledbdatadapter1.Fill(Dataset1, "Quotation")
        ' With no lines, both the total and the tax stay 0. UpdateQuoteTotal is still called,
        ' which creates a zero header row if none exists.
        If Dataset1.Tables("Quotation").Rows.Count > 0 Then
            TheTotal = 0
            For i = 1 To Dataset1.Tables("Quotation").Rows.Count


                If i = 1 Then
                    ' For example, a first line with shipping 10, unit cost 2.5 and quantity 4
                    ' contributes 10 + 10 = 20. Later lines add only their unit cost times
                    ' quantity.
                    TheTotal = TheTotal + NullToZero(Dataset1.Tables("Quotation").Rows(i - 1).Item("ShippingCost")) + NullToZero(Dataset1.Tables("Quotation").Rows(i - 1).Item("UnitCost")) * NullToZero(Dataset1.Tables("Quotation").Rows(i - 1).Item("Qty"))

                Else
                    TheTotal = TheTotal + NullToZero(Dataset1.Tables("Quotation").Rows(i - 1).Item("UnitCost")) * NullToZero(Dataset1.Tables("Quotation").Rows(i - 1).Item("Qty"))
                End If
                If UseSalesTaxFlag = 1 Then
                    ' Taxable is converted late-bound to Boolean, so every line needs a non-null
                    ' Taxable while tax is enabled. AddNewQuoteInfo sets it under the same flag.
                    If Dataset1.Tables("Quotation").Rows(i - 1).Item("Taxable") Then
                        ' The returned percent is used as a plain multiplier. For example, 0.07 on
                        ' a line of 3 at 10 adds 2.1.
                        SalesTaxPercent = salestax.GetVendorSalesTaxPercent(Dataset1.Tables("Quotation").Rows(i - 1).Item("SupplierName"))
                        TheTotal = TheTotal + SalesTaxPercent * NullToZero(Dataset1.Tables("Quotation").Rows(i - 1).Item("UnitCost")) * NullToZero(Dataset1.Tables("Quotation").Rows(i - 1).Item("Qty"))
                        ' The same tax amount goes into both the grand total and the separate tax
                        ' sum, so the returned total already includes tax.
                        TotalSalesTax = TotalSalesTax + (SalesTaxPercent * NullToZero(Dataset1.Tables("Quotation").Rows(i - 1).Item("UnitCost")) * NullToZero(Dataset1.Tables("Quotation").Rows(i - 1).Item("Qty")))
                    End If
                End If

            Next i
        End If
        ' The line count is passed as LastItemNum, but UpdateQuoteTotal uses it only when it has
        ' to create a new header row.
        UpdateQuoteTotal(QuoteNum, TheTotal, Dataset1.Tables("Quotation").Rows.Count, footer, TotalSalesTax)
        Return TheTotal
    End Function


    ''' <summary>
    ''' Updates or creates the header row for a quote. An existing row gets a new total and tax; a
    ''' missing row is inserted with the line count and PoCreated set to False.
    ''' </summary>
    Public Sub UpdateQuoteTotal(ByVal Num As String, ByVal NewTotal As Single, ByVal LastItemNum As Integer, ByVal Footer As String, ByVal SalesTax As Single)

        Dim CmdHead As OleDb.OleDbCommand
        Dim HeadRow As DataRow
        Dim WhereClause As String
        Dim Rowcol As DataRowCollection
        Dim Oledbconnection1 As OleDb.OleDbConnection
        Dim Oledbdatadapter1 As New OleDb.OleDbDataAdapter
        Dim Dataset1 As New DataSet
        Oledbconnection1 = New OleDb.OleDbConnection(ConnectionString1)
        CmdHead = New OleDb.OleDbCommand("QuoteLastItemNum", Oledbconnection1)
        CmdHead.Connection = Oledbconnection1
        WhereClause = Num
        ' Only Rows(0) of the result is used. With several matches, the descending QuoteNum order
        ' decides which header row is updated.
        CmdHead.CommandText = "SELECT * FROM QuoteLastItemNum WHERE QuoteNum LIKE ? ORDER BY QuoteNum DESC;"
        CmdHead.Parameters.AddWithValue("?", If(WhereClause, ""))
        Oledbdatadapter1.SelectCommand = CmdHead
        Dataset1.Clear()
        Oledbdatadapter1.Fill(Dataset1, "QuoteLastItemNum")

        ' For an existing row, LastItemNum is left unchanged. A blank Footer keeps the stored
        ' footer instead of clearing it.
        If Dataset1.Tables("QuoteLastItemNum").Rows.Count > 0 Then
            Dataset1.Tables("QuoteLastItemNum").Rows(0).BeginEdit()
            Dataset1.Tables("QuoteLastItemNum").Rows(0).Item("QuoteTotalCost") = NewTotal

            ' QuoteNum is rewritten with the given number, so an update that changes nothing else
            ' still marks the row as modified.
            Dataset1.Tables("QuoteLastItemNum").Rows(0).Item("QuoteNum") = Num
            Dataset1.Tables("QuoteLastItemNum").Rows(0).Item("TotalSalesTax") = SalesTax
            If Len(Trim(Footer)) > 0 Then
                Dataset1.Tables("QuoteLastItemNum").Rows(0).Item("QuoteFooter") = Footer
            End If

            Dataset1.Tables("QuoteLastItemNum").Rows(0).EndEdit()
            ' The command builder can generate an UPDATE only if the SELECT returns the table's
            ' key. SELECT * supplies it.
            Dim Ocb As New OleDb.OleDbCommandBuilder(Oledbdatadapter1)
            Oledbdatadapter1.Update(Dataset1, "QuoteLastItemNum")
        Else
            Rowcol = Dataset1.Tables("QuoteLastItemNum").Rows
            HeadRow = Dataset1.Tables("QuoteLastItemNum").NewRow
            HeadRow("QuoteNum") = Num
            HeadRow("QuoteTotalCost") = NewTotal
            HeadRow("LastItemNum") = LastItemNum
            If Len(Trim(Footer)) > 0 Then
                HeadRow("QuoteFooter") = Footer
            End If
            HeadRow("TotalSalesTax") = SalesTax

            ' New headers start with PoCreated False, which is what GetQuotationWithOutPOInfo
            ' filters on.
            HeadRow("PoCreated") = False
            Rowcol.Add(HeadRow)
            Dim Ocb As New OleDb.OleDbCommandBuilder(Oledbdatadapter1)
            Oledbdatadapter1.Update(Dataset1, "QuoteLastItemNum")
        End If


    End Sub


    ''' <summary>
    ''' Returns True if at least one line in Quotation carries the number. A quote that exists only
    ''' as a header row in QuoteLastItemNum counts as not taken.
    ''' </summary>
    Public Function CheckForDupQuoteNum(ByVal QuoteNum As String) As Boolean
        Dim CmdQuoteNum As OleDb.OleDbCommand
        Dim WhereClause As String
        Dim Oledbconnection1 As OleDb.OleDbConnection
        Dim Oledbdatadapter1 As New OleDb.OleDbDataAdapter
        Dim Dataset1 As New DataSet
        Oledbconnection1 = New OleDb.OleDbConnection(ConnectionString1)
        CmdQuoteNum = New OleDb.OleDbCommand("Quotation", Oledbconnection1)
        CmdQuoteNum.Connection = Oledbconnection1
        WhereClause = QuoteNum
        CmdQuoteNum.CommandText = "SELECT QuoteNum FROM Quotation WHERE QuoteNum LIKE ? ORDER BY QuoteNum DESC;"
        CmdQuoteNum.Parameters.AddWithValue("?", If(WhereClause, ""))
        Oledbdatadapter1.SelectCommand = CmdQuoteNum
        Dataset1.Clear()
        Oledbdatadapter1.Fill(Dataset1, "Quotation")

        If Dataset1.Tables("Quotation").Rows.Count > 0 Then
            CheckForDupQuoteNum = True
        Else
            CheckForDupQuoteNum = False
        End If

    End Function
    ''' <summary>
    ''' Loads every line of the quote and compares stock numbers in memory. UCase makes the match
    ''' case-insensitive, so "ab-1" and "AB-1" count as the same.
    ''' </summary>
    Public Function CheckForDupStockNum(ByVal QuoteNum As String, ByVal Snum As String) As Boolean
        Dim CmdQuoteNum As OleDb.OleDbCommand
        Dim WhereClause As String
        Dim Oledbconnection1 As OleDb.OleDbConnection
        Dim Oledbdatadapter1 As New OleDb.OleDbDataAdapter
        Dim Dataset1 As New DataSet
        Dim i As Integer
      
        Oledbconnection1 = New OleDb.OleDbConnection(ConnectionString1)
        CmdQuoteNum = New OleDb.OleDbCommand("Quotation", Oledbconnection1)
        CmdQuoteNum.Connection = Oledbconnection1
        WhereClause = QuoteNum
        CmdQuoteNum.CommandText = "SELECT QuoteNum, StockNum FROM Quotation WHERE QuoteNum LIKE ? ORDER BY QuoteNum DESC;"
        CmdQuoteNum.Parameters.AddWithValue("?", If(WhereClause, ""))
        Oledbdatadapter1.SelectCommand = CmdQuoteNum
        Dataset1.Clear()
        Oledbdatadapter1.Fill(Dataset1, "Quotation")
        For i = 1 To Dataset1.Tables("Quotation").Rows.Count
            If UCase(Dataset1.Tables("Quotation").Rows(i - 1).Item("StockNum")) = UCase(Snum) Then
                Return True
            End If
        Next i
        Return False


    End Function
    ''' <summary>
    ''' Builds an empty typed table from ReportDataset without touching the database. Its columns
    ''' come from that typed dataset's definition.
    ''' </summary>
    Public Function CreateBlankQuote() As DataTable
        Dim TableName As New ReportDataset.PurchaseDataTable

        Return TableName
    End Function

    ''' <summary>
    ''' Returns the TotalSalesTax stored by UpdateQuoteTotal, or 0 when the quote has no header row.
    ''' The value is not recomputed from the lines.
    ''' </summary>
    Public Function GetQuoteTotalSalesTax(ByVal QuoteNum As String) As Single
        Dim CmdHead As OleDb.OleDbCommand
        Dim WhereClause As String
        Dim Rowcol As DataRowCollection
        Dim Oledbconnection1 As OleDb.OleDbConnection
        Dim Oledbdatadapter1 As New OleDb.OleDbDataAdapter
        Dim Dataset1 As New DataSet
        Oledbconnection1 = New OleDb.OleDbConnection(ConnectionString1)
        CmdHead = New OleDb.OleDbCommand("QuoteLastItemNum", Oledbconnection1)
        CmdHead.Connection = Oledbconnection1
        WhereClause = QuoteNum
        CmdHead.CommandText = "SELECT * FROM QuoteLastItemNum WHERE QuoteNum LIKE ? ORDER BY QuoteNum DESC;"
        CmdHead.Parameters.AddWithValue("?", If(WhereClause, ""))
        Oledbdatadapter1.SelectCommand = CmdHead
        Dataset1.Clear()
        Oledbdatadapter1.Fill(Dataset1, "QuoteLastItemNum")
        If Dataset1.Tables("QuoteLastItemNum").Rows.Count > 0 Then
            Return Dataset1.Tables("QuoteLastItemNum").Rows(0).Item("TotalSalesTax")
        Else
            Return CSng(0)
        End If
    End Function
   
    ''' <summary>
    ''' Returns the QuoteTotalCost stored by UpdateQuoteTotal, or 0 when there is no header row.
    ''' Call ReCaculateQuoteTotalCost first if the lines may have changed.
    ''' </summary>
    Public Function GetQuoteTotalCost(ByVal QuoteNum As String) As Single
        Dim CmdHead As OleDb.OleDbCommand
        Dim WhereClause As String
        Dim Rowcol As DataRowCollection
        Dim Oledbconnection1 As OleDb.OleDbConnection
        Dim Oledbdatadapter1 As New OleDb.OleDbDataAdapter
        Dim Dataset1 As New DataSet
        Oledbconnection1 = New OleDb.OleDbConnection(ConnectionString1)
        CmdHead = New OleDb.OleDbCommand("QuoteLastItemNum", Oledbconnection1)
        CmdHead.Connection = Oledbconnection1
        WhereClause = QuoteNum
        CmdHead.CommandText = "SELECT * FROM QuoteLastItemNum WHERE QuoteNum LIKE ? ORDER BY QuoteNum DESC;"
        CmdHead.Parameters.AddWithValue("?", If(WhereClause, ""))
        Oledbdatadapter1.SelectCommand = CmdHead
        Dataset1.Clear()
        Oledbdatadapter1.Fill(Dataset1, "QuoteLastItemNum")
        If Dataset1.Tables("QuoteLastItemNum").Rows.Count > 0 Then
            Return Dataset1.Tables("QuoteLastItemNum").Rows(0).Item("QuoteTotalCost")
        Else
            Return CSng(0)
        End If
    End Function
    ''' <summary>
    ''' Field chooses which column Num is matched against and how the rows are sorted. The result is
    ''' a DataSet holding a table named Quotation, which is empty when nothing matches.
    ''' </summary>
    Public Function GetQuotationInfo(ByVal Num As String, ByVal Field As String, ByVal Snum As String) As DataSet
        Dim cmd As OleDb.OleDbCommand
        Dim WhereClause, WhereClause2 As String
        Dim Oledbconnection1 As OleDb.OleDbConnection
        Dim Oledbdatadapter1 As New OleDb.OleDbDataAdapter
        Dim Dataset1 As New DataSet
        Oledbconnection1 = New OleDb.OleDbConnection(ConnectionString1)
        cmd = New OleDb.OleDbCommand("Quotation", Oledbconnection1)
        cmd.Connection = Oledbconnection1
        Select Case Field
            Case "Stock #"
                WhereClause = Num
                cmd.CommandText = "SELECT * FROM Quotation WHERE StockNum LIKE ? ORDER BY QuoteDate DESC ;"
                cmd.Parameters.AddWithValue("?", If(WhereClause, ""))
            Case "Manf Part #"
                WhereClause = Num
                cmd.CommandText = "SELECT * FROM Quotation WHERE ManfPartNum LIKE ? ORDER BY QuoteDate DESC ;"
                cmd.Parameters.AddWithValue("?", If(WhereClause, ""))
            Case "Part Description"
                WhereClause = Num
                cmd.CommandText = "SELECT * FROM Quotation WHERE PartDescription LIKE ? ORDER BY QuoteDate DESC   ;"
                cmd.Parameters.AddWithValue("?", If(WhereClause, ""))
            Case "QuoteNum"
                WhereClause = Num
                cmd.CommandText = "SELECT * FROM Quotation WHERE QuoteNum LIKE ? ORDER BY StockNum ;"
                cmd.Parameters.AddWithValue("?", If(WhereClause, ""))
            Case "AutoNumber"
                Try
                    ' CInt limits the SQL fragment to an integer, so "42" gives "AutoNumber = 42"
                    ' and "4.6" rounds to 5. Text that CInt cannot convert makes the method fall
                    ' back to a lookup on a fixed dash literal instead of throwing.
                    cmd.CommandText = "SELECT * FROM Quotation WHERE AutoNumber = " & CInt(Num) & " ORDER BY StockNum ;"
                Catch ex As Exception
                    WhereClause = "'" & "--------------" & "'"
                    cmd.CommandText = "SELECT * FROM Quotation WHERE QuoteNum LIKE " & WhereClause & " ORDER BY StockNum ;"
                End Try
            Case "StockNumPO"
                WhereClause = Num
                WhereClause2 = Snum
                ' OLE DB binds "?" placeholders by position, not by name. The quote number must
                ' therefore be added before the stock number to match their order in the SQL.
                cmd.CommandText = "SELECT * FROM Quotation WHERE QuoteNum LIKE ? AND StockNum LIKE ?" _
                & " ORDER BY QuoteDate DESC , StockNum  ;"
                cmd.Parameters.AddWithValue("?", If(WhereClause, ""))
                cmd.Parameters.AddWithValue("?", If(WhereClause2, ""))
            Case "ManfName"
                WhereClause = Num
                cmd.CommandText = "SELECT * FROM Quotation WHERE ManfName LIKE ? ORDER BY StockNum ;"
                cmd.Parameters.AddWithValue("?", If(WhereClause, ""))
            Case "Buyer"
                WhereClause = Num
                cmd.CommandText = "SELECT * FROM Quotation WHERE Buyer LIKE ? ORDER BY QuoteDate DESC ;"
                cmd.Parameters.AddWithValue("?", If(WhereClause, ""))
            Case "PONumShipDate"
                WhereClause = Num
                ' PONumShipDate returns the same lines as QuoteNum, but ordered by DateShip
                ' ascending instead of by StockNum.
                cmd.CommandText = "SELECT * FROM Quotation WHERE QuoteNum LIKE ? ORDER BY DateShip ASC ;"
                cmd.Parameters.AddWithValue("?", If(WhereClause, ""))
        End Select
        Oledbdatadapter1.SelectCommand = cmd
        Dataset1.Clear()
        Oledbdatadapter1.Fill(Dataset1, "Quotation")
        GetQuotationInfo = Dataset1

    End Function

    ''' <summary>
    ''' Deletes only the first header row that matches QuoteNum. The line items in Quotation are not
    ''' touched; DeleteCompleteQuote removes those.
    ''' </summary>
    Public Sub DeleteLastQuoteItemNumInfo(ByVal QuoteNum As String)
        Dim cmd As OleDb.OleDbCommand
        Dim WhereClause As String
        Dim Oledbconnection1 As OleDb.OleDbConnection
        Dim Oledbdatadapter1 As New OleDb.OleDbDataAdapter
        Dim Dataset1 As New DataSet
        Oledbconnection1 = New OleDb.OleDbConnection(ConnectionString1)

        cmd = New OleDb.OleDbCommand("QuoteLastItemNum", Oledbconnection1)
        WhereClause = QuoteNum
        cmd.Connection = Oledbconnection1
        cmd.CommandText = "SELECT  * FROM QuoteLastItemNum WHERE QuoteNum LIKE ?"
        cmd.Parameters.AddWithValue("?", If(WhereClause, ""))
        Oledbdatadapter1.SelectCommand = cmd
        Dataset1.Clear()

        Oledbdatadapter1.Fill(Dataset1, "QuoteLastItemNum")
        If Dataset1.Tables("QuoteLastItemNum").Rows.Count > 0 Then
            Dataset1.Tables("QuoteLastItemNum").Rows(0).Delete()
            Dim Ocb As New OleDb.OleDbCommandBuilder(Oledbdatadapter1)
            Oledbdatadapter1.Update(Dataset1, "QuoteLastItemNum")
        End If

    End Sub

    ''' <summary>
    ''' The row is chosen by AutoNumber alone, so QuoteNum and StockNum have no effect on which line
    ''' is deleted. Because AutoNumber is an Integer, the concatenated SQL contains only digits and
    ''' possibly a minus sign.
    ''' </summary>
    Public Sub DeleteQuoteLineItem(ByVal QuoteNum As String, ByVal StockNum As String, ByVal AutoNumber As Integer)
        Dim cmd As OleDb.OleDbCommand
        Dim WhereClause1, WhereClause2 As String
        Dim Oledbconnection1 As OleDb.OleDbConnection
        Dim Oledbdatadapter1 As New OleDb.OleDbDataAdapter
        Dim Dataset1 As New DataSet
        Oledbconnection1 = New OleDb.OleDbConnection(ConnectionString1)

        cmd = New OleDb.OleDbCommand("Quotation", Oledbconnection1)
        WhereClause1 = "'" & QuoteNum & "'"
        WhereClause2 = "'" & StockNum & "'"
        cmd.Connection = Oledbconnection1
        cmd.CommandText = "SELECT  * FROM Quotation WHERE AutoNumber  = " & AutoNumber & " ;"
        Oledbdatadapter1.SelectCommand = cmd
        Dataset1.Clear()

        Oledbdatadapter1.Fill(Dataset1, "Quotation")
        If Dataset1.Tables("Quotation").Rows.Count > 0 Then
            Dataset1.Tables("Quotation").Rows(0).Delete()
            Dim Ocb As New OleDb.OleDbCommandBuilder(Oledbdatadapter1)
            Oledbdatadapter1.Update(Dataset1, "Quotation")
        End If

    End Sub
    ''' <summary>
    ''' Finds the most recent quote line for the stock number by QuoteDate and returns its UnitCost.
    ''' The ByRef QuoteNum receives that line's quote number, is left as passed when that column is
    ''' null, and is set to "" when no line exists.
    ''' </summary>
    Public Function GetLastQuoteItemCost(ByVal StockNum As String, ByRef QuoteNum As String) As Single
        'must return cost for qouted part
        Dim CmdQuotation As OleDb.OleDbCommand
        Dim WhereClause As String
        Dim Oledbconnection1 As OleDb.OleDbConnection
        Dim Oledbdatadapter1 As New OleDb.OleDbDataAdapter
        Dim Dataset1 As New DataSet
        Oledbconnection1 = New OleDb.OleDbConnection(ConnectionString1)
        CmdQuotation = New OleDb.OleDbCommand("Quotation", Oledbconnection1)
        CmdQuotation.Connection = Oledbconnection1
        WhereClause = StockNum
        CmdQuotation.CommandText = "SELECT QuoteDate , StockNum ,UnitCost , QuoteNum  FROM Quotation WHERE StockNum LIKE ? ORDER BY QuoteDate DESC;"
        CmdQuotation.Parameters.AddWithValue("?", If(WhereClause, ""))
        Oledbdatadapter1.SelectCommand = CmdQuotation
        Dataset1.Clear()
        Oledbdatadapter1.Fill(Dataset1, "Quotation")
        If Dataset1.Tables("Quotation").Rows.Count > 0 Then
            If CheckNull(Dataset1.Tables("Quotation").Rows(0).Item("QuoteNum")) = False Then
                QuoteNum = Dataset1.Tables("Quotation").Rows(0).Item("QuoteNum")
            End If
            Return Dataset1.Tables("Quotation").Rows(0).Item("UnitCost")

        Else
            QuoteNum = ""
            Return CSng(0)
        End If
    End Function
    ''' <summary>
    ''' Returns the raw header rows for the quote, with no filtering beyond the LIKE match, in a
    ''' table named QuoteLastItemNum.
    ''' </summary>
    Public Function GetQuoteLastItemNum(ByVal QuoteNum As String) As DataSet

        Dim CmdHead As OleDb.OleDbCommand
        Dim WhereClause As String
        Dim Rowcol As DataRowCollection
        Dim Oledbconnection1 As OleDb.OleDbConnection
        Dim Oledbdatadapter1 As New OleDb.OleDbDataAdapter
        Dim Dataset1 As New DataSet
        Oledbconnection1 = New OleDb.OleDbConnection(ConnectionString1)
        CmdHead = New OleDb.OleDbCommand("QuoteLastItemNum", Oledbconnection1)
        CmdHead.Connection = Oledbconnection1
        WhereClause = QuoteNum
        CmdHead.CommandText = "SELECT * FROM QuoteLastItemNum WHERE QuoteNum LIKE ? ORDER BY QuoteNum DESC;"
        CmdHead.Parameters.AddWithValue("?", If(WhereClause, ""))
        Oledbdatadapter1.SelectCommand = CmdHead
        Dataset1.Clear()
        Oledbdatadapter1.Fill(Dataset1, "QuoteLastItemNum")
        GetQuoteLastItemNum = Dataset1
    End Function
    ''' <summary>
    ''' Returns "" both when the quote has no header row and when its footer is null. Callers cannot
    ''' tell these two cases apart.
    ''' </summary>
    Public Function GetQuoteFooter(ByVal QuoteNum As String) As String
        Dim CmdHead As OleDb.OleDbCommand
        Dim WhereClause As String
        Dim Rowcol As DataRowCollection
        Dim Oledbconnection1 As OleDb.OleDbConnection
        Dim Oledbdatadapter1 As New OleDb.OleDbDataAdapter
        Dim Dataset1 As New DataSet
        Oledbconnection1 = New OleDb.OleDbConnection(ConnectionString1)
        CmdHead = New OleDb.OleDbCommand("QuoteLastItemNum", Oledbconnection1)
        CmdHead.Connection = Oledbconnection1
        WhereClause = QuoteNum
        CmdHead.CommandText = "SELECT * FROM QuoteLastItemNum WHERE QuoteNum LIKE ? ORDER BY QuoteNum DESC;"
        CmdHead.Parameters.AddWithValue("?", If(WhereClause, ""))
        Oledbdatadapter1.SelectCommand = CmdHead
        Dataset1.Clear()
        Oledbdatadapter1.Fill(Dataset1, "QuoteLastItemNum")
        If Dataset1.Tables("QuoteLastItemNum").Rows.Count = 0 Then
            Return ""
        End If
        If CheckNull(Dataset1.Tables("QuoteLastItemNum").Rows(0).Item("QuoteFooter")) = False Then
            Return CStr(Dataset1.Tables("QuoteLastItemNum").Rows(0).Item("QuoteFooter"))
        Else
            Return ""
        End If
    End Function
    ''' <summary>
    ''' Searches one column, chosen by SearchWhat, for KeySearch, which is first normalised by
    ''' LikePatternValue. Most modes pass the rows through SelectDistinct keyed on the searched
    ''' column. PartDescriptionND returns the full rows instead.
    ''' </summary>
    Public Function SearchQuotation(ByVal KeySearch As String, ByVal SearchWhat As String) As DataSet
        Dim cmd As OleDb.OleDbCommand
        Dim WhereClause As String
        Dim Oledbconnection1 As OleDb.OleDbConnection
        Dim Oledbdatadapter1 As New OleDb.OleDbDataAdapter
        Dim Dataset1 As New DataSet
        Dim Dataset2 As New DataSet
        Dim POCanCeled As Boolean
        Oledbconnection1 = New OleDb.OleDbConnection(ConnectionString1)
        cmd = New OleDb.OleDbCommand("Quotation", Oledbconnection1)
        POCanCeled = False
        cmd.Connection = Oledbconnection1
        Select Case SearchWhat
            Case "QuoteNum"
                cmd.CommandText = "SELECT  * FROM Quotation WHERE QuoteNum LIKE ?"
                ' LikePatternValue adds no wildcards, so any pattern characters must already be in
                ' the caller's text.
                cmd.Parameters.AddWithValue("?", LikePatternValue(KeySearch))
            Case "StockNum"
                cmd.CommandText = "SELECT  * FROM Quotation WHERE StockNum LIKE ?"
                cmd.Parameters.AddWithValue("?", LikePatternValue(KeySearch))
            Case "ManfPartNum"
                cmd.CommandText = "SELECT  * FROM Quotation WHERE ManfPartNum LIKE ?"
                cmd.Parameters.AddWithValue("?", LikePatternValue(KeySearch))
            Case "ManfName"
                cmd.CommandText = "SELECT *  FROM Quotation WHERE ManfName LIKE ?"
                cmd.Parameters.AddWithValue("?", LikePatternValue(KeySearch))
            Case "Buyer"
                cmd.CommandText = "SELECT  * FROM Quotation WHERE Buyer LIKE ?"
                cmd.Parameters.AddWithValue("?", LikePatternValue(KeySearch))
            Case "PartDescription"
                cmd.CommandText = "SELECT  * FROM Quotation WHERE PartDescription LIKE ?"
                cmd.Parameters.AddWithValue("?", LikePatternValue(KeySearch))
            Case "PartDescriptionND"
                cmd.CommandText = "SELECT  * FROM Quotation WHERE PartDescription LIKE ?"
                cmd.Parameters.AddWithValue("?", LikePatternValue(KeySearch))
            Case "AllOpenPo"
                ' Concatenating a Boolean gives its text, so the statement becomes "POCanceled =
                ' False AND LineItemClosed = False ORDER BY QuoteNum".
                cmd.CommandText = "SELECT  * FROM Quotation WHERE POCanceled =  " & POCanCeled & " AND " _
                & " LineItemClosed = " & POCanCeled & " ORDER BY QuoteNum ;"
        End Select
        Oledbdatadapter1.SelectCommand = cmd
        Dataset1.Clear()
        Oledbdatadapter1.Fill(Dataset1, "Quotation")
        Select Case SearchWhat
            Case "QuoteNum"
                Dataset2 = SelectDistinct(Dataset1.Tables("Quotation"), "Quotation", "QuoteNum")
                SearchQuotation = Dataset2
            Case "StockNum"
                Dataset2 = SelectDistinct(Dataset1.Tables("Quotation"), "Quotation", "StockNum")
                SearchQuotation = Dataset2
            Case "ManfPartNum"
                Dataset2 = SelectDistinct(Dataset1.Tables("Quotation"), "Quotation", "ManfPartNum")
                SearchQuotation = Dataset2
            Case "ManfName"
                Dataset2 = SelectDistinct(Dataset1.Tables("Quotation"), "Quotation", "ManfName")
                SearchQuotation = Dataset2
            Case "Buyer"
                Dataset2 = SelectDistinct(Dataset1.Tables("Quotation"), "Quotation", "Buyer")
                SearchQuotation = Dataset2
            Case "PartDescription"
                Dataset2 = SelectDistinct(Dataset1.Tables("Quotation"), "Quotation", "PartDescription")
                SearchQuotation = Dataset2
            Case "PartDescriptionND"
                SearchQuotation = Dataset1
            Case "AllOpenPo"
                ' Open-PO results are reduced through SelectDistinct keyed on QuoteNum, as in the
                ' QuoteNum mode.
                Dataset2 = SelectDistinct(Dataset1.Tables("Quotation"), "Quotation", "QuoteNum")
                SearchQuotation = Dataset2
            Case Else
                SearchQuotation = Dataset1
        End Select

    End Function

    ''' <summary>
    ''' Trims the key and, if it is wrapped in one pair of matching single or double quotes, strips
    ''' them and collapses doubled inner quotes. For example, 'AB''C' becomes AB'C. A lone quote
    ''' character is shorter than two characters and stays as it is; Nothing becomes "".
    ''' </summary>
    Private Function LikePatternValue(ByVal KeySearch As String) As String
        If KeySearch Is Nothing Then
            Return ""
        End If
        Dim Value As String = Trim(KeySearch)
        If Value.Length >= 2 AndAlso Value.StartsWith("'") AndAlso Value.EndsWith("'") Then
            Value = Value.Substring(1, Value.Length - 2).Replace("''", "'")
        ElseIf Value.Length >= 2 AndAlso Value.StartsWith("""") AndAlso Value.EndsWith("""") Then
            Value = Value.Substring(1, Value.Length - 2).Replace("""""", """")
        End If
        Return Value
    End Function

    ''' <summary>
    ''' Returns a numeric column value as Single, treating a null column as 0.
    ''' </summary>
    Private Function NullToZero(ByVal Value As Object) As Single
        If IsDBNull(Value) Then
            Return 0
        End If
        ' Non-null values go through CSng, so the numeric text "2.5" becomes 2.5 and non-numeric
        ' text throws.
        Return CSng(Value)
    End Function


    ''' <summary>
    ''' Edits the single line whose AutoNumber matches, using the same array layout as
    ''' AddNewQuoteInfo. Quote-level and shipping fields are not changed here;
    ''' ChangeALLQuoteLineItemInfo handles those. OldQuoteNum does not take part in finding the row.
    ''' </summary>
    Public Sub ChangeQuoteLineItemInfo(ByVal OldQuoteNum As String, ByVal Infoary As Array, ByVal AutoNumber As Integer, ByVal PurchaseUnits As String, ByVal InventoryUnits As String, ByVal Purchase_InventoryUnits As Integer)
        Dim cmd As OleDb.OleDbCommand
        Dim builder As OleDb.OleDbCommandBuilder
        Dim Selectstr As String
        Dim WhereClause As String
        Dim Oledbconnection1 As OleDb.OleDbConnection
        Dim Oledbdatadapter1 As New OleDb.OleDbDataAdapter
        Dim Dataset1 As New DataSet
        Oledbconnection1 = New OleDb.OleDbConnection(ConnectionString1)
        cmd = New OleDb.OleDbCommand("Quotation", Oledbconnection1)
        cmd.Connection = Oledbconnection1
        '-----Get Current Field Values For Item------------------------------------------
        Selectstr = "'" & OldQuoteNum & "'"
        WhereClause = "'" & Infoary(3) & "'"
        cmd.CommandText = "SELECT *  FROM Quotation WHERE AutoNumber = " & AutoNumber & " ORDER BY StockNum ;"
        Oledbdatadapter1.SelectCommand = cmd
        Dataset1.Clear()
        Oledbdatadapter1.Fill(Dataset1, "Quotation")
        ' An unknown AutoNumber leaves the database unchanged.
        If Dataset1.Tables("Quotation").Rows.Count = 0 Then
            Exit Sub
        End If
        Dataset1.Tables("Quotation").Rows(0).BeginEdit()

        If Len(Trim(Infoary(4))) > 0 Then
            Dataset1.Tables("Quotation").Rows(0).Item("ManfName") = Infoary(4)
        Else
            ' A blank entry replaces a stored non-null value with a single space rather than null,
            ' and a column that is already null stays null. Clearing a manufacturer name therefore
            ' stores " ".
            If CheckNull(Dataset1.Tables("Quotation").Rows(0).Item("ManfName")) = False Then
                Dataset1.Tables("Quotation").Rows(0).Item("ManfName") = " "
            End If
        End If
        If Len(Trim(Infoary(5))) > 0 Then
            Dataset1.Tables("Quotation").Rows(0).Item("PartDescription") = Infoary(5)
        Else
            If CheckNull(Dataset1.Tables("Quotation").Rows(0).Item("PartDescription")) = False Then
                Dataset1.Tables("Quotation").Rows(0).Item("PartDescription") = " "
            End If
        End If
        If Len(Trim(Infoary(7))) > 0 Then
            Dataset1.Tables("Quotation").Rows(0).Item("PartDateCode") = Infoary(7)
        Else
            If CheckNull(Dataset1.Tables("Quotation").Rows(0).Item("PartDateCode")) = False Then
                Dataset1.Tables("Quotation").Rows(0).Item("PartDateCode") = " "
            End If
        End If

        If Len(Trim(Infoary(8))) > 0 Then
            Dataset1.Tables("Quotation").Rows(0).Item("BuyForWhich") = Infoary(8)
        Else
            If CheckNull(Dataset1.Tables("Quotation").Rows(0).Item("BuyForWhich")) = False Then
                Dataset1.Tables("Quotation").Rows(0).Item("BuyForWhich") = " "
            End If
        End If
        ' A blank weight resets the stored weight to 0, matching the insert path.
        If Len(Trim(Infoary(9))) > 0 Then
            Dataset1.Tables("Quotation").Rows(0).Item("Weight") = Infoary(9)
        Else
            Dataset1.Tables("Quotation").Rows(0).Item("Weight") = 0
        End If
        ' Blank numeric entries leave the stored Qty, UnitCost and TotalCost as they are. These
        ' fields cannot be cleared through this method.
        If Len(Trim(Infoary(11))) > 0 Then
            Dataset1.Tables("Quotation").Rows(0).Item("Qty") = CInt(Infoary(11))
        End If

        If Len(Trim(Infoary(12))) > 0 Then
            Dataset1.Tables("Quotation").Rows(0).Item("UnitCost") = CSng(Infoary(12))
        End If
       
        If Len(Trim(Infoary(14))) > 0 Then
            Dataset1.Tables("Quotation").Rows(0).Item("Comment") = Infoary(14)
        Else
            If CheckNull(Dataset1.Tables("Quotation").Rows(0).Item("Comment")) = False Then
                Dataset1.Tables("Quotation").Rows(0).Item("Comment") = " "
            End If
        End If
        If Len(Trim(Infoary(15))) > 0 Then
            Dataset1.Tables("Quotation").Rows(0).Item("TotalCost") = CSng(Infoary(15))
        End If
        If Len(Trim(Infoary(16))) > 0 Then
            Dataset1.Tables("Quotation").Rows(0).Item("VendorInternalPartNum") = Infoary(16)
        Else
            If CheckNull(Dataset1.Tables("Quotation").Rows(0).Item("VendorInternalPartNum")) = False Then
                Dataset1.Tables("Quotation").Rows(0).Item("VendorInternalPartNum") = " "
            End If
        End If
        ' Taxable is rewritten only while sales tax is enabled. A blank index 17 then sets it to
        ' False.
        If UseSalesTaxFlag = 1 Then
            If Infoary(17) = "1" Then
                Dataset1.Tables("Quotation").Rows(0).Item("Taxable") = True
            Else
                Dataset1.Tables("Quotation").Rows(0).Item("Taxable") = False
            End If
        End If

        If Infoary(18) = "1" Then
            Dataset1.Tables("Quotation").Rows(0).Item("SingleLotBid") = True
        Else
            Dataset1.Tables("Quotation").Rows(0).Item("SingleLotBid") = False
        End If

        If Len(Trim(Infoary(33))) > 0 Then
            Dataset1.Tables("Quotation").Rows(0).Item("DateShip") = CDate(Infoary(33))
        End If

        If Len(Trim(Infoary(34))) > 0 Then
            Dataset1.Tables("Quotation").Rows(0).Item("LeadTime") = CInt(Infoary(34))
        End If
        If Len(Trim(Infoary(48))) > 0 Then
            Dataset1.Tables("Quotation").Rows(0).Item("CostCode") = Infoary(48)
        End If
        ' Unlike the insert, a blank marked-up price keeps the stored value here instead of
        ' writing 0.
        If Len(Trim(Infoary(47))) > 0 Then
            Dataset1.Tables("Quotation").Rows(0).Item("MarkedUpSellingPrice") = CSng(Infoary(47))
        End If

      
        If Len(Trim(Infoary(40))) > 0 Then
            Dataset1.Tables("Quotation").Rows(0).Item("OemSellingPrice") = CSng(Infoary(40))
        End If
        If Len(Trim(PurchaseUnits)) > 0 Then
            Dataset1.Tables("Quotation").Rows(0).Item("PurchaseUnits") = PurchaseUnits
        End If
        If Len(Trim(InventoryUnits)) > 0 Then
            Dataset1.Tables("Quotation").Rows(0).Item("InventoryUnits") = InventoryUnits
        End If
        ' The conversion factor is always overwritten, so callers must pass the current value even
        ' when the units are not changing.
        Dataset1.Tables("Quotation").Rows(0).Item("Purchase_InventoryUnits") = Purchase_InventoryUnits
        Dataset1.Tables("Quotation").Rows(0).EndEdit()
        builder = New OleDb.OleDbCommandBuilder(Oledbdatadapter1)
        Oledbdatadapter1.Update(Dataset1, "Quotation")
    End Sub
  
    ''' <summary>
    ''' Returns SelectDistinct output for lines whose StockNum or ManfPartNum matches Num. Any other
    ''' SearchWhat returns a new DataSet that has no tables.
    ''' </summary>
    Public Function CheckQuoteForPartNum(ByVal Num As String, ByVal SearchWhat As String) As DataSet
        Dim cmd As OleDb.OleDbCommand
        Dim WhereClause As String
        Dim Oledbconnection1 As OleDb.OleDbConnection
        Dim Oledbdatadapter1 As New OleDb.OleDbDataAdapter
        Dim Dataset1 As New DataSet
        Dim Dataset2 As New DataSet
        Dim POCanCeled As Boolean
        Oledbconnection1 = New OleDb.OleDbConnection(ConnectionString1)
        cmd = New OleDb.OleDbCommand("Quotation", Oledbconnection1)
        POCanCeled = False
        cmd.Connection = Oledbconnection1
        WhereClause = Num
        ' The parameter is added before the SQL is chosen. Both statements use exactly one
        ' placeholder, so the single value fits either one.
        cmd.Parameters.AddWithValue("?", If(WhereClause, ""))
        Select Case SearchWhat
            Case "StockNum"
                cmd.CommandText = "SELECT  * FROM Quotation WHERE StockNum LIKE ?"
            Case "ManfPartNum"
                cmd.CommandText = "SELECT  * FROM Quotation WHERE ManfPartNum LIKE ?"
        End Select
        Oledbdatadapter1.SelectCommand = cmd
        Dataset1.Clear()
        Oledbdatadapter1.Fill(Dataset1, "Quotation")
        Select Case SearchWhat
            Case "StockNum"
                Dataset2 = SelectDistinct(Dataset1.Tables("Quotation"), "Quotation", "StockNum")
                CheckQuoteForPartNum = Dataset2
            Case "ManfPartNum"
                Dataset2 = SelectDistinct(Dataset1.Tables("Quotation"), "Quotation", "ManfPartNum")
                CheckQuoteForPartNum = Dataset2
            Case Else
                CheckQuoteForPartNum = Dataset2
        End Select
    End Function


    ''' <summary>
    ''' Deletes every line of the quote in one Update. The header row in QuoteLastItemNum stays;
    ''' DeleteLastQuoteItemNumInfo removes it.
    ''' </summary>
    Public Sub DeleteCompleteQuote(ByVal QuoteNum As String)
        Dim cmd As OleDb.OleDbCommand
        Dim I As Integer
        Dim WhereClause As String
        Dim Oledbconnection1 As OleDb.OleDbConnection
        Dim Oledbdatadapter1 As New OleDb.OleDbDataAdapter
        Dim Dataset1 As New DataSet
        Oledbconnection1 = New OleDb.OleDbConnection(ConnectionString1)

        cmd = New OleDb.OleDbCommand("Quotation", Oledbconnection1)
        WhereClause = QuoteNum
        cmd.Connection = Oledbconnection1
        cmd.CommandText = "SELECT  * FROM Quotation WHERE QuoteNum LIKE ? ;"
        cmd.Parameters.AddWithValue("?", If(WhereClause, ""))
        Oledbdatadapter1.SelectCommand = cmd
        Dataset1.Clear()

        Oledbdatadapter1.Fill(Dataset1, "Quotation")
        If Dataset1.Tables("Quotation").Rows.Count > 0 Then
            ' Rows loaded by Fill are only marked Deleted and remain in the collection, so the
            ' indexes do not shift while this loop runs.
            For i = 1 To Dataset1.Tables("Quotation").Rows.Count
                Dataset1.Tables("Quotation").Rows(i - 1).Delete()
            Next
            Dim Ocb As New OleDb.OleDbCommandBuilder(Oledbdatadapter1)
            Oledbdatadapter1.Update(Dataset1, "Quotation")
        End If


    End Sub
    Public Function GetQuotationWithOutPOInfo() As DataSet
        Dim cmd As OleDb.OleDbCommand
        Dim Oledbconnection1 As OleDb.OleDbConnection
        Dim Oledbdatadapter1 As New OleDb.OleDbDataAdapter
        Dim Dataset1 As New DataSet
        Dim Pocanceled As Boolean
        Oledbconnection1 = New OleDb.OleDbConnection(ConnectionString1)
        cmd = New OleDb.OleDbCommand("QuoteLastItemNum", Oledbconnection1)
        Pocanceled = False
        cmd.Connection = Oledbconnection1
        ' The Boolean concatenates as the text False, giving "PoCreated = False". Header rows
        ' whose PoCreated is null do not match that comparison.
        cmd.CommandText = "SELECT * FROM QuoteLastItemNum WHERE PoCreated  = " & Pocanceled

        Oledbdatadapter1.SelectCommand = cmd
        Dataset1.Clear()
        Oledbdatadapter1.Fill(Dataset1, "QuoteLastItemNum")
        GetQuotationWithOutPOInfo = Dataset1

    End Function

    ''' <summary>
    ''' Marks the quote's first header row as having a PO. PoNum is stored only when non-blank;
    ''' PoCreated is set to True in every case where a header row exists.
    ''' </summary>
    Public Sub MarkQuotationWithPONumber(ByVal QuoteNum As String, ByVal PoNum As String)
        Dim cmd As OleDb.OleDbCommand
        Dim builder As OleDb.OleDbCommandBuilder
        Dim WhereClause As String
        Dim Oledbconnection1 As OleDb.OleDbConnection
        Dim Oledbdatadapter1 As New OleDb.OleDbDataAdapter
        Dim Dataset1 As New DataSet
        Oledbconnection1 = New OleDb.OleDbConnection(ConnectionString1)
        cmd = New OleDb.OleDbCommand("QuoteLastItemNum", Oledbconnection1)
        WhereClause = QuoteNum
        cmd.Connection = Oledbconnection1
        cmd.CommandText = "SELECT * FROM QuoteLastItemNum WHERE QuoteNum LIKE ? ORDER BY QuoteNum ;"
        cmd.Parameters.AddWithValue("?", If(WhereClause, ""))
        Oledbdatadapter1.SelectCommand = cmd
        Dataset1.Clear()
        Oledbdatadapter1.Fill(Dataset1, "QuoteLastItemNum")
        ' With no header row the quote is not marked. Such a quote is also absent from
        ' GetQuotationWithOutPOInfo, since that method reads header rows.
        If Dataset1.Tables("QuoteLastItemNum").Rows.Count = 0 Then
            Exit Sub
        End If
        Dataset1.Tables("QuoteLastItemNum").Rows(0).BeginEdit()
        If Len(Trim(PoNum)) > 0 Then
            Dataset1.Tables("QuoteLastItemNum").Rows(0).Item("PoNum") = PoNum
        End If

        Dataset1.Tables("QuoteLastItemNum").Rows(0).Item("PoCreated") = True
        
        Dataset1.Tables("QuoteLastItemNum").Rows(0).EndEdit()
        builder = New OleDb.OleDbCommandBuilder(Oledbdatadapter1)
        Oledbdatadapter1.Update(Dataset1, "QuoteLastItemNum")
    End Sub
   ''' <summary>
   ''' Returns the supplier from the newest quote line for the stock number by QuoteDate. It returns
   ''' "" when there is no line or when that line's supplier is null.
   ''' </summary>
   Public Function GetLastQuoteSupplier(ByVal StockNum As String) As String
        Dim CmdQuotation As OleDb.OleDbCommand
        Dim WhereClause As String
        Dim Oledbconnection1 As OleDb.OleDbConnection
        Dim Oledbdatadapter1 As New OleDb.OleDbDataAdapter
        Dim Dataset1 As New DataSet
        Oledbconnection1 = New OleDb.OleDbConnection(ConnectionString1)
        CmdQuotation = New OleDb.OleDbCommand("Quotation", Oledbconnection1)
        CmdQuotation.Connection = Oledbconnection1
        WhereClause = StockNum
        CmdQuotation.CommandText = "SELECT QuoteDate , StockNum ,SupplierName  FROM Quotation WHERE StockNum  LIKE ? ORDER BY QuoteDate DESC;"
        CmdQuotation.Parameters.AddWithValue("?", If(WhereClause, ""))
        Oledbdatadapter1.SelectCommand = CmdQuotation
        Dataset1.Clear()
        Oledbdatadapter1.Fill(Dataset1, "Quotation")
        If Dataset1.Tables("Quotation").Rows.Count > 0 Then
            If CheckNull(Dataset1.Tables("Quotation").Rows(0).Item("SupplierName")) = False Then
                Return Dataset1.Tables("Quotation").Rows(0).Item("SupplierName")
            Else
                Return ""
            End If
        Else
            Return ""
        End If
   End Function
End Class
End Namespace
