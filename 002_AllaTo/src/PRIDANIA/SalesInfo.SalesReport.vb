Namespace PRIDANIA
Partial Public Class SalesInfo

    ''' <summary>
    ''' Builds one query from the option codes, runs it and returns the rows. PurchaseReportOpt
    ''' picks the filter: 1, 2, 3, 4, 5, 9, 10, 11, 12, 13, 14 or 15. PurchaseReportDateRangeOpt: 0
    ''' means no date filter, 1 on or before the start date, 2 on or after the start date, 3 from
    ''' the start date to the end date inclusive. PurchaseReportPaidOpt: 0 ignores payment, 1 keeps
    ''' orders whose PaidInFull is true, 2 keeps those where it is false. Options 1–5 and 9–11
    ''' return the result of SelectDistinct, 12–15 return every fetched row, and any other option
    ''' returns an empty DataSet.
    ''' </summary>
    Public Function GetSalesReportInfo(ByVal PurchaseReportOpt As Integer, ByVal PurchaseReportDateRangeOpt As Integer, ByVal PurchaseReportStartDate As Date, ByVal PurchaseReportEndDate As Date, ByVal PurchaseReportBuyer As String, ByVal PurchaseReportSupplier As String, ByVal PurchaseReportCostCode As String, ByVal PurchaseReportNum As String, ByVal PurchaseReportPaidOpt As Integer, ByVal PurchaseReportWarehouseNum As String) As DataSet
        Dim PackingListInfo As New PackingListInfo
        ' Nothing in the method adds tables or rows to this DataSet. It serves only as the result
        ' handed back when the option value matches no Case in the second Select Case.
        Dim SOSentInfoDS As New DataSet
        ' The adapter gets its SelectCommand only after the first Select Case has run, so whatever
        ' text Com1 holds at that point is what Fill sends.
        Dim SODA As New OleDb.OleDbDataAdapter
        ' Receives the fetched rows under the table name Sales. Options 12 to 15 return this
        ' object itself, while options 1 to 5 and 9 to 11 pass only its Sales table on to
        ' SelectDistinct.
        Dim PurchaseOrderDS As New DataSet
        ' strPONum is assigned a quoted LIKE pattern only in options 1, 2, 4, 10 and 11, and in
        ' those options it is concatenated straight into the SQL text. The other options neither
        ' assign nor read it.
        Dim strPONum, strWhereSearchCriteria As String
        ' A new connection object is built from ConnectionString1 on every call, so separate calls
        ' to this method never share one connection.
        Dim Con1 As New OleDb.OleDbConnection(ConnectionString1)
        ' The command starts with the text "Sales" and keeps it whenever no branch below sets
        ' CommandText. That happens for an option value with no Case, a date range option outside
        ' 0 to 3, or date range 0 with option 14 or 15. Fill then runs that text as it stands.
        Dim Com1 As New OleDb.OleDbCommand("Sales", Con1)
        ' PaidInFull starts True and only paid option 2 sets it False. Any nonzero paid option
        ' other than 2, such as 3, therefore filters for paid orders exactly like 1.
        Dim PaidInFull As Boolean
        ' Read only by option 5. A Boolean local already starts as False, and option 5 assigns
        ' False again before concatenating it into the query.
        Dim ItemIssued As Boolean
        ' Set before the Select Case so every branch with a paid filter concatenates a defined
        ' value. Branches with paid option 0 never read it.
        PaidInFull = True

        ' Con1 was already passed to the command's constructor, so this sets the same connection
        ' again and does not change which database is queried.
        Com1.Connection = Con1

        ' Only the two date conversions sit inside this Try. Nothing after End Try is guarded, so
        ' a conversion error from CSng or a provider error from Fill goes straight to the caller.
        Try
            ' Turns each date into a string in ComputerDateFormat and assigns it back to the Date
            ' variable, which parses it again using the current culture. A failure is swallowed by
            ' the empty Catch: the date being converted, and any after it, keep the value passed
            ' in.
            PurchaseReportStartDate = Format(PurchaseReportStartDate, ComputerDateFormat)
            ' The end date makes the same round trip even for range options that never read it.
            ' Because it runs second, a failure on this line leaves the already converted start
            ' date in place.
            PurchaseReportEndDate = Format(PurchaseReportEndDate, ComputerDateFormat)
        Catch ex As Exception

        End Try

        ' Options 1 to 13 sort by SODate ascending. Options 14 and 15 sort by the date column they
        ' filter on.
        Select Case PurchaseReportOpt
            ' Option 1 filters on Sales.StockNum using PurchaseReportNum. Like the other Cases, it
            ' first splits on whether a paid filter is wanted and then tests the date range option
            ' with one separate If per value. The values are distinct, so at most one If assigns
            ' CommandText.
            Case 1      'PO STocknum
                ' Doubling single quotes keeps the value inside one SQL string literal, e.g. AB'12
                ' becomes 'AB''12'. No wildcard is added, so this LIKE matches the whole StockNum
                ' exactly unless the text itself contains wildcard characters.
                strPONum = "'" & Replace(PurchaseReportNum, "'", "''") & "'"

                ' Paid option 0 queries Sales alone. Any other value joins SalesLastItemNum to
                ' read its PaidInFull column. Orders with no matching SalesLastItemNum row then
                ' drop out of the result.
                If PurchaseReportPaidOpt = 0 Then 'no paid check
                    ' With no date clause, the two date parameters play no part in this query,
                    ' whatever values were passed.
                    If PurchaseReportDateRangeOpt = 0 Then
                        ' Example: PurchaseReportNum AB'12 gives SELECT * FROM Sales  WHERE
                        ' StockNum LIKE 'AB''12' ORDER BY SODate ASC ; and the double space from
                        ' joining "Sales " and " WHERE" does not change how the SQL is read.
                        Com1.CommandText = "SELECT * FROM Sales " & " WHERE StockNum LIKE " & _
                                            strPONum & " ORDER BY SODate ASC ;"
                    End If
                    ' Range option 1 keeps rows dated up to and including the start date. A row
                    ' whose SODate equals the literal exactly stays in the result because the test
                    ' is <=.
                    If PurchaseReportDateRangeOpt = 1 Then
                        ' Range option 1 uses the start date as an upper bound; the end date is
                        ' read only by range option 3. Concatenating a Date writes it in the
                        ' current culture's date format, not ComputerDateFormat. That text must be
                        ' read the same way by the #...# date literal, or the bound shifts, for
                        ' example day and month swapped.
                        Com1.CommandText = "SELECT * FROM Sales " & " WHERE StockNum LIKE " & _
                                            strPONum & " AND SODate <= #" & _
                                            PurchaseReportStartDate & "# ORDER BY SODate ASC ;"
                    End If
                    ' Range option 2 keeps rows on or after the start date. If the start Date
                    ' carries a time of day, concatenation writes that time into the literal too,
                    ' so earlier rows on the same day fall below the bound.
                    If PurchaseReportDateRangeOpt = 2 Then
                        ' Example: AB12 with range option 2 gives WHERE StockNum LIKE 'AB12' AND
                        ' SODate >= #start# ORDER BY SODate ASC, where start stands for the
                        ' converted start date as text.
                        Com1.CommandText = "SELECT * FROM Sales " & " WHERE StockNum LIKE " & _
                                            strPONum & " AND SODate >= #" & _
                                            PurchaseReportStartDate & "# ORDER BY SODate ASC ;"
                    End If
                    ' Nothing checks that the start date comes before the end date. The query is
                    ' sent as built whatever order the two values are in.
                    If PurchaseReportDateRangeOpt = 3 Then
                        ' BETWEEN includes both ends. If SODate holds a time of day, rows later on
                        ' the end day than the end date's own time are left out. That time is
                        ' midnight when the end date has none.
                        Com1.CommandText = "SELECT * FROM Sales " & " WHERE StockNum LIKE " & _
                                            strPONum & " AND SODate BETWEEN #" & _
                                            PurchaseReportStartDate & "# AND #" & _
                                            PurchaseReportEndDate & "# ORDER BY SODate ASC ;"
                    End If
                Else
                    ' Paid option 1 leaves PaidInFull at the True it already holds, so the query
                    ' asks for orders paid in full.
                    If PurchaseReportPaidOpt = 1 Then
                        PaidInFull = True
                    End If
                    ' Paid option 2 is the only way in this branch to get a False filter, and the
                    ' SQL then asks for orders that are not paid in full.
                    If PurchaseReportPaidOpt = 2 Then
                        PaidInFull = False
                    End If
                    If PurchaseReportDateRangeOpt = 0 Then
                        ' Concatenating a Boolean writes True or False, e.g. "AND
                        ' SalesLastItemNum.PaidInFull = False". If SalesLastItemNum has more than
                        ' one row for an order, each matching Sales row comes back once per such
                        ' row.
                        Com1.CommandText = "SELECT Sales.* , SalesLastItemNum.PaidInFull FROM Sales INNER JOIN SalesLastItemNum ON SalesLastItemNum.SalesOrderNum =  Sales.SalesOrderNum WHERE Sales.StockNum LIKE " & _
                                            strPONum & " AND SalesLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Sales.SODate ASC ;"
                    End If
                    ' Once two tables appear in the query, Sales columns are written with their
                    ' table name. SalesOrderNum exists in both tables, so an unqualified reference
                    ' to it would be ambiguous.
                    If PurchaseReportDateRangeOpt = 1 Then
                        ' The result holds all Sales columns followed by
                        ' SalesLastItemNum.PaidInFull. A caller reading columns by position
                        ' therefore sees one more column than the paid option 0 queries return.
                        Com1.CommandText = "SELECT Sales.* , SalesLastItemNum.PaidInFull FROM Sales INNER JOIN SalesLastItemNum ON SalesLastItemNum.SalesOrderNum =  Sales.SalesOrderNum WHERE Sales.StockNum LIKE " & _
                                         strPONum & " AND Sales.SODate <= #" & _
                                         PurchaseReportStartDate & "# AND SalesLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Sales.SODate ASC ;"
                    End If
                    ' Same lower-bound rule as the range option 2 query without the join, with the
                    ' PaidInFull test added as a further AND condition.
                    If PurchaseReportDateRangeOpt = 2 Then
                        Com1.CommandText = "SELECT Sales.* , SalesLastItemNum.PaidInFull FROM Sales INNER JOIN SalesLastItemNum ON SalesLastItemNum.SalesOrderNum =  Sales.SalesOrderNum WHERE Sales.StockNum LIKE " & _
                                            strPONum & " AND Sales.SODate >= #" & _
                                            PurchaseReportStartDate & "# AND SalesLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Sales.SODate ASC ;"
                    End If
                    ' All three conditions are joined with AND. A row must match the StockNum
                    ' pattern, fall between the two dates and carry the chosen PaidInFull value.
                    If PurchaseReportDateRangeOpt = 3 Then
                        Com1.CommandText = "SELECT Sales.* , SalesLastItemNum.PaidInFull FROM Sales INNER JOIN SalesLastItemNum ON SalesLastItemNum.SalesOrderNum =  Sales.SalesOrderNum WHERE Sales.StockNum LIKE " & _
                                            strPONum & " AND Sales.SODate BETWEEN #" & _
                                            PurchaseReportStartDate & "# AND #" & _
                                            PurchaseReportEndDate & "# AND SalesLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Sales.SODate ASC ;"
                    End If
                End If
            ' Option 2 reads PurchaseReportSupplier and compares it with Sales.CustomerName.
            ' PurchaseReportNum and PurchaseReportBuyer are ignored here.
            Case 2      'VENDOR

                ' Option 2 matches CustomerName against PurchaseReportSupplier in full. Quotes are
                ' doubled and no wildcard is added.
                strPONum = "'" & Replace(PurchaseReportSupplier, "'", "''") & "'"

                If PurchaseReportPaidOpt = 0 Then 'no paid check
                    If PurchaseReportDateRangeOpt = 0 Then
                        ' Example: supplier X'Y with no date range gives WHERE CustomerName LIKE
                        ' 'X''Y' ORDER BY SODate ASC. An empty supplier string gives LIKE '',
                        ' which matches only an empty CustomerName, not every row.
                        Com1.CommandText = "SELECT * FROM Sales " & " WHERE CustomerName LIKE " & _
                                            strPONum & " ORDER BY SODate ASC ;"
                    End If
                    If PurchaseReportDateRangeOpt = 1 Then
                        Com1.CommandText = "SELECT * FROM Sales " & " WHERE CustomerName LIKE " & _
                                            strPONum & " AND SODate <= #" & _
                                            PurchaseReportStartDate & "# ORDER BY SODate ASC ;"
                    End If
                    If PurchaseReportDateRangeOpt = 2 Then
                        ' Rows whose CustomerName matches but whose SODate is Null fail the >=
                        ' test and are left out.
                        Com1.CommandText = "SELECT * FROM Sales " & " WHERE CustomerName LIKE " & _
                                            strPONum & " AND SODate >= #" & _
                                            PurchaseReportStartDate & "# ORDER BY SODate ASC ;"
                    End If
                    If PurchaseReportDateRangeOpt = 3 Then
                        ' Example: X'Y with range option 3 yields WHERE CustomerName LIKE 'X''Y'
                        ' AND SODate BETWEEN #start# AND #end#, keeping that customer's orders
                        ' within the two dates inclusive.
                        Com1.CommandText = "SELECT * FROM Sales " & " WHERE CustomerName LIKE " & _
                                           strPONum & " AND SODate BETWEEN #" & _
                                           PurchaseReportStartDate & "# AND #" & _
                                           PurchaseReportEndDate & "# ORDER BY SODate ASC ;"
                    End If
                Else
                    If PurchaseReportPaidOpt = 1 Then
                        PaidInFull = True
                    End If
                    If PurchaseReportPaidOpt = 2 Then
                        PaidInFull = False
                    End If
                    ' This is the paid branch for option 2. The inner join keeps only orders that
                    ' have a SalesLastItemNum row, and the PaidInFull test then picks the paid or
                    ' unpaid ones.
                    If PurchaseReportDateRangeOpt = 0 Then
                        Com1.CommandText = "SELECT Sales.* , SalesLastItemNum.PaidInFull FROM Sales INNER JOIN SalesLastItemNum ON SalesLastItemNum.SalesOrderNum =  Sales.SalesOrderNum  WHERE Sales.CustomerName LIKE " & _
                                            strPONum & " AND SalesLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Sales.SODate ASC ;"
                    End If
                    If PurchaseReportDateRangeOpt = 1 Then
                        Com1.CommandText = "SELECT Sales.* , SalesLastItemNum.PaidInFull FROM Sales INNER JOIN SalesLastItemNum ON SalesLastItemNum.SalesOrderNum =  Sales.SalesOrderNum  WHERE Sales.CustomerName LIKE " & _
                                            strPONum & " AND Sales.SODate <= #" & _
                                            PurchaseReportStartDate & "# AND SalesLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Sales.SODate ASC ;"
                    End If
                    If PurchaseReportDateRangeOpt = 2 Then
                        Com1.CommandText = "SELECT Sales.* , SalesLastItemNum.PaidInFull FROM Sales INNER JOIN SalesLastItemNum ON SalesLastItemNum.SalesOrderNum =  Sales.SalesOrderNum  WHERE Sales.CustomerName LIKE " & _
                                            strPONum & " AND Sales.SODate >= #" & _
                                            PurchaseReportStartDate & "# AND SalesLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Sales.SODate ASC ;"
                    End If
                    If PurchaseReportDateRangeOpt = 3 Then
                        Com1.CommandText = "SELECT Sales.* , SalesLastItemNum.PaidInFull FROM Sales INNER JOIN SalesLastItemNum ON SalesLastItemNum.SalesOrderNum =  Sales.SalesOrderNum  WHERE Sales.CustomerName LIKE " & _
                                            strPONum & " AND Sales.SODate BETWEEN #" & _
                                            PurchaseReportStartDate & "# AND #" & _
                                            PurchaseReportEndDate & "# AND SalesLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Sales.SODate ASC ;"
                    End If
                End If
            ' Option 3 reads none of the text parameters. Only the date range option and the paid
            ' option shape its query.
            Case 3      'ALL
                If PurchaseReportPaidOpt = 0 Then 'no paid check
                    If PurchaseReportDateRangeOpt = 0 Then
                        ' Option 3 has no text filter. With range option 0 and paid option 0 it
                        ' reads the whole Sales table.
                        Com1.CommandText = "SELECT * FROM Sales " & " ORDER BY SODate ASC ;"
                    End If
                    If PurchaseReportDateRangeOpt = 1 Then
                        ' Example: range option 1 gives SELECT * FROM Sales  WHERE SODate <=
                        ' #start# ORDER BY SODate ASC ; with the start date written in the current
                        ' culture's format.
                        Com1.CommandText = "SELECT * FROM Sales " & " WHERE SODate <= #" & _
                                            PurchaseReportStartDate & "# ORDER BY SODate ASC ;"
                    End If
                    If PurchaseReportDateRangeOpt = 2 Then
                        ' Range option 2 here has no other condition, so it returns every Sales
                        ' row dated on or after the start date.
                        Com1.CommandText = "SELECT * FROM Sales " & " WHERE SODate >= #" & _
                                            PurchaseReportStartDate & "# ORDER BY SODate ASC ;"
                    End If
                    If PurchaseReportDateRangeOpt = 3 Then
                        ' With both dates given and no paid filter, this is the plain date-window
                        ' listing over the whole Sales table.
                        Com1.CommandText = "SELECT * FROM Sales " & " WHERE SODate BETWEEN #" & _
                                            PurchaseReportStartDate & "# AND #" & _
                                            PurchaseReportEndDate & "# ORDER BY SODate ASC ;"
                    End If
                Else
                    If PurchaseReportPaidOpt = 1 Then
                        PaidInFull = True
                    End If
                    If PurchaseReportPaidOpt = 2 Then
                        PaidInFull = False
                    End If
                    ' With a paid filter but no date range, the WHERE clause holds only the
                    ' PaidInFull test. Every joined order with that payment state is returned.
                    If PurchaseReportDateRangeOpt = 0 Then
                        Com1.CommandText = "SELECT Sales.* , SalesLastItemNum.PaidInFull FROM Sales INNER JOIN SalesLastItemNum ON SalesLastItemNum.SalesOrderNum =  Sales.SalesOrderNum WHERE SalesLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Sales.SODate ASC ;"
                    End If
                    If PurchaseReportDateRangeOpt = 1 Then
                        ' The date condition comes before the PaidInFull test. Both are joined
                        ' with AND, so their order in the text does not change which rows match.
                        Com1.CommandText = "SELECT Sales.* , SalesLastItemNum.PaidInFull FROM Sales INNER JOIN SalesLastItemNum ON SalesLastItemNum.SalesOrderNum =  Sales.SalesOrderNum WHERE Sales.SODate <= #" & _
                                            PurchaseReportStartDate & "# AND SalesLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Sales.SODate ASC ;"
                    End If
                    If PurchaseReportDateRangeOpt = 2 Then
                        Com1.CommandText = "SELECT Sales.* , SalesLastItemNum.PaidInFull FROM Sales INNER JOIN SalesLastItemNum ON SalesLastItemNum.SalesOrderNum =  Sales.SalesOrderNum WHERE Sales.SODate >= #" & _
                                            PurchaseReportStartDate & "# AND SalesLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Sales.SODate ASC ;"
                    End If
                    If PurchaseReportDateRangeOpt = 3 Then
                        Com1.CommandText = "SELECT Sales.* , SalesLastItemNum.PaidInFull FROM Sales INNER JOIN SalesLastItemNum ON SalesLastItemNum.SalesOrderNum =  Sales.SalesOrderNum WHERE Sales.SODate BETWEEN #" & _
                                        PurchaseReportStartDate & "# AND #" & _
                                        PurchaseReportEndDate & "# AND SalesLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Sales.SODate ASC ;"
                    End If
                End If
            ' Option 4 compares PurchaseReportNum with Sales.SalesOrderNum. Unlike option 1, it
            ' appends a wildcard, so part of an order number is enough to match.
            Case 4      'PONUM
                ' The trailing % makes this a prefix match. SO12 gives 'SO12%', which matches
                ' SO12, SO120 and SO12-B alike. An empty PurchaseReportNum gives '%', which
                ' matches every non-null SalesOrderNum.
                strPONum = "'" & Replace(PurchaseReportNum, "'", "''") & "%'"

                If PurchaseReportPaidOpt = 0 Then 'no paid check
                    If PurchaseReportDateRangeOpt = 0 Then
                        Com1.CommandText = "SELECT * FROM Sales " & " WHERE SalesOrderNum LIKE " & _
                                            strPONum & " ORDER BY SODate ASC ;"
                    End If
                    If PurchaseReportDateRangeOpt = 1 Then
                        Com1.CommandText = "SELECT * FROM Sales " & " WHERE SalesOrderNum LIKE " & _
                                            strPONum & " AND SODate <= #" & _
                                            PurchaseReportStartDate & "# ORDER BY SODate ASC ;"
                    End If
                    If PurchaseReportDateRangeOpt = 2 Then
                        ' Example: SO12 with range option 2 yields WHERE SalesOrderNum LIKE
                        ' 'SO12%' AND SODate >= #start#, so only prefix matches dated on or after
                        ' the start date are kept.
                        Com1.CommandText = "SELECT * FROM Sales " & " WHERE SalesOrderNum LIKE " & _
                                            strPONum & " AND SODate >= #" & _
                                            PurchaseReportStartDate & "# ORDER BY SODate ASC ;"
                    End If
                    If PurchaseReportDateRangeOpt = 3 Then
                        ' The prefix pattern and the date window both apply. An order number that
                        ' matches but lies outside the dates is dropped.
                        Com1.CommandText = "SELECT * FROM Sales " & " WHERE SalesOrderNum LIKE " & _
                                            strPONum & " AND SODate BETWEEN #" & _
                                            PurchaseReportStartDate & "# AND #" & _
                                            PurchaseReportEndDate & "# ORDER BY SODate ASC ;"
                    End If
                Else
                    If PurchaseReportPaidOpt = 1 Then
                        PaidInFull = True
                    End If
                    If PurchaseReportPaidOpt = 2 Then
                        PaidInFull = False
                    End If
                    If PurchaseReportDateRangeOpt = 0 Then
                        ' Example: SO12 with paid option 2 gives WHERE Sales.SalesOrderNum LIKE
                        ' 'SO12%' AND SalesLastItemNum.PaidInFull = False, keeping only unpaid
                        ' orders whose number starts with SO12.
                        Com1.CommandText = "SELECT Sales.* , SalesLastItemNum.PaidInFull FROM Sales INNER JOIN SalesLastItemNum ON SalesLastItemNum.SalesOrderNum =  Sales.SalesOrderNum WHERE Sales.SalesOrderNum LIKE " & _
                                            strPONum & " AND SalesLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Sales.SODate ASC ;"
                    End If
                    If PurchaseReportDateRangeOpt = 1 Then
                        Com1.CommandText = "SELECT Sales.* , SalesLastItemNum.PaidInFull FROM Sales INNER JOIN SalesLastItemNum ON SalesLastItemNum.SalesOrderNum =  Sales.SalesOrderNum WHERE Sales.SalesOrderNum LIKE " & _
                                            strPONum & " AND Sales.SODate <= #" & _
                                            PurchaseReportStartDate & "# AND SalesLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Sales.SODate ASC ;"
                    End If
                    If PurchaseReportDateRangeOpt = 2 Then
                        Com1.CommandText = "SELECT Sales.* , SalesLastItemNum.PaidInFull FROM Sales INNER JOIN SalesLastItemNum ON SalesLastItemNum.SalesOrderNum =  Sales.SalesOrderNum WHERE Sales.SalesOrderNum LIKE " & _
                                            strPONum & " AND Sales.SODate >= #" & _
                                            PurchaseReportStartDate & "# AND SalesLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Sales.SODate ASC ;"
                    End If
                    If PurchaseReportDateRangeOpt = 3 Then
                        Com1.CommandText = "SELECT Sales.* , SalesLastItemNum.PaidInFull FROM Sales INNER JOIN SalesLastItemNum ON SalesLastItemNum.SalesOrderNum =  Sales.SalesOrderNum WHERE Sales.SalesOrderNum LIKE " & _
                                            strPONum & " AND Sales.SODate BETWEEN #" & _
                                            PurchaseReportStartDate & "# AND #" & _
                                            PurchaseReportEndDate & "# AND SalesLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Sales.SODate ASC ;"
                    End If
                End If
            ' Option 5 reads no text parameters. Its only fixed filter is the Sales.ItemIssued
            ' flag, with date and paid conditions added as chosen.
            Case 5      'ItemIssued op
                ' ItemIssued is fixed at False, so option 5 always lists rows not yet issued. The
                ' SQL text becomes "ItemIssued = False".
                ItemIssued = False
                If PurchaseReportPaidOpt = 0 Then 'no paid check
                    If PurchaseReportDateRangeOpt = 0 Then
                        Com1.CommandText = "SELECT * FROM Sales " & " WHERE ItemIssued = " & ItemIssued & " ORDER BY SODate ASC ;"
                    End If
                    If PurchaseReportDateRangeOpt = 1 Then
                        Com1.CommandText = "SELECT * FROM Sales " & " WHERE ItemIssued = " & ItemIssued & " AND SODate <= #" & _
                                            PurchaseReportStartDate & "# ORDER BY SODate ASC ;"
                    End If
                    If PurchaseReportDateRangeOpt = 2 Then
                        ' Example: range option 2 gives WHERE ItemIssued = False AND SODate >=
                        ' #start#, listing unissued rows from the start date onward.
                        Com1.CommandText = "SELECT * FROM Sales " & " WHERE ItemIssued = " & ItemIssued & " AND SODate >= #" & _
                                            PurchaseReportStartDate & "# ORDER BY SODate ASC ;"
                    End If
                    If PurchaseReportDateRangeOpt = 3 Then
                        Com1.CommandText = "SELECT * FROM Sales " & " WHERE ItemIssued = " & ItemIssued & " AND SODate BETWEEN #" & _
                                            PurchaseReportStartDate & "# AND #" & _
                                            PurchaseReportEndDate & "# ORDER BY SODate ASC ;"
                    End If
                Else
                    If PurchaseReportPaidOpt = 1 Then
                        PaidInFull = True
                    End If
                    If PurchaseReportPaidOpt = 2 Then
                        PaidInFull = False
                    End If
                    If PurchaseReportDateRangeOpt = 0 Then
                        ' With paid option 2 this asks for orders that are both not issued and not
                        ' paid in full: Sales.ItemIssued = False AND SalesLastItemNum.PaidInFull =
                        ' False.
                        Com1.CommandText = "SELECT Sales.* , SalesLastItemNum.PaidInFull FROM Sales INNER JOIN SalesLastItemNum ON SalesLastItemNum.SalesOrderNum =  Sales.SalesOrderNum WHERE Sales.ItemIssued = " & ItemIssued & " AND SalesLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Sales.SODate ASC ;"
                    End If
                    If PurchaseReportDateRangeOpt = 1 Then
                        Com1.CommandText = "SELECT Sales.* , SalesLastItemNum.PaidInFull FROM Sales INNER JOIN SalesLastItemNum ON SalesLastItemNum.SalesOrderNum =  Sales.SalesOrderNum WHERE Sales.ItemIssued = " & ItemIssued & " AND Sales.SODate <= #" & _
                                            PurchaseReportStartDate & "# AND SalesLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Sales.SODate ASC ;"
                    End If
                    If PurchaseReportDateRangeOpt = 2 Then
                        Com1.CommandText = "SELECT Sales.* , SalesLastItemNum.PaidInFull FROM Sales INNER JOIN SalesLastItemNum ON SalesLastItemNum.SalesOrderNum =  Sales.SalesOrderNum WHERE Sales.ItemIssued = " & ItemIssued & " AND Sales.SODate >= #" & _
                                            PurchaseReportStartDate & "# AND SalesLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Sales.SODate ASC ;"
                    End If
                    If PurchaseReportDateRangeOpt = 3 Then
                        ' Three conditions apply together here: not issued, inside the date window
                        ' and matching the chosen payment state.
                        Com1.CommandText = "SELECT Sales.* , SalesLastItemNum.PaidInFull FROM Sales INNER JOIN SalesLastItemNum ON SalesLastItemNum.SalesOrderNum =  Sales.SalesOrderNum WHERE Sales.ItemIssued = " & ItemIssued & " AND Sales.SODate BETWEEN #" & _
                                            PurchaseReportStartDate & "# AND #" & _
                                            PurchaseReportEndDate & "# AND SalesLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Sales.SODate ASC ;"
                    End If
                End If

            ' Option 9 reads no text parameters. It tests SalesLastItemNum.TotalGrossProfit, which
            ' is also added to the selected columns.
            Case 9  'Negative gross profit
                If PurchaseReportPaidOpt = 0 Then 'no paid check
                    If PurchaseReportDateRangeOpt = 0 Then
                        ' The 0 is concatenated to give "< 0", so only a strictly negative
                        ' TotalGrossProfit counts and an order that breaks even is excluded.
                        ' Option 9 always joins SalesLastItemNum, even with paid option 0.
                        Com1.CommandText = "SELECT Sales.* , SalesLastItemNum.TotalGrossProfit FROM Sales INNER JOIN SalesLastItemNum ON SalesLastItemNum.SalesOrderNum =  Sales.SalesOrderNum  WHERE  SalesLastItemNum.TotalGrossProfit < " & 0 & " ORDER BY Sales.SODate ASC ;"
                    End If
                    If PurchaseReportDateRangeOpt = 1 Then
                        ' Traced through the < 0 test: a TotalGrossProfit of -0.01 passes and 0
                        ' does not. A Null value fails the comparison, so orders with no profit
                        ' value are left out.
                        Com1.CommandText = "SELECT Sales.* , SalesLastItemNum.TotalGrossProfit FROM Sales INNER JOIN SalesLastItemNum ON SalesLastItemNum.SalesOrderNum =  Sales.SalesOrderNum  WHERE  Sales.SODate <= #" & _
                                           PurchaseReportStartDate & "# AND SalesLastItemNum.TotalGrossProfit < " & 0 & " ORDER BY Sales.SODate ASC ;"
                    End If
                    If PurchaseReportDateRangeOpt = 2 Then
                        Com1.CommandText = "SELECT Sales.* , SalesLastItemNum.TotalGrossProfit FROM Sales INNER JOIN SalesLastItemNum ON SalesLastItemNum.SalesOrderNum =  Sales.SalesOrderNum  WHERE  Sales.SODate >= #" & _
                                            PurchaseReportStartDate & "# AND SalesLastItemNum.TotalGrossProfit < " & 0 & " ORDER BY Sales.SODate ASC ;"
                    End If
                    If PurchaseReportDateRangeOpt = 3 Then
                        Com1.CommandText = "SELECT Sales.* , SalesLastItemNum.TotalGrossProfit FROM Sales INNER JOIN SalesLastItemNum ON SalesLastItemNum.SalesOrderNum =  Sales.SalesOrderNum  WHERE  Sales.SODate BETWEEN #" & _
                                           PurchaseReportStartDate & "# AND #" & _
                                           PurchaseReportEndDate & "# AND SalesLastItemNum.TotalGrossProfit < " & 0 & " ORDER BY Sales.SODate ASC ;"
                    End If
                Else
                    If PurchaseReportPaidOpt = 1 Then
                        PaidInFull = True
                    End If
                    If PurchaseReportPaidOpt = 2 Then
                        PaidInFull = False
                    End If
                    If PurchaseReportDateRangeOpt = 0 Then
                        ' With a paid filter, option 9 selects TotalGrossProfit and then
                        ' PaidInFull, so the result carries two extra columns after the Sales
                        ' columns.
                        Com1.CommandText = "SELECT Sales.* , SalesLastItemNum.TotalGrossProfit , SalesLastItemNum.PaidInFull FROM Sales INNER JOIN SalesLastItemNum ON SalesLastItemNum.SalesOrderNum =  Sales.SalesOrderNum  WHERE  SalesLastItemNum.TotalGrossProfit < " & 0 & " AND SalesLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Sales.SODate ASC ;"
                    End If
                    If PurchaseReportDateRangeOpt = 1 Then
                        Com1.CommandText = "SELECT Sales.* , SalesLastItemNum.TotalGrossProfit , SalesLastItemNum.PaidInFull FROM Sales INNER JOIN SalesLastItemNum ON SalesLastItemNum.SalesOrderNum =  Sales.SalesOrderNum  WHERE  Sales.SODate <= #" & _
                                               PurchaseReportStartDate & "# AND SalesLastItemNum.TotalGrossProfit < " & 0 & " AND SalesLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Sales.SODate ASC ;"
                    End If
                    If PurchaseReportDateRangeOpt = 2 Then
                        ' Example: range option 2 with paid option 1 keeps paid orders from the
                        ' start date onward whose gross profit is below zero.
                        Com1.CommandText = "SELECT Sales.* , SalesLastItemNum.TotalGrossProfit , SalesLastItemNum.PaidInFull FROM Sales INNER JOIN SalesLastItemNum ON SalesLastItemNum.SalesOrderNum =  Sales.SalesOrderNum  WHERE  Sales.SODate >= #" & _
                                               PurchaseReportStartDate & "# AND SalesLastItemNum.TotalGrossProfit < " & 0 & " AND SalesLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Sales.SODate ASC ;"
                    End If
                    If PurchaseReportDateRangeOpt = 3 Then
                        Com1.CommandText = "SELECT Sales.* , SalesLastItemNum.TotalGrossProfit , SalesLastItemNum.PaidInFull FROM Sales INNER JOIN SalesLastItemNum ON SalesLastItemNum.SalesOrderNum =  Sales.SalesOrderNum  WHERE  Sales.SODate BETWEEN #" & _
                                             PurchaseReportStartDate & "# AND #" & _
                                             PurchaseReportEndDate & "# AND SalesLastItemNum.TotalGrossProfit < " & 0 & " AND SalesLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Sales.SODate ASC ;"
                    End If
                End If
            ' Option 10 is the only option that reads PurchaseReportBuyer, and it compares that
            ' value with Sales.SalesPerson.
            Case 10  'Buyer
                ' Option 10 matches SalesPerson against PurchaseReportBuyer in full. Quotes are
                ' doubled and no wildcard is added.
                strPONum = "'" & Replace(PurchaseReportBuyer, "'", "''") & "'"

                If PurchaseReportPaidOpt = 0 Then 'no paid check
                    If PurchaseReportDateRangeOpt = 0 Then
                        ' An empty buyer string gives LIKE '', which matches only an empty
                        ' SalesPerson value rather than every row.
                        Com1.CommandText = "SELECT * FROM Sales " & " WHERE SalesPerson LIKE " & _
                                            strPONum & " ORDER BY SODate ASC ;"
                    End If
                    If PurchaseReportDateRangeOpt = 1 Then
                        Com1.CommandText = "SELECT * FROM Sales " & " WHERE SalesPerson LIKE " & _
                                            strPONum & " AND SODate <= #" & _
                                            PurchaseReportStartDate & "# ORDER BY SODate ASC ;"
                    End If
                    If PurchaseReportDateRangeOpt = 2 Then
                        Com1.CommandText = "SELECT * FROM Sales " & " WHERE SalesPerson LIKE " & _
                                            strPONum & " AND SODate >= #" & _
                                            PurchaseReportStartDate & "# ORDER BY SODate ASC ;"
                    End If
                    If PurchaseReportDateRangeOpt = 3 Then
                        ' Example: buyer value Lee with range option 3 gives WHERE SalesPerson
                        ' LIKE 'Lee' AND SODate BETWEEN #start# AND #end#. Lee2 or Leeds would not
                        ' match, since no wildcard is added.
                        Com1.CommandText = "SELECT * FROM Sales " & " WHERE SalesPerson LIKE " & _
                                            strPONum & " AND SODate BETWEEN #" & _
                                            PurchaseReportStartDate & "# AND #" & _
                                            PurchaseReportEndDate & "# ORDER BY SODate ASC ;"
                    End If
                Else
                    If PurchaseReportPaidOpt = 1 Then
                        PaidInFull = True
                    End If
                    If PurchaseReportPaidOpt = 2 Then
                        PaidInFull = False
                    End If
                    If PurchaseReportDateRangeOpt = 0 Then
                        ' The paid form for option 10 adds the PaidInFull column and test. Only
                        ' salespeople's orders that have a SalesLastItemNum row can appear.
                        Com1.CommandText = "SELECT Sales.* , SalesLastItemNum.PaidInFull FROM Sales  INNER JOIN SalesLastItemNum ON SalesLastItemNum.SalesOrderNum =  Sales.SalesOrderNum WHERE Sales.SalesPerson LIKE " & _
                                            strPONum & " AND SalesLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Sales.SODate ASC ;"
                    End If
                    If PurchaseReportDateRangeOpt = 1 Then
                        Com1.CommandText = "SELECT Sales.* , SalesLastItemNum.PaidInFull FROM Sales  INNER JOIN SalesLastItemNum ON SalesLastItemNum.SalesOrderNum =  Sales.SalesOrderNum WHERE Sales.SalesPerson LIKE " & _
                                           strPONum & " AND Sales.SODate <= #" & _
                                          PurchaseReportStartDate & "# AND SalesLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Sales.SODate ASC ;"
                    End If
                    If PurchaseReportDateRangeOpt = 2 Then
                        Com1.CommandText = "SELECT Sales.* , SalesLastItemNum.PaidInFull FROM Sales  INNER JOIN SalesLastItemNum ON SalesLastItemNum.SalesOrderNum =  Sales.SalesOrderNum WHERE Sales.SalesPerson LIKE " & _
                                            strPONum & " AND Sales.SODate >= #" & _
                                            PurchaseReportStartDate & "# AND SalesLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Sales.SODate ASC ;"
                    End If
                    If PurchaseReportDateRangeOpt = 3 Then
                        Com1.CommandText = "SELECT Sales.* , SalesLastItemNum.PaidInFull FROM Sales  INNER JOIN SalesLastItemNum ON SalesLastItemNum.SalesOrderNum =  Sales.SalesOrderNum WHERE Sales.SalesPerson LIKE " & _
                                        strPONum & " AND Sales.SODate BETWEEN #" & _
                                        PurchaseReportStartDate & "# AND #" & _
                                        PurchaseReportEndDate & "# AND SalesLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Sales.SODate ASC ;"
                    End If
                End If
            ' Option 11 reads PurchaseReportNum, the same parameter options 1, 4, 12 and 13 use,
            ' and tests it against Sales.CustomerOrderNum.
            Case 11      'CustomerOrderNum
                ' Same prefix rule as option 4, applied to CustomerOrderNum.
                strPONum = "'" & Replace(PurchaseReportNum, "'", "''") & "%'"

                If PurchaseReportPaidOpt = 0 Then 'no paid check
                    If PurchaseReportDateRangeOpt = 0 Then
                        Com1.CommandText = "SELECT * FROM Sales " & " WHERE CustomerOrderNum LIKE " & _
                                            strPONum & " ORDER BY SODate ASC ;"
                    End If
                    If PurchaseReportDateRangeOpt = 1 Then
                        ' Example: ABC with range option 1 gives WHERE CustomerOrderNum LIKE
                        ' 'ABC%' AND SODate <= #start#, matching ABC, ABC1 and ABC-9 dated up to
                        ' the start date.
                        Com1.CommandText = "SELECT * FROM Sales " & " WHERE CustomerOrderNum LIKE " & _
                                            strPONum & " AND SODate <= #" & _
                                            PurchaseReportStartDate & "# ORDER BY SODate ASC ;"
                    End If
                    If PurchaseReportDateRangeOpt = 2 Then
                        Com1.CommandText = "SELECT * FROM Sales " & " WHERE CustomerOrderNum LIKE " & _
                                            strPONum & " AND SODate >= #" & _
                                            PurchaseReportStartDate & "# ORDER BY SODate ASC ;"
                    End If
                    If PurchaseReportDateRangeOpt = 3 Then
                        Com1.CommandText = "SELECT * FROM Sales " & " WHERE CustomerOrderNum LIKE " & _
                                            strPONum & " AND SODate BETWEEN #" & _
                                            PurchaseReportStartDate & "# AND #" & _
                                            PurchaseReportEndDate & "# ORDER BY SODate ASC ;"
                    End If
                Else
                    If PurchaseReportPaidOpt = 1 Then
                        PaidInFull = True
                    End If
                    If PurchaseReportPaidOpt = 2 Then
                        PaidInFull = False
                    End If
                    If PurchaseReportDateRangeOpt = 0 Then
                        ' This is the paid branch for option 11. The prefix match on
                        ' Sales.CustomerOrderNum and the PaidInFull test must both hold over the
                        ' joined tables.
                        Com1.CommandText = "SELECT Sales.* , SalesLastItemNum.PaidInFull FROM Sales INNER JOIN SalesLastItemNum ON SalesLastItemNum.SalesOrderNum =  Sales.SalesOrderNum WHERE Sales.CustomerOrderNum LIKE " & _
                                            strPONum & " AND SalesLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Sales.SODate ASC ;"
                    End If
                    If PurchaseReportDateRangeOpt = 1 Then
                        Com1.CommandText = "SELECT Sales.* , SalesLastItemNum.PaidInFull FROM Sales INNER JOIN SalesLastItemNum ON SalesLastItemNum.SalesOrderNum =  Sales.SalesOrderNum WHERE Sales.CustomerOrderNum LIKE " & _
                                         strPONum & " AND Sales.SODate <= #" & _
                                         PurchaseReportStartDate & "# AND SalesLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Sales.SODate ASC ;"
                    End If
                    If PurchaseReportDateRangeOpt = 2 Then
                        Com1.CommandText = "SELECT Sales.* , SalesLastItemNum.PaidInFull FROM Sales INNER JOIN SalesLastItemNum ON SalesLastItemNum.SalesOrderNum =  Sales.SalesOrderNum WHERE Sales.CustomerOrderNum LIKE " & _
                                          strPONum & " AND Sales.SODate >= #" & _
                                          PurchaseReportStartDate & "# AND SalesLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Sales.SODate ASC ;"
                    End If
                    If PurchaseReportDateRangeOpt = 3 Then
                        Com1.CommandText = "SELECT Sales.* , SalesLastItemNum.PaidInFull FROM Sales INNER JOIN SalesLastItemNum ON SalesLastItemNum.SalesOrderNum =  Sales.SalesOrderNum WHERE Sales.CustomerOrderNum LIKE " & _
                                          strPONum & " AND Sales.SODate BETWEEN #" & _
                                          PurchaseReportStartDate & "# AND #" & _
                                          PurchaseReportEndDate & "# AND SalesLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Sales.SODate ASC ;"
                    End If
                End If
            ' Option 12 treats PurchaseReportNum as a number and keeps rows whose Sales.UnitPrice
            ' exceeds it. CSng is called only inside the range branches, so a range option outside
            ' 0 to 3 builds no query and raises no conversion error, even for non-numeric text.
            Case 12  'IDD4
                If PurchaseReportPaidOpt = 0 Then 'no paid check
                    If PurchaseReportDateRangeOpt = 0 Then
                        ' CSng throws InvalidCastException for an empty or non-numeric
                        ' PurchaseReportNum, and nothing here catches it. Both the parse and the
                        ' text written back use the current culture, so where the decimal
                        ' separator is a comma, a value like 12,5 lands in the SQL with its comma.
                        ' Single keeps about seven significant digits, so 1234567.89 is written as
                        ' 1234568. The test is strictly greater, so a price equal to the threshold
                        ' is excluded.
                        Com1.CommandText = "SELECT * FROM Sales " & " WHERE  UnitPrice > " & CSng(PurchaseReportNum) & " ORDER BY SODate ASC ;"
                    End If
                    If PurchaseReportDateRangeOpt = 1 Then
                        ' Example: PurchaseReportNum 100 with range option 1 gives WHERE
                        ' UnitPrice > 100 AND SODate <= #start#. A unit price of exactly 100 is
                        ' dropped and 100.01 is kept.
                        Com1.CommandText = "SELECT * FROM Sales " & " WHERE  UnitPrice > " & CSng(PurchaseReportNum) & " AND SODate <= #" & _
                                            PurchaseReportStartDate & "# ORDER BY SODate ASC ;"
                    End If
                    If PurchaseReportDateRangeOpt = 2 Then
                        Com1.CommandText = "SELECT * FROM Sales " & " WHERE  UnitPrice > " & CSng(PurchaseReportNum) & " AND SODate >= #" & _
                                            PurchaseReportStartDate & "# ORDER BY SODate ASC ;"
                    End If
                    If PurchaseReportDateRangeOpt = 3 Then
                        ' The price threshold and the date window are combined with AND. A row
                        ' above the price but outside the dates does not appear.
                        Com1.CommandText = "SELECT * FROM Sales " & " WHERE  UnitPrice > " & CSng(PurchaseReportNum) & " AND SODate BETWEEN #" & _
                                            PurchaseReportStartDate & "# AND #" & _
                                            PurchaseReportEndDate & "# ORDER BY SODate ASC ;"
                    End If
                Else
                    If PurchaseReportPaidOpt = 1 Then
                        PaidInFull = True
                    End If
                    If PurchaseReportPaidOpt = 2 Then
                        PaidInFull = False
                    End If
                    If PurchaseReportDateRangeOpt = 0 Then
                        ' With a paid filter, option 12 also joins SalesLastItemNum, so orders
                        ' without a row there are dropped only in this branch.
                        Com1.CommandText = "SELECT Sales.* , SalesLastItemNum.PaidInFull FROM Sales INNER JOIN SalesLastItemNum ON SalesLastItemNum.SalesOrderNum =  Sales.SalesOrderNum WHERE  Sales.UnitPrice > " & CSng(PurchaseReportNum) & " AND SalesLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Sales.SODate ASC ;"
                    End If
                    If PurchaseReportDateRangeOpt = 1 Then
                        Com1.CommandText = "SELECT Sales.* , SalesLastItemNum.PaidInFull FROM Sales INNER JOIN SalesLastItemNum ON SalesLastItemNum.SalesOrderNum =  Sales.SalesOrderNum WHERE  Sales.UnitPrice > " & CSng(PurchaseReportNum) & " AND Sales.SODate <= #" & _
                                              PurchaseReportStartDate & "# AND SalesLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Sales.SODate ASC ;"
                    End If
                    If PurchaseReportDateRangeOpt = 2 Then
                        ' Example: 100 with paid option 2 and range option 2 keeps unpaid orders
                        ' dated from the start date whose unit price is above 100.
                        Com1.CommandText = "SELECT Sales.* , SalesLastItemNum.PaidInFull FROM Sales INNER JOIN SalesLastItemNum ON SalesLastItemNum.SalesOrderNum =  Sales.SalesOrderNum WHERE  Sales.UnitPrice > " & CSng(PurchaseReportNum) & " AND Sales.SODate >= #" & _
                                              PurchaseReportStartDate & "# AND SalesLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Sales.SODate ASC ;"
                    End If
                    If PurchaseReportDateRangeOpt = 3 Then
                        Com1.CommandText = "SELECT Sales.* , SalesLastItemNum.PaidInFull FROM Sales INNER JOIN SalesLastItemNum ON SalesLastItemNum.SalesOrderNum =  Sales.SalesOrderNum WHERE  Sales.UnitPrice > " & CSng(PurchaseReportNum) & " AND Sales.SODate BETWEEN #" & _
                                              PurchaseReportStartDate & "# AND #" & _
                                              PurchaseReportEndDate & "# AND SalesLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Sales.SODate ASC ;"
                    End If
                End If
            ' Option 13 also reads PurchaseReportNum as a number and adds
            ' SalesLastItemNum.SalesOrderTotalCost to the selected columns.
            Case 13  'ISD4
                If PurchaseReportPaidOpt = 0 Then 'no paid check
                    If PurchaseReportDateRangeOpt = 0 Then
                        ' Option 13 always joins SalesLastItemNum, even with paid option 0. It
                        ' applies the same CSng conversion and strictly-greater rule as option 12.
                        Com1.CommandText = "SELECT Sales.* , SalesLastItemNum.SalesOrderTotalCost FROM Sales INNER JOIN SalesLastItemNum ON SalesLastItemNum.SalesOrderNum =  Sales.SalesOrderNum  WHERE  SalesLastItemNum.SalesOrderTotalCost > " & CSng(PurchaseReportNum) & " ORDER BY Sales.SODate ASC ;"
                    End If
                    If PurchaseReportDateRangeOpt = 1 Then
                        ' Example: 500 with range option 1 keeps orders whose SalesOrderTotalCost
                        ' is above 500 and whose SODate is on or before the start date.
                        Com1.CommandText = "SELECT Sales.* , SalesLastItemNum.SalesOrderTotalCost FROM Sales INNER JOIN SalesLastItemNum ON SalesLastItemNum.SalesOrderNum =  Sales.SalesOrderNum  WHERE  SalesLastItemNum.SalesOrderTotalCost > " & CSng(PurchaseReportNum) & " AND Sales.SODate <= #" & _
                                           PurchaseReportStartDate & "# ORDER BY Sales.SODate ASC ;"
                    End If
                    If PurchaseReportDateRangeOpt = 2 Then
                        Com1.CommandText = "SELECT Sales.* , SalesLastItemNum.SalesOrderTotalCost FROM Sales INNER JOIN SalesLastItemNum ON SalesLastItemNum.SalesOrderNum =  Sales.SalesOrderNum  WHERE  SalesLastItemNum.SalesOrderTotalCost > " & CSng(PurchaseReportNum) & " AND Sales.SODate >= #" & _
                                           PurchaseReportStartDate & "# ORDER BY Sales.SODate ASC ;"
                    End If
                    If PurchaseReportDateRangeOpt = 3 Then
                        Com1.CommandText = "SELECT Sales.* , SalesLastItemNum.SalesOrderTotalCost FROM Sales INNER JOIN SalesLastItemNum ON SalesLastItemNum.SalesOrderNum =  Sales.SalesOrderNum  WHERE  SalesLastItemNum.PoTotalCost > " & CSng(PurchaseReportNum) & " AND Sales.SODate BETWEEN #" & _
                                             PurchaseReportStartDate & "# AND #" & _
                                             PurchaseReportEndDate & "# ORDER BY Sales.SODate ASC ;"
                    End If
                Else
                    If PurchaseReportPaidOpt = 1 Then
                        PaidInFull = True
                    End If
                    If PurchaseReportPaidOpt = 2 Then
                        PaidInFull = False
                    End If
                    If PurchaseReportDateRangeOpt = 0 Then
                        ' The paid form puts PaidInFull after SalesOrderTotalCost in the column
                        ' list and also tests it as a further AND condition.
                        Com1.CommandText = "SELECT Sales.* , SalesLastItemNum.SalesOrderTotalCost , SalesLastItemNum.PaidInFull FROM Sales INNER JOIN SalesLastItemNum ON SalesLastItemNum.SalesOrderNum =  Sales.SalesOrderNum  WHERE  SalesLastItemNum.SalesOrderTotalCost > " & CSng(PurchaseReportNum) & " AND SalesLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Sales.SODate ASC ;"
                    End If
                    If PurchaseReportDateRangeOpt = 1 Then
                        Com1.CommandText = "SELECT Sales.* , SalesLastItemNum.SalesOrderTotalCost , SalesLastItemNum.PaidInFull FROM Sales INNER JOIN SalesLastItemNum ON SalesLastItemNum.SalesOrderNum =  Sales.SalesOrderNum  WHERE  SalesLastItemNum.SalesOrderTotalCost > " & CSng(PurchaseReportNum) & " AND Sales.SODate <= #" & _
                                        PurchaseReportStartDate & "# AND SalesLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Sales.SODate ASC ;"
                    End If
                    If PurchaseReportDateRangeOpt = 2 Then
                        Com1.CommandText = "SELECT Sales.* , SalesLastItemNum.SalesOrderTotalCost , SalesLastItemNum.PaidInFull FROM Sales INNER JOIN SalesLastItemNum ON SalesLastItemNum.SalesOrderNum =  Sales.SalesOrderNum  WHERE  SalesLastItemNum.SalesOrderTotalCost > " & CSng(PurchaseReportNum) & " AND Sales.SODate >= #" & _
                                        PurchaseReportStartDate & "# AND SalesLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Sales.SODate ASC ;"
                    End If
                    If PurchaseReportDateRangeOpt = 3 Then
                        Com1.CommandText = "SELECT Sales.* , SalesLastItemNum.SalesOrderTotalCost , SalesLastItemNum.PaidInFull FROM Sales INNER JOIN SalesLastItemNum ON SalesLastItemNum.SalesOrderNum =  Sales.SalesOrderNum  WHERE  SalesLastItemNum.PoTotalCost > " & CSng(PurchaseReportNum) & " AND Sales.SODate BETWEEN #" & _
                                       PurchaseReportStartDate & "# AND #" & _
                                       PurchaseReportEndDate & "# AND SalesLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Sales.SODate ASC ;"
                    End If
                End If
            ' Option 14 reads no text parameters. Range option 1 gives DateDue on or before the
            ' start date and range option 2 on or after it, so the direction comes from the range
            ' option alone.
            Case 14  'GreaterThanDateDue
                If PurchaseReportPaidOpt = 0 Then 'no paid check
                    ' Option 14 filters and sorts on DateDue instead of SODate and always joins
                    ' SalesLastItemNum. It has no branch for range option 0, so a date range is
                    ' needed for it to build a query.
                    If PurchaseReportDateRangeOpt = 1 Then
                        ' Even without a paid filter, the query selects SalesOrderTotalCost and
                        ' PaidInFull. The column set is therefore the same in both paid branches
                        ' of this option.
                        Com1.CommandText = "SELECT Sales.* , SalesLastItemNum.SalesOrderTotalCost , SalesLastItemNum.PaidInFull FROM Sales INNER JOIN SalesLastItemNum ON SalesLastItemNum.SalesOrderNum =  Sales.SalesOrderNum  WHERE  Sales.DateDue <= #" & _
                                         PurchaseReportStartDate & "# ORDER BY Sales.DateDue ASC ;"
                    End If
                    If PurchaseReportDateRangeOpt = 2 Then
                        Com1.CommandText = "SELECT Sales.* , SalesLastItemNum.SalesOrderTotalCost , SalesLastItemNum.PaidInFull FROM Sales INNER JOIN SalesLastItemNum ON SalesLastItemNum.SalesOrderNum =  Sales.SalesOrderNum  WHERE  Sales.DateDue >= #" & _
                                           PurchaseReportStartDate & "# ORDER BY Sales.DateDue ASC ;"
                    End If
                    If PurchaseReportDateRangeOpt = 3 Then
                        ' Range option 3 keeps rows whose DateDue lies between the two dates
                        ' inclusive. A Null DateDue satisfies none of the three range tests.
                        Com1.CommandText = "SELECT Sales.* , SalesLastItemNum.SalesOrderTotalCost , SalesLastItemNum.PaidInFull FROM Sales INNER JOIN SalesLastItemNum ON SalesLastItemNum.SalesOrderNum =  Sales.SalesOrderNum  WHERE  Sales.DateDue BETWEEN #" & _
                                          PurchaseReportStartDate & "# AND #" & _
                                          PurchaseReportEndDate & "#  ORDER BY Sales.DateDue ASC ;"
                    End If
                Else
                    If PurchaseReportPaidOpt = 1 Then
                        PaidInFull = True
                    End If
                    If PurchaseReportPaidOpt = 2 Then
                        PaidInFull = False
                    End If
                    If PurchaseReportDateRangeOpt = 1 Then
                        ' Like the unpaid branch, this one sorts by DateDue, and it adds the
                        ' PaidInFull test to the WHERE clause.
                        Com1.CommandText = "SELECT Sales.* , SalesLastItemNum.SalesOrderTotalCost , SalesLastItemNum.PaidInFull FROM Sales INNER JOIN SalesLastItemNum ON SalesLastItemNum.SalesOrderNum =  Sales.SalesOrderNum  WHERE  Sales.DateDue <= #" & _
                                          PurchaseReportStartDate & "# AND SalesLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Sales.DateDue ASC ;"
                    End If
                    If PurchaseReportDateRangeOpt = 2 Then
                        Com1.CommandText = "SELECT Sales.* , SalesLastItemNum.SalesOrderTotalCost , SalesLastItemNum.PaidInFull FROM Sales INNER JOIN SalesLastItemNum ON SalesLastItemNum.SalesOrderNum =  Sales.SalesOrderNum  WHERE  Sales.DateDue >= #" & _
                                         PurchaseReportStartDate & "# AND SalesLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Sales.DateDue ASC ;"
                    End If
                    If PurchaseReportDateRangeOpt = 3 Then
                        Com1.CommandText = "SELECT Sales.* , SalesLastItemNum.SalesOrderTotalCost , SalesLastItemNum.PaidInFull FROM Sales INNER JOIN SalesLastItemNum ON SalesLastItemNum.SalesOrderNum =  Sales.SalesOrderNum  WHERE  Sales.DateDue BETWEEN #" & _
                                        PurchaseReportStartDate & "# AND #" & _
                                        PurchaseReportEndDate & "# AND SalesLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Sales.DateDue ASC ;"
                    End If
                End If
            ' Option 15 reads no text parameters and uses DateShip for both the filter and the
            ' sort order.
            Case 15  'LessThanDateShip
                If PurchaseReportPaidOpt = 0 Then 'no paid check
                    ' Option 15 follows the same pattern on DateShip: it always joins, needs range
                    ' option 1, 2 or 3, and sorts by DateShip.
                    If PurchaseReportDateRangeOpt = 1 Then
                        ' Example: range option 1 gives WHERE  Sales.DateShip <= #start# ORDER BY
                        ' Sales.DateShip ASC, listing rows whose DateShip is on or before the
                        ' start date, earliest first.
                        Com1.CommandText = "SELECT Sales.* , SalesLastItemNum.SalesOrderTotalCost , SalesLastItemNum.PaidInFull FROM Sales INNER JOIN SalesLastItemNum ON SalesLastItemNum.SalesOrderNum =  Sales.SalesOrderNum  WHERE  Sales.DateShip <= #" & _
                                         PurchaseReportStartDate & "#  ORDER BY Sales.DateShip ASC ;"
                    End If
                    If PurchaseReportDateRangeOpt = 2 Then
                        Com1.CommandText = "SELECT Sales.* , SalesLastItemNum.SalesOrderTotalCost , SalesLastItemNum.PaidInFull FROM Sales INNER JOIN SalesLastItemNum ON SalesLastItemNum.SalesOrderNum =  Sales.SalesOrderNum  WHERE  Sales.DateShip >= #" & _
                                         PurchaseReportStartDate & "#  ORDER BY Sales.DateShip ASC ;"
                    End If
                    If PurchaseReportDateRangeOpt = 3 Then
                        Com1.CommandText = "SELECT Sales.* , SalesLastItemNum.SalesOrderTotalCost , SalesLastItemNum.PaidInFull FROM Sales INNER JOIN SalesLastItemNum ON SalesLastItemNum.SalesOrderNum =  Sales.SalesOrderNum  WHERE  Sales.DateShip BETWEEN #" & _
                                       PurchaseReportStartDate & "# AND #" & _
                                       PurchaseReportEndDate & "# ORDER BY Sales.DateShip ASC ;"
                    End If
                Else
                    If PurchaseReportPaidOpt = 1 Then
                        PaidInFull = True
                    End If
                    If PurchaseReportPaidOpt = 2 Then
                        PaidInFull = False
                    End If
                    If PurchaseReportDateRangeOpt = 1 Then
                        ' With a paid filter, the DateShip bound and the PaidInFull test must both
                        ' hold for a row to be returned.
                        Com1.CommandText = "SELECT Sales.* , SalesLastItemNum.SalesOrderTotalCost , SalesLastItemNum.PaidInFull FROM Sales INNER JOIN SalesLastItemNum ON SalesLastItemNum.SalesOrderNum =  Sales.SalesOrderNum  WHERE  Sales.DateShip <= #" & _
                                          PurchaseReportStartDate & "# AND SalesLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Sales.DateShip ASC ;"
                    End If
                    If PurchaseReportDateRangeOpt = 2 Then
                        Com1.CommandText = "SELECT Sales.* , SalesLastItemNum.SalesOrderTotalCost , SalesLastItemNum.PaidInFull FROM Sales INNER JOIN SalesLastItemNum ON SalesLastItemNum.SalesOrderNum =  Sales.SalesOrderNum  WHERE  Sales.DateShip >= #" & _
                                        PurchaseReportStartDate & "# AND SalesLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Sales.DateShip ASC ;"
                    End If
                    If PurchaseReportDateRangeOpt = 3 Then
                        Com1.CommandText = "SELECT Sales.* , SalesLastItemNum.SalesOrderTotalCost , SalesLastItemNum.PaidInFull FROM Sales INNER JOIN SalesLastItemNum ON SalesLastItemNum.SalesOrderNum =  Sales.SalesOrderNum  WHERE  Sales.DateShip BETWEEN #" & _
                                          PurchaseReportStartDate & "# AND #" & _
                                          PurchaseReportEndDate & "# AND SalesLastItemNum.PaidInFull = " & PaidInFull & " ORDER BY Sales.DateShip ASC ;"
                    End If
                End If
        End Select

        ' The command goes to the adapter only here, after the option branches. Whichever branch
        ' set the text, or the initial Sales text when none did, is what runs.
        SODA.SelectCommand = Com1
        ' The DataSet was just created and holds nothing yet, so Clear has no visible effect here.
        ' It removes rows, not tables.
        PurchaseOrderDS.Clear()
        ' Fill opens Con1 for the call and closes it again, since it is passed closed. A provider
        ' error from a malformed query propagates to the caller. Rows land in a table named
        ' "Sales", the name the returns below read, so renaming one needs the other renamed too.
        SODA.Fill(PurchaseOrderDS, "Sales")

        ' This second Select Case tests the same option value again to decide the shape of the
        ' result. Values 6 to 8, or any other value without a Case, fall through both Select Case
        ' blocks.
        Select Case PurchaseReportOpt
            Case 1
                ' Options 1–5 and 9–11 pass the filled table to SelectDistinct with SalesOrderNum
                ' as the column. Each Return ends the function at that point.
                Return SelectDistinct(PurchaseOrderDS.Tables("Sales"), "Sales", "SalesOrderNum")
            Case 2
                Return SelectDistinct(PurchaseOrderDS.Tables("Sales"), "Sales", "SalesOrderNum")

            Case 3
                Return SelectDistinct(PurchaseOrderDS.Tables("Sales"), "Sales", "SalesOrderNum")
            Case 4
                Return SelectDistinct(PurchaseOrderDS.Tables("Sales"), "Sales", "SalesOrderNum")
            Case 5
                Return SelectDistinct(PurchaseOrderDS.Tables("Sales"), "Sales", "SalesOrderNum")
            ' Option 9's joined rows go through the same SelectDistinct call as the options
            ' without a join, keyed on SalesOrderNum.
            Case 9
                Return SelectDistinct(PurchaseOrderDS.Tables("Sales"), "Sales", "SalesOrderNum")
            Case 10
                Return SelectDistinct(PurchaseOrderDS.Tables("Sales"), "Sales", "SalesOrderNum")
            Case 11
                Return SelectDistinct(PurchaseOrderDS.Tables("Sales"), "Sales", "SalesOrderNum")
            Case 12
                ' Options 12–15 return the DataSet with every fetched row, including any rows that
                ' share a SalesOrderNum.
                Return PurchaseOrderDS
            ' Option 13 returns the DataSet object itself, so the caller gets the Sales table
            ' together with the SalesOrderTotalCost column added by the join.
            Case 13
                Return PurchaseOrderDS
            ' Options 14 and 15 also return the whole DataSet, whose rows are ordered by DateDue
            ' or DateShip rather than SODate.
            Case 14
                Return PurchaseOrderDS
            Case 15
                Return PurchaseOrderDS
        End Select
        ' Reached only for option values with no Case above, and only after Fill has already run
        ' the query. The caller then gets an empty DataSet with no tables.
        Return SOSentInfoDS
    End Function

End Class
End Namespace
