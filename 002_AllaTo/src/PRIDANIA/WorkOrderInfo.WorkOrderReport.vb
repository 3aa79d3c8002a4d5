' Builds and runs the work order report query: one parameterized SELECT joins WorkOrderItems to
' WorkOrder, narrows it by a report kind and a date range, and passes the filled table to
' GlobalS.SelectDistinct keyed on WorkOrderNum. PurchaseReportOpt picks the filter column:
' assembly, the closed flag, work order number, station, cost code, account number, or none.
' PurchaseReportDateRangeOpt adds an optional condition on the created or closed date. The two
' choices change only the WHERE clause and the one value bound to it; the column list, join and
' ordering are the same in every branch. The adapter fills a table named WorkOrder, and the same
' name is used to read that table back before the distinct step.
Imports System.Data.OleDb

Namespace PRIDANIA
Partial Public Class WorkOrderInfo
    ''' <summary>
    ''' Returns report rows for one combination of kind and date range, selected by nested Select
    ''' Case and If tests. Which text argument is read depends on the kind. PurchaseReportNum is
    ''' used by kinds 2, 6, 7 and 10, GlobalPurchaseReportCostCode by 8, and MMAAccountNum by 9.
    ''' Kinds 3, 4 and 5 use none of them. PurchaseReportEndDate is read only by the BETWEEN ranges,
    ''' options 3 and 6.
    ''' </summary>
    Public Function GetWorkOrderReportInfo(ByVal PurchaseReportOpt As Integer, ByVal PurchaseReportDateRangeOpt As Integer, ByVal PurchaseReportStartDate As Date, ByVal PurchaseReportEndDate As Date _
    , ByVal GlobalPurchaseReportCostCode As String, ByVal MMAAccountNum As String, ByVal PurchaseReportNum As String) As DataSet

        ' On Fill the adapter opens the connection if it is closed and closes it again afterwards,
        ' so this method never opens or closes cnAdoCon itself.
        Dim dacmd As New OleDbDataAdapter
        ' Receives the joined rows under the table name WorkOrder; it is new on each call, so no
        ' rows from an earlier report carry over.
        Dim dscmd As New DataSet
        ' Holds the placeholder text "?" that goes where the filter value belongs. OLE DB binds
        ' parameters by position and not by name, so every branch that uses it puts exactly one
        ' "?" in its SQL and adds exactly one parameter.
        Dim sqlString As String
        ' Written into the WOClosed test only by the open and closed kinds; the other kinds may
        ' set it but never put it into their SQL.
        Dim ib As Boolean
        ' The queries use Access SQL forms: #...# date literals and the words True and False. The
        ' database behind this connection string must accept that syntax. A # literal is read
        ' month first, so the dates are written month first whatever the machine's culture.
        Dim StartDateStr As String = PurchaseReportStartDate.ToString("MM/dd/yyyy HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture)
        ' Formatted on every call even though only the BETWEEN options use it. Options 1, 2, 4 and
        ' 5 compare against the start value alone.
        Dim EndDateStr As String = PurchaseReportEndDate.ToString("MM/dd/yyyy HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture)
        ' The connection string comes from GlobalS.ConnectionString3; any connection failure
        ' appears during Fill below, not here.
        Dim cnAdoCon As New OleDbConnection(GlobalS.ConnectionString3)
        ' The text "WorkOrder" given here is replaced by every matched branch. If
        ' PurchaseReportOpt has no Case below, or PurchaseReportDateRangeOpt is outside 0 to 6,
        ' this text reaches Fill unchanged.
        Dim mycmdS As New OleDbCommand("WorkOrder", cnAdoCon)


        ' Default for the Boolean; kinds 3 and 4 set their own value before using it.
        ib = True


        mycmdS.Connection = cnAdoCon

        ' Inside each case any parameter is added first, then one of seven If blocks sets
        ' CommandText. The blocks are separate Ifs, not ElseIf, but the option holds one value, so
        ' at most one of them runs.
        Select Case PurchaseReportOpt


            ' Kind 2 matches AssemblyNum with LIKE against PurchaseReportNum as given. No wildcard
            ' is added, so the match is exact unless the caller's text contains wildcards itself.
            Case 2 'Standard,Parts Only

                ib = True
                sqlString = "?"
                ' The parameter name is only a label, because binding is positional. A null number
                ' becomes the empty string, which LIKE matches only against empty AssemblyNum
                ' values.
                mycmdS.Parameters.AddWithValue("@ReportNum", If(PurchaseReportNum, ""))

                If PurchaseReportDateRangeOpt = 0 Then ''All
                    ' Option 0 adds no date condition. Sorting ascending on WorkOrderNum places
                    ' all item rows of one work order next to each other.
                    mycmdS.CommandText = "SELECT WorkOrderItems.* , WorkOrder.WorkOrderName , WorkOrder.WOTotalHours , WorkOrder.WOTotalCost , WorkOrder.WOClosed , WorkOrder.WOComment , WorkOrder.WODateCreated , WorkOrder.WODateClosed , WorkOrder.WarehouseNum FROM WorkOrderItems INNER JOIN WorkOrder ON WorkOrder.WorkOrderNum =  WorkOrderItems.WorkOrderNum WHERE WorkOrderItems.AssemblyNum LIKE " & sqlString & " ORDER BY WorkOrderItems.WorkOrderNum ASC ;"
                End If

                If PurchaseReportDateRangeOpt = 1 Then ''Open Date
                    ' Option 1 keeps orders created on or before the start value. The end date
                    ' plays no part here.
                    mycmdS.CommandText = "SELECT WorkOrderItems.* , WorkOrder.WorkOrderName , WorkOrder.WOTotalHours , WorkOrder.WOTotalCost , WorkOrder.WOClosed , WorkOrder.WOComment , WorkOrder.WODateCreated , WorkOrder.WODateClosed , WorkOrder.WarehouseNum FROM WorkOrderItems INNER JOIN WorkOrder ON WorkOrder.WorkOrderNum =  WorkOrderItems.WorkOrderNum WHERE WorkOrderItems.AssemblyNum LIKE " & sqlString & " AND WorkOrder.WODateCreated <= #" & StartDateStr & "# ORDER BY WorkOrderItems.WorkOrderNum ASC ;"
                End If
                If PurchaseReportDateRangeOpt = 2 Then ''Open Date
                    ' Option 2 keeps orders created on or after the start value. Because the
                    ' literal includes the time, a start at 12:00:00 drops orders created that
                    ' morning.
                    mycmdS.CommandText = "SELECT WorkOrderItems.* , WorkOrder.WorkOrderName , WorkOrder.WOTotalHours , WorkOrder.WOTotalCost , WorkOrder.WOClosed , WorkOrder.WOComment , WorkOrder.WODateCreated , WorkOrder.WODateClosed , WorkOrder.WarehouseNum FROM WorkOrderItems INNER JOIN WorkOrder ON WorkOrder.WorkOrderNum =  WorkOrderItems.WorkOrderNum WHERE WorkOrderItems.AssemblyNum LIKE " & sqlString & " AND WorkOrder.WODateCreated >= #" & StartDateStr & "# ORDER BY WorkOrderItems.WorkOrderNum ASC ;"
                End If
                If PurchaseReportDateRangeOpt = 3 Then ''Open Date
                    ' BETWEEN includes both ends, and both ends carry a time. With an end time of
                    ' 00:00:00, orders created later on the end day fall outside the range.
                    mycmdS.CommandText = "SELECT WorkOrderItems.* , WorkOrder.WorkOrderName , WorkOrder.WOTotalHours , WorkOrder.WOTotalCost , WorkOrder.WOClosed , WorkOrder.WOComment , WorkOrder.WODateCreated , WorkOrder.WODateClosed , WorkOrder.WarehouseNum FROM WorkOrderItems INNER JOIN WorkOrder ON WorkOrder.WorkOrderNum =  WorkOrderItems.WorkOrderNum WHERE WorkOrderItems.AssemblyNum LIKE " & sqlString & " AND WorkOrder.WODateCreated BETWEEN #" & StartDateStr & "# AND #" & EndDateStr & "# ORDER BY WorkOrderItems.WorkOrderNum ASC ;"
                End If
                'ClosedDate
                If PurchaseReportDateRangeOpt = 4 Then ''Closed Date
                    ' Options 4 to 6 repeat options 1 to 3 on WODateClosed. Rows whose
                    ' WODateClosed is null fail every SQL comparison, so orders with no closed
                    ' date never appear under these options.
                    mycmdS.CommandText = "SELECT WorkOrderItems.* , WorkOrder.WorkOrderName , WorkOrder.WOTotalHours , WorkOrder.WOTotalCost , WorkOrder.WOClosed , WorkOrder.WOComment , WorkOrder.WODateCreated , WorkOrder.WODateClosed , WorkOrder.WarehouseNum FROM WorkOrderItems INNER JOIN WorkOrder ON WorkOrder.WorkOrderNum =  WorkOrderItems.WorkOrderNum WHERE WorkOrderItems.AssemblyNum LIKE " & sqlString & " AND WorkOrder.WODateClosed <= #" & StartDateStr & "# ORDER BY WorkOrderItems.WorkOrderNum ASC ;"
                End If
                If PurchaseReportDateRangeOpt = 5 Then ''Closed Date
                    mycmdS.CommandText = "SELECT WorkOrderItems.* , WorkOrder.WorkOrderName , WorkOrder.WOTotalHours , WorkOrder.WOTotalCost , WorkOrder.WOClosed , WorkOrder.WOComment , WorkOrder.WODateCreated , WorkOrder.WODateClosed , WorkOrder.WarehouseNum FROM WorkOrderItems INNER JOIN WorkOrder ON WorkOrder.WorkOrderNum =  WorkOrderItems.WorkOrderNum WHERE WorkOrderItems.AssemblyNum LIKE " & sqlString & " AND WorkOrder.WODateClosed >= #" & StartDateStr & "# ORDER BY WorkOrderItems.WorkOrderNum ASC ;"
                End If
                If PurchaseReportDateRangeOpt = 6 Then ''Closed Date
                    mycmdS.CommandText = "SELECT WorkOrderItems.* , WorkOrder.WorkOrderName , WorkOrder.WOTotalHours , WorkOrder.WOTotalCost , WorkOrder.WOClosed , WorkOrder.WOComment , WorkOrder.WODateCreated , WorkOrder.WODateClosed , WorkOrder.WarehouseNum FROM WorkOrderItems INNER JOIN WorkOrder ON WorkOrder.WorkOrderNum =  WorkOrderItems.WorkOrderNum WHERE WorkOrderItems.AssemblyNum LIKE " & sqlString & " AND WorkOrder.WODateClosed BETWEEN #" & StartDateStr & "# AND #" & EndDateStr & "# ORDER BY WorkOrderItems.WorkOrderNum ASC ;"
                End If


            ' Kind 3 filters on the closed flag only, with no bound parameter and so no "?" in any
            ' of its queries.
            Case 3 'Open Orders

                ' False makes every query in this case test WOClosed = False.
                ib = False

                If PurchaseReportDateRangeOpt = 0 Then ''All
                    ' Option 0 returns every item of every order not flagged closed.
                    mycmdS.CommandText = "SELECT WorkOrderItems.* , WorkOrder.WorkOrderName , WorkOrder.WOTotalHours , WorkOrder.WOTotalCost , WorkOrder.WOClosed , WorkOrder.WOComment , WorkOrder.WODateCreated , WorkOrder.WODateClosed , WorkOrder.WarehouseNum FROM WorkOrderItems INNER JOIN WorkOrder ON WorkOrder.WorkOrderNum =  WorkOrderItems.WorkOrderNum WHERE WorkOrder.WOClosed = " & ib & " ORDER BY WorkOrderItems.WorkOrderNum ASC ;"
                End If

                If PurchaseReportDateRangeOpt = 1 Then ''Open Date
                    ' Orders not flagged closed that were created on or before the start value.
                    mycmdS.CommandText = "SELECT WorkOrderItems.* , WorkOrder.WorkOrderName , WorkOrder.WOTotalHours , WorkOrder.WOTotalCost , WorkOrder.WOClosed , WorkOrder.WOComment , WorkOrder.WODateCreated , WorkOrder.WODateClosed , WorkOrder.WarehouseNum FROM WorkOrderItems INNER JOIN WorkOrder ON WorkOrder.WorkOrderNum =  WorkOrderItems.WorkOrderNum WHERE WorkOrder.WOClosed = " & ib & " AND WorkOrder.WODateCreated <= #" & StartDateStr & "# ORDER BY WorkOrderItems.WorkOrderNum ASC ;"
                End If
                If PurchaseReportDateRangeOpt = 2 Then ''Open Date
                    mycmdS.CommandText = "SELECT WorkOrderItems.* , WorkOrder.WorkOrderName , WorkOrder.WOTotalHours , WorkOrder.WOTotalCost , WorkOrder.WOClosed , WorkOrder.WOComment , WorkOrder.WODateCreated , WorkOrder.WODateClosed , WorkOrder.WarehouseNum FROM WorkOrderItems INNER JOIN WorkOrder ON WorkOrder.WorkOrderNum =  WorkOrderItems.WorkOrderNum WHERE WorkOrder.WOClosed = " & ib & " AND WorkOrder.WODateCreated >= #" & StartDateStr & "# ORDER BY WorkOrderItems.WorkOrderNum ASC ;"
                End If
                If PurchaseReportDateRangeOpt = 3 Then ''Open Date
                    ' Open orders created within the start-to-end span, both ends included.
                    mycmdS.CommandText = "SELECT WorkOrderItems.* , WorkOrder.WorkOrderName , WorkOrder.WOTotalHours , WorkOrder.WOTotalCost , WorkOrder.WOClosed , WorkOrder.WOComment , WorkOrder.WODateCreated , WorkOrder.WODateClosed , WorkOrder.WarehouseNum FROM WorkOrderItems INNER JOIN WorkOrder ON WorkOrder.WorkOrderNum =  WorkOrderItems.WorkOrderNum WHERE WorkOrder.WOClosed = " & ib & " AND WorkOrder.WODateCreated BETWEEN #" & StartDateStr & "# AND #" & EndDateStr & "# ORDER BY WorkOrderItems.WorkOrderNum ASC ;"
                End If

                'ClosedDate
                If PurchaseReportDateRangeOpt = 4 Then ''Closed Date
                    ' Under options 4 to 6 this kind returns only rows that are flagged not closed
                    ' yet have a WODateClosed value, because a null date fails the comparison.
                    mycmdS.CommandText = "SELECT WorkOrderItems.* , WorkOrder.WorkOrderName , WorkOrder.WOTotalHours , WorkOrder.WOTotalCost , WorkOrder.WOClosed , WorkOrder.WOComment , WorkOrder.WODateCreated , WorkOrder.WODateClosed , WorkOrder.WarehouseNum FROM WorkOrderItems INNER JOIN WorkOrder ON WorkOrder.WorkOrderNum =  WorkOrderItems.WorkOrderNum WHERE WorkOrder.WOClosed = " & ib & " AND WorkOrder.WODateClosed <= #" & StartDateStr & "# ORDER BY WorkOrderItems.WorkOrderNum ASC ;"
                End If
                If PurchaseReportDateRangeOpt = 5 Then ''Closed Date
                    mycmdS.CommandText = "SELECT WorkOrderItems.* , WorkOrder.WorkOrderName , WorkOrder.WOTotalHours , WorkOrder.WOTotalCost , WorkOrder.WOClosed , WorkOrder.WOComment , WorkOrder.WODateCreated , WorkOrder.WODateClosed , WorkOrder.WarehouseNum FROM WorkOrderItems INNER JOIN WorkOrder ON WorkOrder.WorkOrderNum =  WorkOrderItems.WorkOrderNum WHERE WorkOrder.WOClosed = " & ib & " AND WorkOrder.WODateClosed >= #" & StartDateStr & "# ORDER BY WorkOrderItems.WorkOrderNum ASC ;"
                End If
                If PurchaseReportDateRangeOpt = 6 Then ''Closed Date
                    ' Open orders whose closed date lies between the two values, both ends
                    ' included.
                    mycmdS.CommandText = "SELECT WorkOrderItems.* , WorkOrder.WorkOrderName , WorkOrder.WOTotalHours , WorkOrder.WOTotalCost , WorkOrder.WOClosed , WorkOrder.WOComment , WorkOrder.WODateCreated , WorkOrder.WODateClosed , WorkOrder.WarehouseNum FROM WorkOrderItems INNER JOIN WorkOrder ON WorkOrder.WorkOrderNum =  WorkOrderItems.WorkOrderNum WHERE WorkOrder.WOClosed = " & ib & " AND WorkOrder.WODateClosed BETWEEN #" & StartDateStr & "# AND #" & EndDateStr & "# ORDER BY WorkOrderItems.WorkOrderNum ASC ;"
                End If

            ' Kind 4 runs the same seven queries as kind 3, with the flag set to True so that only
            ' closed orders match.
            Case 4 'Closed Orders

                ib = True
                If PurchaseReportDateRangeOpt = 0 Then ''All
                    ' With option 0 every item of every closed order is returned, whatever its
                    ' dates.
                    mycmdS.CommandText = "SELECT WorkOrderItems.* , WorkOrder.WorkOrderName , WorkOrder.WOTotalHours , WorkOrder.WOTotalCost , WorkOrder.WOClosed , WorkOrder.WOComment , WorkOrder.WODateCreated , WorkOrder.WODateClosed , WorkOrder.WarehouseNum FROM WorkOrderItems INNER JOIN WorkOrder ON WorkOrder.WorkOrderNum =  WorkOrderItems.WorkOrderNum WHERE WorkOrder.WOClosed = " & ib & " ORDER BY WorkOrderItems.WorkOrderNum ASC ;"
                End If

                If PurchaseReportDateRangeOpt = 1 Then ''Open Date
                    ' Closed orders created on or before the start value; the closed date is not
                    ' tested here.
                    mycmdS.CommandText = "SELECT WorkOrderItems.* , WorkOrder.WorkOrderName , WorkOrder.WOTotalHours , WorkOrder.WOTotalCost , WorkOrder.WOClosed , WorkOrder.WOComment , WorkOrder.WODateCreated , WorkOrder.WODateClosed , WorkOrder.WarehouseNum FROM WorkOrderItems INNER JOIN WorkOrder ON WorkOrder.WorkOrderNum =  WorkOrderItems.WorkOrderNum WHERE WorkOrder.WOClosed = " & ib & " AND WorkOrder.WODateCreated <= #" & StartDateStr & "# ORDER BY WorkOrderItems.WorkOrderNum ASC ;"
                End If
                If PurchaseReportDateRangeOpt = 2 Then ''Open Date
                    mycmdS.CommandText = "SELECT WorkOrderItems.* , WorkOrder.WorkOrderName , WorkOrder.WOTotalHours , WorkOrder.WOTotalCost , WorkOrder.WOClosed , WorkOrder.WOComment , WorkOrder.WODateCreated , WorkOrder.WODateClosed , WorkOrder.WarehouseNum FROM WorkOrderItems INNER JOIN WorkOrder ON WorkOrder.WorkOrderNum =  WorkOrderItems.WorkOrderNum WHERE WorkOrder.WOClosed = " & ib & " AND WorkOrder.WODateCreated >= #" & StartDateStr & "# ORDER BY WorkOrderItems.WorkOrderNum ASC ;"
                End If
                If PurchaseReportDateRangeOpt = 3 Then ''Open Date
                    ' Closed orders by creation span; combining the flag with a created-date range
                    ' lets a report cover orders opened in a period that have since been closed.
                    mycmdS.CommandText = "SELECT WorkOrderItems.* , WorkOrder.WorkOrderName , WorkOrder.WOTotalHours , WorkOrder.WOTotalCost , WorkOrder.WOClosed , WorkOrder.WOComment , WorkOrder.WODateCreated , WorkOrder.WODateClosed , WorkOrder.WarehouseNum FROM WorkOrderItems INNER JOIN WorkOrder ON WorkOrder.WorkOrderNum =  WorkOrderItems.WorkOrderNum WHERE WorkOrder.WOClosed = " & ib & " AND WorkOrder.WODateCreated BETWEEN #" & StartDateStr & "# AND #" & EndDateStr & "# ORDER BY WorkOrderItems.WorkOrderNum ASC ;"
                End If


                'ClosedDate
                If PurchaseReportDateRangeOpt = 4 Then ''Closed Date
                    ' Closed orders whose closed date is on or before the start value.
                    mycmdS.CommandText = "SELECT WorkOrderItems.* , WorkOrder.WorkOrderName , WorkOrder.WOTotalHours , WorkOrder.WOTotalCost , WorkOrder.WOClosed , WorkOrder.WOComment , WorkOrder.WODateCreated , WorkOrder.WODateClosed , WorkOrder.WarehouseNum FROM WorkOrderItems INNER JOIN WorkOrder ON WorkOrder.WorkOrderNum =  WorkOrderItems.WorkOrderNum WHERE WorkOrder.WOClosed = " & ib & " AND WorkOrder.WODateClosed <= #" & StartDateStr & "# ORDER BY WorkOrderItems.WorkOrderNum ASC ;"
                End If
                If PurchaseReportDateRangeOpt = 5 Then ''Closed Date
                    mycmdS.CommandText = "SELECT WorkOrderItems.* , WorkOrder.WorkOrderName , WorkOrder.WOTotalHours , WorkOrder.WOTotalCost , WorkOrder.WOClosed , WorkOrder.WOComment , WorkOrder.WODateCreated , WorkOrder.WODateClosed , WorkOrder.WarehouseNum FROM WorkOrderItems INNER JOIN WorkOrder ON WorkOrder.WorkOrderNum =  WorkOrderItems.WorkOrderNum WHERE WorkOrder.WOClosed = " & ib & " AND WorkOrder.WODateClosed >= #" & StartDateStr & "# ORDER BY WorkOrderItems.WorkOrderNum ASC ;"
                End If
                If PurchaseReportDateRangeOpt = 6 Then ''Closed Date
                    ' Closed orders whose closed date falls within the span, both ends included.
                    mycmdS.CommandText = "SELECT WorkOrderItems.* , WorkOrder.WorkOrderName , WorkOrder.WOTotalHours , WorkOrder.WOTotalCost , WorkOrder.WOClosed , WorkOrder.WOComment , WorkOrder.WODateCreated , WorkOrder.WODateClosed , WorkOrder.WarehouseNum FROM WorkOrderItems INNER JOIN WorkOrder ON WorkOrder.WorkOrderNum =  WorkOrderItems.WorkOrderNum WHERE WorkOrder.WOClosed = " & ib & " AND WorkOrder.WODateClosed BETWEEN #" & StartDateStr & "# AND #" & EndDateStr & "# ORDER BY WorkOrderItems.WorkOrderNum ASC ;"
                End If

            ' Kind 5 has no kind filter, so the date condition is the only WHERE term.
            Case 5 'All Items

                If PurchaseReportDateRangeOpt = 0 Then ''All
                    ' With option 0 there is no WHERE clause at all. The inner join still drops
                    ' items whose WorkOrderNum has no WorkOrder row, and work orders that have no
                    ' items.
                    mycmdS.CommandText = "SELECT WorkOrderItems.* , WorkOrder.WorkOrderName , WorkOrder.WOTotalHours , WorkOrder.WOTotalCost , WorkOrder.WOClosed , WorkOrder.WOComment , WorkOrder.WODateCreated , WorkOrder.WODateClosed , WorkOrder.WarehouseNum FROM WorkOrderItems INNER JOIN WorkOrder ON WorkOrder.WorkOrderNum =  WorkOrderItems.WorkOrderNum  ORDER BY WorkOrderItems.WorkOrderNum ASC ;"
                End If

                If PurchaseReportDateRangeOpt = 1 Then ''Open Date
                    ' Every item whose order was created on or before the start value.
                    mycmdS.CommandText = "SELECT WorkOrderItems.* , WorkOrder.WorkOrderName , WorkOrder.WOTotalHours , WorkOrder.WOTotalCost , WorkOrder.WOClosed , WorkOrder.WOComment , WorkOrder.WODateCreated , WorkOrder.WODateClosed , WorkOrder.WarehouseNum FROM WorkOrderItems INNER JOIN WorkOrder ON WorkOrder.WorkOrderNum =  WorkOrderItems.WorkOrderNum WHERE WorkOrder.WODateCreated <= #" & StartDateStr & "# ORDER BY WorkOrderItems.WorkOrderNum ASC ;"
                End If
                If PurchaseReportDateRangeOpt = 2 Then ''Open Date
                    mycmdS.CommandText = "SELECT WorkOrderItems.* , WorkOrder.WorkOrderName , WorkOrder.WOTotalHours , WorkOrder.WOTotalCost , WorkOrder.WOClosed , WorkOrder.WOComment , WorkOrder.WODateCreated , WorkOrder.WODateClosed , WorkOrder.WarehouseNum FROM WorkOrderItems INNER JOIN WorkOrder ON WorkOrder.WorkOrderNum =  WorkOrderItems.WorkOrderNum WHERE  WorkOrder.WODateCreated >= #" & StartDateStr & "# ORDER BY WorkOrderItems.WorkOrderNum ASC ;"
                End If
                If PurchaseReportDateRangeOpt = 3 Then ''Open Date
                    ' Every item whose order was created within the span.
                    mycmdS.CommandText = "SELECT WorkOrderItems.* , WorkOrder.WorkOrderName , WorkOrder.WOTotalHours , WorkOrder.WOTotalCost , WorkOrder.WOClosed , WorkOrder.WOComment , WorkOrder.WODateCreated , WorkOrder.WODateClosed , WorkOrder.WarehouseNum FROM WorkOrderItems INNER JOIN WorkOrder ON WorkOrder.WorkOrderNum =  WorkOrderItems.WorkOrderNum WHERE  WorkOrder.WODateCreated BETWEEN #" & StartDateStr & "# AND #" & EndDateStr & "# ORDER BY WorkOrderItems.WorkOrderNum ASC ;"
                End If
                'ClosedDate
                If PurchaseReportDateRangeOpt = 4 Then ''Closed Date
                    ' Every item whose order closed on or before the start value; orders with no
                    ' closed date are left out.
                    mycmdS.CommandText = "SELECT WorkOrderItems.* , WorkOrder.WorkOrderName , WorkOrder.WOTotalHours , WorkOrder.WOTotalCost , WorkOrder.WOClosed , WorkOrder.WOComment , WorkOrder.WODateCreated , WorkOrder.WODateClosed , WorkOrder.WarehouseNum FROM WorkOrderItems INNER JOIN WorkOrder ON WorkOrder.WorkOrderNum =  WorkOrderItems.WorkOrderNum WHERE  WorkOrder.WODateClosed <= #" & StartDateStr & "# ORDER BY WorkOrderItems.WorkOrderNum ASC ;"
                End If
                If PurchaseReportDateRangeOpt = 5 Then ''Closed Date
                    mycmdS.CommandText = "SELECT WorkOrderItems.* , WorkOrder.WorkOrderName , WorkOrder.WOTotalHours , WorkOrder.WOTotalCost , WorkOrder.WOClosed , WorkOrder.WOComment , WorkOrder.WODateCreated , WorkOrder.WODateClosed , WorkOrder.WarehouseNum FROM WorkOrderItems INNER JOIN WorkOrder ON WorkOrder.WorkOrderNum =  WorkOrderItems.WorkOrderNum WHERE  WorkOrder.WODateClosed >= #" & StartDateStr & "# ORDER BY WorkOrderItems.WorkOrderNum ASC ;"
                End If
                If PurchaseReportDateRangeOpt = 6 Then ''Closed Date
                    ' Every item whose order closed within the span, both ends included.
                    mycmdS.CommandText = "SELECT WorkOrderItems.* , WorkOrder.WorkOrderName , WorkOrder.WOTotalHours , WorkOrder.WOTotalCost , WorkOrder.WOClosed , WorkOrder.WOComment , WorkOrder.WODateCreated , WorkOrder.WODateClosed , WorkOrder.WarehouseNum FROM WorkOrderItems INNER JOIN WorkOrder ON WorkOrder.WorkOrderNum =  WorkOrderItems.WorkOrderNum WHERE  WorkOrder.WODateClosed BETWEEN #" & StartDateStr & "# AND #" & EndDateStr & "# ORDER BY WorkOrderItems.WorkOrderNum ASC ;"
                End If


            ' Kind 6 matches work order numbers by prefix. For example, "WO12" becomes "WO12%",
            ' which matches WO12, WO120 and WO12B, relying on % being the provider's
            ' multi-character wildcard.
            Case 6 'WOOrder

                sqlString = "?"
                ' There is no null check here. Concatenating Nothing yields the empty string, so a
                ' null number leaves just "%", which matches every non-null work order number.
                mycmdS.Parameters.AddWithValue("@ReportNum", PurchaseReportNum & "%")

                If PurchaseReportDateRangeOpt = 0 Then ''All
                    ' This kind filters on WorkOrder.WorkOrderNum, but the join makes it equal to
                    ' the item's number. It therefore selects the same rows as a filter on
                    ' WorkOrderItems.WorkOrderNum would.
                    mycmdS.CommandText = "SELECT WorkOrderItems.* , WorkOrder.WorkOrderName , WorkOrder.WOTotalHours , WorkOrder.WOTotalCost , WorkOrder.WOClosed , WorkOrder.WOComment , WorkOrder.WODateCreated , WorkOrder.WODateClosed , WorkOrder.WarehouseNum FROM WorkOrderItems INNER JOIN WorkOrder ON WorkOrder.WorkOrderNum =  WorkOrderItems.WorkOrderNum WHERE WorkOrder.WorkOrderNum LIKE " & sqlString & " ORDER BY WorkOrderItems.WorkOrderNum ASC ;"
                End If
                'Open
                If PurchaseReportDateRangeOpt = 1 Then ''Open Date
                    ' Prefix-matched orders created on or before the start value.
                    mycmdS.CommandText = "SELECT WorkOrderItems.* , WorkOrder.WorkOrderName , WorkOrder.WOTotalHours , WorkOrder.WOTotalCost , WorkOrder.WOClosed , WorkOrder.WOComment , WorkOrder.WODateCreated , WorkOrder.WODateClosed , WorkOrder.WarehouseNum FROM WorkOrderItems INNER JOIN WorkOrder ON WorkOrder.WorkOrderNum =  WorkOrderItems.WorkOrderNum WHERE WorkOrder.WorkOrderNum LIKE " & sqlString & " AND WorkOrder.WODateCreated <= #" & StartDateStr & "# ORDER BY WorkOrderItems.WorkOrderNum ASC ;"
                End If
                If PurchaseReportDateRangeOpt = 2 Then ''Open Date
                    mycmdS.CommandText = "SELECT WorkOrderItems.* , WorkOrder.WorkOrderName , WorkOrder.WOTotalHours , WorkOrder.WOTotalCost , WorkOrder.WOClosed , WorkOrder.WOComment , WorkOrder.WODateCreated , WorkOrder.WODateClosed , WorkOrder.WarehouseNum FROM WorkOrderItems INNER JOIN WorkOrder ON WorkOrder.WorkOrderNum =  WorkOrderItems.WorkOrderNum WHERE WorkOrder.WorkOrderNum LIKE " & sqlString & " AND WorkOrder.WODateCreated >= #" & StartDateStr & "# ORDER BY WorkOrderItems.WorkOrderNum ASC ;"
                End If
                If PurchaseReportDateRangeOpt = 3 Then ''Open Date
                    ' Prefix-matched orders created within the span.
                    mycmdS.CommandText = "SELECT WorkOrderItems.* , WorkOrder.WorkOrderName , WorkOrder.WOTotalHours , WorkOrder.WOTotalCost , WorkOrder.WOClosed , WorkOrder.WOComment , WorkOrder.WODateCreated , WorkOrder.WODateClosed , WorkOrder.WarehouseNum FROM WorkOrderItems INNER JOIN WorkOrder ON WorkOrder.WorkOrderNum =  WorkOrderItems.WorkOrderNum WHERE WorkOrder.WorkOrderNum LIKE " & sqlString & " AND WorkOrder.WODateCreated BETWEEN #" & StartDateStr & "# AND #" & EndDateStr & "# ORDER BY WorkOrderItems.WorkOrderNum ASC ;"
                End If


                'ClosedDate
                If PurchaseReportDateRangeOpt = 4 Then ''Closed Date
                    ' Prefix-matched orders closed on or before the start value.
                    mycmdS.CommandText = "SELECT WorkOrderItems.* , WorkOrder.WorkOrderName , WorkOrder.WOTotalHours , WorkOrder.WOTotalCost , WorkOrder.WOClosed , WorkOrder.WOComment , WorkOrder.WODateCreated , WorkOrder.WODateClosed , WorkOrder.WarehouseNum FROM WorkOrderItems INNER JOIN WorkOrder ON WorkOrder.WorkOrderNum =  WorkOrderItems.WorkOrderNum WHERE WorkOrder.WorkOrderNum LIKE " & sqlString & " AND WorkOrder.WODateClosed <= #" & StartDateStr & "# ORDER BY WorkOrderItems.WorkOrderNum ASC ;"
                End If
                If PurchaseReportDateRangeOpt = 5 Then ''Closed Date
                    mycmdS.CommandText = "SELECT WorkOrderItems.* , WorkOrder.WorkOrderName , WorkOrder.WOTotalHours , WorkOrder.WOTotalCost , WorkOrder.WOClosed , WorkOrder.WOComment , WorkOrder.WODateCreated , WorkOrder.WODateClosed , WorkOrder.WarehouseNum FROM WorkOrderItems INNER JOIN WorkOrder ON WorkOrder.WorkOrderNum =  WorkOrderItems.WorkOrderNum WHERE WorkOrder.WorkOrderNum LIKE " & sqlString & " AND WorkOrder.WODateClosed >= #" & StartDateStr & "# ORDER BY WorkOrderItems.WorkOrderNum ASC ;"
                End If
                If PurchaseReportDateRangeOpt = 6 Then ''Closed Date
                    ' Prefix-matched orders closed within the span, both ends included.
                    mycmdS.CommandText = "SELECT WorkOrderItems.* , WorkOrder.WorkOrderName , WorkOrder.WOTotalHours , WorkOrder.WOTotalCost , WorkOrder.WOClosed , WorkOrder.WOComment , WorkOrder.WODateCreated , WorkOrder.WODateClosed , WorkOrder.WarehouseNum FROM WorkOrderItems INNER JOIN WorkOrder ON WorkOrder.WorkOrderNum =  WorkOrderItems.WorkOrderNum WHERE WorkOrder.WorkOrderNum LIKE " & sqlString & " AND WorkOrder.WODateClosed BETWEEN #" & StartDateStr & "# AND #" & EndDateStr & "# ORDER BY WorkOrderItems.WorkOrderNum ASC ;"
                End If


            ' Kind 7 reuses PurchaseReportNum as the station text matched against ItemWorkStation.
            ' As in kind 2, no wildcard is appended.
            Case 7 'Specific Station
                sqlString = "?"
                mycmdS.Parameters.AddWithValue("@ReportNum", If(PurchaseReportNum, ""))

                If PurchaseReportDateRangeOpt = 0 Then ''All
                    ' The station is a property of each item, so a work order can come back with
                    ' only some of its items: those at the matching station.
                    mycmdS.CommandText = "SELECT WorkOrderItems.* , WorkOrder.WorkOrderName , WorkOrder.WOTotalHours , WorkOrder.WOTotalCost , WorkOrder.WOClosed , WorkOrder.WOComment , WorkOrder.WODateCreated , WorkOrder.WODateClosed , WorkOrder.WarehouseNum FROM WorkOrderItems INNER JOIN WorkOrder ON WorkOrder.WorkOrderNum =  WorkOrderItems.WorkOrderNum WHERE WorkOrderItems.ItemWorkStation LIKE " & sqlString & " ORDER BY WorkOrderItems.WorkOrderNum ASC ;"
                End If
                'Open
                If PurchaseReportDateRangeOpt = 1 Then ''Open Date
                    ' Station-matched items whose order was created on or before the start value.
                    mycmdS.CommandText = "SELECT WorkOrderItems.* , WorkOrder.WorkOrderName , WorkOrder.WOTotalHours , WorkOrder.WOTotalCost , WorkOrder.WOClosed , WorkOrder.WOComment , WorkOrder.WODateCreated , WorkOrder.WODateClosed , WorkOrder.WarehouseNum FROM WorkOrderItems INNER JOIN WorkOrder ON WorkOrder.WorkOrderNum =  WorkOrderItems.WorkOrderNum WHERE WorkOrderItems.ItemWorkStation LIKE " & sqlString & " AND WorkOrder.WODateCreated <= #" & StartDateStr & "# ORDER BY WorkOrderItems.WorkOrderNum ASC ;"
                End If
                If PurchaseReportDateRangeOpt = 2 Then ''Open Date
                    mycmdS.CommandText = "SELECT WorkOrderItems.* , WorkOrder.WorkOrderName , WorkOrder.WOTotalHours , WorkOrder.WOTotalCost , WorkOrder.WOClosed , WorkOrder.WOComment , WorkOrder.WODateCreated , WorkOrder.WODateClosed , WorkOrder.WarehouseNum FROM WorkOrderItems INNER JOIN WorkOrder ON WorkOrder.WorkOrderNum =  WorkOrderItems.WorkOrderNum WHERE WorkOrderItems.ItemWorkStation LIKE " & sqlString & " AND WorkOrder.WODateCreated >= #" & StartDateStr & "# ORDER BY WorkOrderItems.WorkOrderNum ASC ;"
                End If
                If PurchaseReportDateRangeOpt = 3 Then ''Open Date
                    ' Station-matched items whose order was created within the span.
                    mycmdS.CommandText = "SELECT WorkOrderItems.* , WorkOrder.WorkOrderName , WorkOrder.WOTotalHours , WorkOrder.WOTotalCost , WorkOrder.WOClosed , WorkOrder.WOComment , WorkOrder.WODateCreated , WorkOrder.WODateClosed , WorkOrder.WarehouseNum FROM WorkOrderItems INNER JOIN WorkOrder ON WorkOrder.WorkOrderNum =  WorkOrderItems.WorkOrderNum WHERE WorkOrderItems.ItemWorkStation LIKE " & sqlString & " AND WorkOrder.WODateCreated BETWEEN #" & StartDateStr & "# AND #" & EndDateStr & "# ORDER BY WorkOrderItems.WorkOrderNum ASC ;"
                End If


                'ClosedDate
                If PurchaseReportDateRangeOpt = 4 Then ''Closed Date
                    ' Station-matched items whose order closed on or before the start value.
                    mycmdS.CommandText = "SELECT WorkOrderItems.* , WorkOrder.WorkOrderName , WorkOrder.WOTotalHours , WorkOrder.WOTotalCost , WorkOrder.WOClosed , WorkOrder.WOComment , WorkOrder.WODateCreated , WorkOrder.WODateClosed , WorkOrder.WarehouseNum FROM WorkOrderItems INNER JOIN WorkOrder ON WorkOrder.WorkOrderNum =  WorkOrderItems.WorkOrderNum WHERE WorkOrderItems.ItemWorkStation LIKE " & sqlString & " AND WorkOrder.WODateClosed <= #" & StartDateStr & "# ORDER BY WorkOrderItems.WorkOrderNum ASC ;"
                End If
                If PurchaseReportDateRangeOpt = 5 Then ''Closed Date
                    mycmdS.CommandText = "SELECT WorkOrderItems.* , WorkOrder.WorkOrderName , WorkOrder.WOTotalHours , WorkOrder.WOTotalCost , WorkOrder.WOClosed , WorkOrder.WOComment , WorkOrder.WODateCreated , WorkOrder.WODateClosed , WorkOrder.WarehouseNum FROM WorkOrderItems INNER JOIN WorkOrder ON WorkOrder.WorkOrderNum =  WorkOrderItems.WorkOrderNum WHERE WorkOrderItems.ItemWorkStation LIKE " & sqlString & " AND WorkOrder.WODateClosed >= #" & StartDateStr & "# ORDER BY WorkOrderItems.WorkOrderNum ASC ;"
                End If
                If PurchaseReportDateRangeOpt = 6 Then ''Closed Date
                    ' Station-matched items whose order closed within the span.
                    mycmdS.CommandText = "SELECT WorkOrderItems.* , WorkOrder.WorkOrderName , WorkOrder.WOTotalHours , WorkOrder.WOTotalCost , WorkOrder.WOClosed , WorkOrder.WOComment , WorkOrder.WODateCreated , WorkOrder.WODateClosed , WorkOrder.WarehouseNum FROM WorkOrderItems INNER JOIN WorkOrder ON WorkOrder.WorkOrderNum =  WorkOrderItems.WorkOrderNum WHERE WorkOrderItems.ItemWorkStation LIKE " & sqlString & " AND WorkOrder.WODateClosed BETWEEN #" & StartDateStr & "# AND #" & EndDateStr & "# ORDER BY WorkOrderItems.WorkOrderNum ASC ;"
                End If


            ' Kind 8 is the only kind that reads GlobalPurchaseReportCostCode. It is matched
            ' against each item's CostCode.
            Case 8 'Cost Code


                sqlString = "?"
                ' The parameter name differs from the other kinds, which has no effect, because
                ' the single "?" is bound by position. A null cost code becomes the empty string.
                mycmdS.Parameters.AddWithValue("@CostCode", If(GlobalPurchaseReportCostCode, ""))


                If PurchaseReportDateRangeOpt = 0 Then ''All
                    ' Like the station kind, this filters items, not orders, so an order appears
                    ' only with its items that carry the cost code.
                    mycmdS.CommandText = "SELECT WorkOrderItems.* , WorkOrder.WorkOrderName , WorkOrder.WOTotalHours , WorkOrder.WOTotalCost , WorkOrder.WOClosed , WorkOrder.WOComment , WorkOrder.WODateCreated , WorkOrder.WODateClosed , WorkOrder.WarehouseNum FROM WorkOrderItems INNER JOIN WorkOrder ON WorkOrder.WorkOrderNum =  WorkOrderItems.WorkOrderNum WHERE WorkOrderItems.CostCode LIKE " & sqlString & " ORDER BY WorkOrderItems.WorkOrderNum ASC ;"
                End If

                If PurchaseReportDateRangeOpt = 1 Then ''Open Date
                    mycmdS.CommandText = "SELECT WorkOrderItems.* , WorkOrder.WorkOrderName , WorkOrder.WOTotalHours , WorkOrder.WOTotalCost , WorkOrder.WOClosed , WorkOrder.WOComment , WorkOrder.WODateCreated , WorkOrder.WODateClosed , WorkOrder.WarehouseNum FROM WorkOrderItems INNER JOIN WorkOrder ON WorkOrder.WorkOrderNum =  WorkOrderItems.WorkOrderNum WHERE WorkOrderItems.CostCode LIKE " & sqlString & " AND WorkOrder.WODateCreated <= #" & StartDateStr & "# ORDER BY WorkOrderItems.WorkOrderNum ASC ;"
                End If
                If PurchaseReportDateRangeOpt = 2 Then ''Open Date
                    mycmdS.CommandText = "SELECT WorkOrderItems.* , WorkOrder.WorkOrderName , WorkOrder.WOTotalHours , WorkOrder.WOTotalCost , WorkOrder.WOClosed , WorkOrder.WOComment , WorkOrder.WODateCreated , WorkOrder.WODateClosed , WorkOrder.WarehouseNum FROM WorkOrderItems INNER JOIN WorkOrder ON WorkOrder.WorkOrderNum =  WorkOrderItems.WorkOrderNum WHERE WorkOrderItems.CostCode LIKE " & sqlString & " AND WorkOrder.WODateCreated >= #" & StartDateStr & "# ORDER BY WorkOrderItems.WorkOrderNum ASC ;"
                End If
                If PurchaseReportDateRangeOpt = 3 Then ''Open Date
                    ' Cost-code matches whose order was created within the span.
                    mycmdS.CommandText = "SELECT WorkOrderItems.* , WorkOrder.WorkOrderName , WorkOrder.WOTotalHours , WorkOrder.WOTotalCost , WorkOrder.WOClosed , WorkOrder.WOComment , WorkOrder.WODateCreated , WorkOrder.WODateClosed , WorkOrder.WarehouseNum FROM WorkOrderItems INNER JOIN WorkOrder ON WorkOrder.WorkOrderNum =  WorkOrderItems.WorkOrderNum WHERE WorkOrderItems.CostCode LIKE " & sqlString & " AND WorkOrder.WODateCreated BETWEEN #" & StartDateStr & "# AND #" & EndDateStr & "# ORDER BY WorkOrderItems.WorkOrderNum ASC ;"
                End If
                'ClosedDate
                If PurchaseReportDateRangeOpt = 4 Then ''Closed Date
                    mycmdS.CommandText = "SELECT WorkOrderItems.* , WorkOrder.WorkOrderName , WorkOrder.WOTotalHours , WorkOrder.WOTotalCost , WorkOrder.WOClosed , WorkOrder.WOComment , WorkOrder.WODateCreated , WorkOrder.WODateClosed , WorkOrder.WarehouseNum FROM WorkOrderItems INNER JOIN WorkOrder ON WorkOrder.WorkOrderNum =  WorkOrderItems.WorkOrderNum WHERE WorkOrderItems.CostCode LIKE " & sqlString & " AND WorkOrder.WODateClosed <= #" & StartDateStr & "# ORDER BY WorkOrderItems.WorkOrderNum ASC ;"
                End If
                If PurchaseReportDateRangeOpt = 5 Then ''Closed Date
                    mycmdS.CommandText = "SELECT WorkOrderItems.* , WorkOrder.WorkOrderName , WorkOrder.WOTotalHours , WorkOrder.WOTotalCost , WorkOrder.WOClosed , WorkOrder.WOComment , WorkOrder.WODateCreated , WorkOrder.WODateClosed , WorkOrder.WarehouseNum FROM WorkOrderItems INNER JOIN WorkOrder ON WorkOrder.WorkOrderNum =  WorkOrderItems.WorkOrderNum WHERE WorkOrderItems.CostCode LIKE " & sqlString & " AND WorkOrder.WODateClosed >= #" & StartDateStr & "# ORDER BY WorkOrderItems.WorkOrderNum ASC ;"
                End If
                If PurchaseReportDateRangeOpt = 6 Then ''Closed Date
                    ' Cost-code matches whose order closed within the span.
                    mycmdS.CommandText = "SELECT WorkOrderItems.* , WorkOrder.WorkOrderName , WorkOrder.WOTotalHours , WorkOrder.WOTotalCost , WorkOrder.WOClosed , WorkOrder.WOComment , WorkOrder.WODateCreated , WorkOrder.WODateClosed , WorkOrder.WarehouseNum FROM WorkOrderItems INNER JOIN WorkOrder ON WorkOrder.WorkOrderNum =  WorkOrderItems.WorkOrderNum WHERE WorkOrderItems.CostCode LIKE " & sqlString & " AND WorkOrder.WODateClosed BETWEEN #" & StartDateStr & "# AND #" & EndDateStr & "# ORDER BY WorkOrderItems.WorkOrderNum ASC ;"
                End If


            ' Kind 9 matches each item's AccountNum against MMAAccountNum as given, with no
            ' wildcard added.
            Case 9 'MMA Number
                sqlString = "?"
                ' A null account number becomes the empty string, so only items with an empty
                ' AccountNum would match.
                mycmdS.Parameters.AddWithValue("@AccountNum", If(MMAAccountNum, ""))

                If PurchaseReportDateRangeOpt = 0 Then ''All
                    ' Item-level filter: other items of the same order with a different account
                    ' are not returned.
                    mycmdS.CommandText = "SELECT WorkOrderItems.* , WorkOrder.WorkOrderName , WorkOrder.WOTotalHours , WorkOrder.WOTotalCost , WorkOrder.WOClosed , WorkOrder.WOComment , WorkOrder.WODateCreated , WorkOrder.WODateClosed , WorkOrder.WarehouseNum FROM WorkOrderItems INNER JOIN WorkOrder ON WorkOrder.WorkOrderNum =  WorkOrderItems.WorkOrderNum WHERE WorkOrderItems.AccountNum LIKE " & sqlString & " ORDER BY WorkOrderItems.WorkOrderNum ASC ;"
                End If

                If PurchaseReportDateRangeOpt = 1 Then ''Open Date
                    mycmdS.CommandText = "SELECT WorkOrderItems.* , WorkOrder.WorkOrderName , WorkOrder.WOTotalHours , WorkOrder.WOTotalCost , WorkOrder.WOClosed , WorkOrder.WOComment , WorkOrder.WODateCreated , WorkOrder.WODateClosed , WorkOrder.WarehouseNum FROM WorkOrderItems INNER JOIN WorkOrder ON WorkOrder.WorkOrderNum =  WorkOrderItems.WorkOrderNum WHERE WorkOrderItems.AccountNum LIKE " & sqlString & " AND WorkOrder.WODateCreated <= #" & StartDateStr & "# ORDER BY WorkOrderItems.WorkOrderNum ASC ;"
                End If
                If PurchaseReportDateRangeOpt = 2 Then ''Open Date
                    mycmdS.CommandText = "SELECT WorkOrderItems.* , WorkOrder.WorkOrderName , WorkOrder.WOTotalHours , WorkOrder.WOTotalCost , WorkOrder.WOClosed , WorkOrder.WOComment , WorkOrder.WODateCreated , WorkOrder.WODateClosed , WorkOrder.WarehouseNum FROM WorkOrderItems INNER JOIN WorkOrder ON WorkOrder.WorkOrderNum =  WorkOrderItems.WorkOrderNum WHERE WorkOrderItems.AccountNum LIKE " & sqlString & " AND WorkOrder.WODateCreated >= #" & StartDateStr & "# ORDER BY WorkOrderItems.WorkOrderNum ASC ;"
                End If
                If PurchaseReportDateRangeOpt = 3 Then ''Open Date
                    ' Account matches whose order was created within the span.
                    mycmdS.CommandText = "SELECT WorkOrderItems.* , WorkOrder.WorkOrderName , WorkOrder.WOTotalHours , WorkOrder.WOTotalCost , WorkOrder.WOClosed , WorkOrder.WOComment , WorkOrder.WODateCreated , WorkOrder.WODateClosed , WorkOrder.WarehouseNum FROM WorkOrderItems INNER JOIN WorkOrder ON WorkOrder.WorkOrderNum =  WorkOrderItems.WorkOrderNum WHERE WorkOrderItems.AccountNum LIKE " & sqlString & " AND WorkOrder.WODateCreated BETWEEN #" & StartDateStr & "# AND #" & EndDateStr & "# ORDER BY WorkOrderItems.WorkOrderNum ASC ;"
                End If


                'ClosedDate
                If PurchaseReportDateRangeOpt = 4 Then ''Closed Date
                    mycmdS.CommandText = "SELECT WorkOrderItems.* , WorkOrder.WorkOrderName , WorkOrder.WOTotalHours , WorkOrder.WOTotalCost , WorkOrder.WOClosed , WorkOrder.WOComment , WorkOrder.WODateCreated , WorkOrder.WODateClosed , WorkOrder.WarehouseNum FROM WorkOrderItems INNER JOIN WorkOrder ON WorkOrder.WorkOrderNum =  WorkOrderItems.WorkOrderNum WHERE WorkOrderItems.AccountNum LIKE " & sqlString & " AND WorkOrder.WODateClosed <= #" & StartDateStr & "# ORDER BY WorkOrderItems.WorkOrderNum ASC ;"
                End If
                If PurchaseReportDateRangeOpt = 5 Then ''Closed Date
                    mycmdS.CommandText = "SELECT WorkOrderItems.* , WorkOrder.WorkOrderName , WorkOrder.WOTotalHours , WorkOrder.WOTotalCost , WorkOrder.WOClosed , WorkOrder.WOComment , WorkOrder.WODateCreated , WorkOrder.WODateClosed , WorkOrder.WarehouseNum FROM WorkOrderItems INNER JOIN WorkOrder ON WorkOrder.WorkOrderNum =  WorkOrderItems.WorkOrderNum WHERE WorkOrderItems.AccountNum LIKE " & sqlString & " AND WorkOrder.WODateClosed >= #" & StartDateStr & "# ORDER BY WorkOrderItems.WorkOrderNum ASC ;"
                End If
                If PurchaseReportDateRangeOpt = 6 Then ''Closed Date
                    ' Account matches whose order closed within the span.
                    mycmdS.CommandText = "SELECT WorkOrderItems.* , WorkOrder.WorkOrderName , WorkOrder.WOTotalHours , WorkOrder.WOTotalCost , WorkOrder.WOClosed , WorkOrder.WOComment , WorkOrder.WODateCreated , WorkOrder.WODateClosed , WorkOrder.WarehouseNum FROM WorkOrderItems INNER JOIN WorkOrder ON WorkOrder.WorkOrderNum =  WorkOrderItems.WorkOrderNum WHERE WorkOrderItems.AccountNum LIKE " & sqlString & " AND WorkOrder.WODateClosed BETWEEN #" & StartDateStr & "# AND #" & EndDateStr & "# ORDER BY WorkOrderItems.WorkOrderNum ASC ;"
                End If


            ' Kind 10 matches the item's WorkOrderNum against PurchaseReportNum as given. Unlike
            ' kind 6, no % is appended, so "WO12" finds only WO12 unless the caller supplies a
            ' wildcard.
            Case 10 'WO Number

                sqlString = "?"
                ' A null number becomes the empty string, which matches no non-empty work order
                ' number.
                mycmdS.Parameters.AddWithValue("@ReportNum", If(PurchaseReportNum, ""))

                If PurchaseReportDateRangeOpt = 0 Then ''All
                    ' Returns every item of the matched order or orders, since the filter is on
                    ' the order number that all its items share.
                    mycmdS.CommandText = "SELECT WorkOrderItems.* , WorkOrder.WorkOrderName , WorkOrder.WOTotalHours , WorkOrder.WOTotalCost , WorkOrder.WOClosed , WorkOrder.WOComment , WorkOrder.WODateCreated , WorkOrder.WODateClosed , WorkOrder.WarehouseNum FROM WorkOrderItems INNER JOIN WorkOrder ON WorkOrder.WorkOrderNum =  WorkOrderItems.WorkOrderNum WHERE WorkOrderItems.WorkOrderNum LIKE " & sqlString & " ORDER BY WorkOrderItems.WorkOrderNum ASC ;"
                End If
                If PurchaseReportDateRangeOpt = 1 Then ''Open Date
                    mycmdS.CommandText = "SELECT WorkOrderItems.* , WorkOrder.WorkOrderName , WorkOrder.WOTotalHours , WorkOrder.WOTotalCost , WorkOrder.WOClosed , WorkOrder.WOComment , WorkOrder.WODateCreated , WorkOrder.WODateClosed , WorkOrder.WarehouseNum FROM WorkOrderItems INNER JOIN WorkOrder ON WorkOrder.WorkOrderNum =  WorkOrderItems.WorkOrderNum WHERE WorkOrderItems.WorkOrderNum LIKE " & sqlString & " AND WorkOrder.WODateCreated <= #" & StartDateStr & "# ORDER BY WorkOrderItems.WorkOrderNum ASC ;"
                End If
                If PurchaseReportDateRangeOpt = 2 Then ''Open Date
                    mycmdS.CommandText = "SELECT WorkOrderItems.* , WorkOrder.WorkOrderName , WorkOrder.WOTotalHours , WorkOrder.WOTotalCost , WorkOrder.WOClosed , WorkOrder.WOComment , WorkOrder.WODateCreated , WorkOrder.WODateClosed , WorkOrder.WarehouseNum FROM WorkOrderItems INNER JOIN WorkOrder ON WorkOrder.WorkOrderNum =  WorkOrderItems.WorkOrderNum WHERE WorkOrderItems.WorkOrderNum LIKE " & sqlString & " AND WorkOrder.WODateCreated >= #" & StartDateStr & "# ORDER BY WorkOrderItems.WorkOrderNum ASC ;"
                End If
                If PurchaseReportDateRangeOpt = 3 Then ''Open Date
                    ' Matched order numbers whose order was created within the span.
                    mycmdS.CommandText = "SELECT WorkOrderItems.* , WorkOrder.WorkOrderName , WorkOrder.WOTotalHours , WorkOrder.WOTotalCost , WorkOrder.WOClosed , WorkOrder.WOComment , WorkOrder.WODateCreated , WorkOrder.WODateClosed , WorkOrder.WarehouseNum FROM WorkOrderItems INNER JOIN WorkOrder ON WorkOrder.WorkOrderNum =  WorkOrderItems.WorkOrderNum WHERE WorkOrderItems.WorkOrderNum LIKE " & sqlString & " AND WorkOrder.WODateCreated BETWEEN #" & StartDateStr & "# AND #" & EndDateStr & "# ORDER BY WorkOrderItems.WorkOrderNum ASC ;"
                End If


                'ClosedDate
                If PurchaseReportDateRangeOpt = 4 Then ''Closed Date
                    mycmdS.CommandText = "SELECT WorkOrderItems.* , WorkOrder.WorkOrderName , WorkOrder.WOTotalHours , WorkOrder.WOTotalCost , WorkOrder.WOClosed , WorkOrder.WOComment , WorkOrder.WODateCreated , WorkOrder.WODateClosed , WorkOrder.WarehouseNum FROM WorkOrderItems INNER JOIN WorkOrder ON WorkOrder.WorkOrderNum =  WorkOrderItems.WorkOrderNum WHERE WorkOrderItems.WorkOrderNum LIKE " & sqlString & " AND WorkOrder.WODateClosed <= #" & StartDateStr & "# ORDER BY WorkOrderItems.WorkOrderNum ASC ;"
                End If
                If PurchaseReportDateRangeOpt = 5 Then ''Closed Date
                    mycmdS.CommandText = "SELECT WorkOrderItems.* , WorkOrder.WorkOrderName , WorkOrder.WOTotalHours , WorkOrder.WOTotalCost , WorkOrder.WOClosed , WorkOrder.WOComment , WorkOrder.WODateCreated , WorkOrder.WODateClosed , WorkOrder.WarehouseNum FROM WorkOrderItems INNER JOIN WorkOrder ON WorkOrder.WorkOrderNum =  WorkOrderItems.WorkOrderNum WHERE WorkOrderItems.WorkOrderNum LIKE " & sqlString & " AND WorkOrder.WODateClosed >= #" & StartDateStr & "# ORDER BY WorkOrderItems.WorkOrderNum ASC ;"
                End If
                If PurchaseReportDateRangeOpt = 6 Then ''Closed Date
                    ' Matched order numbers whose order closed within the span, both ends
                    ' included.
                    mycmdS.CommandText = "SELECT WorkOrderItems.* , WorkOrder.WorkOrderName , WorkOrder.WOTotalHours , WorkOrder.WOTotalCost , WorkOrder.WOClosed , WorkOrder.WOComment , WorkOrder.WODateCreated , WorkOrder.WODateClosed , WorkOrder.WarehouseNum FROM WorkOrderItems INNER JOIN WorkOrder ON WorkOrder.WorkOrderNum =  WorkOrderItems.WorkOrderNum WHERE WorkOrderItems.WorkOrderNum LIKE " & sqlString & " AND WorkOrder.WODateClosed BETWEEN #" & StartDateStr & "# AND #" & EndDateStr & "# ORDER BY WorkOrderItems.WorkOrderNum ASC ;"
                End If

        End Select


        ' The adapter runs whichever text and parameter the branches above left on the command.
        dacmd.SelectCommand = mycmdS
        dscmd.Clear()
        ' Fill creates the WorkOrder table from the result's columns. The join gives one row per
        ' item, so an order with three items contributes three rows. No exception is caught in
        ' this method, so a connection or SQL error propagates to the caller.
        dacmd.Fill(dscmd, "WorkOrder")

        Dim tablename As String
        ' The name must match the one passed to Fill. A different name would make Tables return
        ' Nothing.
        tablename = "WorkOrder"

        ' The method returns whatever GlobalS.SelectDistinct produces from the item-level table,
        ' its name and the WorkOrderNum column.
        Return GlobalS.SelectDistinct(dscmd.Tables(tablename), tablename, "WorkOrderNum")

    End Function

End Class
End Namespace
