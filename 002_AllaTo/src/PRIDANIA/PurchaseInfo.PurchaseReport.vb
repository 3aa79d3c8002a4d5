Imports VB = Microsoft.VisualBasic
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports RTBExVB
Imports System.IO.Ports
Imports System.Data.OleDb
Imports AllaTo.QBFC

Namespace PRIDANIA
Partial Public Class PurchaseInfo

#Region " ******  Purchase Report ****** "

    ''' <summary>
    ''' This method builds one SELECT from PurchaseReportOpt (the report kind),
    ''' PurchaseReportDateRangeOpt (0 none, 1 on or before start, 2 on or after start, 3 between)
    ''' and PurchaseReportPaidOpt (0 no check, 1 paid, 2 unpaid). It runs the query through OleDb
    ''' and returns a DataSet whose table is named Purchase. Depending on the option,
    ''' PurchaseReportNum carries a stock number, PO prefix, invoice, cost threshold, cost code or
    ''' text value.
    ''' </summary>
    Public Function GetPurchaseReportInfo(ByVal PurchaseReportOpt As Integer, ByVal PurchaseReportDateRangeOpt As Integer, ByVal PurchaseReportStartDate As Date, ByVal PurchaseReportEndDate As Date, ByVal PurchaseReportBuyer As String, ByVal PurchaseReportSupplier As String, ByVal PurchaseReportCostCode As String, ByVal PurchaseReportNum As String, ByVal PurchaseReportPaidOpt As Integer, ByVal PurchaseReportWarehouseNum As String) As DataSet
        ' The adapter is created with no command. Its SelectCommand is assigned only after the
        ' Select Case below has chosen the query text, and Fill then runs that command.
        Dim PurchaseAdapter As New OleDbDataAdapter
        ' Nothing in this method assigns PurchaseSet. The Case Else at the end returns it, so a
        ' report option with no Case in the closing Select Case gives the caller Nothing instead
        ' of a DataSet.
        Dim PurchaseSet As DataSet
        ' PurchaseSet2 receives every query result. The options that return line rows hand this
        ' same object back to the caller, and the others pass its Purchase table to
        ' SelectDistinct.
        Dim PurchaseSet2 As New DataSet()
        ' The connection string comes from ConnectionString1, which this method reads but never
        ' changes. The connection is not opened here, because Fill opens and closes it around the
        ' query.
        Dim PurchaseConnection As OleDbConnection = New OleDbConnection(ConnectionString1)
        ' The text passed here is replaced by whichever branch below matches the chosen options.
        Dim PurchaseCommand As New OleDbCommand("Purchase", PurchaseConnection)
        ' PaidInFull starts True, and only PurchaseReportPaidOpt 1 and 2 set it. Any other nonzero
        ' value still takes the joined branches and filters on paid orders.
        Dim PaidInFull As Boolean = True
        ' Variable holds the LineItemClosed value written into the SQL text for options 5, 6 and
        ' 8. Each of those cases assigns it before any branch reads it, and no other option uses
        ' it.
        Dim Variable As Boolean
        ' Parameters holds a complete SQL string literal, quotes included, so a branch can append
        ' it directly after LIKE. Only the options that assign it read it. Options 3, 5 to 8, 12
        ' to 14 and 26 never touch it.
        Dim Parameters As String
        ' TrueValue, FalseValue, Variable and PaidInFull are concatenated into the SQL text, where
        ' VB renders them as True and False. Access SQL reads those words as boolean literals.
        Dim TrueValue As Boolean = True
        ' FalseValue is read only in option 17. There it fixes DropShipItem and LineItemClosed to
        ' False in the SQL text.
        Dim FalseValue As Boolean = False

        ' This assigns the same connection the constructor already gave the command, so the
        ' command and the adapter both work through PurchaseConnection.
        PurchaseCommand.Connection = PurchaseConnection

        'Run Purchase Report
        Try
            ' Format turns each date into text in ComputerDateFormat, and the assignment converts
            ' that text straight back to a Date. Only what survives that round trip reaches the #
            ' literals below. For example, if the format has no time part, any time of day on the
            ' input is lost. If either step throws, the empty Catch discards the error and both
            ' dates keep the values the caller passed in.
            PurchaseReportStartDate = VB.Format(PurchaseReportStartDate, ComputerDateFormat)
            ' The end date is read only by the Between branches (range option 3). The Before and
            ' After branches compare against the start date alone.
            PurchaseReportEndDate = VB.Format(PurchaseReportEndDate, ComputerDateFormat)
        Catch ex As Exception

        End Try

        ' Each Case writes CommandText for one pairing of paid option and range option. A report
        ' option with no Case here, or a range value its Case never tests, leaves CommandText at
        ' the constructor text Purchase when Fill runs.
        Select Case PurchaseReportOpt
            ' Option 1 filters on StockNum. The closing Select Case returns its matched lines
            ' unchanged, one row per purchase line.
            Case 1  'Stock #
                ' Doubling single quotes keeps a value such as O'Neil inside one literal:
                ' 'O''Neil'. No % is appended, so LIKE behaves as an exact match unless the text
                ' itself contains % or _, which are left as typed. An empty value gives '', which
                ' matches empty text but not Null.
                Parameters = CStr("'" & VB.Replace(PurchaseReportNum, "'", "''") & "'")
                ' Paid option 0 queries Purchase alone. Any other value goes to the Else, which
                ' joins PoLastItemNum to read the order's PaidInFull flag.
                If PurchaseReportPaidOpt = 0 Then   'no Paid check
                    ' The four range tests are separate If blocks rather than ElseIf.
                    ' PurchaseReportDateRangeOpt holds a single value, so at most one block
                    ' assigns CommandText, and a value outside 0 to 3 assigns none.
                    If PurchaseReportDateRangeOpt = 0 Then  'No date range
                        ' The no-paid branches read Purchase alone, so lines with no PoLastItemNum
                        ' row still appear here but vanish once a paid option is chosen.
                        PurchaseCommand.CommandText = CStr("SELECT * FROM Purchase " & _
                                                        " WHERE StockNum LIKE " & Parameters & _
                                                       " ORDER BY PoDate ASC ;")
                    End If
                    ' Before is inclusive: a PoDate equal to the start date is kept.
                    If PurchaseReportDateRangeOpt = 1 Then   'Before
                        ' Worked case: stock number A1 with range 1 produces WHERE StockNum LIKE
                        ' 'A1' AND PoDate <= #start# ORDER BY PoDate ASC. Here start is the Date
                        ' as VB renders it when concatenated into the string.
                        PurchaseCommand.CommandText = CStr("SELECT * FROM Purchase " & _
                                                        " WHERE StockNum LIKE " & Parameters & _
                                                       " AND PoDate <= #" & PurchaseReportStartDate & "# ORDER BY PoDate ASC ;")
                    End If
                    ' After is inclusive of the start date as well.
                    If PurchaseReportDateRangeOpt = 2 Then   'After
                        ' Range 2 mirrors range 1 with >=. A line dated exactly on the start date
                        ' therefore appears under both Before and After.
                        PurchaseCommand.CommandText = CStr("SELECT * FROM Purchase " & _
                                                        " WHERE StockNum LIKE " & Parameters & _
                                                       " AND PoDate >= #" & PurchaseReportStartDate & "# ORDER BY PoDate ASC ;")
                    End If
                    ' BETWEEN includes both the start and the end date.
                    If PurchaseReportDateRangeOpt = 3 Then   'Between
                        ' BETWEEN compares against the exact instants in the two literals. If
                        ' PoDate values carry a time of day and the end literal has none, a line
                        ' later on the end day falls outside the range.
                        PurchaseCommand.CommandText = CStr("SELECT * FROM Purchase " & _
                                                        " WHERE StockNum LIKE " & Parameters & _
                                                       " AND PoDate BETWEEN #" & PurchaseReportStartDate & "# AND #" & PurchaseReportEndDate & "# ORDER BY PoDate ASC ;")
                    End If

                Else
                    ' The paid choice changes only the PaidInFull literal. The query shape for the
                    ' paid and unpaid options is otherwise identical.
                    If PurchaseReportPaidOpt = 1 Then   'Paid             
                        ' This restates the value PaidInFull was declared with. Option 1 and any
                        ' other nonzero paid value besides 2 therefore write the same True
                        ' literal.
                        PaidInFull = True
                    End If
                    ' Paid option 2 is the only path that writes False into the PaidInFull test,
                    ' and so the only way to list lines of unpaid orders.
                    If PurchaseReportPaidOpt = 2 Then   'UnPaid 
                        PaidInFull = False
                    End If
                    ' The joined branches return every Purchase column plus
                    ' PoLastItemNum.PaidInFull. With paid option 1, that extra column reads True
                    ' in every returned row.
                    If PurchaseReportDateRangeOpt = 0 Then  'No date range
                        ' The INNER JOIN keeps only lines whose PoNum has a row in PoLastItemNum.
                        ' PaidInFull comes from that order-level row, so all lines of one order
                        ' pass or fail the paid test together.
                        PurchaseCommand.CommandText = CStr("SELECT Purchase.* , PoLastItemNum.PaidInFull" & _
                                                       " FROM Purchase INNER JOIN PoLastItemNum ON PoLastItemNum.PoNum =  Purchase.PoNum " & _
                                                        " WHERE Purchase.StockNum LIKE " & Parameters & "  AND PoLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Purchase.PoDate ASC ;")
                    End If
                    ' Columns carry the Purchase. prefix here because both joined tables have a
                    ' PoNum column. An unprefixed PoNum in a joined query would be ambiguous.
                    If PurchaseReportDateRangeOpt = 1 Then   'Before
                        PurchaseCommand.CommandText = CStr("SELECT Purchase.* , PoLastItemNum.PaidInFull" & _
                                                     " FROM Purchase INNER JOIN PoLastItemNum ON PoLastItemNum.PoNum =  Purchase.PoNum " & _
                                                     " WHERE Purchase.StockNum LIKE " & Parameters & " AND Purchase.PoDate <= #" & PurchaseReportStartDate & "# AND PoLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Purchase.PoDate ASC ;")
                    End If
                    ' The date test and the paid test are joined with AND. A line must be on or
                    ' after the start date and also belong to an order whose PaidInFull equals the
                    ' chosen literal.
                    If PurchaseReportDateRangeOpt = 2 Then   'After
                        PurchaseCommand.CommandText = CStr("SELECT Purchase.* , PoLastItemNum.PaidInFull" & _
                                                    " FROM Purchase INNER JOIN PoLastItemNum ON PoLastItemNum.PoNum =  Purchase.PoNum " & _
                                                    " WHERE Purchase.StockNum LIKE " & Parameters & " AND Purchase.PoDate >= #" & PurchaseReportStartDate & "# AND PoLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Purchase.PoDate ASC ;")
                    End If
                    ' Example: range 3 with paid option 2 ends in AND Purchase.PoDate BETWEEN
                    ' #start# AND #end# AND PoLastItemNum.PaidInFull = False ORDER BY
                    ' Purchase.PoDate ASC.
                    If PurchaseReportDateRangeOpt = 3 Then   'Between
                        PurchaseCommand.CommandText = CStr("SELECT Purchase.* , PoLastItemNum.PaidInFull" & _
                                                     " FROM Purchase INNER JOIN PoLastItemNum ON PoLastItemNum.PoNum =  Purchase.PoNum " & _
                                                     " WHERE Purchase.StockNum LIKE " & Parameters & " AND Purchase.PoDate BETWEEN #" & PurchaseReportStartDate & "# AND #" & PurchaseReportEndDate & "# AND PoLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Purchase.PoDate ASC ;")
                    End If
                End If
            ' Option 2 matches SupplierName. The closing Select Case passes its rows to
            ' SelectDistinct with PoNum as the key column rather than returning them line by line.
            Case 2  'Supplier
                ' Supplier text gets the same quote doubling and no added wildcard as option 1.
                ' Typing Ab% would prefix-match supplier names.
                Parameters = CStr("'" & VB.Replace(PurchaseReportSupplier, "'", "''") & "'")
                ' The paid split works as in option 1. Value 0 reads Purchase alone, and any other
                ' value joins PoLastItemNum.
                If PurchaseReportPaidOpt = 0 Then   'no Paid check
                    ' With no wildcard added, a stored supplier name that differs from the typed
                    ' text by even one character, such as a trailing space, is not matched.
                    If PurchaseReportDateRangeOpt = 0 Then  'No date range
                        PurchaseCommand.CommandText = CStr("SELECT * FROM Purchase " & _
                                                        " WHERE SupplierName LIKE " & Parameters & _
                                                       " ORDER BY PoDate ASC ;")
                    End If
                    ' A supplier whose lines are all dated after the start date gives an empty
                    ' Purchase table. The closing Select Case then hands that empty table to
                    ' SelectDistinct.
                    If PurchaseReportDateRangeOpt = 1 Then   'Before
                        PurchaseCommand.CommandText = CStr("SELECT * FROM Purchase " & _
                                                        " WHERE SupplierName LIKE " & Parameters & _
                                                       " AND PoDate <= #" & PurchaseReportStartDate & "# ORDER BY PoDate ASC ;")
                    End If
                    ' This is the supplier filter combined with an inclusive lower bound on
                    ' PoDate. The end date plays no part.
                    If PurchaseReportDateRangeOpt = 2 Then   'After
                        PurchaseCommand.CommandText = CStr("SELECT * FROM Purchase " & _
                                                        " WHERE SupplierName LIKE " & Parameters & _
                                                       " AND PoDate >= #" & PurchaseReportStartDate & "# ORDER BY PoDate ASC ;")
                    End If
                    ' BETWEEN needs both dates. This is the only no-paid supplier branch that
                    ' reads PurchaseReportEndDate.
                    If PurchaseReportDateRangeOpt = 3 Then   'Between
                        PurchaseCommand.CommandText = CStr("SELECT * FROM Purchase " & _
                                                        " WHERE SupplierName LIKE " & Parameters & _
                                                       " AND PoDate BETWEEN #" & PurchaseReportStartDate & "# AND #" & PurchaseReportEndDate & "# ORDER BY PoDate ASC ;")
                    End If

                Else
                    ' As in every option, this restates the default True for paid option 1.
                    If PurchaseReportPaidOpt = 1 Then   'Paid             
                        PaidInFull = True
                    End If
                    ' An unpaid supplier report is the same join with the literal False in the
                    ' PaidInFull test.
                    If PurchaseReportPaidOpt = 2 Then   'UnPaid 
                        PaidInFull = False
                    End If
                    ' Supplier lines whose PoNum has no PoLastItemNum row are dropped by the INNER
                    ' JOIN, even if they match the name. Only with paid option 0 can such lines
                    ' appear.
                    If PurchaseReportDateRangeOpt = 0 Then  'No date range
                        PurchaseCommand.CommandText = CStr("SELECT Purchase.* , PoLastItemNum.PaidInFull" & _
                                                       " FROM Purchase INNER JOIN PoLastItemNum ON PoLastItemNum.PoNum =  Purchase.PoNum " & _
                                                        " WHERE Purchase.SupplierName LIKE " & Parameters & "  AND PoLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Purchase.PoDate ASC ;")
                    End If
                    ' The paid supplier query with an inclusive upper bound on Purchase.PoDate.
                    ' Rows come back ordered by PoDate before SelectDistinct receives them.
                    If PurchaseReportDateRangeOpt = 1 Then   'Before
                        PurchaseCommand.CommandText = CStr("SELECT Purchase.* , PoLastItemNum.PaidInFull" & _
                                                     " FROM Purchase INNER JOIN PoLastItemNum ON PoLastItemNum.PoNum =  Purchase.PoNum " & _
                                                     " WHERE Purchase.SupplierName LIKE " & Parameters & " AND Purchase.PoDate <= #" & PurchaseReportStartDate & "# AND PoLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Purchase.PoDate ASC ;")
                    End If
                    ' The paid supplier query with an inclusive lower bound on the start date.
                    If PurchaseReportDateRangeOpt = 2 Then   'After
                        PurchaseCommand.CommandText = CStr("SELECT Purchase.* , PoLastItemNum.PaidInFull" & _
                                                    " FROM Purchase INNER JOIN PoLastItemNum ON PoLastItemNum.PoNum =  Purchase.PoNum " & _
                                                    " WHERE Purchase.SupplierName LIKE " & Parameters & " AND Purchase.PoDate >= #" & PurchaseReportStartDate & "# AND PoLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Purchase.PoDate ASC ;")
                    End If
                    ' The paid supplier query with both dates inclusive. The output columns match
                    ' the other paid branches: all Purchase columns plus PaidInFull.
                    If PurchaseReportDateRangeOpt = 3 Then   'Between
                        PurchaseCommand.CommandText = CStr("SELECT Purchase.* , PoLastItemNum.PaidInFull" & _
                                                     " FROM Purchase INNER JOIN PoLastItemNum ON PoLastItemNum.PoNum =  Purchase.PoNum " & _
                                                     " WHERE Purchase.SupplierName LIKE " & Parameters & " AND Purchase.PoDate BETWEEN #" & PurchaseReportStartDate & "# AND #" & PurchaseReportEndDate & "# AND PoLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Purchase.PoDate ASC ;")
                    End If
                End If
            ' Option 3 has no text filter. It returns every line, or every line inside the chosen
            ' PoDate range.
            Case 3  'Purchase Order Report
                ' Option 3 reads none of the text parameters. Whatever the caller passes in
                ' PurchaseReportNum, PurchaseReportSupplier, PurchaseReportBuyer or
                ' PurchaseReportCostCode has no effect on it.
                If PurchaseReportPaidOpt = 0 Then   'no Paid check
                    ' Range 0 with no paid check selects every row of Purchase. The result size
                    ' grows with the whole table.
                    If PurchaseReportDateRangeOpt = 0 Then  'No date range
                        PurchaseCommand.CommandText = CStr("SELECT * FROM Purchase " & _
                                                       " ORDER BY PoDate ASC ;")
                    End If
                    ' Every line dated on or before the start date, in PoDate order.
                    If PurchaseReportDateRangeOpt = 1 Then   'Before
                        PurchaseCommand.CommandText = CStr("SELECT * FROM Purchase " & _
                                                       " WHERE PoDate <= #" & PurchaseReportStartDate & "# ORDER BY PoDate ASC ;")
                    End If
                    ' Every line dated on or after the start date. No end date is applied.
                    If PurchaseReportDateRangeOpt = 2 Then   'After
                        PurchaseCommand.CommandText = CStr("SELECT * FROM Purchase " & _
                                                       " WHERE PoDate >= #" & PurchaseReportStartDate & "# ORDER BY PoDate ASC ;")
                    End If
                    ' Every line whose PoDate falls in the inclusive range.
                    If PurchaseReportDateRangeOpt = 3 Then   'Between
                        PurchaseCommand.CommandText = CStr("SELECT * FROM Purchase " & _
                                                       " WHERE PoDate BETWEEN #" & PurchaseReportStartDate & "# AND #" & PurchaseReportEndDate & "# ORDER BY PoDate ASC ;")
                    End If

                Else
                    ' Option 3's paid value selects the PaidInFull literal the same way as in the
                    ' other options.
                    If PurchaseReportPaidOpt = 1 Then   'Paid             
                        PaidInFull = True
                    End If
                    If PurchaseReportPaidOpt = 2 Then   'UnPaid 
                        ' With False, option 3 lists every line of every order flagged as not paid
                        ' in full.
                        PaidInFull = False
                    End If
                    ' The paid test is the only filter here. Every line of each matching order
                    ' passes, provided the order has a PoLastItemNum row.
                    If PurchaseReportDateRangeOpt = 0 Then  'No date range
                        PurchaseCommand.CommandText = CStr("SELECT Purchase.* , PoLastItemNum.PaidInFull" & _
                                                       " FROM Purchase INNER JOIN PoLastItemNum ON PoLastItemNum.PoNum =  Purchase.PoNum " & _
                                                        " WHERE PoLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Purchase.PoDate ASC ;")
                    End If
                    ' The paid test plus an inclusive upper bound on Purchase.PoDate.
                    If PurchaseReportDateRangeOpt = 1 Then   'Before
                        PurchaseCommand.CommandText = CStr("SELECT Purchase.* , PoLastItemNum.PaidInFull" & _
                                                     " FROM Purchase INNER JOIN PoLastItemNum ON PoLastItemNum.PoNum =  Purchase.PoNum " & _
                                                     " WHERE Purchase.PoDate <= #" & PurchaseReportStartDate & "# AND PoLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Purchase.PoDate ASC ;")
                    End If
                    ' The paid test plus an inclusive lower bound on Purchase.PoDate.
                    If PurchaseReportDateRangeOpt = 2 Then   'After
                        PurchaseCommand.CommandText = CStr("SELECT Purchase.* , PoLastItemNum.PaidInFull" & _
                                                    " FROM Purchase INNER JOIN PoLastItemNum ON PoLastItemNum.PoNum =  Purchase.PoNum " & _
                                                    " WHERE Purchase.PoDate >= #" & PurchaseReportStartDate & "# AND PoLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Purchase.PoDate ASC ;")
                    End If
                    ' The paid test plus an inclusive range on Purchase.PoDate.
                    If PurchaseReportDateRangeOpt = 3 Then   'Between
                        PurchaseCommand.CommandText = CStr("SELECT Purchase.* , PoLastItemNum.PaidInFull" & _
                                                     " FROM Purchase INNER JOIN PoLastItemNum ON PoLastItemNum.PoNum =  Purchase.PoNum " & _
                                                     " WHERE Purchase.PoDate BETWEEN #" & PurchaseReportStartDate & "# AND #" & PurchaseReportEndDate & "# AND PoLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Purchase.PoDate ASC ;")
                    End If
                End If
            ' Option 4 is the PoNum prefix search. Its rows go to SelectDistinct keyed on PoNum in
            ' the closing Select Case.
            Case 4  'P.O. Number
                ' The trailing % turns LIKE into a prefix match. For example, PO12 becomes
                ' 'PO12%', which matches PO12, PO120 and PO12-A. Empty input gives '%', which
                ' matches every PoNum that is not Null.
                Parameters = CStr("'" & VB.Replace(PurchaseReportNum, "'", "''") & "%'")
                ' With paid option 0, the prefix match runs on Purchase alone, so orders with no
                ' PoLastItemNum row can still be found.
                If PurchaseReportPaidOpt = 0 Then   'no Paid check
                    ' Example: typing PO1 gives WHERE PoNum LIKE 'PO1%' ORDER BY PoDate ASC. This
                    ' matches PO1, PO10 and PO1-B alike.
                    If PurchaseReportDateRangeOpt = 0 Then  'No date range
                        PurchaseCommand.CommandText = CStr("SELECT * FROM Purchase " & _
                                                        " WHERE PoNum LIKE " & Parameters & _
                                                       " ORDER BY PoDate ASC ;")
                    End If
                    ' The prefix match plus an inclusive upper bound on PoDate. A line whose
                    ' PoDate is Null never satisfies the date test and is left out.
                    If PurchaseReportDateRangeOpt = 1 Then   'Before
                        PurchaseCommand.CommandText = CStr("SELECT * FROM Purchase " & _
                                                        " WHERE PoNum LIKE " & Parameters & _
                                                       " AND PoDate <= #" & PurchaseReportStartDate & "# ORDER BY PoDate ASC ;")
                    End If
                    ' The prefix match plus an inclusive lower bound on PoDate.
                    If PurchaseReportDateRangeOpt = 2 Then   'After
                        PurchaseCommand.CommandText = CStr("SELECT * FROM Purchase " & _
                                                        " WHERE PoNum LIKE " & Parameters & _
                                                       " AND PoDate >= #" & PurchaseReportStartDate & "# ORDER BY PoDate ASC ;")
                    End If
                    ' The prefix match plus an inclusive PoDate range.
                    If PurchaseReportDateRangeOpt = 3 Then   'Between
                        PurchaseCommand.CommandText = CStr("SELECT * FROM Purchase " & _
                                                        " WHERE PoNum LIKE " & Parameters & _
                                                       " AND PoDate BETWEEN #" & PurchaseReportStartDate & "# AND #" & PurchaseReportEndDate & "# ORDER BY PoDate ASC ;")
                    End If

                Else
                    ' As elsewhere, this restates True.
                    If PurchaseReportPaidOpt = 1 Then   'Paid             
                        PaidInFull = True
                    End If
                    If PurchaseReportPaidOpt = 2 Then   'UnPaid 
                        ' False makes the PoNum search return only orders flagged as not paid in
                        ' full.
                        PaidInFull = False
                    End If
                    ' The joined form of the prefix search. Purchase.PoNum is prefixed because the
                    ' join brings in a second PoNum column.
                    If PurchaseReportDateRangeOpt = 0 Then  'No date range
                        PurchaseCommand.CommandText = CStr("SELECT Purchase.* , PoLastItemNum.PaidInFull" & _
                                                       " FROM Purchase INNER JOIN PoLastItemNum ON PoLastItemNum.PoNum =  Purchase.PoNum " & _
                                                        " WHERE Purchase.PoNum LIKE " & Parameters & "  AND PoLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Purchase.PoDate ASC ;")
                    End If
                    ' The joined prefix search with an inclusive upper bound on Purchase.PoDate.
                    If PurchaseReportDateRangeOpt = 1 Then   'Before
                        PurchaseCommand.CommandText = CStr("SELECT Purchase.* , PoLastItemNum.PaidInFull" & _
                                                     " FROM Purchase INNER JOIN PoLastItemNum ON PoLastItemNum.PoNum =  Purchase.PoNum " & _
                                                     " WHERE Purchase.PoNum LIKE " & Parameters & " AND Purchase.PoDate <= #" & PurchaseReportStartDate & "# AND PoLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Purchase.PoDate ASC ;")
                    End If
                    ' The joined prefix search with an inclusive lower bound on Purchase.PoDate.
                    If PurchaseReportDateRangeOpt = 2 Then   'After
                        PurchaseCommand.CommandText = CStr("SELECT Purchase.* , PoLastItemNum.PaidInFull" & _
                                                    " FROM Purchase INNER JOIN PoLastItemNum ON PoLastItemNum.PoNum =  Purchase.PoNum " & _
                                                    " WHERE Purchase.PoNum LIKE " & Parameters & " AND Purchase.PoDate >= #" & PurchaseReportStartDate & "# AND PoLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Purchase.PoDate ASC ;")
                    End If
                    ' The joined prefix search with an inclusive PoDate range and the paid test.
                    If PurchaseReportDateRangeOpt = 3 Then   'Between
                        PurchaseCommand.CommandText = CStr("SELECT Purchase.* , PoLastItemNum.PaidInFull" & _
                                                     " FROM Purchase INNER JOIN PoLastItemNum ON PoLastItemNum.PoNum =  Purchase.PoNum " & _
                                                     " WHERE Purchase.PoNum LIKE " & Parameters & " AND Purchase.PoDate BETWEEN #" & PurchaseReportStartDate & "# AND #" & PurchaseReportEndDate & "# AND PoLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Purchase.PoDate ASC ;")
                    End If
                End If
            ' Option 5 lists open lines. Its rows go to SelectDistinct keyed on PoNum, not back as
            ' individual lines.
            Case 5  'P.O. Line Items Not Closed
                ' Variable is False, so this matches lines whose LineItemClosed flag is still
                ' False.
                Variable = False
                ' Paid option 0 keeps option 5 on Purchase alone.
                If PurchaseReportPaidOpt = 0 Then   'no Paid check
                    ' The text sent reads WHERE LineItemClosed = False ORDER BY PoDate ASC,
                    ' because Variable is concatenated as the word False.
                    If PurchaseReportDateRangeOpt = 0 Then  'No date range
                        PurchaseCommand.CommandText = CStr("SELECT * FROM Purchase " & _
                                                        " WHERE LineItemClosed = " & Variable & _
                                                       " ORDER BY PoDate ASC ;")
                    End If
                    ' Open lines dated on or before the start date.
                    If PurchaseReportDateRangeOpt = 1 Then   'Before
                        PurchaseCommand.CommandText = CStr("SELECT * FROM Purchase " & _
                                                        " WHERE LineItemClosed = " & Variable & _
                                                       " AND PoDate <= #" & PurchaseReportStartDate & "# ORDER BY PoDate ASC ;")
                    End If
                    ' Open lines dated on or after the start date.
                    If PurchaseReportDateRangeOpt = 2 Then   'After
                        PurchaseCommand.CommandText = CStr("SELECT * FROM Purchase " & _
                                                        " WHERE LineItemClosed = " & Variable & _
                                                       " AND PoDate >= #" & PurchaseReportStartDate & "# ORDER BY PoDate ASC ;")
                    End If
                    ' Open lines inside the inclusive PoDate range.
                    If PurchaseReportDateRangeOpt = 3 Then   'Between
                        PurchaseCommand.CommandText = CStr("SELECT * FROM Purchase " & _
                                                        " WHERE LineItemClosed = " & Variable & _
                                                       " AND PoDate BETWEEN #" & PurchaseReportStartDate & "# AND #" & PurchaseReportEndDate & "# ORDER BY PoDate ASC ;")
                    End If

                Else
                    ' PaidInFull defaults to True. This restates it for paid option 1.
                    If PurchaseReportPaidOpt = 1 Then   'Paid             
                        PaidInFull = True
                    End If
                    If PurchaseReportPaidOpt = 2 Then   'UnPaid 
                        ' With False, option 5 lists open lines on orders not paid in full.
                        PaidInFull = False
                    End If
                    ' The open-line test and the paid test must both hold. The paid test reads the
                    ' order-level flag in PoLastItemNum.
                    If PurchaseReportDateRangeOpt = 0 Then  'No date range
                        PurchaseCommand.CommandText = CStr("SELECT Purchase.* , PoLastItemNum.PaidInFull" & _
                                                       " FROM Purchase INNER JOIN PoLastItemNum ON PoLastItemNum.PoNum =  Purchase.PoNum " & _
                                                        " WHERE Purchase.LineItemClosed = " & Variable & "  AND PoLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Purchase.PoDate ASC ;")
                    End If
                    ' The joined open-line query with an inclusive upper bound on Purchase.PoDate.
                    If PurchaseReportDateRangeOpt = 1 Then   'Before
                        PurchaseCommand.CommandText = CStr("SELECT Purchase.* , PoLastItemNum.PaidInFull" & _
                                                     " FROM Purchase INNER JOIN PoLastItemNum ON PoLastItemNum.PoNum =  Purchase.PoNum " & _
                                                     " WHERE Purchase.LineItemClosed = " & Variable & " AND Purchase.PoDate <= #" & PurchaseReportStartDate & "# AND PoLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Purchase.PoDate ASC ;")
                    End If
                    ' The joined open-line query with an inclusive lower bound on Purchase.PoDate.
                    If PurchaseReportDateRangeOpt = 2 Then   'After
                        PurchaseCommand.CommandText = CStr("SELECT Purchase.* , PoLastItemNum.PaidInFull" & _
                                                    " FROM Purchase INNER JOIN PoLastItemNum ON PoLastItemNum.PoNum =  Purchase.PoNum " & _
                                                    " WHERE Purchase.LineItemClosed = " & Variable & " AND Purchase.PoDate >= #" & PurchaseReportStartDate & "# AND PoLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Purchase.PoDate ASC ;")
                    End If
                    ' The joined open-line query with an inclusive range on Purchase.PoDate.
                    If PurchaseReportDateRangeOpt = 3 Then   'Between
                        PurchaseCommand.CommandText = CStr("SELECT Purchase.* , PoLastItemNum.PaidInFull" & _
                                                     " FROM Purchase INNER JOIN PoLastItemNum ON PoLastItemNum.PoNum =  Purchase.PoNum " & _
                                                     " WHERE Purchase.LineItemClosed = " & Variable & " AND Purchase.PoDate BETWEEN #" & PurchaseReportStartDate & "# AND #" & PurchaseReportEndDate & "# AND PoLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Purchase.PoDate ASC ;")
                    End If
                End If
            ' Option 6 filters the range on DateShip but still orders by PoDate. Only range
            ' options 1 to 3 assign a query here.
            Case 6  'Expected Receiving Date Report
                ' Variable is False, so option 6 considers only lines not yet closed.
                Variable = False
                ' With paid option 0 and range 0, no branch here assigns CommandText, so Fill runs
                ' with the constructor text Purchase.
                If PurchaseReportPaidOpt = 0 Then   'no Paid check                         
                    ' Open lines whose DateShip is on or before the start date. A line with a Null
                    ' DateShip fails the comparison and does not appear.
                    If PurchaseReportDateRangeOpt = 1 Then   'Before
                        PurchaseCommand.CommandText = CStr("SELECT * FROM Purchase " & _
                                                        " WHERE LineItemClosed = " & Variable & _
                                                       " AND DateShip <= #" & PurchaseReportStartDate & "# ORDER BY PoDate ASC ;")
                    End If
                    ' Open lines whose DateShip is on or after the start date.
                    If PurchaseReportDateRangeOpt = 2 Then   'After
                        PurchaseCommand.CommandText = CStr("SELECT * FROM Purchase " & _
                                                        " WHERE LineItemClosed = " & Variable & _
                                                       " AND DateShip >= #" & PurchaseReportStartDate & "# ORDER BY PoDate ASC ;")
                    End If
                    ' Open lines whose DateShip lies in the inclusive range. Sorting is still by
                    ' PoDate, so rows are not in DateShip order.
                    If PurchaseReportDateRangeOpt = 3 Then   'Between
                        PurchaseCommand.CommandText = CStr("SELECT * FROM Purchase " & _
                                                        " WHERE LineItemClosed = " & Variable & _
                                                       " AND DateShip BETWEEN #" & PurchaseReportStartDate & "# AND #" & PurchaseReportEndDate & "# ORDER BY PoDate ASC ;")
                    End If

                Else
                    ' This restates the default True for paid option 1.
                    If PurchaseReportPaidOpt = 1 Then   'Paid             
                        PaidInFull = True
                    End If
                    ' False restricts option 6 to open lines on orders flagged as not paid in
                    ' full.
                    If PurchaseReportPaidOpt = 2 Then   'UnPaid 
                        PaidInFull = False
                    End If
                    ' There is no range 0 block in this Else either. A paid option with range 0
                    ' also leaves the constructor text in place.
                    If PurchaseReportDateRangeOpt = 1 Then   'Before
                        PurchaseCommand.CommandText = CStr("SELECT Purchase.* , PoLastItemNum.PaidInFull" & _
                                                     " FROM Purchase INNER JOIN PoLastItemNum ON PoLastItemNum.PoNum =  Purchase.PoNum " & _
                                                     " WHERE Purchase.LineItemClosed = " & Variable & " AND Purchase.DateShip <= #" & PurchaseReportStartDate & "# AND PoLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Purchase.PoDate ASC ;")
                    End If
                    ' The joined query with an inclusive lower bound on Purchase.DateShip.
                    If PurchaseReportDateRangeOpt = 2 Then   'After
                        PurchaseCommand.CommandText = CStr("SELECT Purchase.* , PoLastItemNum.PaidInFull" & _
                                                    " FROM Purchase INNER JOIN PoLastItemNum ON PoLastItemNum.PoNum =  Purchase.PoNum " & _
                                                    " WHERE Purchase.LineItemClosed = " & Variable & " AND Purchase.DateShip >= #" & PurchaseReportStartDate & "# AND PoLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Purchase.PoDate ASC ;")
                    End If
                    ' The joined query with an inclusive DateShip range and the paid test.
                    ' SelectDistinct later keys these rows on PoNum.
                    If PurchaseReportDateRangeOpt = 3 Then   'Between
                        PurchaseCommand.CommandText = CStr("SELECT Purchase.* , PoLastItemNum.PaidInFull" & _
                                                     " FROM Purchase INNER JOIN PoLastItemNum ON PoLastItemNum.PoNum =  Purchase.PoNum " & _
                                                     " WHERE Purchase.LineItemClosed = " & Variable & " AND Purchase.DateShip BETWEEN #" & PurchaseReportStartDate & "# AND #" & PurchaseReportEndDate & "# AND PoLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Purchase.PoDate ASC ;")
                    End If
                End If
            ' Only range options 1 to 3 assign a query in option 7. Each range compares against
            ' the last filled receipt date, not PoDate.
            Case 7  'Late P.O.
                ' As in option 6, paid option 0 with range 0 assigns no query, and the constructor
                ' text Purchase is what Fill receives.
                If PurchaseReportPaidOpt = 0 Then   'no Paid check
                    If PurchaseReportDateRangeOpt = 1 Then   'Before
                        ' The three OR groups each test only the last receipt date that is filled
                        ' in. DateRecv3 is used when present. DateRecv2 is used when DateRecv3 is
                        ' Null. DateRecv1 is used only when both later dates are Null. For
                        ' example, DateRecv1 and DateRecv2 set with DateRecv3 Null means only
                        ' DateRecv2 is compared. A line with all three dates Null matches no group
                        ' and is left out.
                        PurchaseCommand.CommandText = CStr("SELECT * FROM Purchase " & _
                                                        " WHERE ( Ponum NOT LIKE 'Assembly' AND DateRecv1 IS NOT NULL AND DateRecv2 IS NULL AND DateRecv3 IS NULL AND DateRecv1 <= #" & PurchaseReportStartDate & "# )" & _
                                                        " OR ( Ponum NOT LIKE 'Assembly' AND DateRecv2 IS NOT NULL AND DateRecv3 IS NULL AND DateRecv2 <= #" & PurchaseReportStartDate & "# )" & _
                                                        " OR ( Ponum NOT LIKE 'Assembly' AND DateRecv3 IS NOT NULL AND DateRecv3 <= #" & PurchaseReportStartDate & "# ) " & _
                                                        " ORDER BY PoDate ASC ;")
                    End If
                    ' The same last-filled-date rule with >=. Example: DateRecv1 before the start
                    ' date and DateRecv2 after it, with DateRecv3 Null, is listed, because only
                    ' DateRecv2 is compared.
                    If PurchaseReportDateRangeOpt = 2 Then   'After
                        PurchaseCommand.CommandText = CStr("SELECT * FROM Purchase " & _
                                                        " WHERE ( Ponum NOT LIKE 'Assembly' AND DateRecv1 IS NOT NULL AND DateRecv2 IS NULL AND DateRecv3 IS NULL AND DateRecv1 >= #" & PurchaseReportStartDate & "# )" & _
                                                        " OR ( Ponum NOT LIKE 'Assembly' AND DateRecv2 IS NOT NULL AND DateRecv3 IS NULL AND DateRecv2 >= #" & PurchaseReportStartDate & "# )" & _
                                                        " OR ( Ponum NOT LIKE 'Assembly' AND DateRecv3 IS NOT NULL AND DateRecv3 >= #" & PurchaseReportStartDate & "# ) " & _
                                                        " ORDER BY PoDate ASC ;")
                    End If
                    ' Only the last filled receipt date needs to fall in the range. An earlier
                    ' receipt date outside the range does not exclude the line.
                    If PurchaseReportDateRangeOpt = 3 Then   'Between
                        PurchaseCommand.CommandText = CStr("SELECT * FROM Purchase " & _
                                                        " WHERE ( Ponum NOT LIKE 'Assembly' AND DateRecv1 IS NOT NULL AND DateRecv2 IS NULL AND DateRecv3 IS NULL AND DateRecv1 BETWEEN #" & PurchaseReportStartDate & "# AND #" & PurchaseReportEndDate & "# )" & _
                                                        " OR ( Ponum NOT LIKE 'Assembly' AND DateRecv2 IS NOT NULL AND DateRecv3 IS NULL AND DateRecv2 BETWEEN #" & PurchaseReportStartDate & "# AND #" & PurchaseReportEndDate & "# )" & _
                                                        " OR ( Ponum NOT LIKE 'Assembly' AND DateRecv3 IS NOT NULL AND DateRecv3 BETWEEN #" & PurchaseReportStartDate & "# AND #" & PurchaseReportEndDate & "# ) " & _
                                                        "  ORDER BY PoDate ASC ;")
                    End If

                Else
                    ' This restates True for the paid late report.
                    If PurchaseReportPaidOpt = 1 Then   'Paid             
                        PaidInFull = True
                    End If
                    ' False limits the late report to orders flagged as not paid in full.
                    If PurchaseReportPaidOpt = 2 Then   'UnPaid 
                        PaidInFull = False
                    End If
                    If PurchaseReportDateRangeOpt = 1 Then   'Before
                        ' The PaidInFull test sits inside each OR group for the same reason as the
                        ' Assembly test. Moving it after the last group without wrapping all three
                        ' in parentheses would apply it to the third group only.
                        PurchaseCommand.CommandText = CStr("SELECT Purchase.* , PoLastItemNum.PaidInFull" & _
                                                     " FROM Purchase INNER JOIN PoLastItemNum ON PoLastItemNum.PoNum =  Purchase.PoNum " & _
                                                     " WHERE ( Purchase.Ponum NOT LIKE 'Assembly' AND PoLastItemNum.PaidInFull = " & PaidInFull & " AND Purchase.DateRecv1 IS NOT NULL AND Purchase.DateRecv2 IS NULL AND  Purchase.DateRecv3 IS NULL AND Purchase.DateRecv1 <= #" & PurchaseReportStartDate & "# )" & _
                                                        " OR ( Purchase.Ponum NOT LIKE 'Assembly' AND PoLastItemNum.PaidInFull = " & PaidInFull & " AND  Purchase.DateRecv2 IS NOT NULL AND Purchase.DateRecv3 IS NULL AND Purchase.DateRecv2 <= #" & PurchaseReportStartDate & "# )" & _
                                                        " OR ( Purchase.Ponum NOT LIKE 'Assembly' AND  PoLastItemNum.PaidInFull = " & PaidInFull & " AND Purchase.DateRecv3 IS NOT NULL AND Purchase.DateRecv3 <= #" & PurchaseReportStartDate & "# ) ORDER BY Purchase.PoDate ASC ;")
                    End If
                    ' The joined After form. A line still needs a PoLastItemNum row through the
                    ' INNER JOIN before any OR group is tested.
                    If PurchaseReportDateRangeOpt = 2 Then   'After
                        PurchaseCommand.CommandText = CStr("SELECT Purchase.* , PoLastItemNum.PaidInFull" & _
                                                    " FROM Purchase INNER JOIN PoLastItemNum ON PoLastItemNum.PoNum =  Purchase.PoNum " & _
                                                    " WHERE ( Purchase.Ponum NOT LIKE 'Assembly' AND PoLastItemNum.PaidInFull = " & PaidInFull & " AND Purchase.DateRecv1 IS NOT NULL AND Purchase.DateRecv2 IS NULL AND  Purchase.DateRecv3 IS NULL AND Purchase.DateRecv1 >= #" & PurchaseReportStartDate & "# )" & _
                                                        " OR ( Purchase.Ponum NOT LIKE 'Assembly' AND PoLastItemNum.PaidInFull = " & PaidInFull & " AND  Purchase.DateRecv2 IS NOT NULL AND Purchase.DateRecv3 IS NULL AND Purchase.DateRecv2 >= #" & PurchaseReportStartDate & "# )" & _
                                                        " OR ( Purchase.Ponum NOT LIKE 'Assembly' AND  PoLastItemNum.PaidInFull = " & PaidInFull & " AND Purchase.DateRecv3 IS NOT NULL AND Purchase.DateRecv3 >= #" & PurchaseReportStartDate & "# ) ORDER BY Purchase.PoDate ASC ;")
                    End If
                    ' The joined Between form. A PoNum of exactly Assembly is excluded in every
                    ' group, and a Null PoNum makes NOT LIKE unknown, so such a line is also
                    ' excluded.
                    If PurchaseReportDateRangeOpt = 3 Then   'Between
                        PurchaseCommand.CommandText = CStr("SELECT Purchase.* , PoLastItemNum.PaidInFull" & _
                                                     " FROM Purchase INNER JOIN PoLastItemNum ON PoLastItemNum.PoNum =  Purchase.PoNum " & _
                                                     " WHERE ( Purchase.Ponum NOT LIKE 'Assembly' AND PoLastItemNum.PaidInFull = " & PaidInFull & " AND Purchase.DateRecv1 IS NOT NULL AND Purchase.DateRecv2 IS NULL AND  Purchase.DateRecv3 IS NULL AND Purchase.DateRecv1 BETWEEN #" & PurchaseReportStartDate & "# AND #" & PurchaseReportEndDate & "# )" & _
                                                        " OR ( Purchase.Ponum NOT LIKE 'Assembly' AND PoLastItemNum.PaidInFull = " & PaidInFull & " AND  Purchase.DateRecv2 IS NOT NULL AND Purchase.DateRecv3 IS NULL AND Purchase.DateRecv2 BETWEEN #" & PurchaseReportStartDate & "# AND #" & PurchaseReportEndDate & "# )" & _
                                                        " OR ( Purchase.Ponum NOT LIKE 'Assembly' AND  PoLastItemNum.PaidInFull = " & PaidInFull & " AND Purchase.DateRecv3 IS NOT NULL AND Purchase.DateRecv3 BETWEEN #" & PurchaseReportStartDate & "# AND #" & PurchaseReportEndDate & "# ) ORDER BY Purchase.PoDate ASC ;")
                    End If
                End If
            ' Option 8 returns its matched lines directly in the closing Select Case, not through
            ' SelectDistinct.
            Case 8  'Partial Shipment
                ' Variable is True here, so option 8 lists lines already marked closed whose
                ' received total still differs from the ordered quantity.
                Variable = True
                ' Paid option 0 keeps option 8 on Purchase alone.
                If PurchaseReportPaidOpt = 0 Then   'no Paid check
                    If PurchaseReportDateRangeOpt = 0 Then  'No date range   
                        ' For example, with Qty 10 and QtyRecv1..3 of 4, 3, 0, the total is 7,
                        ' which is not 10, so the line is listed. With 4, 3, 3 the total is 10 and
                        ' the line is not listed. An over-receipt such as 12 is also listed,
                        ' because the test is <> rather than <. If any QtyRecv column is Null, the
                        ' sum is Null and the comparison is never true, so that line is dropped.
                        PurchaseCommand.CommandText = CStr("SELECT * FROM Purchase " & _
                                                        " WHERE LineItemClosed = " & Variable & " AND QtyRecv1 + QtyRecv2 + QtyRecv3 <> Qty " & _
                                                        " ORDER BY PoDate ASC ;")
                    End If
                    ' The closed-with-mismatch test plus an inclusive upper bound on PoDate.
                    If PurchaseReportDateRangeOpt = 1 Then   'Before
                        PurchaseCommand.CommandText = CStr("SELECT * FROM Purchase " & _
                                                        " WHERE LineItemClosed = " & Variable & " AND QtyRecv1 + QtyRecv2 + QtyRecv3 <> Qty AND PoDate <= #" & PurchaseReportStartDate & "# ORDER BY PoDate ASC ;")
                    End If
                    ' The closed-with-mismatch test plus an inclusive lower bound on PoDate.
                    If PurchaseReportDateRangeOpt = 2 Then   'After
                        PurchaseCommand.CommandText = CStr("SELECT * FROM Purchase " & _
                                                        " WHERE LineItemClosed = " & Variable & " AND QtyRecv1 + QtyRecv2 + QtyRecv3 <> Qty AND PoDate >= #" & PurchaseReportStartDate & "# ORDER BY PoDate ASC ;")
                    End If
                    ' The closed-with-mismatch test plus an inclusive PoDate range.
                    If PurchaseReportDateRangeOpt = 3 Then   'Between
                        PurchaseCommand.CommandText = CStr("SELECT * FROM Purchase " & _
                                                        " WHERE LineItemClosed = " & Variable & " AND QtyRecv1 + QtyRecv2 + QtyRecv3 <> Qty AND PoDate BETWEEN #" & PurchaseReportStartDate & "# AND #" & PurchaseReportEndDate & "# ORDER BY PoDate ASC ;")
                    End If

                Else
                    ' This restates the default True for paid option 1.
                    If PurchaseReportPaidOpt = 1 Then   'Paid             
                        PaidInFull = True
                    End If
                    ' False lists closed mismatched lines on orders flagged as not paid in full.
                    If PurchaseReportPaidOpt = 2 Then   'UnPaid 
                        PaidInFull = False
                    End If
                    ' The joined form with all columns prefixed by Purchase. The sum and
                    ' comparison behave as in the unjoined form, so a Null QtyRecv value still
                    ' drops the line.
                    If PurchaseReportDateRangeOpt = 0 Then  'No date range
                        PurchaseCommand.CommandText = CStr("SELECT Purchase.* , PoLastItemNum.PaidInFull" & _
                                                       " FROM Purchase INNER JOIN PoLastItemNum ON PoLastItemNum.PoNum =  Purchase.PoNum " & _
                                                       " WHERE Purchase.LineItemClosed = " & Variable & " AND Purchase.QtyRecv1 + Purchase.QtyRecv2 + Purchase.QtyRecv3 <> Purchase.Qty AND PoLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Purchase.PoDate ASC ;")
                    End If
                    ' The joined mismatch test with an inclusive upper bound on Purchase.PoDate.
                    If PurchaseReportDateRangeOpt = 1 Then   'Before
                        PurchaseCommand.CommandText = CStr("SELECT Purchase.* , PoLastItemNum.PaidInFull" & _
                                                     " FROM Purchase INNER JOIN PoLastItemNum ON PoLastItemNum.PoNum =  Purchase.PoNum " & _
                                                     " WHERE Purchase.LineItemClosed = " & Variable & " AND Purchase.QtyRecv1 + Purchase.QtyRecv2 + Purchase.QtyRecv3 <> Purchase.Qty AND Purchase.PoDate <= #" & PurchaseReportStartDate & "# AND PoLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Purchase.PoDate ASC ;")
                    End If
                    ' The joined mismatch test with an inclusive lower bound on Purchase.PoDate.
                    If PurchaseReportDateRangeOpt = 2 Then   'After
                        PurchaseCommand.CommandText = CStr("SELECT Purchase.* , PoLastItemNum.PaidInFull" & _
                                                    " FROM Purchase INNER JOIN PoLastItemNum ON PoLastItemNum.PoNum =  Purchase.PoNum " & _
                                                    " WHERE Purchase.LineItemClosed = " & Variable & " AND Purchase.QtyRecv1 + Purchase.QtyRecv2 + Purchase.QtyRecv3 <> Purchase.Qty AND Purchase.PoDate >= #" & PurchaseReportStartDate & "# AND PoLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Purchase.PoDate ASC ;")
                    End If
                    ' The joined mismatch test with an inclusive PoDate range and the paid test.
                    If PurchaseReportDateRangeOpt = 3 Then   'Between
                        PurchaseCommand.CommandText = CStr("SELECT Purchase.* , PoLastItemNum.PaidInFull" & _
                                                     " FROM Purchase INNER JOIN PoLastItemNum ON PoLastItemNum.PoNum =  Purchase.PoNum " & _
                                                     " WHERE Purchase.LineItemClosed = " & Variable & " AND Purchase.QtyRecv1 + Purchase.QtyRecv2 + Purchase.QtyRecv3 <> Purchase.Qty AND Purchase.PoDate BETWEEN #" & PurchaseReportStartDate & "# AND #" & PurchaseReportEndDate & "# AND PoLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Purchase.PoDate ASC ;")
                    End If
                End If
            ' Option 9 is the cost code report. Its rows go to SelectDistinct keyed on PoNum.
            Case 9  'Cost code Report
                ' Option 9 takes its cost code from PurchaseReportCostCode, with quotes doubled
                ' and no wildcard added.
                Parameters = CStr("'" & VB.Replace(PurchaseReportCostCode, "'", "''") & "'")
                ' Paid option 0 keeps option 9 on Purchase alone.
                If PurchaseReportPaidOpt = 0 Then   'no Paid check
                    ' Example: cost code 40 gives WHERE CostCode LIKE '40' ORDER BY PoDate ASC,
                    ' which matches only a CostCode of exactly 40 and not 400.
                    If PurchaseReportDateRangeOpt = 0 Then  'No date range    
                        PurchaseCommand.CommandText = CStr("SELECT * FROM Purchase " & _
                                                        " WHERE CostCode LIKE " & Parameters & _
                                                       " ORDER BY PoDate ASC ;")
                    End If
                    ' The cost code match plus an inclusive upper bound on PoDate.
                    If PurchaseReportDateRangeOpt = 1 Then   'Before
                        PurchaseCommand.CommandText = CStr("SELECT * FROM Purchase " & _
                                                        " WHERE CostCode LIKE " & Parameters & _
                                                       " AND PoDate <= #" & PurchaseReportStartDate & "# ORDER BY PoDate ASC ;")
                    End If
                    ' The cost code match plus an inclusive lower bound on PoDate.
                    If PurchaseReportDateRangeOpt = 2 Then   'After
                        PurchaseCommand.CommandText = CStr("SELECT * FROM Purchase " & _
                                                        " WHERE CostCode LIKE " & Parameters & _
                                                       " AND PoDate >= #" & PurchaseReportStartDate & "# ORDER BY PoDate ASC ;")
                    End If
                    ' The cost code match plus an inclusive PoDate range.
                    If PurchaseReportDateRangeOpt = 3 Then   'Between
                        PurchaseCommand.CommandText = CStr("SELECT * FROM Purchase " & _
                                                        " WHERE CostCode LIKE " & Parameters & _
                                                       " AND PoDate BETWEEN #" & PurchaseReportStartDate & "# AND #" & PurchaseReportEndDate & "# ORDER BY PoDate ASC ;")
                    End If

                Else
                    ' This restates True for paid option 1.
                    If PurchaseReportPaidOpt = 1 Then   'Paid             
                        PaidInFull = True
                    End If
                    If PurchaseReportPaidOpt = 2 Then   'UnPaid 
                        ' False lists cost-code lines on orders not paid in full.
                        PaidInFull = False
                    End If
                    ' The joined cost code query. A cost-code line whose order has no
                    ' PoLastItemNum row is excluded here but appears with paid option 0.
                    If PurchaseReportDateRangeOpt = 0 Then  'No date range 
                        PurchaseCommand.CommandText = CStr("SELECT Purchase.* , PoLastItemNum.PaidInFull" & _
                                                      " FROM Purchase INNER JOIN PoLastItemNum ON PoLastItemNum.PoNum =  Purchase.PoNum " & _
                                                       " WHERE Purchase.CostCode LIKE " & Parameters & "  AND PoLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Purchase.PoDate ASC ;")
                    End If
                    ' The joined cost code query with an inclusive upper bound on Purchase.PoDate.
                    If PurchaseReportDateRangeOpt = 1 Then   'Before
                        PurchaseCommand.CommandText = CStr("SELECT Purchase.* , PoLastItemNum.PaidInFull" & _
                                                     " FROM Purchase INNER JOIN PoLastItemNum ON PoLastItemNum.PoNum =  Purchase.PoNum " & _
                                                     " WHERE Purchase.CostCode LIKE " & Parameters & " AND Purchase.PoDate <= #" & PurchaseReportStartDate & "# AND PoLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Purchase.PoDate ASC ;")
                    End If
                    ' The joined cost code query with an inclusive lower bound on Purchase.PoDate.
                    If PurchaseReportDateRangeOpt = 2 Then   'After
                        PurchaseCommand.CommandText = CStr("SELECT Purchase.* , PoLastItemNum.PaidInFull" & _
                                                    " FROM Purchase INNER JOIN PoLastItemNum ON PoLastItemNum.PoNum =  Purchase.PoNum " & _
                                                    " WHERE Purchase.CostCode LIKE " & Parameters & " AND Purchase.PoDate >= #" & PurchaseReportStartDate & "# AND PoLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Purchase.PoDate ASC ;")
                    End If
                    ' The joined cost code query with an inclusive PoDate range.
                    If PurchaseReportDateRangeOpt = 3 Then   'Between
                        PurchaseCommand.CommandText = CStr("SELECT Purchase.* , PoLastItemNum.PaidInFull" & _
                                                     " FROM Purchase INNER JOIN PoLastItemNum ON PoLastItemNum.PoNum =  Purchase.PoNum " & _
                                                     " WHERE Purchase.CostCode LIKE " & Parameters & " AND Purchase.PoDate BETWEEN #" & PurchaseReportStartDate & "# AND #" & PurchaseReportEndDate & "# AND PoLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Purchase.PoDate ASC ;")
                    End If
                End If
            ' Option 10 filters on Buyer. Its rows go to SelectDistinct keyed on PoNum.
            Case 10  'Buyer
                ' The buyer text is matched exactly unless it contains its own wildcard.
                Parameters = CStr("'" & VB.Replace(PurchaseReportBuyer, "'", "''") & "'")
                ' Paid option 0 keeps option 10 on Purchase alone.
                If PurchaseReportPaidOpt = 0 Then   'no Paid check
                    ' An empty buyer gives LIKE '', which matches only lines whose Buyer is empty
                    ' text.
                    If PurchaseReportDateRangeOpt = 0 Then  'No date range 
                        PurchaseCommand.CommandText = CStr("SELECT * FROM Purchase " & _
                                                        " WHERE Buyer LIKE " & Parameters & _
                                                       " ORDER BY PoDate ASC ;")
                    End If
                    ' The buyer match plus an inclusive upper bound on PoDate.
                    If PurchaseReportDateRangeOpt = 1 Then   'Before
                        PurchaseCommand.CommandText = CStr("SELECT * FROM Purchase " & _
                                                        " WHERE Buyer LIKE " & Parameters & _
                                                       " AND PoDate <= #" & PurchaseReportStartDate & "# ORDER BY PoDate ASC ;")
                    End If
                    ' The buyer match plus an inclusive lower bound on PoDate.
                    If PurchaseReportDateRangeOpt = 2 Then   'After
                        PurchaseCommand.CommandText = CStr("SELECT * FROM Purchase " & _
                                                        " WHERE Buyer LIKE " & Parameters & _
                                                       " AND PoDate >= #" & PurchaseReportStartDate & "# ORDER BY PoDate ASC ;")
                    End If
                    ' The buyer match plus an inclusive PoDate range.
                    If PurchaseReportDateRangeOpt = 3 Then   'Between
                        PurchaseCommand.CommandText = CStr("SELECT * FROM Purchase " & _
                                                        " WHERE Buyer LIKE " & Parameters & _
                                                       " AND PoDate BETWEEN #" & PurchaseReportStartDate & "# AND #" & PurchaseReportEndDate & "# ORDER BY PoDate ASC ;")
                    End If

                Else
                    ' This restates True for paid option 1.
                    If PurchaseReportPaidOpt = 1 Then   'Paid             
                        PaidInFull = True
                    End If
                    If PurchaseReportPaidOpt = 2 Then   'UnPaid 
                        ' False lists the buyer's lines on orders not paid in full.
                        PaidInFull = False
                    End If
                    ' The joined buyer query. The column is written as Purchase.Buyer to match the
                    ' prefixed style of the join.
                    If PurchaseReportDateRangeOpt = 0 Then  'No date range 
                        PurchaseCommand.CommandText = CStr("SELECT Purchase.* , PoLastItemNum.PaidInFull" & _
                                                      " FROM Purchase INNER JOIN PoLastItemNum ON PoLastItemNum.PoNum =  Purchase.PoNum " & _
                                                       " WHERE Purchase.Buyer LIKE " & Parameters & "  AND PoLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Purchase.PoDate ASC ;")
                    End If
                    ' The joined buyer query with an inclusive upper bound on Purchase.PoDate.
                    If PurchaseReportDateRangeOpt = 1 Then   'Before
                        PurchaseCommand.CommandText = CStr("SELECT Purchase.* , PoLastItemNum.PaidInFull" & _
                                                     " FROM Purchase INNER JOIN PoLastItemNum ON PoLastItemNum.PoNum =  Purchase.PoNum " & _
                                                     " WHERE Purchase.Buyer LIKE " & Parameters & " AND Purchase.PoDate <= #" & PurchaseReportStartDate & "# AND PoLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Purchase.PoDate ASC ;")
                    End If
                    ' The joined buyer query with an inclusive lower bound on Purchase.PoDate.
                    If PurchaseReportDateRangeOpt = 2 Then   'After
                        PurchaseCommand.CommandText = CStr("SELECT Purchase.* , PoLastItemNum.PaidInFull" & _
                                                    " FROM Purchase INNER JOIN PoLastItemNum ON PoLastItemNum.PoNum =  Purchase.PoNum " & _
                                                    " WHERE Purchase.Buyer LIKE " & Parameters & " AND Purchase.PoDate >= #" & PurchaseReportStartDate & "# AND PoLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Purchase.PoDate ASC ;")
                    End If
                    ' The joined buyer query with an inclusive PoDate range.
                    If PurchaseReportDateRangeOpt = 3 Then   'Between
                        PurchaseCommand.CommandText = CStr("SELECT Purchase.* , PoLastItemNum.PaidInFull" & _
                                                     " FROM Purchase INNER JOIN PoLastItemNum ON PoLastItemNum.PoNum =  Purchase.PoNum " & _
                                                     " WHERE Purchase.Buyer LIKE " & Parameters & " AND Purchase.PoDate BETWEEN #" & PurchaseReportStartDate & "# AND #" & PurchaseReportEndDate & "# AND PoLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Purchase.PoDate ASC ;")
                    End If
                End If
            ' Option 11 matches InvoiceNum in PoLastItemNum, so every branch joins. Its rows go to
            ' SelectDistinct keyed on PoNum.
            Case 11  'Supplier Invoice Number
                ' Invoice text is matched as an exact LIKE value with quotes doubled. No wildcard
                ' is appended.
                Parameters = CStr("'" & VB.Replace(PurchaseReportNum, "'", "''") & "'")
                ' In every branch under paid option 0, the query still returns the PaidInFull
                ' column from the join, even though no paid test is applied.
                If PurchaseReportPaidOpt = 0 Then   'no Paid check
                    If PurchaseReportDateRangeOpt = 0 Then  'No date range                    
                        ' The invoice number lives in PoLastItemNum, so option 11 joins even when
                        ' there is no paid check. Purchase lines whose PoNum has no row there
                        ' never appear.
                        PurchaseCommand.CommandText = CStr("SELECT Purchase.* , PoLastItemNum.PaidInFull" & _
                                                        " FROM Purchase INNER JOIN PoLastItemNum ON PoLastItemNum.PoNum =  Purchase.PoNum " & _
                                                        " WHERE  PoLastItemNum.InvoiceNum LIKE " & Parameters & _
                                                       " ORDER BY Purchase.PoDate ASC ;")
                    End If
                    ' Range 1 here builds text with no PoDate comparison, so
                    ' PurchaseReportStartDate does not appear in it.
                    If PurchaseReportDateRangeOpt = 1 Then   'Before                       
                        PurchaseCommand.CommandText = CStr("SELECT Purchase.* , PoLastItemNum.PaidInFull" & _
                                                        " FROM Purchase INNER JOIN PoLastItemNum ON PoLastItemNum.PoNum =  Purchase.PoNum " & _
                                                        " WHERE  PoLastItemNum.InvoiceNum LIKE " & Parameters & _
                                                       " ORDER BY Purchase.PoDate ASC ;")
                    End If
                    ' Range 2 here builds the same text as ranges 0 and 1.
                    If PurchaseReportDateRangeOpt = 2 Then   'After                       
                        PurchaseCommand.CommandText = CStr("SELECT Purchase.* , PoLastItemNum.PaidInFull" & _
                                                        " FROM Purchase INNER JOIN PoLastItemNum ON PoLastItemNum.PoNum =  Purchase.PoNum " & _
                                                        " WHERE  PoLastItemNum.InvoiceNum LIKE " & Parameters & _
                                                       " ORDER BY Purchase.PoDate ASC ;")
                    End If
                    ' Range 3 here also builds the invoice-only text, without either date.
                    If PurchaseReportDateRangeOpt = 3 Then   'Between
                        PurchaseCommand.CommandText = CStr("SELECT Purchase.* , PoLastItemNum.PaidInFull" & _
                                                        " FROM Purchase INNER JOIN PoLastItemNum ON PoLastItemNum.PoNum =  Purchase.PoNum " & _
                                                        " WHERE  PoLastItemNum.InvoiceNum LIKE " & Parameters & _
                                                       " ORDER BY Purchase.PoDate ASC ;")
                    End If
                Else
                    ' This restates True for paid option 1.
                    If PurchaseReportPaidOpt = 1 Then   'Paid             
                        PaidInFull = True
                    End If
                    If PurchaseReportPaidOpt = 2 Then   'UnPaid 
                        ' False lists invoice matches on orders not paid in full.
                        PaidInFull = False
                    End If
                    ' InvoiceNum and PaidInFull are both read from the same PoLastItemNum row, so
                    ' together they test one order-level record.
                    If PurchaseReportDateRangeOpt = 0 Then  'No date range
                        PurchaseCommand.CommandText = CStr("SELECT Purchase.* , PoLastItemNum.PaidInFull" & _
                                                      " FROM Purchase INNER JOIN PoLastItemNum ON PoLastItemNum.PoNum =  Purchase.PoNum " & _
                                                       " WHERE PoLastItemNum.InvoiceNum LIKE " & Parameters & "  AND PoLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Purchase.PoDate ASC ;")
                    End If
                    ' The invoice match and paid test with an inclusive upper bound on
                    ' Purchase.PoDate. Unlike the no-paid branches, this one applies the date.
                    If PurchaseReportDateRangeOpt = 1 Then   'Before
                        PurchaseCommand.CommandText = CStr("SELECT Purchase.* , PoLastItemNum.PaidInFull" & _
                                                     " FROM Purchase INNER JOIN PoLastItemNum ON PoLastItemNum.PoNum =  Purchase.PoNum " & _
                                                     " WHERE PoLastItemNum.InvoiceNum LIKE " & Parameters & " AND Purchase.PoDate <= #" & PurchaseReportStartDate & "# AND PoLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Purchase.PoDate ASC ;")
                    End If
                    ' The invoice match and paid test with an inclusive lower bound on
                    ' Purchase.PoDate.
                    If PurchaseReportDateRangeOpt = 2 Then   'After
                        PurchaseCommand.CommandText = CStr("SELECT Purchase.* , PoLastItemNum.PaidInFull" & _
                                                    " FROM Purchase INNER JOIN PoLastItemNum ON PoLastItemNum.PoNum =  Purchase.PoNum " & _
                                                    " WHERE PoLastItemNum.InvoiceNum LIKE " & Parameters & " AND Purchase.PoDate >= #" & PurchaseReportStartDate & "# AND PoLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Purchase.PoDate ASC ;")
                    End If
                    ' The invoice match and paid test with an inclusive PoDate range.
                    If PurchaseReportDateRangeOpt = 3 Then   'Between
                        PurchaseCommand.CommandText = CStr("SELECT Purchase.* , PoLastItemNum.PaidInFull" & _
                                                     " FROM Purchase INNER JOIN PoLastItemNum ON PoLastItemNum.PoNum =  Purchase.PoNum " & _
                                                     " WHERE PoLastItemNum.InvoiceNum LIKE " & Parameters & " AND Purchase.PoDate BETWEEN #" & PurchaseReportStartDate & "# AND #" & PurchaseReportEndDate & "# AND PoLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Purchase.PoDate ASC ;")
                    End If
                End If
            ' Option 12 compares UnitCost per line and returns the matched lines directly in the
            ' closing Select Case.
            Case 12  'UnitCost Greater Than X 
                ' Paid option 0 keeps option 12 on Purchase alone. Every branch converts
                ' PurchaseReportNum with CSng, so each one needs numeric text.
                If PurchaseReportPaidOpt = 0 Then   'no Paid check
                    If PurchaseReportDateRangeOpt = 0 Then  'No date range  
                        ' CSng converts PurchaseReportNum before the query runs. Empty or
                        ' non-numeric text throws InvalidCastException, and nothing in this method
                        ' catches it. The comparison is strict, so a threshold of 250 excludes a
                        ' UnitCost of exactly 250.
                        PurchaseCommand.CommandText = CStr("SELECT * FROM Purchase " & _
                                                        " WHERE  UnitCost > " & CSng(PurchaseReportNum) & _
                                                       " ORDER BY PoDate ASC ;")
                    End If
                    ' Example: PurchaseReportNum 250 gives WHERE UnitCost > 250 AND PoDate <=
                    ' #start#. A line costing 250.01 is listed, and one costing 250 is not.
                    If PurchaseReportDateRangeOpt = 1 Then   'Before
                        PurchaseCommand.CommandText = CStr("SELECT * FROM Purchase " & _
                                                        " WHERE  UnitCost > " & CSng(PurchaseReportNum) & _
                                                       " AND PoDate <= #" & PurchaseReportStartDate & "# ORDER BY PoDate ASC ;")
                    End If
                    ' The cost threshold plus an inclusive lower bound on PoDate.
                    If PurchaseReportDateRangeOpt = 2 Then   'After
                        PurchaseCommand.CommandText = CStr("SELECT * FROM Purchase " & _
                                                        " WHERE  UnitCost > " & CSng(PurchaseReportNum) & _
                                                       " AND PoDate >= #" & PurchaseReportStartDate & "# ORDER BY PoDate ASC ;")
                    End If
                    ' The cost threshold plus an inclusive PoDate range.
                    If PurchaseReportDateRangeOpt = 3 Then   'Between
                        PurchaseCommand.CommandText = CStr("SELECT * FROM Purchase " & _
                                                        " WHERE  UnitCost > " & CSng(PurchaseReportNum) & _
                                                       " AND PoDate BETWEEN #" & PurchaseReportStartDate & "# AND #" & PurchaseReportEndDate & "# ORDER BY PoDate ASC ;")
                    End If
                Else
                    ' This restates True for paid option 1.
                    If PurchaseReportPaidOpt = 1 Then   'Paid             
                        PaidInFull = True
                    End If
                    If PurchaseReportPaidOpt = 2 Then   'UnPaid 
                        ' False lists costly lines on orders not paid in full.
                        PaidInFull = False
                    End If
                    ' The joined cost query. The threshold conversion happens while the string is
                    ' built, so bad input throws before the connection is used.
                    If PurchaseReportDateRangeOpt = 0 Then  'No date range
                        PurchaseCommand.CommandText = CStr("SELECT Purchase.* , PoLastItemNum.PaidInFull" & _
                                                      " FROM Purchase INNER JOIN PoLastItemNum ON PoLastItemNum.PoNum =  Purchase.PoNum " & _
                                                       " WHERE Purchase.UnitCost > " & CSng(PurchaseReportNum) & " AND PoLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Purchase.PoDate ASC ;")
                    End If
                    ' The joined cost query with an inclusive upper bound on Purchase.PoDate.
                    If PurchaseReportDateRangeOpt = 1 Then   'Before
                        PurchaseCommand.CommandText = CStr("SELECT Purchase.* , PoLastItemNum.PaidInFull" & _
                                                     " FROM Purchase INNER JOIN PoLastItemNum ON PoLastItemNum.PoNum =  Purchase.PoNum " & _
                                                     " WHERE Purchase.UnitCost > " & CSng(PurchaseReportNum) & " AND Purchase.PoDate <= #" & PurchaseReportStartDate & "# AND PoLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Purchase.PoDate ASC ;")
                    End If
                    ' The joined cost query with an inclusive lower bound on Purchase.PoDate.
                    If PurchaseReportDateRangeOpt = 2 Then   'After
                        PurchaseCommand.CommandText = CStr("SELECT Purchase.* , PoLastItemNum.PaidInFull" & _
                                                    " FROM Purchase INNER JOIN PoLastItemNum ON PoLastItemNum.PoNum =  Purchase.PoNum " & _
                                                    " WHERE Purchase.UnitCost > " & CSng(PurchaseReportNum) & " AND Purchase.PoDate >= #" & PurchaseReportStartDate & "# AND PoLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Purchase.PoDate ASC ;")
                    End If
                    ' The joined cost query with an inclusive PoDate range.
                    If PurchaseReportDateRangeOpt = 3 Then   'Between
                        PurchaseCommand.CommandText = CStr("SELECT Purchase.* , PoLastItemNum.PaidInFull" & _
                                                     " FROM Purchase INNER JOIN PoLastItemNum ON PoLastItemNum.PoNum =  Purchase.PoNum " & _
                                                     " WHERE Purchase.UnitCost > " & CSng(PurchaseReportNum) & " AND Purchase.PoDate BETWEEN #" & PurchaseReportStartDate & "# AND #" & PurchaseReportEndDate & "# AND PoLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Purchase.PoDate ASC ;")
                    End If
                End If

            ' Option 13 tests the order total in PoLastItemNum, so every branch joins. Its matched
            ' lines come back directly, without SelectDistinct.
            Case 13  'Total Cost Greater Than X 
                ' Under paid option 0, option 13 still needs the join, because PoTotalCost lives
                ' in PoLastItemNum.
                If PurchaseReportPaidOpt = 0 Then   'no Paid check
                    If PurchaseReportDateRangeOpt = 0 Then  'No date range   
                        ' The total is PoLastItemNum.PoTotalCost, one value per order, so every
                        ' line of an order above the threshold is returned. This no-paid branch
                        ' adds PoTotalCost as an extra column, while the paid branches add
                        ' PaidInFull instead. The returned column set therefore depends on
                        ' PurchaseReportPaidOpt.
                        PurchaseCommand.CommandText = CStr("SELECT Purchase.* , PoLastItemNum.PoTotalCost" & _
                                                       " FROM Purchase INNER JOIN PoLastItemNum ON PoLastItemNum.PoNum =  Purchase.PoNum " & _
                                                        " WHERE  PoLastItemNum.PoTotalCost > " & CSng(PurchaseReportNum) & " ORDER BY Purchase.PoDate ASC ;")
                    End If
                    ' Example: threshold 1000 and an order with PoTotalCost 1200 whose three lines
                    ' are dated on or before the start date returns all three lines, each showing
                    ' 1200.
                    If PurchaseReportDateRangeOpt = 1 Then   'Before
                        PurchaseCommand.CommandText = CStr("SELECT Purchase.* , PoLastItemNum.PoTotalCost" & _
                                                     " FROM Purchase INNER JOIN PoLastItemNum ON PoLastItemNum.PoNum =  Purchase.PoNum " & _
                                                     " WHERE  PoLastItemNum.PoTotalCost > " & CSng(PurchaseReportNum) & " AND Purchase.PoDate <= #" & PurchaseReportStartDate & "# ORDER BY PoDate ASC ;")
                    End If
                    ' The order-total threshold plus an inclusive lower bound on Purchase.PoDate.
                    If PurchaseReportDateRangeOpt = 2 Then   'After
                        PurchaseCommand.CommandText = CStr("SELECT Purchase.* , PoLastItemNum.PoTotalCost" & _
                                                    " FROM Purchase INNER JOIN PoLastItemNum ON PoLastItemNum.PoNum =  Purchase.PoNum " & _
                                                    " WHERE  PoLastItemNum.PoTotalCost > " & CSng(PurchaseReportNum) & " AND Purchase.PoDate >= #" & PurchaseReportStartDate & "# ORDER BY PoDate ASC ;")
                    End If
                    ' The order-total threshold plus an inclusive PoDate range.
                    If PurchaseReportDateRangeOpt = 3 Then   'Between
                        PurchaseCommand.CommandText = CStr("SELECT Purchase.* , PoLastItemNum.PoTotalCost" & _
                                                     " FROM Purchase INNER JOIN PoLastItemNum ON PoLastItemNum.PoNum =  Purchase.PoNum " & _
                                                     " WHERE  PoLastItemNum.PoTotalCost > " & CSng(PurchaseReportNum) & " AND Purchase.PoDate BETWEEN #" & PurchaseReportStartDate & "# AND #" & PurchaseReportEndDate & "# ORDER BY PoDate ASC ;")
                    End If
                Else
                    ' This restates True for paid option 1.
                    If PurchaseReportPaidOpt = 1 Then   'Paid             
                        PaidInFull = True
                    End If
                    ' False lists lines of costly orders that are not paid in full.
                    If PurchaseReportPaidOpt = 2 Then   'UnPaid 
                        PaidInFull = False
                    End If
                    If PurchaseReportDateRangeOpt = 0 Then  'No date range
                        ' As in option 12, CSng throws on non-numeric PurchaseReportNum before any
                        ' SQL is sent.
                        PurchaseCommand.CommandText = CStr("SELECT Purchase.* , PoLastItemNum.PaidInFull" & _
                                                       " FROM Purchase INNER JOIN PoLastItemNum ON PoLastItemNum.PoNum =  Purchase.PoNum " & _
                                                        " WHERE PoLastItemNum.PoTotalCost > " & CSng(PurchaseReportNum) & " AND PoLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Purchase.PoDate ASC ;")
                    End If
                    ' The paid order-total query with an inclusive upper bound on Purchase.PoDate.
                    If PurchaseReportDateRangeOpt = 1 Then   'Before
                        PurchaseCommand.CommandText = CStr("SELECT Purchase.* , PoLastItemNum.PaidInFull" & _
                                                     " FROM Purchase INNER JOIN PoLastItemNum ON PoLastItemNum.PoNum =  Purchase.PoNum " & _
                                                     " WHERE PoLastItemNum.PoTotalCost > " & CSng(PurchaseReportNum) & " AND Purchase.PoDate <= #" & PurchaseReportStartDate & "# AND PoLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Purchase.PoDate ASC ;")
                    End If
                    ' The paid order-total query with an inclusive lower bound on Purchase.PoDate.
                    If PurchaseReportDateRangeOpt = 2 Then   'After
                        PurchaseCommand.CommandText = CStr("SELECT Purchase.* , PoLastItemNum.PaidInFull" & _
                                                    " FROM Purchase INNER JOIN PoLastItemNum ON PoLastItemNum.PoNum =  Purchase.PoNum " & _
                                                    " WHERE PoLastItemNum.PoTotalCost > " & CSng(PurchaseReportNum) & " AND Purchase.PoDate >= #" & PurchaseReportStartDate & "# AND PoLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Purchase.PoDate ASC ;")
                    End If
                    ' The paid order-total query with an inclusive PoDate range.
                    If PurchaseReportDateRangeOpt = 3 Then   'Between
                        PurchaseCommand.CommandText = CStr("SELECT Purchase.* , PoLastItemNum.PaidInFull" & _
                                                     " FROM Purchase INNER JOIN PoLastItemNum ON PoLastItemNum.PoNum =  Purchase.PoNum " & _
                                                     " WHERE PoLastItemNum.PoTotalCost > " & CSng(PurchaseReportNum) & " AND Purchase.PoDate BETWEEN #" & PurchaseReportStartDate & "# AND #" & PurchaseReportEndDate & "# AND PoLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Purchase.PoDate ASC ;")
                    End If
                End If

            ' Option 14 shares option 7's filters and has no branch for range option 0.
            Case 14  'Late P.O. Sorted by PO Number

                ' Paid option 0 with range 0 assigns no query, as in option 7, and the constructor
                ' text Purchase reaches Fill.
                If PurchaseReportPaidOpt = 0 Then   'no Paid check
                    If PurchaseReportDateRangeOpt = 1 Then   'Before
                        ' This is the same late-receipt test as option 7, with the same choice of
                        ' the last filled receipt date. Only the final ordering differs.
                        PurchaseCommand.CommandText = CStr("SELECT * FROM Purchase " & _
                                                        " WHERE ( Ponum NOT LIKE 'Assembly' AND DateRecv1 IS NOT NULL AND DateRecv2 IS NULL AND DateRecv3 IS NULL AND DateRecv1 <= #" & PurchaseReportStartDate & "# )" & _
                                                        " OR ( Ponum NOT LIKE 'Assembly' AND DateRecv2 IS NOT NULL AND DateRecv3 IS NULL AND DateRecv2 <= #" & PurchaseReportStartDate & "# )" & _
                                                        " OR ( Ponum NOT LIKE 'Assembly' AND DateRecv3 IS NOT NULL AND DateRecv3 <= #" & PurchaseReportStartDate & "# ) " & _
                                                        " ORDER BY Ponum ASC ;")
                    End If
                    ' Same filter as option 7's After branch, sorted by Ponum. If PoNum holds
                    ' text, the sort is by character, so PO10 comes before PO9.
                    If PurchaseReportDateRangeOpt = 2 Then   'After
                        PurchaseCommand.CommandText = CStr("SELECT * FROM Purchase " & _
                                                        " WHERE ( Ponum NOT LIKE 'Assembly' AND DateRecv1 IS NOT NULL AND DateRecv2 IS NULL AND DateRecv3 IS NULL AND DateRecv1 >= #" & PurchaseReportStartDate & "# )" & _
                                                        " OR ( Ponum NOT LIKE 'Assembly' AND DateRecv2 IS NOT NULL AND DateRecv3 IS NULL AND DateRecv2 >= #" & PurchaseReportStartDate & "# )" & _
                                                        " OR ( Ponum NOT LIKE 'Assembly' AND DateRecv3 IS NOT NULL AND DateRecv3 >= #" & PurchaseReportStartDate & "# ) " & _
                                                        " ORDER BY Ponum ASC ;")
                    End If
                    ' Same filter as option 7's Between branch. Sorting by Ponum groups the late
                    ' lines of one order together.
                    If PurchaseReportDateRangeOpt = 3 Then   'Between
                        PurchaseCommand.CommandText = CStr("SELECT * FROM Purchase " & _
                                                        " WHERE ( Ponum NOT LIKE 'Assembly' AND DateRecv1 IS NOT NULL AND DateRecv2 IS NULL AND DateRecv3 IS NULL AND DateRecv1 BETWEEN #" & PurchaseReportStartDate & "# AND #" & PurchaseReportEndDate & "# )" & _
                                                        " OR ( Ponum NOT LIKE 'Assembly' AND DateRecv2 IS NOT NULL AND DateRecv3 IS NULL AND DateRecv2 BETWEEN #" & PurchaseReportStartDate & "# AND #" & PurchaseReportEndDate & "# )" & _
                                                        " OR ( Ponum NOT LIKE 'Assembly' AND DateRecv3 IS NOT NULL AND DateRecv3 BETWEEN #" & PurchaseReportStartDate & "# AND #" & PurchaseReportEndDate & "# ) " & _
                                                        "  ORDER BY Ponum ASC ;")
                    End If

                Else
                    ' This restates True for paid option 1.
                    If PurchaseReportPaidOpt = 1 Then   'Paid             
                        PaidInFull = True
                    End If
                    ' False limits the late report sorted by order to orders not paid in full.
                    If PurchaseReportPaidOpt = 2 Then   'UnPaid 
                        PaidInFull = False
                    End If
                    ' The paid Before form, with PaidInFull repeated inside each OR group as in
                    ' option 7.
                    If PurchaseReportDateRangeOpt = 1 Then   'Before
                        PurchaseCommand.CommandText = CStr("SELECT Purchase.* , PoLastItemNum.PaidInFull" & _
                                                     " FROM Purchase INNER JOIN PoLastItemNum ON PoLastItemNum.PoNum =  Purchase.PoNum " & _
                                                     " WHERE ( Purchase.Ponum NOT LIKE 'Assembly' AND PoLastItemNum.PaidInFull = " & PaidInFull & " AND Purchase.DateRecv1 IS NOT NULL AND Purchase.DateRecv2 IS NULL AND  Purchase.DateRecv3 IS NULL AND Purchase.DateRecv1 <= #" & PurchaseReportStartDate & "# )" & _
                                                        " OR ( Purchase.Ponum NOT LIKE 'Assembly' AND PoLastItemNum.PaidInFull = " & PaidInFull & " AND  Purchase.DateRecv2 IS NOT NULL AND Purchase.DateRecv3 IS NULL AND Purchase.DateRecv2 <= #" & PurchaseReportStartDate & "# )" & _
                                                        " OR ( Purchase.Ponum NOT LIKE 'Assembly' AND  PoLastItemNum.PaidInFull = " & PaidInFull & " AND Purchase.DateRecv3 IS NOT NULL AND Purchase.DateRecv3 <= #" & PurchaseReportStartDate & "# ) ORDER BY Purchase.Ponum ASC ;")
                    End If
                    ' The paid After form, sorted by Purchase.Ponum.
                    If PurchaseReportDateRangeOpt = 2 Then   'After
                        PurchaseCommand.CommandText = CStr("SELECT Purchase.* , PoLastItemNum.PaidInFull" & _
                                                    " FROM Purchase INNER JOIN PoLastItemNum ON PoLastItemNum.PoNum =  Purchase.PoNum " & _
                                                    " WHERE ( Purchase.Ponum NOT LIKE 'Assembly' AND PoLastItemNum.PaidInFull = " & PaidInFull & " AND Purchase.DateRecv1 IS NOT NULL AND Purchase.DateRecv2 IS NULL AND  Purchase.DateRecv3 IS NULL AND Purchase.DateRecv1 >= #" & PurchaseReportStartDate & "# )" & _
                                                        " OR ( Purchase.Ponum NOT LIKE 'Assembly' AND PoLastItemNum.PaidInFull = " & PaidInFull & " AND  Purchase.DateRecv2 IS NOT NULL AND Purchase.DateRecv3 IS NULL AND Purchase.DateRecv2 >= #" & PurchaseReportStartDate & "# )" & _
                                                        " OR ( Purchase.Ponum NOT LIKE 'Assembly' AND  PoLastItemNum.PaidInFull = " & PaidInFull & " AND Purchase.DateRecv3 IS NOT NULL AND Purchase.DateRecv3 >= #" & PurchaseReportStartDate & "# ) ORDER BY Purchase.Ponum ASC ;")
                    End If
                    ' The paid Between form. The result is returned line by line in the closing
                    ' Select Case.
                    If PurchaseReportDateRangeOpt = 3 Then   'Between
                        PurchaseCommand.CommandText = CStr("SELECT Purchase.* , PoLastItemNum.PaidInFull" & _
                                                     " FROM Purchase INNER JOIN PoLastItemNum ON PoLastItemNum.PoNum =  Purchase.PoNum " & _
                                                     " WHERE ( Purchase.Ponum NOT LIKE 'Assembly' AND PoLastItemNum.PaidInFull = " & PaidInFull & " AND Purchase.DateRecv1 IS NOT NULL AND Purchase.DateRecv2 IS NULL AND  Purchase.DateRecv3 IS NULL AND Purchase.DateRecv1 BETWEEN #" & PurchaseReportStartDate & "# AND #" & PurchaseReportEndDate & "# )" & _
                                                        " OR ( Purchase.Ponum NOT LIKE 'Assembly' AND PoLastItemNum.PaidInFull = " & PaidInFull & " AND  Purchase.DateRecv2 IS NOT NULL AND Purchase.DateRecv3 IS NULL AND Purchase.DateRecv2 BETWEEN #" & PurchaseReportStartDate & "# AND #" & PurchaseReportEndDate & "# )" & _
                                                        " OR ( Purchase.Ponum NOT LIKE 'Assembly' AND  PoLastItemNum.PaidInFull = " & PaidInFull & " AND Purchase.DateRecv3 IS NOT NULL AND Purchase.DateRecv3 BETWEEN #" & PurchaseReportStartDate & "# AND #" & PurchaseReportEndDate & "# ) ORDER BY Purchase.Ponum ASC ;")
                    End If
                End If

            ' Both the paid and unpaid branches keep the DropShipItem = True test, so the paid
            ' filter only narrows drop-ship lines further.
            Case 16  'Drop Ship
                ' Drop-ship filtering uses the same prefix match on PoNum as option 4, plus
                ' DropShipItem = True in every branch.
                Parameters = CStr("'" & VB.Replace(PurchaseReportNum, "'", "''") & "%'")
                ' PoNum is matched as a prefix here, so an empty PurchaseReportNum lists every
                ' drop-ship line in the range.
                If PurchaseReportPaidOpt = 0 Then   'no Paid check
                    ' Both the prefix match and DropShipItem = True apply. An empty
                    ' PurchaseReportNum leaves only the drop-ship test.
                    If PurchaseReportDateRangeOpt = 0 Then  'No date range 
                        PurchaseCommand.CommandText = CStr("SELECT * FROM Purchase " & _
                                                        " WHERE PoNum LIKE " & Parameters & " AND DropShipItem = " & TrueValue & "  ORDER BY PoDate ASC ;")
                    End If
                    ' Drop-ship lines with the PoNum prefix, dated on or before the start date.
                    If PurchaseReportDateRangeOpt = 1 Then   'Before
                        PurchaseCommand.CommandText = CStr("SELECT * FROM Purchase " & _
                                                        " WHERE PoNum LIKE " & Parameters & _
                                                       " AND PoDate <= #" & PurchaseReportStartDate & "# AND DropShipItem = " & TrueValue & " ORDER BY PoDate ASC ;")
                    End If
                    ' Drop-ship lines with the PoNum prefix, dated on or after the start date.
                    If PurchaseReportDateRangeOpt = 2 Then   'After
                        PurchaseCommand.CommandText = CStr("SELECT * FROM Purchase " & _
                                                        " WHERE PoNum LIKE " & Parameters & _
                                                       " AND PoDate >= #" & PurchaseReportStartDate & "# AND DropShipItem = " & TrueValue & " ORDER BY PoDate ASC ;")
                    End If
                    ' Drop-ship lines with the PoNum prefix inside the inclusive PoDate range.
                    If PurchaseReportDateRangeOpt = 3 Then   'Between
                        PurchaseCommand.CommandText = CStr("SELECT * FROM Purchase " & _
                                                        " WHERE PoNum LIKE " & Parameters & _
                                                       " AND PoDate BETWEEN #" & PurchaseReportStartDate & "# AND #" & PurchaseReportEndDate & "# AND DropShipItem = " & TrueValue & " ORDER BY PoDate ASC ;")
                    End If

                Else
                    ' This restates True for paid option 1.
                    If PurchaseReportPaidOpt = 1 Then   'Paid             
                        PaidInFull = True
                    End If
                    ' False lists drop-ship lines on orders not paid in full.
                    If PurchaseReportPaidOpt = 2 Then   'UnPaid 
                        PaidInFull = False
                    End If
                    ' The joined drop-ship query. Prefix, paid and drop-ship tests must all hold,
                    ' and the results go to SelectDistinct keyed on PoNum.
                    If PurchaseReportDateRangeOpt = 0 Then  'No date range
                        PurchaseCommand.CommandText = CStr("SELECT Purchase.* , PoLastItemNum.PaidInFull" & _
                                                       " FROM Purchase INNER JOIN PoLastItemNum ON PoLastItemNum.PoNum =  Purchase.PoNum " & _
                                                        " WHERE Purchase.PoNum LIKE " & Parameters & "  AND PoLastItemNum.PaidInFull = " & PaidInFull & " AND Purchase.DropShipItem = " & TrueValue & " ORDER BY Purchase.PoDate ASC ;")
                    End If
                    ' The joined drop-ship query with an inclusive upper bound on Purchase.PoDate.
                    If PurchaseReportDateRangeOpt = 1 Then   'Before
                        PurchaseCommand.CommandText = CStr("SELECT Purchase.* , PoLastItemNum.PaidInFull" & _
                                                     " FROM Purchase INNER JOIN PoLastItemNum ON PoLastItemNum.PoNum =  Purchase.PoNum " & _
                                                     " WHERE Purchase.PoNum LIKE " & Parameters & " AND Purchase.PoDate <= #" & PurchaseReportStartDate & "# AND PoLastItemNum.PaidInFull = " & PaidInFull & " AND Purchase.DropShipItem = " & TrueValue & " ORDER BY Purchase.PoDate ASC ;")
                    End If
                    ' The joined drop-ship query with an inclusive lower bound on Purchase.PoDate.
                    If PurchaseReportDateRangeOpt = 2 Then   'After
                        PurchaseCommand.CommandText = CStr("SELECT Purchase.* , PoLastItemNum.PaidInFull" & _
                                                    " FROM Purchase INNER JOIN PoLastItemNum ON PoLastItemNum.PoNum =  Purchase.PoNum " & _
                                                    " WHERE Purchase.PoNum LIKE " & Parameters & " AND Purchase.PoDate >= #" & PurchaseReportStartDate & "# AND PoLastItemNum.PaidInFull = " & PaidInFull & " AND Purchase.DropShipItem = " & TrueValue & " ORDER BY Purchase.PoDate ASC ;")
                    End If
                    ' The joined drop-ship query with an inclusive PoDate range.
                    If PurchaseReportDateRangeOpt = 3 Then   'Between
                        PurchaseCommand.CommandText = CStr("SELECT Purchase.* , PoLastItemNum.PaidInFull" & _
                                                     " FROM Purchase INNER JOIN PoLastItemNum ON PoLastItemNum.PoNum =  Purchase.PoNum " & _
                                                     " WHERE Purchase.PoNum LIKE " & Parameters & " AND Purchase.PoDate BETWEEN #" & PurchaseReportStartDate & "# AND #" & PurchaseReportEndDate & "# AND PoLastItemNum.PaidInFull = " & PaidInFull & " AND Purchase.DropShipItem = " & TrueValue & " ORDER BY Purchase.PoDate ASC ;")
                    End If
                End If

            ' In option 17 the date range applies to DateShip, not PoDate, and every branch sorts
            ' by DateShip.
            Case 17  'Not Received Inventory Only
                ' As in options 4 and 16, PurchaseReportNum is a PoNum prefix. An empty value
                ' gives '%' and so does not restrict the order number.
                Parameters = CStr("'" & VB.Replace(PurchaseReportNum, "'", "''") & "%'")
                ' Paid option 0 joins only Inventory. The paid branches below add PoLastItemNum as
                ' a second join.
                If PurchaseReportPaidOpt = 0 Then   'no Paid check
                    If PurchaseReportDateRangeOpt = 0 Then  'No date range  
                        ' The INNER JOIN to Inventory drops any purchase line whose StockNum has
                        ' no Inventory row. The filter keeps lines that are still open, not
                        ' drop-ship, and whose item has NonInventory True.
                        PurchaseCommand.CommandText = CStr("SELECT Purchase.* , Inventory.NonInventory FROM Purchase INNER JOIN Inventory ON Inventory.StockNum =  Purchase.StockNum " & _
                                                        " WHERE Purchase.PoNum LIKE " & Parameters & _
                                                       " AND Purchase.DropShipItem = " & FalseValue & " AND Inventory.NonInventory = " & TrueValue & " AND Purchase.LineItemClosed = " & FalseValue & " ORDER BY Purchase.DateShip ASC ;")
                    End If
                    ' Open, non-drop-ship lines with NonInventory True, whose DateShip is on or
                    ' before the start date. A Null DateShip fails the comparison and is left out.
                    If PurchaseReportDateRangeOpt = 1 Then   'Before
                        PurchaseCommand.CommandText = CStr("SELECT Purchase.* , Inventory.NonInventory FROM Purchase INNER JOIN Inventory ON Inventory.StockNum =  Purchase.StockNum " & _
                                                        " WHERE Purchase.PoNum LIKE " & Parameters & _
                                                       " AND Purchase.DateShip <= #" & PurchaseReportStartDate & "# AND Purchase.DropShipItem = " & FalseValue & " AND Inventory.NonInventory = " & TrueValue & " AND Purchase.LineItemClosed = " & FalseValue & "  ORDER BY Purchase.DateShip ASC ;")
                    End If
                    ' The same filters with DateShip on or after the start date.
                    If PurchaseReportDateRangeOpt = 2 Then   'After
                        PurchaseCommand.CommandText = CStr("SELECT Purchase.* , Inventory.NonInventory FROM Purchase INNER JOIN Inventory ON Inventory.StockNum =  Purchase.StockNum " & _
                                                        " WHERE Purchase.PoNum LIKE " & Parameters & _
                                                       " AND Purchase.DateShip >= #" & PurchaseReportStartDate & "# AND Purchase.DropShipItem = " & FalseValue & " AND Inventory.NonInventory = " & TrueValue & " AND Purchase.LineItemClosed = " & FalseValue & " ORDER BY Purchase.DateShip ASC ;")
                    End If
                    ' The same filters with DateShip in the inclusive range. The closing Select
                    ' Case keys these rows on PoNum.
                    If PurchaseReportDateRangeOpt = 3 Then   'Between
                        PurchaseCommand.CommandText = CStr("SELECT Purchase.* , Inventory.NonInventory FROM Purchase INNER JOIN Inventory ON Inventory.StockNum =  Purchase.StockNum " & _
                                                        " WHERE Purchase.PoNum LIKE " & Parameters & _
                                                       " AND Purchase.DateShip BETWEEN #" & PurchaseReportStartDate & "# AND #" & PurchaseReportEndDate & "# AND Purchase.DropShipItem = " & FalseValue & " AND Inventory.NonInventory = " & TrueValue & " AND Purchase.LineItemClosed = " & FalseValue & " ORDER BY Purchase.DateShip ASC ;")
                    End If

                Else
                    ' This restates True for paid option 1.
                    If PurchaseReportPaidOpt = 1 Then   'Paid             
                        PaidInFull = True
                    End If
                    ' False restricts option 17 to lines of orders not paid in full.
                    If PurchaseReportPaidOpt = 2 Then   'UnPaid 
                        PaidInFull = False
                    End If
                    If PurchaseReportDateRangeOpt = 0 Then  'No date range
                        ' When two INNER JOINs are chained, Access SQL needs the first join
                        ' wrapped in parentheses. Without them this text is rejected as a syntax
                        ' error.
                        PurchaseCommand.CommandText = CStr("SELECT Purchase.* , PoLastItemNum.PaidInFull , Inventory.NonInventory FROM ( Purchase INNER JOIN PoLastItemNum ON PoLastItemNum.PoNum =  Purchase.PoNum ) INNER JOIN Inventory ON Inventory.StockNum =  Purchase.StockNum " & _
                                                       " WHERE Purchase.PoNum LIKE " & Parameters & " AND PoLastItemNum.PaidInFull = " & PaidInFull & " AND Purchase.DropShipItem = " & FalseValue & " AND Inventory.NonInventory = " & TrueValue & " AND Purchase.LineItemClosed = " & FalseValue & "  ORDER BY Purchase.DateShip ASC ;")
                    End If
                    If PurchaseReportDateRangeOpt = 1 Then   'Before
                        ' The paid filter adds a second join, so option 17's paid branches need
                        ' both a PoLastItemNum row and an Inventory row for a line to appear.
                        PurchaseCommand.CommandText = CStr("SELECT Purchase.* , PoLastItemNum.PaidInFull , Inventory.NonInventory FROM ( Purchase INNER JOIN PoLastItemNum ON PoLastItemNum.PoNum =  Purchase.PoNum ) INNER JOIN Inventory ON Inventory.StockNum =  Purchase.StockNum" & _
                                                     " WHERE Purchase.PoNum LIKE " & Parameters & " AND Purchase.DateShip <= #" & PurchaseReportStartDate & "# AND PoLastItemNum.PaidInFull = " & PaidInFull & " AND Purchase.DropShipItem = " & FalseValue & " AND Inventory.NonInventory = " & TrueValue & " AND Purchase.LineItemClosed = " & FalseValue & " ORDER BY Purchase.DateShip ASC ;")
                    End If
                    ' The two-join form with DateShip on or after the start date. The returned
                    ' columns are all Purchase columns, then PaidInFull, then NonInventory.
                    If PurchaseReportDateRangeOpt = 2 Then   'After
                        PurchaseCommand.CommandText = CStr("SELECT Purchase.* , PoLastItemNum.PaidInFull , Inventory.NonInventory FROM ( Purchase INNER JOIN PoLastItemNum ON PoLastItemNum.PoNum =  Purchase.PoNum ) INNER JOIN Inventory ON Inventory.StockNum =  Purchase.StockNum" & _
                                                    " WHERE Purchase.PoNum LIKE " & Parameters & " AND Purchase.DateShip >= #" & PurchaseReportStartDate & "# AND PoLastItemNum.PaidInFull = " & PaidInFull & " AND Purchase.DropShipItem = " & FalseValue & " AND Inventory.NonInventory = " & TrueValue & " AND Purchase.LineItemClosed = " & FalseValue & " ORDER BY Purchase.DateShip ASC ;")
                    End If
                    ' The two-join form with an inclusive DateShip range and every flag test from
                    ' the other option 17 branches.
                    If PurchaseReportDateRangeOpt = 3 Then   'Between
                        PurchaseCommand.CommandText = CStr("SELECT Purchase.* , PoLastItemNum.PaidInFull , Inventory.NonInventory FROM ( Purchase INNER JOIN PoLastItemNum ON PoLastItemNum.PoNum =  Purchase.PoNum ) INNER JOIN Inventory ON Inventory.StockNum =  Purchase.StockNum" & _
                                                     " WHERE Purchase.PoNum LIKE " & Parameters & " AND Purchase.DateShip BETWEEN #" & PurchaseReportStartDate & "# AND #" & PurchaseReportEndDate & "# AND PoLastItemNum.PaidInFull = " & PaidInFull & " AND Purchase.DropShipItem = " & FalseValue & " AND Inventory.NonInventory = " & TrueValue & " AND Purchase.LineItemClosed = " & FalseValue & " ORDER BY Purchase.DateShip ASC ;")
                    End If
                End If

            ' Options 18 to 21 match one order-level text field each. PurchaseReportNum holds the
            ' text to match, as an exact LIKE value.
            Case 18  'Purchase Text Field 1
                ' Option 18 matches PurchaseTextField1 exactly. Its rows go to SelectDistinct
                ' keyed on that field rather than on PoNum.
                Parameters = CStr("'" & VB.Replace(PurchaseReportNum, "'", "''") & "'")
                ' Paid option 0 keeps option 18 on Purchase alone.
                If PurchaseReportPaidOpt = 0 Then   'no Paid check
                    ' An empty PurchaseReportNum gives LIKE '', which matches only lines whose
                    ' PurchaseTextField1 is empty text, not those where it is Null.
                    If PurchaseReportDateRangeOpt = 0 Then  'No date range     
                        PurchaseCommand.CommandText = CStr("SELECT * FROM Purchase " & _
                                                        " WHERE PurchaseTextField1 LIKE " & Parameters & _
                                                       " ORDER BY PoDate ASC ;")
                    End If
                    ' The text-field match plus an inclusive upper bound on PoDate.
                    If PurchaseReportDateRangeOpt = 1 Then   'Before
                        PurchaseCommand.CommandText = CStr("SELECT * FROM Purchase " & _
                                                        " WHERE PurchaseTextField1 LIKE " & Parameters & _
                                                       " AND PoDate <= #" & PurchaseReportStartDate & "# ORDER BY PoDate ASC ;")
                    End If
                    ' The text-field match plus an inclusive lower bound on PoDate.
                    If PurchaseReportDateRangeOpt = 2 Then   'After
                        PurchaseCommand.CommandText = CStr("SELECT * FROM Purchase " & _
                                                        " WHERE PurchaseTextField1 LIKE " & Parameters & _
                                                       " AND PoDate >= #" & PurchaseReportStartDate & "# ORDER BY PoDate ASC ;")
                    End If
                    ' The text-field match plus an inclusive PoDate range.
                    If PurchaseReportDateRangeOpt = 3 Then   'Between
                        PurchaseCommand.CommandText = CStr("SELECT * FROM Purchase " & _
                                                        " WHERE PurchaseTextField1 LIKE " & Parameters & _
                                                       " AND PoDate BETWEEN #" & PurchaseReportStartDate & "# AND #" & PurchaseReportEndDate & "# ORDER BY PoDate ASC ;")
                    End If

                Else
                    ' This restates True for paid option 1.
                    If PurchaseReportPaidOpt = 1 Then   'Paid             
                        PaidInFull = True
                    End If
                    If PurchaseReportPaidOpt = 2 Then   'UnPaid 
                        ' False lists matches on orders not paid in full.
                        PaidInFull = False
                    End If
                    ' The joined form of the field 1 match with the paid test.
                    If PurchaseReportDateRangeOpt = 0 Then  'No date range
                        PurchaseCommand.CommandText = CStr("SELECT Purchase.* , PoLastItemNum.PaidInFull" & _
                                                      " FROM Purchase INNER JOIN PoLastItemNum ON PoLastItemNum.PoNum =  Purchase.PoNum " & _
                                                       " WHERE Purchase.PurchaseTextField1 LIKE " & Parameters & "  AND PoLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Purchase.PoDate ASC ;")
                    End If
                    ' The joined field 1 match with an inclusive upper bound on Purchase.PoDate.
                    If PurchaseReportDateRangeOpt = 1 Then   'Before
                        PurchaseCommand.CommandText = CStr("SELECT Purchase.* , PoLastItemNum.PaidInFull" & _
                                                     " FROM Purchase INNER JOIN PoLastItemNum ON PoLastItemNum.PoNum =  Purchase.PoNum " & _
                                                     " WHERE Purchase.PurchaseTextField1 LIKE " & Parameters & " AND Purchase.PoDate <= #" & PurchaseReportStartDate & "# AND PoLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Purchase.PoDate ASC ;")
                    End If
                    ' The joined field 1 match with an inclusive lower bound on Purchase.PoDate.
                    If PurchaseReportDateRangeOpt = 2 Then   'After
                        PurchaseCommand.CommandText = CStr("SELECT Purchase.* , PoLastItemNum.PaidInFull" & _
                                                    " FROM Purchase INNER JOIN PoLastItemNum ON PoLastItemNum.PoNum =  Purchase.PoNum " & _
                                                    " WHERE Purchase.PurchaseTextField1 LIKE " & Parameters & " AND Purchase.PoDate >= #" & PurchaseReportStartDate & "# AND PoLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Purchase.PoDate ASC ;")
                    End If
                    ' The joined field 1 match with an inclusive PoDate range.
                    If PurchaseReportDateRangeOpt = 3 Then   'Between
                        PurchaseCommand.CommandText = CStr("SELECT Purchase.* , PoLastItemNum.PaidInFull" & _
                                                     " FROM Purchase INNER JOIN PoLastItemNum ON PoLastItemNum.PoNum =  Purchase.PoNum " & _
                                                     " WHERE Purchase.PurchaseTextField1 LIKE " & Parameters & " AND Purchase.PoDate BETWEEN #" & PurchaseReportStartDate & "# AND #" & PurchaseReportEndDate & "# AND PoLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Purchase.PoDate ASC ;")
                    End If
                End If

            ' Option 19 works like option 18 on PurchaseTextField2, and SelectDistinct is keyed on
            ' PurchaseTextField2.
            Case 19  'Purchase Text Field 2
                ' PurchaseReportNum is used as the text to match, with quotes doubled and no
                ' wildcard added.
                Parameters = CStr("'" & VB.Replace(PurchaseReportNum, "'", "''") & "'")
                ' Paid option 0 keeps option 19 on Purchase alone.
                If PurchaseReportPaidOpt = 0 Then   'no Paid check
                    ' Field 2 exact match with no date limit.
                    If PurchaseReportDateRangeOpt = 0 Then  'No date range     
                        PurchaseCommand.CommandText = CStr("SELECT * FROM Purchase " & _
                                                        " WHERE PurchaseTextField2 LIKE " & Parameters & _
                                                       " ORDER BY PoDate ASC ;")
                    End If
                    ' Field 2 match plus an inclusive upper bound on PoDate.
                    If PurchaseReportDateRangeOpt = 1 Then   'Before
                        PurchaseCommand.CommandText = CStr("SELECT * FROM Purchase " & _
                                                        " WHERE PurchaseTextField2 LIKE " & Parameters & _
                                                       " AND PoDate <= #" & PurchaseReportStartDate & "# ORDER BY PoDate ASC ;")
                    End If
                    ' Field 2 match plus an inclusive lower bound on PoDate.
                    If PurchaseReportDateRangeOpt = 2 Then   'After
                        PurchaseCommand.CommandText = CStr("SELECT * FROM Purchase " & _
                                                        " WHERE PurchaseTextField2 LIKE " & Parameters & _
                                                       " AND PoDate >= #" & PurchaseReportStartDate & "# ORDER BY PoDate ASC ;")
                    End If
                    ' Field 2 match plus an inclusive PoDate range.
                    If PurchaseReportDateRangeOpt = 3 Then   'Between
                        PurchaseCommand.CommandText = CStr("SELECT * FROM Purchase " & _
                                                        " WHERE PurchaseTextField2 LIKE " & Parameters & _
                                                       " AND PoDate BETWEEN #" & PurchaseReportStartDate & "# AND #" & PurchaseReportEndDate & "# ORDER BY PoDate ASC ;")
                    End If

                Else
                    ' This restates True for paid option 1.
                    If PurchaseReportPaidOpt = 1 Then   'Paid             
                        PaidInFull = True
                    End If
                    If PurchaseReportPaidOpt = 2 Then   'UnPaid 
                        ' False lists field 2 matches on orders not paid in full.
                        PaidInFull = False
                    End If
                    ' The joined field 2 match with the paid test only.
                    If PurchaseReportDateRangeOpt = 0 Then  'No date range
                        PurchaseCommand.CommandText = CStr("SELECT Purchase.* , PoLastItemNum.PaidInFull" & _
                                                      " FROM Purchase INNER JOIN PoLastItemNum ON PoLastItemNum.PoNum =  Purchase.PoNum " & _
                                                       " WHERE Purchase.PurchaseTextField2 LIKE " & Parameters & "  AND PoLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Purchase.PoDate ASC ;")
                    End If
                    ' The joined field 2 match with an inclusive upper bound on Purchase.PoDate.
                    If PurchaseReportDateRangeOpt = 1 Then   'Before
                        PurchaseCommand.CommandText = CStr("SELECT Purchase.* , PoLastItemNum.PaidInFull" & _
                                                     " FROM Purchase INNER JOIN PoLastItemNum ON PoLastItemNum.PoNum =  Purchase.PoNum " & _
                                                     " WHERE Purchase.PurchaseTextField2 LIKE " & Parameters & " AND Purchase.PoDate <= #" & PurchaseReportStartDate & "# AND PoLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Purchase.PoDate ASC ;")
                    End If
                    ' The joined field 2 match with an inclusive lower bound on Purchase.PoDate.
                    If PurchaseReportDateRangeOpt = 2 Then   'After
                        PurchaseCommand.CommandText = CStr("SELECT Purchase.* , PoLastItemNum.PaidInFull" & _
                                                    " FROM Purchase INNER JOIN PoLastItemNum ON PoLastItemNum.PoNum =  Purchase.PoNum " & _
                                                    " WHERE Purchase.PurchaseTextField2 LIKE " & Parameters & " AND Purchase.PoDate >= #" & PurchaseReportStartDate & "# AND PoLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Purchase.PoDate ASC ;")
                    End If
                    ' The joined field 2 match with an inclusive PoDate range.
                    If PurchaseReportDateRangeOpt = 3 Then   'Between
                        PurchaseCommand.CommandText = CStr("SELECT Purchase.* , PoLastItemNum.PaidInFull" & _
                                                     " FROM Purchase INNER JOIN PoLastItemNum ON PoLastItemNum.PoNum =  Purchase.PoNum " & _
                                                     " WHERE Purchase.PurchaseTextField2 LIKE " & Parameters & " AND Purchase.PoDate BETWEEN #" & PurchaseReportStartDate & "# AND #" & PurchaseReportEndDate & "# AND PoLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Purchase.PoDate ASC ;")
                    End If
                End If


            ' Option 20 applies the same pattern to PurchaseTextField3, and SelectDistinct is
            ' keyed on that column.
            Case 20  'Purchase Text Field 3
                ' The text comes from PurchaseReportNum, quoted the same way as options 18 and 19.
                Parameters = CStr("'" & VB.Replace(PurchaseReportNum, "'", "''") & "'")
                ' Paid option 0 keeps option 20 on Purchase alone.
                If PurchaseReportPaidOpt = 0 Then   'no Paid check
                    ' Field 3 exact match with no date limit.
                    If PurchaseReportDateRangeOpt = 0 Then  'No date range     
                        PurchaseCommand.CommandText = CStr("SELECT * FROM Purchase " & _
                                                        " WHERE PurchaseTextField3 LIKE " & Parameters & _
                                                       " ORDER BY PoDate ASC ;")
                    End If
                    ' Field 3 match plus an inclusive upper bound on PoDate.
                    If PurchaseReportDateRangeOpt = 1 Then   'Before
                        PurchaseCommand.CommandText = CStr("SELECT * FROM Purchase " & _
                                                        " WHERE PurchaseTextField3 LIKE " & Parameters & _
                                                       " AND PoDate <= #" & PurchaseReportStartDate & "# ORDER BY PoDate ASC ;")
                    End If
                    ' Field 3 match plus an inclusive lower bound on PoDate.
                    If PurchaseReportDateRangeOpt = 2 Then   'After
                        PurchaseCommand.CommandText = CStr("SELECT * FROM Purchase " & _
                                                        " WHERE PurchaseTextField3 LIKE " & Parameters & _
                                                       " AND PoDate >= #" & PurchaseReportStartDate & "# ORDER BY PoDate ASC ;")
                    End If
                    ' Field 3 match plus an inclusive PoDate range.
                    If PurchaseReportDateRangeOpt = 3 Then   'Between
                        PurchaseCommand.CommandText = CStr("SELECT * FROM Purchase " & _
                                                        " WHERE PurchaseTextField3 LIKE " & Parameters & _
                                                       " AND PoDate BETWEEN #" & PurchaseReportStartDate & "# AND #" & PurchaseReportEndDate & "# ORDER BY PoDate ASC ;")
                    End If

                Else
                    ' This restates True for paid option 1.
                    If PurchaseReportPaidOpt = 1 Then   'Paid             
                        PaidInFull = True
                    End If
                    If PurchaseReportPaidOpt = 2 Then   'UnPaid 
                        ' False lists field 3 matches on orders not paid in full.
                        PaidInFull = False
                    End If
                    ' The joined field 3 match with the paid test only.
                    If PurchaseReportDateRangeOpt = 0 Then  'No date range
                        PurchaseCommand.CommandText = CStr("SELECT Purchase.* , PoLastItemNum.PaidInFull" & _
                                                      " FROM Purchase INNER JOIN PoLastItemNum ON PoLastItemNum.PoNum =  Purchase.PoNum " & _
                                                       " WHERE Purchase.PurchaseTextField3 LIKE " & Parameters & "  AND PoLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Purchase.PoDate ASC ;")
                    End If
                    ' The joined field 3 match with an inclusive upper bound on Purchase.PoDate.
                    If PurchaseReportDateRangeOpt = 1 Then   'Before
                        PurchaseCommand.CommandText = CStr("SELECT Purchase.* , PoLastItemNum.PaidInFull" & _
                                                     " FROM Purchase INNER JOIN PoLastItemNum ON PoLastItemNum.PoNum =  Purchase.PoNum " & _
                                                     " WHERE Purchase.PurchaseTextField3 LIKE " & Parameters & " AND Purchase.PoDate <= #" & PurchaseReportStartDate & "# AND PoLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Purchase.PoDate ASC ;")
                    End If
                    ' The joined field 3 match with an inclusive lower bound on Purchase.PoDate.
                    If PurchaseReportDateRangeOpt = 2 Then   'After
                        PurchaseCommand.CommandText = CStr("SELECT Purchase.* , PoLastItemNum.PaidInFull" & _
                                                    " FROM Purchase INNER JOIN PoLastItemNum ON PoLastItemNum.PoNum =  Purchase.PoNum " & _
                                                    " WHERE Purchase.PurchaseTextField3 LIKE " & Parameters & " AND Purchase.PoDate >= #" & PurchaseReportStartDate & "# AND PoLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Purchase.PoDate ASC ;")
                    End If
                    ' The joined field 3 match with an inclusive PoDate range.
                    If PurchaseReportDateRangeOpt = 3 Then   'Between
                        PurchaseCommand.CommandText = CStr("SELECT Purchase.* , PoLastItemNum.PaidInFull" & _
                                                     " FROM Purchase INNER JOIN PoLastItemNum ON PoLastItemNum.PoNum =  Purchase.PoNum " & _
                                                     " WHERE Purchase.PurchaseTextField3 LIKE " & Parameters & " AND Purchase.PoDate BETWEEN #" & PurchaseReportStartDate & "# AND #" & PurchaseReportEndDate & "# AND PoLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Purchase.PoDate ASC ;")
                    End If
                End If

            ' Option 21 applies the same pattern to PurchaseTextField4, and SelectDistinct is
            ' keyed on that column.
            Case 21  'Purchase Text Field 4
                ' The text comes from PurchaseReportNum with quotes doubled, so a value such as
                ' A'B is sent as 'A''B'.
                Parameters = CStr("'" & VB.Replace(PurchaseReportNum, "'", "''") & "'")
                ' Paid option 0 keeps option 21 on Purchase alone.
                If PurchaseReportPaidOpt = 0 Then   'no Paid check
                    ' Field 4 exact match with no date limit.
                    If PurchaseReportDateRangeOpt = 0 Then  'No date range     
                        PurchaseCommand.CommandText = CStr("SELECT * FROM Purchase " & _
                                                        " WHERE PurchaseTextField4 LIKE " & Parameters & _
                                                       " ORDER BY PoDate ASC ;")
                    End If
                    ' Field 4 match plus an inclusive upper bound on PoDate.
                    If PurchaseReportDateRangeOpt = 1 Then   'Before
                        PurchaseCommand.CommandText = CStr("SELECT * FROM Purchase " & _
                                                        " WHERE PurchaseTextField4 LIKE " & Parameters & _
                                                       " AND PoDate <= #" & PurchaseReportStartDate & "# ORDER BY PoDate ASC ;")
                    End If
                    ' Field 4 match plus an inclusive lower bound on PoDate.
                    If PurchaseReportDateRangeOpt = 2 Then   'After
                        PurchaseCommand.CommandText = CStr("SELECT * FROM Purchase " & _
                                                        " WHERE PurchaseTextField4 LIKE " & Parameters & _
                                                       " AND PoDate >= #" & PurchaseReportStartDate & "# ORDER BY PoDate ASC ;")
                    End If
                    ' Field 4 match plus an inclusive PoDate range.
                    If PurchaseReportDateRangeOpt = 3 Then   'Between
                        PurchaseCommand.CommandText = CStr("SELECT * FROM Purchase " & _
                                                        " WHERE PurchaseTextField4 LIKE " & Parameters & _
                                                       " AND PoDate BETWEEN #" & PurchaseReportStartDate & "# AND #" & PurchaseReportEndDate & "# ORDER BY PoDate ASC ;")
                    End If

                Else
                    ' This restates True for paid option 1.
                    If PurchaseReportPaidOpt = 1 Then   'Paid             
                        PaidInFull = True
                    End If
                    If PurchaseReportPaidOpt = 2 Then   'UnPaid 
                        ' False lists field 4 matches on orders not paid in full.
                        PaidInFull = False
                    End If
                    ' The joined field 4 match with the paid test only.
                    If PurchaseReportDateRangeOpt = 0 Then  'No date range
                        PurchaseCommand.CommandText = CStr("SELECT Purchase.* , PoLastItemNum.PaidInFull" & _
                                                      " FROM Purchase INNER JOIN PoLastItemNum ON PoLastItemNum.PoNum =  Purchase.PoNum " & _
                                                       " WHERE Purchase.PurchaseTextField4 LIKE " & Parameters & "  AND PoLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Purchase.PoDate ASC ;")
                    End If
                    ' The joined field 4 match with an inclusive upper bound on Purchase.PoDate.
                    If PurchaseReportDateRangeOpt = 1 Then   'Before
                        PurchaseCommand.CommandText = CStr("SELECT Purchase.* , PoLastItemNum.PaidInFull" & _
                                                     " FROM Purchase INNER JOIN PoLastItemNum ON PoLastItemNum.PoNum =  Purchase.PoNum " & _
                                                     " WHERE Purchase.PurchaseTextField4 LIKE " & Parameters & " AND Purchase.PoDate <= #" & PurchaseReportStartDate & "# AND PoLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Purchase.PoDate ASC ;")
                    End If
                    ' The joined field 4 match with an inclusive lower bound on Purchase.PoDate.
                    If PurchaseReportDateRangeOpt = 2 Then   'After
                        PurchaseCommand.CommandText = CStr("SELECT Purchase.* , PoLastItemNum.PaidInFull" & _
                                                    " FROM Purchase INNER JOIN PoLastItemNum ON PoLastItemNum.PoNum =  Purchase.PoNum " & _
                                                    " WHERE Purchase.PurchaseTextField4 LIKE " & Parameters & " AND Purchase.PoDate >= #" & PurchaseReportStartDate & "# AND PoLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Purchase.PoDate ASC ;")
                    End If
                    ' The joined field 4 match with an inclusive PoDate range.
                    If PurchaseReportDateRangeOpt = 3 Then   'Between
                        PurchaseCommand.CommandText = CStr("SELECT Purchase.* , PoLastItemNum.PaidInFull" & _
                                                     " FROM Purchase INNER JOIN PoLastItemNum ON PoLastItemNum.PoNum =  Purchase.PoNum " & _
                                                     " WHERE Purchase.PurchaseTextField4 LIKE " & Parameters & " AND Purchase.PoDate BETWEEN #" & PurchaseReportStartDate & "# AND #" & PurchaseReportEndDate & "# AND PoLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Purchase.PoDate ASC ;")
                    End If
                End If

            ' Options 22 to 25 match the per-line text fields. Unlike 18 to 21, their full line
            ' rows are returned below.
            Case 22  'Purchase Line Text Field 1
                ' Option 22 matches PurchaseLineTextField1 exactly, using PurchaseReportNum as the
                ' text.
                Parameters = CStr("'" & VB.Replace(PurchaseReportNum, "'", "''") & "'")
                ' Paid option 0 keeps option 22 on Purchase alone.
                If PurchaseReportPaidOpt = 0 Then   'no Paid check
                    ' Line field 1 exact match with no date limit. Every matching line is returned
                    ' in PoDate order.
                    If PurchaseReportDateRangeOpt = 0 Then  'No date range     
                        PurchaseCommand.CommandText = CStr("SELECT * FROM Purchase " & _
                                                        " WHERE PurchaseLineTextField1 LIKE " & Parameters & _
                                                       " ORDER BY PoDate ASC ;")
                    End If
                    ' Line field 1 match plus an inclusive upper bound on PoDate.
                    If PurchaseReportDateRangeOpt = 1 Then   'Before
                        PurchaseCommand.CommandText = CStr("SELECT * FROM Purchase " & _
                                                        " WHERE PurchaseLineTextField1 LIKE " & Parameters & _
                                                       " AND PoDate <= #" & PurchaseReportStartDate & "# ORDER BY PoDate ASC ;")
                    End If
                    ' Line field 1 match plus an inclusive lower bound on PoDate.
                    If PurchaseReportDateRangeOpt = 2 Then   'After
                        PurchaseCommand.CommandText = CStr("SELECT * FROM Purchase " & _
                                                        " WHERE PurchaseLineTextField1 LIKE " & Parameters & _
                                                       " AND PoDate >= #" & PurchaseReportStartDate & "# ORDER BY PoDate ASC ;")
                    End If
                    ' Line field 1 match plus an inclusive PoDate range.
                    If PurchaseReportDateRangeOpt = 3 Then   'Between
                        PurchaseCommand.CommandText = CStr("SELECT * FROM Purchase " & _
                                                        " WHERE PurchaseLineTextField1 LIKE " & Parameters & _
                                                       " AND PoDate BETWEEN #" & PurchaseReportStartDate & "# AND #" & PurchaseReportEndDate & "# ORDER BY PoDate ASC ;")
                    End If

                Else
                    ' This restates True for paid option 1.
                    If PurchaseReportPaidOpt = 1 Then   'Paid             
                        PaidInFull = True
                    End If
                    If PurchaseReportPaidOpt = 2 Then   'UnPaid 
                        ' False lists line field 1 matches on orders not paid in full.
                        PaidInFull = False
                    End If
                    ' The joined line field 1 match with the paid test only. The paid flag is
                    ' order-level even though the text is per line.
                    If PurchaseReportDateRangeOpt = 0 Then  'No date range
                        PurchaseCommand.CommandText = CStr("SELECT Purchase.* , PoLastItemNum.PaidInFull" & _
                                                      " FROM Purchase INNER JOIN PoLastItemNum ON PoLastItemNum.PoNum =  Purchase.PoNum " & _
                                                       " WHERE Purchase.PurchaseLineTextField1 LIKE " & Parameters & "  AND PoLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Purchase.PoDate ASC ;")
                    End If
                    ' The joined line field 1 match with an inclusive upper bound on
                    ' Purchase.PoDate.
                    If PurchaseReportDateRangeOpt = 1 Then   'Before
                        PurchaseCommand.CommandText = CStr("SELECT Purchase.* , PoLastItemNum.PaidInFull" & _
                                                     " FROM Purchase INNER JOIN PoLastItemNum ON PoLastItemNum.PoNum =  Purchase.PoNum " & _
                                                     " WHERE Purchase.PurchaseLineTextField1 LIKE " & Parameters & " AND Purchase.PoDate <= #" & PurchaseReportStartDate & "# AND PoLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Purchase.PoDate ASC ;")
                    End If
                    ' The joined line field 1 match with an inclusive lower bound on
                    ' Purchase.PoDate.
                    If PurchaseReportDateRangeOpt = 2 Then   'After
                        PurchaseCommand.CommandText = CStr("SELECT Purchase.* , PoLastItemNum.PaidInFull" & _
                                                    " FROM Purchase INNER JOIN PoLastItemNum ON PoLastItemNum.PoNum =  Purchase.PoNum " & _
                                                    " WHERE Purchase.PurchaseLineTextField1 LIKE " & Parameters & " AND Purchase.PoDate >= #" & PurchaseReportStartDate & "# AND PoLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Purchase.PoDate ASC ;")
                    End If
                    ' The joined line field 1 match with an inclusive PoDate range.
                    If PurchaseReportDateRangeOpt = 3 Then   'Between
                        PurchaseCommand.CommandText = CStr("SELECT Purchase.* , PoLastItemNum.PaidInFull" & _
                                                     " FROM Purchase INNER JOIN PoLastItemNum ON PoLastItemNum.PoNum =  Purchase.PoNum " & _
                                                     " WHERE Purchase.PurchaseLineTextField1 LIKE " & Parameters & " AND Purchase.PoDate BETWEEN #" & PurchaseReportStartDate & "# AND #" & PurchaseReportEndDate & "# AND PoLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Purchase.PoDate ASC ;")
                    End If
                End If

            ' Option 23 matches PurchaseLineTextField2, and its lines are returned directly.
            Case 23  'Purchase Line Text Field 2
                ' The match text comes from PurchaseReportNum, quoted with no wildcard.
                Parameters = CStr("'" & VB.Replace(PurchaseReportNum, "'", "''") & "'")
                ' Paid option 0 keeps option 23 on Purchase alone.
                If PurchaseReportPaidOpt = 0 Then   'no Paid check
                    ' Line field 2 exact match with no date limit.
                    If PurchaseReportDateRangeOpt = 0 Then  'No date range     
                        PurchaseCommand.CommandText = CStr("SELECT * FROM Purchase " & _
                                                        " WHERE PurchaseLineTextField2 LIKE " & Parameters & _
                                                       " ORDER BY PoDate ASC ;")
                    End If
                    ' Line field 2 match plus an inclusive upper bound on PoDate.
                    If PurchaseReportDateRangeOpt = 1 Then   'Before
                        PurchaseCommand.CommandText = CStr("SELECT * FROM Purchase " & _
                                                        " WHERE PurchaseLineTextField2 LIKE " & Parameters & _
                                                       " AND PoDate <= #" & PurchaseReportStartDate & "# ORDER BY PoDate ASC ;")
                    End If
                    ' Line field 2 match plus an inclusive lower bound on PoDate.
                    If PurchaseReportDateRangeOpt = 2 Then   'After
                        PurchaseCommand.CommandText = CStr("SELECT * FROM Purchase " & _
                                                        " WHERE PurchaseLineTextField2 LIKE " & Parameters & _
                                                       " AND PoDate >= #" & PurchaseReportStartDate & "# ORDER BY PoDate ASC ;")
                    End If
                    ' Line field 2 match plus an inclusive PoDate range.
                    If PurchaseReportDateRangeOpt = 3 Then   'Between
                        PurchaseCommand.CommandText = CStr("SELECT * FROM Purchase " & _
                                                        " WHERE PurchaseLineTextField2 LIKE " & Parameters & _
                                                       " AND PoDate BETWEEN #" & PurchaseReportStartDate & "# AND #" & PurchaseReportEndDate & "# ORDER BY PoDate ASC ;")
                    End If

                Else
                    ' This restates True for paid option 1.
                    If PurchaseReportPaidOpt = 1 Then   'Paid             
                        PaidInFull = True
                    End If
                    If PurchaseReportPaidOpt = 2 Then   'UnPaid 
                        ' False lists line field 2 matches on orders not paid in full.
                        PaidInFull = False
                    End If
                    ' The joined line field 2 match with the paid test only.
                    If PurchaseReportDateRangeOpt = 0 Then  'No date range
                        PurchaseCommand.CommandText = CStr("SELECT Purchase.* , PoLastItemNum.PaidInFull" & _
                                                      " FROM Purchase INNER JOIN PoLastItemNum ON PoLastItemNum.PoNum =  Purchase.PoNum " & _
                                                       " WHERE Purchase.PurchaseLineTextField2 LIKE " & Parameters & "  AND PoLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Purchase.PoDate ASC ;")
                    End If
                    ' The joined line field 2 match with an inclusive upper bound on
                    ' Purchase.PoDate.
                    If PurchaseReportDateRangeOpt = 1 Then   'Before
                        PurchaseCommand.CommandText = CStr("SELECT Purchase.* , PoLastItemNum.PaidInFull" & _
                                                     " FROM Purchase INNER JOIN PoLastItemNum ON PoLastItemNum.PoNum =  Purchase.PoNum " & _
                                                     " WHERE Purchase.PurchaseLineTextField2 LIKE " & Parameters & " AND Purchase.PoDate <= #" & PurchaseReportStartDate & "# AND PoLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Purchase.PoDate ASC ;")
                    End If
                    ' The joined line field 2 match with an inclusive lower bound on
                    ' Purchase.PoDate.
                    If PurchaseReportDateRangeOpt = 2 Then   'After
                        PurchaseCommand.CommandText = CStr("SELECT Purchase.* , PoLastItemNum.PaidInFull" & _
                                                    " FROM Purchase INNER JOIN PoLastItemNum ON PoLastItemNum.PoNum =  Purchase.PoNum " & _
                                                    " WHERE Purchase.PurchaseLineTextField2 LIKE " & Parameters & " AND Purchase.PoDate >= #" & PurchaseReportStartDate & "# AND PoLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Purchase.PoDate ASC ;")
                    End If
                    ' The joined line field 2 match with an inclusive PoDate range.
                    If PurchaseReportDateRangeOpt = 3 Then   'Between
                        PurchaseCommand.CommandText = CStr("SELECT Purchase.* , PoLastItemNum.PaidInFull" & _
                                                     " FROM Purchase INNER JOIN PoLastItemNum ON PoLastItemNum.PoNum =  Purchase.PoNum " & _
                                                     " WHERE Purchase.PurchaseLineTextField2 LIKE " & Parameters & " AND Purchase.PoDate BETWEEN #" & PurchaseReportStartDate & "# AND #" & PurchaseReportEndDate & "# AND PoLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Purchase.PoDate ASC ;")
                    End If
                End If


            ' Option 24 matches PurchaseLineTextField3, and its lines are returned directly.
            Case 24  'Purchase Line Text Field 3
                ' The match text comes from PurchaseReportNum. Typing a % inside it turns the
                ' exact match into a pattern.
                Parameters = CStr("'" & VB.Replace(PurchaseReportNum, "'", "''") & "'")
                ' Paid option 0 keeps option 24 on Purchase alone.
                If PurchaseReportPaidOpt = 0 Then   'no Paid check
                    ' Line field 3 exact match with no date limit.
                    If PurchaseReportDateRangeOpt = 0 Then  'No date range     
                        PurchaseCommand.CommandText = CStr("SELECT * FROM Purchase " & _
                                                        " WHERE PurchaseLineTextField3 LIKE " & Parameters & _
                                                       " ORDER BY PoDate ASC ;")
                    End If
                    ' Line field 3 match plus an inclusive upper bound on PoDate.
                    If PurchaseReportDateRangeOpt = 1 Then   'Before
                        PurchaseCommand.CommandText = CStr("SELECT * FROM Purchase " & _
                                                        " WHERE PurchaseLineTextField3 LIKE " & Parameters & _
                                                       " AND PoDate <= #" & PurchaseReportStartDate & "# ORDER BY PoDate ASC ;")
                    End If
                    ' Line field 3 match plus an inclusive lower bound on PoDate.
                    If PurchaseReportDateRangeOpt = 2 Then   'After
                        PurchaseCommand.CommandText = CStr("SELECT * FROM Purchase " & _
                                                        " WHERE PurchaseLineTextField3 LIKE " & Parameters & _
                                                       " AND PoDate >= #" & PurchaseReportStartDate & "# ORDER BY PoDate ASC ;")
                    End If
                    ' Line field 3 match plus an inclusive PoDate range.
                    If PurchaseReportDateRangeOpt = 3 Then   'Between
                        PurchaseCommand.CommandText = CStr("SELECT * FROM Purchase " & _
                                                        " WHERE PurchaseLineTextField3 LIKE " & Parameters & _
                                                       " AND PoDate BETWEEN #" & PurchaseReportStartDate & "# AND #" & PurchaseReportEndDate & "# ORDER BY PoDate ASC ;")
                    End If

                Else
                    ' This restates True for paid option 1.
                    If PurchaseReportPaidOpt = 1 Then   'Paid             
                        PaidInFull = True
                    End If
                    If PurchaseReportPaidOpt = 2 Then   'UnPaid 
                        ' False lists line field 3 matches on orders not paid in full.
                        PaidInFull = False
                    End If
                    ' The joined line field 3 match with the paid test only.
                    If PurchaseReportDateRangeOpt = 0 Then  'No date range
                        PurchaseCommand.CommandText = CStr("SELECT Purchase.* , PoLastItemNum.PaidInFull" & _
                                                      " FROM Purchase INNER JOIN PoLastItemNum ON PoLastItemNum.PoNum =  Purchase.PoNum " & _
                                                       " WHERE Purchase.PurchaseLineTextField3 LIKE " & Parameters & "  AND PoLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Purchase.PoDate ASC ;")
                    End If
                    ' The joined line field 3 match with an inclusive upper bound on
                    ' Purchase.PoDate.
                    If PurchaseReportDateRangeOpt = 1 Then   'Before
                        PurchaseCommand.CommandText = CStr("SELECT Purchase.* , PoLastItemNum.PaidInFull" & _
                                                     " FROM Purchase INNER JOIN PoLastItemNum ON PoLastItemNum.PoNum =  Purchase.PoNum " & _
                                                     " WHERE Purchase.PurchaseLineTextField3 LIKE " & Parameters & " AND Purchase.PoDate <= #" & PurchaseReportStartDate & "# AND PoLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Purchase.PoDate ASC ;")
                    End If
                    ' The joined line field 3 match with an inclusive lower bound on
                    ' Purchase.PoDate.
                    If PurchaseReportDateRangeOpt = 2 Then   'After
                        PurchaseCommand.CommandText = CStr("SELECT Purchase.* , PoLastItemNum.PaidInFull" & _
                                                    " FROM Purchase INNER JOIN PoLastItemNum ON PoLastItemNum.PoNum =  Purchase.PoNum " & _
                                                    " WHERE Purchase.PurchaseLineTextField3 LIKE " & Parameters & " AND Purchase.PoDate >= #" & PurchaseReportStartDate & "# AND PoLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Purchase.PoDate ASC ;")
                    End If
                    ' The joined line field 3 match with an inclusive PoDate range.
                    If PurchaseReportDateRangeOpt = 3 Then   'Between
                        PurchaseCommand.CommandText = CStr("SELECT Purchase.* , PoLastItemNum.PaidInFull" & _
                                                     " FROM Purchase INNER JOIN PoLastItemNum ON PoLastItemNum.PoNum =  Purchase.PoNum " & _
                                                     " WHERE Purchase.PurchaseLineTextField3 LIKE " & Parameters & " AND Purchase.PoDate BETWEEN #" & PurchaseReportStartDate & "# AND #" & PurchaseReportEndDate & "# AND PoLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Purchase.PoDate ASC ;")
                    End If
                End If

            ' Option 25 matches PurchaseLineTextField4, and its lines are returned directly.
            Case 25 'Purchase Line Text Field 4
                ' The match text comes from PurchaseReportNum, quoted with no wildcard.
                Parameters = CStr("'" & VB.Replace(PurchaseReportNum, "'", "''") & "'")
                ' Paid option 0 keeps option 25 on Purchase alone.
                If PurchaseReportPaidOpt = 0 Then   'no Paid check
                    ' Line field 4 exact match with no date limit.
                    If PurchaseReportDateRangeOpt = 0 Then  'No date range     
                        PurchaseCommand.CommandText = CStr("SELECT * FROM Purchase " & _
                                                        " WHERE PurchaseLineTextField4 LIKE " & Parameters & _
                                                       " ORDER BY PoDate ASC ;")
                    End If
                    ' Line field 4 match plus an inclusive upper bound on PoDate.
                    If PurchaseReportDateRangeOpt = 1 Then   'Before
                        PurchaseCommand.CommandText = CStr("SELECT * FROM Purchase " & _
                                                        " WHERE PurchaseLineTextField4 LIKE " & Parameters & _
                                                       " AND PoDate <= #" & PurchaseReportStartDate & "# ORDER BY PoDate ASC ;")
                    End If
                    ' Line field 4 match plus an inclusive lower bound on PoDate.
                    If PurchaseReportDateRangeOpt = 2 Then   'After
                        PurchaseCommand.CommandText = CStr("SELECT * FROM Purchase " & _
                                                        " WHERE PurchaseLineTextField4 LIKE " & Parameters & _
                                                       " AND PoDate >= #" & PurchaseReportStartDate & "# ORDER BY PoDate ASC ;")
                    End If
                    ' Line field 4 match plus an inclusive PoDate range.
                    If PurchaseReportDateRangeOpt = 3 Then   'Between
                        PurchaseCommand.CommandText = CStr("SELECT * FROM Purchase " & _
                                                        " WHERE PurchaseLineTextField4 LIKE " & Parameters & _
                                                       " AND PoDate BETWEEN #" & PurchaseReportStartDate & "# AND #" & PurchaseReportEndDate & "# ORDER BY PoDate ASC ;")
                    End If

                Else
                    ' This restates True for paid option 1.
                    If PurchaseReportPaidOpt = 1 Then   'Paid             
                        PaidInFull = True
                    End If
                    If PurchaseReportPaidOpt = 2 Then   'UnPaid 
                        ' False lists line field 4 matches on orders not paid in full.
                        PaidInFull = False
                    End If
                    ' The joined line field 4 match with the paid test only.
                    If PurchaseReportDateRangeOpt = 0 Then  'No date range
                        PurchaseCommand.CommandText = CStr("SELECT Purchase.* , PoLastItemNum.PaidInFull" & _
                                                      " FROM Purchase INNER JOIN PoLastItemNum ON PoLastItemNum.PoNum =  Purchase.PoNum " & _
                                                       " WHERE Purchase.PurchaseLineTextField4 LIKE " & Parameters & "  AND PoLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Purchase.PoDate ASC ;")
                    End If
                    ' The joined line field 4 match with an inclusive upper bound on
                    ' Purchase.PoDate.
                    If PurchaseReportDateRangeOpt = 1 Then   'Before
                        PurchaseCommand.CommandText = CStr("SELECT Purchase.* , PoLastItemNum.PaidInFull" & _
                                                     " FROM Purchase INNER JOIN PoLastItemNum ON PoLastItemNum.PoNum =  Purchase.PoNum " & _
                                                     " WHERE Purchase.PurchaseLineTextField4 LIKE " & Parameters & " AND Purchase.PoDate <= #" & PurchaseReportStartDate & "# AND PoLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Purchase.PoDate ASC ;")
                    End If
                    ' The joined line field 4 match with an inclusive lower bound on
                    ' Purchase.PoDate.
                    If PurchaseReportDateRangeOpt = 2 Then   'After
                        PurchaseCommand.CommandText = CStr("SELECT Purchase.* , PoLastItemNum.PaidInFull" & _
                                                    " FROM Purchase INNER JOIN PoLastItemNum ON PoLastItemNum.PoNum =  Purchase.PoNum " & _
                                                    " WHERE Purchase.PurchaseLineTextField4 LIKE " & Parameters & " AND Purchase.PoDate >= #" & PurchaseReportStartDate & "# AND PoLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Purchase.PoDate ASC ;")
                    End If
                    ' The joined line field 4 match with an inclusive PoDate range.
                    If PurchaseReportDateRangeOpt = 3 Then   'Between
                        PurchaseCommand.CommandText = CStr("SELECT Purchase.* , PoLastItemNum.PaidInFull" & _
                                                     " FROM Purchase INNER JOIN PoLastItemNum ON PoLastItemNum.PoNum =  Purchase.PoNum " & _
                                                     " WHERE Purchase.PurchaseLineTextField4 LIKE " & Parameters & " AND Purchase.PoDate BETWEEN #" & PurchaseReportStartDate & "# AND #" & PurchaseReportEndDate & "# AND PoLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Purchase.PoDate ASC ;")
                    End If
                End If

            ' Option 26 returns its matched lines directly in the closing Select Case, like option
            ' 8.
            Case 26 'Partial Shipment
                ' There is no text input for option 26, so only the quantity test and the optional
                ' date and paid filters apply.
                If PurchaseReportPaidOpt = 0 Then   'no Paid check
                    If PurchaseReportDateRangeOpt = 0 Then  'No date range     
                        ' Option 26 runs the same quantity test as option 8 without the
                        ' LineItemClosed check, so open and closed lines both appear. Null
                        ' quantities drop a line here too.
                        PurchaseCommand.CommandText = CStr("SELECT * FROM Purchase " & _
                                                        " WHERE  QtyRecv1 + QtyRecv2 + QtyRecv3 <> Qty " & _
                                                        " ORDER BY PoDate ASC ;")
                    End If
                    ' The quantity mismatch test plus an inclusive upper bound on PoDate. Example:
                    ' Qty 5 with receipts 5, 0 and 0 sums to 5 and is left out.
                    If PurchaseReportDateRangeOpt = 1 Then   'Before
                        PurchaseCommand.CommandText = CStr("SELECT * FROM Purchase " & _
                                                        " WHERE  QtyRecv1 + QtyRecv2 + QtyRecv3 <> Qty AND PoDate <= #" & PurchaseReportStartDate & "# ORDER BY PoDate ASC ;")
                    End If
                    ' The quantity mismatch test plus an inclusive lower bound on PoDate.
                    If PurchaseReportDateRangeOpt = 2 Then   'After
                        PurchaseCommand.CommandText = CStr("SELECT * FROM Purchase " & _
                                                        " WHERE  QtyRecv1 + QtyRecv2 + QtyRecv3 <> Qty AND PoDate >= #" & PurchaseReportStartDate & "# ORDER BY PoDate ASC ;")
                    End If
                    ' The quantity mismatch test plus an inclusive PoDate range.
                    If PurchaseReportDateRangeOpt = 3 Then   'Between
                        PurchaseCommand.CommandText = CStr("SELECT * FROM Purchase " & _
                                                        " WHERE  QtyRecv1 + QtyRecv2 + QtyRecv3 <> Qty AND PoDate BETWEEN #" & PurchaseReportStartDate & "# AND #" & PurchaseReportEndDate & "# ORDER BY PoDate ASC ;")
                    End If

                Else
                    ' This restates True for paid option 1.
                    If PurchaseReportPaidOpt = 1 Then   'Paid             
                        PaidInFull = True
                    End If
                    If PurchaseReportPaidOpt = 2 Then   'UnPaid 
                        ' False lists mismatched lines on orders not paid in full.
                        PaidInFull = False
                    End If
                    ' With the paid filter and no range, only the mismatch and paid tests apply.
                    If PurchaseReportDateRangeOpt = 0 Then  'No date range

                        ' The sum uses prefixed column names. Apart from the join and the paid
                        ' test, its result is the same as in the unjoined form.
                        PurchaseCommand.CommandText = CStr("SELECT Purchase.* , PoLastItemNum.PaidInFull" & _
                                                       " FROM Purchase INNER JOIN PoLastItemNum ON PoLastItemNum.PoNum =  Purchase.PoNum " & _
                                                        " WHERE  Purchase.QtyRecv1 + Purchase.QtyRecv2 + Purchase.QtyRecv3 <> Purchase.Qty AND PoLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Purchase.PoDate ASC ;")
                    End If
                    ' The joined mismatch test with an inclusive upper bound on Purchase.PoDate.
                    If PurchaseReportDateRangeOpt = 1 Then   'Before
                        PurchaseCommand.CommandText = CStr("SELECT Purchase.* , PoLastItemNum.PaidInFull" & _
                                                     " FROM Purchase INNER JOIN PoLastItemNum ON PoLastItemNum.PoNum =  Purchase.PoNum " & _
                                                     " WHERE  Purchase.QtyRecv1 + Purchase.QtyRecv2 + Purchase.QtyRecv3 <> Purchase.Qty AND Purchase.PoDate <= #" & PurchaseReportStartDate & "# AND PoLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Purchase.PoDate ASC ;")
                    End If
                    ' The joined mismatch test with an inclusive lower bound on Purchase.PoDate.
                    If PurchaseReportDateRangeOpt = 2 Then   'After
                        PurchaseCommand.CommandText = CStr("SELECT Purchase.* , PoLastItemNum.PaidInFull" & _
                                                    " FROM Purchase INNER JOIN PoLastItemNum ON PoLastItemNum.PoNum =  Purchase.PoNum " & _
                                                    " WHERE  Purchase.QtyRecv1 + Purchase.QtyRecv2 + Purchase.QtyRecv3 <> Purchase.Qty AND Purchase.PoDate >= #" & PurchaseReportStartDate & "# AND PoLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Purchase.PoDate ASC ;")
                    End If
                    ' The joined mismatch test with an inclusive PoDate range.
                    If PurchaseReportDateRangeOpt = 3 Then   'Between
                        PurchaseCommand.CommandText = CStr("SELECT Purchase.* , PoLastItemNum.PaidInFull" & _
                                                     " FROM Purchase INNER JOIN PoLastItemNum ON PoLastItemNum.PoNum =  Purchase.PoNum " & _
                                                     " WHERE  Purchase.QtyRecv1 + Purchase.QtyRecv2 + Purchase.QtyRecv3 <> Purchase.Qty AND Purchase.PoDate BETWEEN #" & PurchaseReportStartDate & "# AND #" & PurchaseReportEndDate & "# AND PoLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Purchase.PoDate ASC ;")
                    End If
                End If
            ' Option 27 returns its lines directly, while option 9, the other cost code report,
            ' goes through SelectDistinct keyed on PoNum.
            Case 27  'Cost code Report
                ' Option 27 reads the cost code from PurchaseReportNum, while option 9 reads it
                ' from PurchaseReportCostCode. Callers must fill the parameter that matches the
                ' option.
                Parameters = CStr("'" & VB.Replace(PurchaseReportNum, "'", "''") & "'")
                ' Paid option 0 keeps option 27 on Purchase alone.
                If PurchaseReportPaidOpt = 0 Then   'no Paid check
                    If PurchaseReportDateRangeOpt = 0 Then  'No date range    
                        ' Option 27 combines the cost code match with the quantity test, so only
                        ' cost-code lines whose received total differs from Qty are kept.
                        PurchaseCommand.CommandText = CStr("SELECT * FROM Purchase " & _
                                                        " WHERE CostCode LIKE " & Parameters & " AND QtyRecv1 + QtyRecv2 + QtyRecv3 <> Qty " & _
                                                       " ORDER BY PoDate ASC ;")
                    End If
                    ' Cost code and quantity mismatch, plus an inclusive upper bound on PoDate.
                    If PurchaseReportDateRangeOpt = 1 Then   'Before
                        PurchaseCommand.CommandText = CStr("SELECT * FROM Purchase " & _
                                                        " WHERE CostCode LIKE " & Parameters & " AND QtyRecv1 + QtyRecv2 + QtyRecv3 <> Qty" & _
                                                       " AND PoDate <= #" & PurchaseReportStartDate & "# ORDER BY PoDate ASC ;")
                    End If
                    ' Cost code and quantity mismatch, plus an inclusive lower bound on PoDate.
                    If PurchaseReportDateRangeOpt = 2 Then   'After
                        PurchaseCommand.CommandText = CStr("SELECT * FROM Purchase " & _
                                                        " WHERE CostCode LIKE " & Parameters & " AND QtyRecv1 + QtyRecv2 + QtyRecv3 <> Qty" & _
                                                       " AND PoDate >= #" & PurchaseReportStartDate & "# ORDER BY PoDate ASC ;")
                    End If
                    ' Cost code and quantity mismatch, plus an inclusive PoDate range.
                    If PurchaseReportDateRangeOpt = 3 Then   'Between
                        PurchaseCommand.CommandText = CStr("SELECT * FROM Purchase " & _
                                                        " WHERE CostCode LIKE " & Parameters & " AND QtyRecv1 + QtyRecv2 + QtyRecv3 <> Qty" & _
                                                       " AND PoDate BETWEEN #" & PurchaseReportStartDate & "# AND #" & PurchaseReportEndDate & "# ORDER BY PoDate ASC ;")
                    End If

                Else
                    ' This restates True for paid option 1.
                    If PurchaseReportPaidOpt = 1 Then   'Paid             
                        PaidInFull = True
                    End If
                    If PurchaseReportPaidOpt = 2 Then   'UnPaid 
                        ' False lists mismatched cost-code lines on orders not paid in full.
                        PaidInFull = False
                    End If
                    If PurchaseReportDateRangeOpt = 0 Then  'No date range   
                        ' In the paid branches of option 27 the quantity test and the PaidInFull
                        ' test must both hold. Null quantities still exclude a line.
                        PurchaseCommand.CommandText = CStr("SELECT Purchase.* , PoLastItemNum.PaidInFull" & _
                                                    " FROM Purchase INNER JOIN PoLastItemNum ON PoLastItemNum.PoNum =  Purchase.PoNum " & _
                                                     " WHERE Purchase.CostCode LIKE " & Parameters & " AND Purchase.QtyRecv1 + Purchase.QtyRecv2 + Purchase.QtyRecv3 <> Purchase.Qty AND PoLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Purchase.PoDate ASC ;")
                    End If
                    ' The joined cost code and mismatch query with an inclusive upper bound on
                    ' Purchase.PoDate.
                    If PurchaseReportDateRangeOpt = 1 Then   'Before
                        PurchaseCommand.CommandText = CStr("SELECT Purchase.* , PoLastItemNum.PaidInFull" & _
                                                     " FROM Purchase INNER JOIN PoLastItemNum ON PoLastItemNum.PoNum =  Purchase.PoNum " & _
                                                     " WHERE Purchase.CostCode LIKE " & Parameters & _
                                                     " AND Purchase.QtyRecv1 + Purchase.QtyRecv2 + Purchase.QtyRecv3 <> Purchase.Qty AND Purchase.PoDate <= #" & PurchaseReportStartDate & "# AND PoLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Purchase.PoDate ASC ;")
                    End If
                    ' The joined cost code and mismatch query with an inclusive lower bound on
                    ' Purchase.PoDate.
                    If PurchaseReportDateRangeOpt = 2 Then   'After
                        PurchaseCommand.CommandText = CStr("SELECT Purchase.* , PoLastItemNum.PaidInFull" & _
                                                    " FROM Purchase INNER JOIN PoLastItemNum ON PoLastItemNum.PoNum =  Purchase.PoNum " & _
                                                   " WHERE Purchase.CostCode LIKE " & Parameters & _
                                                    " AND Purchase.QtyRecv1 + Purchase.QtyRecv2 + Purchase.QtyRecv3 <> Purchase.Qty AND Purchase.PoDate >= #" & PurchaseReportStartDate & "# AND PoLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Purchase.PoDate ASC ;")
                    End If
                    ' The joined cost code and mismatch query with an inclusive PoDate range.
                    If PurchaseReportDateRangeOpt = 3 Then   'Between
                        PurchaseCommand.CommandText = CStr("SELECT Purchase.* , PoLastItemNum.PaidInFull" & _
                                                     " FROM Purchase INNER JOIN PoLastItemNum ON PoLastItemNum.PoNum =  Purchase.PoNum " & _
                                                       " WHERE Purchase.CostCode LIKE " & Parameters & _
                                                        " AND Purchase.QtyRecv1 + Purchase.QtyRecv2 + Purchase.QtyRecv3 <> Purchase.Qty AND Purchase.PoDate BETWEEN #" & PurchaseReportStartDate & "# AND #" & PurchaseReportEndDate & "# AND PoLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Purchase.PoDate ASC ;")
                    End If
                End If
        End Select

        ' Fill opens the connection itself when it is closed and closes it again afterwards, so no
        ' Open or Close call is needed. A query the provider rejects raises an exception straight
        ' to the caller.
        PurchaseAdapter.SelectCommand = PurchaseCommand

        ' PurchaseSet2 is newly created above, so the fill starts from an empty set.
        PurchaseSet2.Clear()

        ' The table name Purchase given here is the name the Return block looks up, so the two
        ' must stay the same.
        PurchaseAdapter.Fill(PurchaseSet2, "Purchase")


        ' Options that pass through SelectDistinct hand it the filled table and a key column. The
        ' others return every matched line row unchanged.
        Select Case PurchaseReportOpt
            ' The same option number that chose the query now chooses how the filled set is
            ' returned. The two Select Case blocks must stay in step when an option is added or
            ' renumbered.
            Case 1  'Stock #
                ' Option 1 returns PurchaseSet2 itself, with one row per matched stock line in
                ' PoDate order.
                Return PurchaseSet2
            Case 2  'Supplier
                ' Supplier, order, open-line, expected-date, cost code, buyer and invoice reports
                ' are keyed on PoNum. Line-level detail is returned only for the options that
                ' return PurchaseSet2 directly.
                Return SelectDistinct(PurchaseSet2.Tables("Purchase"), "Purchase", "PoNum")
            ' Option 3 hands the whole filtered table to SelectDistinct with PoNum as the key
            ' column.
            Case 3  'Purchase Order Report
                Return SelectDistinct(PurchaseSet2.Tables("Purchase"), "Purchase", "PoNum")
            ' Option 4's prefix matches go to SelectDistinct keyed on PoNum.
            Case 4  'P.O. Number
                Return SelectDistinct(PurchaseSet2.Tables("Purchase"), "Purchase", "PoNum")
            ' Option 5's open lines go to SelectDistinct keyed on PoNum.
            Case 5  'Line Item Not Closed
                Return SelectDistinct(PurchaseSet2.Tables("Purchase"), "Purchase", "PoNum")
            ' Option 6's rows go to SelectDistinct keyed on PoNum. When the query held only the
            ' constructor text, that method receives whatever Fill produced for it.
            Case 6  'Expected Receiving Date Report
                Return SelectDistinct(PurchaseSet2.Tables("Purchase"), "Purchase", "PoNum")
            Case 7  'Late P.O.
                ' The late reports, 7 and 14, return line rows, so one order can appear once for
                ' each late line.
                Return PurchaseSet2
            ' Option 8 returns the filled set unchanged, so each closed mismatched line is its own
            ' row.
            Case 8  'Partial Shipment
                Return PurchaseSet2
            ' Option 9's cost-code rows go to SelectDistinct keyed on PoNum.
            Case 9  'Cost Code Report
                Return SelectDistinct(PurchaseSet2.Tables("Purchase"), "Purchase", "PoNum")
            ' Option 10's buyer rows go to SelectDistinct keyed on PoNum.
            Case 10  'Buyer Report
                Return SelectDistinct(PurchaseSet2.Tables("Purchase"), "Purchase", "PoNum")
            ' Option 11's invoice rows, already joined to PoLastItemNum, go to SelectDistinct
            ' keyed on PoNum.
            Case 11  'Supplier Invoice Number
                Return SelectDistinct(PurchaseSet2.Tables("Purchase"), "Purchase", "PoNum")
            ' Option 12 returns every line above the unit cost threshold unchanged.
            Case 12  'UnitCost Report
                Return PurchaseSet2
            ' Option 13 returns every line of each qualifying order, each row carrying the order
            ' total or the paid flag, depending on the paid option.
            Case 13  'Total cost greater than X Report
                Return PurchaseSet2
            ' Option 14 returns the late lines unchanged, in the Ponum order the query set.
            Case 14  'Late Orders Report sorted by Purchase Order Number
                Return PurchaseSet2

            ' Option 16's drop-ship rows go to SelectDistinct keyed on PoNum.
            Case 16  'Drop Ship
                Return SelectDistinct(PurchaseSet2.Tables("Purchase"), "Purchase", "PoNum")
            ' Option 17's rows, ordered by DateShip in the query, go to SelectDistinct keyed on
            ' PoNum.
            Case 17  'UnReceived Drop Shipment

                Return SelectDistinct(PurchaseSet2.Tables("Purchase"), "Purchase", "PoNum")
            Case 18 'Purchase Text Field 1
                ' Options 18 to 21 are keyed on the matched text field itself rather than PoNum.
                Return SelectDistinct(PurchaseSet2.Tables("Purchase"), "Purchase", "PurchaseTextField1")
            ' Option 19 is keyed on PurchaseTextField2.
            Case 19 'Purchase Text Field 2
                Return SelectDistinct(PurchaseSet2.Tables("Purchase"), "Purchase", "PurchaseTextField2")
            ' Option 20 is keyed on PurchaseTextField3.
            Case 20 'Purchase Text Field 3
                Return SelectDistinct(PurchaseSet2.Tables("Purchase"), "Purchase", "PurchaseTextField3")
            ' Option 21 is keyed on PurchaseTextField4.
            Case 21 'Purchase Text Field 4
                Return SelectDistinct(PurchaseSet2.Tables("Purchase"), "Purchase", "PurchaseTextField4")
            Case 22 'Purchase Line Text Field 1
                ' The line text field reports return every matching line, since each line can
                ' carry its own value.
                Return PurchaseSet2
            ' Option 23 returns every matching line unchanged.
            Case 23 'Purchase Line Text Field 2
                Return PurchaseSet2
            ' Option 24 returns every matching line unchanged.
            Case 24 'Purchase Line Text Field 3
                Return PurchaseSet2
            ' Option 25 returns every matching line unchanged.
            Case 25 'Purchase Line Text Field 4
                Return PurchaseSet2
            ' Option 26 returns every mismatched line unchanged.
            Case 26 'Partial shipment
                Return PurchaseSet2
            ' Option 27 returns every cost-code mismatch line unchanged.
            Case 27  'Cost code Report
                Return PurchaseSet2

            ' Any option without a Case above still reaches this point only after Fill has run. It
            ' then returns PurchaseSet, which nothing in this method assigns, so the caller gets
            ' Nothing, not the filled PurchaseSet2.
            Case Else
                Return PurchaseSet
        End Select

    End Function

#End Region


End Class
End Namespace
