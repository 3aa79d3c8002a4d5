' Reads and updates rows of the Sales table over OLE DB. Every method builds its own connection
' from ConnectionString1, fills a new DataSet table named "Sales" and, for the update methods,
' writes edits back through an OleDbCommandBuilder-generated UPDATE, so no state is shared between
' calls except the connection string. The search methods pick a column and sort order from a
' string selector and bind the caller's LIKE pattern as a positional parameter. The issue-tracking
' methods read and write the Qty, QtyIssued and ItemIssued columns that the check methods later
' compare. Option Strict Off is what lets the row values be compared and added late-bound without
' casts.
Option Strict Off
Option Explicit On
Imports System.Data.OleDb
Namespace PRIDANIA
Partial Public Class SalesInfo


    ''' <summary>
    ''' Runs one LIKE query against the column named by SearchWhat, then hands the filled table to
    ''' SelectDistinct keyed on that same column, so callers get back whatever SelectDistinct builds
    ''' rather than the raw rows, except for "PartDescriptionND".
    ''' </summary>
    Public Function SearchSales(ByVal KeySearch As String, ByVal SearchWhat As String) As DataSet
        Dim dataAdapter As New OleDbDataAdapter
        Dim dataSet As New DataSet
        Dim TempdataSet As New DataSet
        Dim dbConnection As OleDb.OleDbConnection
        Dim dbCommand As OleDb.OleDbCommand
        dbConnection = New OleDb.OleDbConnection(ConnectionString1)
        ' The "Sales" text given here is only a placeholder; each Case below overwrites
        ' CommandText, and it is left as is only when SearchWhat matches no Case.
        dbCommand = New OleDb.OleDbCommand("Sales", dbConnection)
        Dim res1 As Boolean = False


        dbCommand.Connection = dbConnection
        Select Case SearchWhat

            Case "SONum"
                ' OLE DB binds "?" placeholders by position, so the "@KeySearch" name is never
                ' matched against the SQL; only the order of AddWithValue calls matters.
                dbCommand.CommandText = "SELECT  * FROM Sales WHERE SalesOrderNum LIKE ?"
                dbCommand.Parameters.AddWithValue("@KeySearch", LikeSearchValue(KeySearch))
            Case "StockNum"
                dbCommand.CommandText = "SELECT  * FROM Sales WHERE StockNum LIKE ?"
                dbCommand.Parameters.AddWithValue("@KeySearch", LikeSearchValue(KeySearch))
            Case "ManfPartNum"
                dbCommand.CommandText = "SELECT  * FROM Sales WHERE ManfPartNum LIKE ?"
                dbCommand.Parameters.AddWithValue("@KeySearch", LikeSearchValue(KeySearch))
            Case "CustomerName"
                dbCommand.CommandText = "SELECT  * FROM Sales WHERE CustomerName LIKE ?"
                dbCommand.Parameters.AddWithValue("@KeySearch", LikeSearchValue(KeySearch))
            Case "CustomerOrderNum"
                dbCommand.CommandText = "SELECT  * FROM Sales WHERE CustomerOrderNum LIKE ?"
                dbCommand.Parameters.AddWithValue("@KeySearch", LikeSearchValue(KeySearch))
            Case "SalesPerson"
                dbCommand.CommandText = "SELECT  * FROM Sales WHERE SalesPerson LIKE ?"
                dbCommand.Parameters.AddWithValue("@KeySearch", LikeSearchValue(KeySearch))
            Case "PartDescription"
                dbCommand.CommandText = "SELECT  * FROM Sales WHERE PartDescription LIKE ?"
                dbCommand.Parameters.AddWithValue("@KeySearch", LikeSearchValue(KeySearch))
            ' Same query as "PartDescription"; the two selectors differ only after the fill, where
            ' this one skips SelectDistinct.
            Case "PartDescriptionND"
                dbCommand.CommandText = "SELECT  * FROM Sales WHERE PartDescription LIKE ?"
                dbCommand.Parameters.AddWithValue("@KeySearch", LikeSearchValue(KeySearch))
        End Select

        dataAdapter.SelectCommand = dbCommand
        dataSet.Clear()
        ' Fill opens the closed connection itself and closes it again afterwards, which is why no
        ' Open or Close call appears in these methods.
        dataAdapter.Fill(dataSet, "Sales")
        Select Case SearchWhat

            Case "SONum"


                ' The column name passed here must be the same one filtered on above, so that the
                ' reduced result stays keyed on the searched field.
                TempdataSet = SelectDistinct(dataSet.Tables("Sales"), "Sales", "SalesOrderNum")
                Return TempdataSet
            Case "StockNum"

                TempdataSet = SelectDistinct(dataSet.Tables("Sales"), "Sales", "StockNum")
                Return TempdataSet
            Case "ManfPartNum"

                TempdataSet = SelectDistinct(dataSet.Tables("Sales"), "Sales", "ManfPartNum")
                Return TempdataSet
            Case "CustomerName"

                TempdataSet = SelectDistinct(dataSet.Tables("Sales"), "Sales", "CustomerName")
                Return TempdataSet

            Case "CustomerOrderNum"

                TempdataSet = SelectDistinct(dataSet.Tables("Sales"), "Sales", "CustomerOrderNum")
                Return TempdataSet

            Case "SalesPerson"

                TempdataSet = SelectDistinct(dataSet.Tables("Sales"), "Sales", "SalesPerson")
                Return TempdataSet
            Case "PartDescription"

                TempdataSet = SelectDistinct(dataSet.Tables("Sales"), "Sales", "PartDescription")
                Return TempdataSet
            ' Returns every matching row with all columns, unreduced.
            Case "PartDescriptionND"
                Return dataSet
        End Select
        ' Reached only when SearchWhat matched no Case in this second Select, in which case the
        ' unreduced dataset is returned.
        Return dataSet
    End Function

    ''' <summary>
    ''' Turns a key that may have been written as a SQL fragment into a bare LIKE value: Nothing
    ''' becomes an empty string, the value is trimmed, any " ORDER BY" tail is cut off, and one
    ''' layer of matching quotes is removed.
    ''' </summary>
    Private Shared Function LikeSearchValue(ByVal KeySearch As String) As String
        Dim value As String = If(KeySearch, "").Trim()
        ' Callers written for SQL text pass a trailing " ORDER BY ...;"; the LIKE value is what precedes it.
        If value.ToUpper().Contains(" ORDER BY") Then value = value.Substring(0, value.ToUpper().IndexOf(" ORDER BY")).Trim()
        ' A value of at least two characters that starts and ends with the same quote loses both
        ' ends, and doubled quotes inside collapse to one, e.g. 'O''Brien%' becomes O'Brien%; a
        ' lone quote or mismatched ends are returned unchanged.
        If value.Length >= 2 Then
            Dim q As Char = value(0)
            If (q = "'"c OrElse q = """"c) AndAlso value(value.Length - 1) = q Then
                Return value.Substring(1, value.Length - 2).Replace(New String(q, 2), q.ToString())
            End If
        End If
        ' No wildcard is added here, so a key with no % matches only the exact stored value.
        Return value
    End Function

    ''' <summary>
    ''' Chooses the WHERE column, the ORDER BY and how Num and Snum are bound from the exact Field
    ''' string; the variants ending in 1 or 2 differ from their base names in their sort order, and
    ''' "Part Description2" also adds a SalesOrderNum filter. The filled dataset is returned as is.
    ''' </summary>
    Public Function GetSalesInfo(ByVal Num As String, ByVal Field As String, ByVal Snum As String) As DataSet
        Dim dataAdapter As New OleDbDataAdapter
        Dim dataSet As New DataSet
        Dim dbCommand As OleDb.OleDbCommand
        Dim CriteriaSearchNum As String
        Dim CriteriaSearchNumStockNum As String
        Dim dbConnection As OleDb.OleDbConnection

        dbConnection = New OleDb.OleDbConnection(ConnectionString1)
        dbCommand = New OleDb.OleDbCommand("Sales", dbConnection)

        dbCommand.Connection = dbConnection
        ' Field is matched case-sensitively against these literal labels; an unlisted value leaves
        ' the placeholder command text in place.
        Select Case Field

            Case "Stock #"
                CriteriaSearchNum = If(Num, "")
                dbCommand.CommandText = "SELECT * FROM Sales WHERE StockNum" & " LIKE ?" & " ORDER BY SalesOrderNum DESC;"
                dbCommand.Parameters.AddWithValue("@Num", CriteriaSearchNum)
            Case "Manf Part #"
                CriteriaSearchNum = If(Num, "")
                dbCommand.CommandText = "SELECT * FROM Sales WHERE ManfPartNum" & " LIKE ?" & " ORDER BY SalesOrderNum DESC;"
                dbCommand.Parameters.AddWithValue("@Num", CriteriaSearchNum)
            Case "Part Description"
                CriteriaSearchNum = If(Num, "")
                dbCommand.CommandText = "SELECT * FROM Sales WHERE PartDescription" & " LIKE ?" & " ORDER BY SalesOrderNum DESC;"
                dbCommand.Parameters.AddWithValue("@Num", CriteriaSearchNum)

            Case "SoNum"
                CriteriaSearchNum = If(Num, "")
                dbCommand.CommandText = "SELECT * FROM Sales WHERE SalesOrderNum" & " LIKE ?" & " ORDER BY SalesOrderNum DESC;"
                dbCommand.Parameters.AddWithValue("@Num", CriteriaSearchNum)
            Case "ListInfoSoNum"
                ' Unlike the other cases, this one appends % itself, so "SO12" becomes "SO12%" and
                ' matches every order number beginning with SO12; a Nothing Num concatenates as
                ' empty and yields "%", matching all rows.
                CriteriaSearchNum = Num & "%"
                dbCommand.CommandText = "SELECT * FROM Sales WHERE SalesOrderNum" & " LIKE ?" & " ORDER BY SalesOrderNum DESC;"
                dbCommand.Parameters.AddWithValue("@Num", CriteriaSearchNum)
            Case "StockNumSO"
                CriteriaSearchNum = If(Num, "")
                CriteriaSearchNumStockNum = If(Snum, "")
                ' Num is added first because it fills the SalesOrderNum placeholder and Snum the
                ' StockNum one; swapping the AddWithValue calls would swap the filters.
                dbCommand.CommandText = "SELECT * FROM Sales WHERE" & " SalesOrderNum LIKE ?" & " AND" & " StockNum LIKE ?" & " ORDER BY SalesOrderNum DESC;"
                dbCommand.Parameters.AddWithValue("@Num", CriteriaSearchNum)
                dbCommand.Parameters.AddWithValue("@Snum", CriteriaSearchNumStockNum)

            Case "CustomerOrderNum"
                CriteriaSearchNum = If(Num, "")
                dbCommand.CommandText = "SELECT * FROM Sales WHERE CustomerOrderNum" & " LIKE ?" & " ORDER BY AutoNumber ASC;"
                dbCommand.Parameters.AddWithValue("@Num", CriteriaSearchNum)
            Case "CustomerOrderNum1"
                CriteriaSearchNum = If(Num, "")
                dbCommand.CommandText = "SELECT * FROM Sales WHERE CustomerOrderNum" & " LIKE ?" & " ORDER BY ItemNum ASC;"
                dbCommand.Parameters.AddWithValue("@Num", CriteriaSearchNum)
            Case "SoNum1"
                CriteriaSearchNum = If(Num, "")
                dbCommand.CommandText = "SELECT * FROM Sales WHERE SalesOrderNum" & " LIKE ?" & " ORDER BY ItemNum ASC;"
                dbCommand.Parameters.AddWithValue("@Num", CriteriaSearchNum)
            Case "CustomerName"
                CriteriaSearchNum = If(Num, "")
                dbCommand.CommandText = "SELECT * FROM Sales WHERE CustomerName" & " LIKE ?" & " ORDER BY SODate DESC;"
                dbCommand.Parameters.AddWithValue("@Num", CriteriaSearchNum)
            Case "CustomerName1"
                CriteriaSearchNum = If(Num, "")
                dbCommand.CommandText = "SELECT * FROM Sales WHERE CustomerName" & " LIKE ?" & " ORDER BY ItemNum ASC;"
                dbCommand.Parameters.AddWithValue("@Num", CriteriaSearchNum)
            Case "Stock #1"
                CriteriaSearchNum = If(Num, "")
                dbCommand.CommandText = "SELECT * FROM Sales WHERE StockNum" & " LIKE ?" & " ORDER BY SODate DESC;"
                dbCommand.Parameters.AddWithValue("@Num", CriteriaSearchNum)
            Case "Manf Part #1"
                CriteriaSearchNum = If(Num, "")
                dbCommand.CommandText = "SELECT * FROM Sales WHERE ManfPartNum" & " LIKE ?" & " ORDER BY SODate DESC;"
                dbCommand.Parameters.AddWithValue("@Num", CriteriaSearchNum)
            Case "Part Description1"
                CriteriaSearchNum = If(Num, "")
                dbCommand.CommandText = "SELECT * FROM Sales WHERE PartDescription" & " LIKE ?" & " ORDER BY SODate DESC;"
                dbCommand.Parameters.AddWithValue("@Num", CriteriaSearchNum)
            Case "Part Description2"
                CriteriaSearchNum = If(Num, "")
                CriteriaSearchNumStockNum = If(Snum, "")
                ' Here Num filters PartDescription and Snum filters SalesOrderNum, in that
                ' placeholder order.
                dbCommand.CommandText = "SELECT * FROM Sales WHERE PartDescription" & " LIKE ?" & " AND" & " SalesOrderNum LIKE ?" & " ORDER BY SODate DESC;"
                dbCommand.Parameters.AddWithValue("@Num", CriteriaSearchNum)
                dbCommand.Parameters.AddWithValue("@Snum", CriteriaSearchNumStockNum)
            Case "SalesPerson"
                CriteriaSearchNum = If(Num, "")
                dbCommand.CommandText = "SELECT * FROM Sales WHERE SalesPerson" & " LIKE ?" & " ORDER BY SODate DESC;"
                dbCommand.Parameters.AddWithValue("@Num", CriteriaSearchNum)

            Case "CustomerOrderNum_StockNum"
                CriteriaSearchNum = If(Num, "")
                CriteriaSearchNumStockNum = If(Snum, "")
                dbCommand.CommandText = "SELECT * FROM Sales WHERE" & " CustomerOrderNum LIKE ?" & " AND" & " StockNum LIKE ?" & " ORDER BY AutoNumber ASC;"
                dbCommand.Parameters.AddWithValue("@Num", CriteriaSearchNum)
                dbCommand.Parameters.AddWithValue("@Snum", CriteriaSearchNumStockNum)
            Case "AutoNumber"
                CriteriaSearchNum = Num
                ' Num is converted with CInt and written into the SQL as a number rather than
                ' bound, so a non-numeric Num raises a conversion error before any query runs.
                dbCommand.CommandText = "SELECT * FROM Sales WHERE AutoNumber =  " & CInt(CriteriaSearchNum) & " ORDER BY AutoNumber ASC;"
            Case "SalesOrderItemNum"
                ' In this case the roles are reversed: Snum is the SalesOrderNum pattern bound to
                ' the placeholder, while Num is the item number embedded through CInt; the first
                ' assignment is overwritten at once.
                CriteriaSearchNum = Num
                CriteriaSearchNum = If(Snum, "")
                dbCommand.CommandText = "SELECT * FROM Sales WHERE SalesOrderNum Like ?" & " AND" & " ItemNum = " & CInt(Num) & " ORDER BY SalesOrderNum DESC;"
                dbCommand.Parameters.AddWithValue("@Snum", CriteriaSearchNum)
            Case "SONumAutoNum"
                CriteriaSearchNum = If(Num, "")
                dbCommand.CommandText = "SELECT * FROM Sales WHERE SalesOrderNum" & " LIKE ?" & " ORDER BY AutoNumber ;"
                dbCommand.Parameters.AddWithValue("@Num", CriteriaSearchNum)

        End Select

        dataAdapter.SelectCommand = dbCommand
        dataSet.Clear()
        dataAdapter.Fill(dataSet, "Sales")

        Return dataSet
    End Function
    ''' <summary>
    ''' Returns only the quantity columns plus AutoNumber for rows matching both the customer order
    ''' and the stock number patterns, oldest AutoNumber first.
    ''' </summary>
    Public Function GetSalesQtyAndIssuedQty(ByVal CustomerOrderNum As String, ByVal StockNum As String) As DataSet
        Dim dataAdapter As New OleDbDataAdapter
        Dim dataSet As New DataSet
        Dim dbCommand As OleDb.OleDbCommand
        Dim CriteriaSearchNum As String
        Dim CriteriaSearchNumStockNum As String = ""
        Dim dbConnection As OleDb.OleDbConnection

        dbConnection = New OleDb.OleDbConnection(ConnectionString1)
        dbCommand = New OleDb.OleDbCommand("Sales", dbConnection)

        dbCommand.Connection = dbConnection

        CriteriaSearchNum = If(CustomerOrderNum, "")
        CriteriaSearchNumStockNum = If(StockNum, "")
        dbCommand.CommandText = "SELECT CustomerOrderNum , StockNum , Qty , AutoNumber , QtyIssued  FROM Sales WHERE" & " CustomerOrderNum LIKE ?" & " AND" & " StockNum LIKE ?" & " ORDER BY AutoNumber ASC;"
        dbCommand.Parameters.AddWithValue("@CustomerOrderNum", CriteriaSearchNum)
        dbCommand.Parameters.AddWithValue("@StockNum", CriteriaSearchNumStockNum)

        dataAdapter.SelectCommand = dbCommand
        dataSet.Clear()
        dataAdapter.Fill(dataSet, "Sales")

        Return dataSet
    End Function
    ''' <summary>
    ''' Returns UnitPrice from the row with the latest SODate among those whose StockNum matches the
    ''' pattern, converted to Single, or 0 when nothing matches.
    ''' </summary>
    Public Function GetLastSalesCost(ByVal StockNum As String) As Single
        Dim dataAdapter As New OleDbDataAdapter
        Dim dataSet As New DataSet
        Dim dbCommand As OleDb.OleDbCommand
        Dim CriteriaSearchNum As String
        Dim dbConnection As OleDb.OleDbConnection

        dbConnection = New OleDb.OleDbConnection(ConnectionString1)
        dbCommand = New OleDb.OleDbCommand("Sales", dbConnection)

        dbCommand.Connection = dbConnection
        CriteriaSearchNum = If(StockNum, "")
        dbCommand.CommandText = "SELECT * FROM Sales WHERE StockNum" & " LIKE ?" & " ORDER BY SODate DESC;"
        dbCommand.Parameters.AddWithValue("@StockNum", CriteriaSearchNum)

        dataAdapter.SelectCommand = dbCommand
        dataSet.Clear()
        dataAdapter.Fill(dataSet, "Sales")
        ' With a pattern containing wildcards, rows of several stock numbers can match, and only
        ' the first in date order is used.
        If dataSet.Tables("Sales").Rows.Count > 0 Then
            Return CSng(dataSet.Tables("Sales").Rows(0)("UnitPrice"))
        End If
        Return 0
    End Function
    ''' <summary>
    ''' Calls MarkAllItemsIssued for the order only when at least one row matches SalesOrderNum and
    ''' every matching row already has ItemIssued set; otherwise it changes nothing.
    ''' </summary>
    Public Sub CheckAndMarkAllItemsIssued(ByVal SalesOrderNum As String)
        Dim dataAdapter As New OleDbDataAdapter
        Dim dataSet As New DataSet
        Dim dbCommand As OleDb.OleDbCommand
        Dim CriteriaSearchNum As String
        Dim dbConnection As OleDb.OleDbConnection
        Dim res1 As Boolean = True
        dbConnection = New OleDb.OleDbConnection(ConnectionString1)
        dbCommand = New OleDb.OleDbCommand("Sales", dbConnection)

        dbCommand.Connection = dbConnection
        CriteriaSearchNum = If(SalesOrderNum, "")
        dbCommand.CommandText = "SELECT * FROM Sales WHERE SalesOrderNum" & " LIKE ?" & " ORDER BY StockNum DESC;"
        dbCommand.Parameters.AddWithValue("@SalesOrderNum", CriteriaSearchNum)

        dataAdapter.SelectCommand = dbCommand
        dataSet.Clear()
        dataAdapter.Fill(dataSet, "Sales")
        ' An empty result exits here, so an order with no rows is never passed on to be marked.
        If dataSet.Tables("Sales").Rows.Count = 0 Then Exit Sub
        ' Stops at the first row whose ItemIssued compares equal to False; the StockNum ordering
        ' of the query has no effect on the outcome.
        For i As Integer = 1 To dataSet.Tables("Sales").Rows.Count
            If dataSet.Tables("Sales").Rows(i - 1)("ItemIssued") = False Then
                res1 = False
                Exit For
            End If
        Next i
        If res1 = True Then
            MarkAllItemsIssued(SalesOrderNum)
        End If
    End Sub
    ''' <summary>
    ''' Reports whether a single order line is fully issued by comparing QtyIssued to Qty on the
    ''' first row matching the order pattern and item number.
    ''' </summary>
    Public Function CheckItemsIssued(ByVal SalesOrderNum As String, ByVal ItemNum As Integer) As Boolean
        Dim dataAdapter As New OleDbDataAdapter
        Dim dataSet As New DataSet
        Dim dbCommand As OleDb.OleDbCommand
        Dim CriteriaSearchNum As String
        Dim dbConnection As OleDb.OleDbConnection

        dbConnection = New OleDb.OleDbConnection(ConnectionString1)
        dbCommand = New OleDb.OleDbCommand("Sales", dbConnection)

        dbCommand.Connection = dbConnection
        CriteriaSearchNum = If(SalesOrderNum, "")
        ' ItemNum is an Integer parameter, so concatenating it into the SQL can only produce a
        ' number.
        dbCommand.CommandText = "SELECT SalesOrderNum , ItemNum , Qty , QtyIssued  FROM Sales WHERE" & " SalesOrderNum LIKE ?" & " AND" & " ItemNum = " & ItemNum & " ORDER BY ItemNum ;"
        dbCommand.Parameters.AddWithValue("@SalesOrderNum", CriteriaSearchNum)
        dataAdapter.SelectCommand = dbCommand
        dataSet.Clear()
        dataAdapter.Fill(dataSet, "Sales")

        If dataSet.Tables("Sales").Rows.Count = 0 Then Return False
        ' Equality only: Qty 5 with QtyIssued 5 gives True, while QtyIssued 3, or an over-issued
        ' 6, gives False.
        If dataSet.Tables("Sales").Rows(0)("QtyIssued") = dataSet.Tables("Sales").Rows(0)("Qty") Then Return True
        Return False
    End Function

    ''' <summary>
    ''' Returns QtyIssued for the first row matching the order pattern and item number, or 0 when
    ''' there is none.
    ''' </summary>
    Public Function GetQtyIssued(ByVal SalesOrderNum As String, ByVal ItemNum As Integer) As Integer
        Dim dataAdapter As New OleDbDataAdapter
        Dim dataSet As New DataSet
        Dim dbCommand As OleDb.OleDbCommand
        Dim CriteriaSearchNum As String
        Dim dbConnection As OleDb.OleDbConnection

        dbConnection = New OleDb.OleDbConnection(ConnectionString1)
        dbCommand = New OleDb.OleDbCommand("Sales", dbConnection)

        dbCommand.Connection = dbConnection
        CriteriaSearchNum = If(SalesOrderNum, "")
        dbCommand.CommandText = "SELECT SalesOrderNum , ItemNum , Qty , QtyIssued  FROM Sales WHERE" & " SalesOrderNum LIKE ?" & " AND" & " ItemNum = " & ItemNum & " ORDER BY ItemNum ;"
        dbCommand.Parameters.AddWithValue("@SalesOrderNum", CriteriaSearchNum)
        dataAdapter.SelectCommand = dbCommand
        dataSet.Clear()
        dataAdapter.Fill(dataSet, "Sales")

        If dataSet.Tables("Sales").Rows.Count = 0 Then Return 0
        ' The column value is converted to Integer implicitly under Option Strict Off.
        Return dataSet.Tables("Sales").Rows(0)("QtyIssued")
    End Function

    ''' <summary>
    ''' Sets ItemIssued on one Sales row matching the customer order and stock number, choosing the
    ''' earliest DateShip (then lowest ItemNum) row not yet marked, and saves only that row.
    ''' </summary>
    Public Sub MarkItemIssued(ByVal CustomerOrderNum As String, ByVal StockNum As String)
        Dim dataAdapter As New OleDbDataAdapter
        Dim dataSet As New DataSet
        Dim dbCommand As OleDb.OleDbCommand
        Dim CriteriaSearchNum As String
        Dim CriteriaSearchNumStockNum As String
        Dim dbConnection As OleDb.OleDbConnection

        dbConnection = New OleDb.OleDbConnection(ConnectionString1)
        dbCommand = New OleDb.OleDbCommand("Sales", dbConnection)

        dbCommand.Connection = dbConnection
        CriteriaSearchNum = If(CustomerOrderNum, "")
        CriteriaSearchNumStockNum = If(StockNum, "")
        dbCommand.CommandText = "SELECT * FROM Sales WHERE" & " CustomerOrderNum LIKE ?" & " AND" & " StockNum LIKE ?" & "  ORDER BY DateShip , ItemNum;"
        dbCommand.Parameters.AddWithValue("@CustomerOrderNum", CriteriaSearchNum)
        dbCommand.Parameters.AddWithValue("@StockNum", CriteriaSearchNumStockNum)

        dataAdapter.SelectCommand = dbCommand
        dataSet.Clear()
        dataAdapter.Fill(dataSet, "Sales")
        If dataSet.Tables("Sales").Rows.Count = 0 Then Exit Sub
        ' With several matches, only the first unmarked row is changed; if all are already marked,
        ' the loop ends without writing anything.
        If dataSet.Tables("Sales").Rows.Count > 1 Then
            For i As Integer = 1 To dataSet.Tables("Sales").Rows.Count
                If dataSet.Tables("Sales").Rows(i - 1)("ItemIssued") = False Then

                    dataSet.Tables("Sales").Rows(i - 1).BeginEdit()
                    dataSet.Tables("Sales").Rows(i - 1)("ItemIssued") = True
                    dataSet.Tables("Sales").Rows(i - 1).EndEdit()
                    ' The builder must exist before Update so the adapter can derive an UPDATE
                    ' from the SELECT *; that derivation relies on a key column being present in
                    ' the selected rows.
                    Dim dbUpdateCommandBuilder As New System.Data.OleDb.OleDbCommandBuilder(dataAdapter)
                    dataAdapter.Update(dataSet, "Sales")
                    Exit Sub
                End If
            Next i
        Else
            ' A single match is set to True whether or not it was already marked.
            dataSet.Tables("Sales").Rows(0).BeginEdit()
            dataSet.Tables("Sales").Rows(0)("ItemIssued") = True
            dataSet.Tables("Sales").Rows(0).EndEdit()

            Dim dbUpdateCommandBuilder As New System.Data.OleDb.OleDbCommandBuilder(dataAdapter)
            dataAdapter.Update(dataSet, "Sales")
        End If

    End Sub
    ''' <summary>
    ''' Marks exactly the row with the given AutoNumber as issued and saves it; an unknown
    ''' AutoNumber does nothing.
    ''' </summary>
    Public Sub MarkItemIssued1(ByVal AutoNumber As Integer)
        Dim dataAdapter As New OleDbDataAdapter
        Dim dataSet As New DataSet
        Dim dbCommand As OleDb.OleDbCommand
        Dim dbConnection As OleDb.OleDbConnection

        dbConnection = New OleDb.OleDbConnection(ConnectionString1)
        dbCommand = New OleDb.OleDbCommand("Sales", dbConnection)

        dbCommand.Connection = dbConnection

        dbCommand.CommandText = "SELECT * FROM Sales WHERE AutoNumber = " & AutoNumber & " ORDER BY DateShip ;"

        dataAdapter.SelectCommand = dbCommand
        dataSet.Clear()
        dataAdapter.Fill(dataSet, "Sales")
        If dataSet.Tables("Sales").Rows.Count = 0 Then Exit Sub

        dataSet.Tables("Sales").Rows(0).BeginEdit()
        dataSet.Tables("Sales").Rows(0)("ItemIssued") = True
        dataSet.Tables("Sales").Rows(0).EndEdit()

        Dim dbUpdateCommandBuilder As New System.Data.OleDb.OleDbCommandBuilder(dataAdapter)
        dataAdapter.Update(dataSet, "Sales")
    End Sub
    ''' <summary>
    ''' Adds Qty to QtyIssued across the rows of one customer order and stock number in DateShip
    ''' then ItemNum order, filling a row up to its Qty before moving the remainder to the next row,
    ''' setting ItemIssued when a row reaches its Qty, and saving after each row changes.
    ''' </summary>
    Public Sub LogQtyIssued(ByVal CustomerOrderNum As String, ByVal StockNum As String, ByVal Qty As Integer)
        Dim dataAdapter As New OleDbDataAdapter
        Dim dataSet As New DataSet
        Dim dbCommand As OleDb.OleDbCommand
        Dim CriteriaSearchNum As String
        Dim CriteriaSearchNumStockNum As String
        Dim dbConnection As OleDb.OleDbConnection
        Dim temp As Integer
        Dim passCount As Integer

        dbConnection = New OleDb.OleDbConnection(ConnectionString1)
        dbCommand = New OleDb.OleDbCommand("Sales", dbConnection)

        dbCommand.Connection = dbConnection
' After a row is filled and part of Qty is left, control jumps back here to re-query, so the next
' pass sees the saved QtyIssued values.
SameOrderItem:
        CriteriaSearchNum = If(CustomerOrderNum, "")
        CriteriaSearchNumStockNum = If(StockNum, "")
        dbCommand.CommandText = "SELECT QtyIssued , CustomerOrderNum , StockNum  , AutoNumber  , DateShip  , Qty , ItemIssued , ItemNum FROM Sales  WHERE" & " CustomerOrderNum LIKE ?" & " AND" & " StockNum LIKE ?" & "  ORDER BY DateShip , ItemNum ;"
        ' The same command object is reused on each pass, so the previous pass's two parameters
        ' are removed first; otherwise they would pile up and the positional placeholders would
        ' bind the stale values.
        dbCommand.Parameters.Clear()
        dbCommand.Parameters.AddWithValue("@CustomerOrderNum", CriteriaSearchNum)
        dbCommand.Parameters.AddWithValue("@StockNum", CriteriaSearchNumStockNum)

        dataAdapter.SelectCommand = dbCommand
        ' Clearing empties the table filled on the previous pass, so Fill reloads fresh rows
        ' instead of appending them.
        dataSet.Clear()
        dataAdapter.Fill(dataSet, "Sales")
        If dataSet.Tables("Sales").Rows.Count = 0 Then Exit Sub
        If dataSet.Tables("Sales").Rows.Count > 1 Then
            For i As Integer = 1 To dataSet.Tables("Sales").Rows.Count

                ' First branch: the row still has room and all of Qty fits, e.g. Qty column 4,
                ' QtyIssued 0, Qty 2 gives QtyIssued 2 with ItemIssued left unset, and the method
                ' ends.
                If dataSet.Tables("Sales").Rows(i - 1)("QtyIssued") < dataSet.Tables("Sales").Rows(i - 1)("Qty") And (Qty + dataSet.Tables("Sales").Rows(i - 1)("QtyIssued")) <= dataSet.Tables("Sales").Rows(i - 1)("Qty") Then
                    dataSet.Tables("Sales").Rows(i - 1).BeginEdit()
                    If (dataSet.Tables("Sales").Rows(i - 1)("QtyIssued") + Qty) >= dataSet.Tables("Sales").Rows(i - 1)("Qty") Then
                        dataSet.Tables("Sales").Rows(i - 1)("ItemIssued") = True
                    End If
                    dataSet.Tables("Sales").Rows(i - 1)("QtyIssued") = dataSet.Tables("Sales").Rows(i - 1)("QtyIssued") + Qty
                    dataSet.Tables("Sales").Rows(i - 1).EndEdit()

                    Dim dbUpdateCommandBuilder2 As New System.Data.OleDb.OleDbCommandBuilder(dataAdapter)
                    dataAdapter.Update(dataSet, "Sales")

                    Exit Sub
                ElseIf dataSet.Tables("Sales").Rows(i - 1)("QtyIssued") < dataSet.Tables("Sales").Rows(i - 1)("Qty") And (Qty + dataSet.Tables("Sales").Rows(i - 1)("QtyIssued")) > dataSet.Tables("Sales").Rows(i - 1)("Qty") Then
                    temp = dataSet.Tables("Sales").Rows(i - 1)("Qty") - dataSet.Tables("Sales").Rows(i - 1)("QtyIssued")


                    dataSet.Tables("Sales").Rows(i - 1).BeginEdit()
                    ' Given the branch condition, QtyIssued plus Qty always exceeds Qty here, so
                    ' ItemIssued is always set on this path.
                    If (dataSet.Tables("Sales").Rows(i - 1)("QtyIssued") + Qty) >= dataSet.Tables("Sales").Rows(i - 1)("Qty") Then
                        dataSet.Tables("Sales").Rows(i - 1)("ItemIssued") = True
                    End If
                    dataSet.Tables("Sales").Rows(i - 1)("QtyIssued") = dataSet.Tables("Sales").Rows(i - 1)("Qty")
                    dataSet.Tables("Sales").Rows(i - 1).EndEdit()

                    Dim dbUpdateCommandBuilder As New System.Data.OleDb.OleDbCommandBuilder(dataAdapter)
                    dataAdapter.Update(dataSet, "Sales")

                    ' Example: Qty 4 against a row with Qty 5 and QtyIssued 3 fills that row to 5
                    ' (temp 2) and leaves Qty 2; on re-query that row is full and is skipped, and
                    ' the next row takes the 2 through the first branch.
                    Qty = Qty - temp
                    passCount += 1
                    ' passCount caps the number of re-queries at the number of rows matched, so
                    ' the jump back cannot repeat without end; if every row is already full, the
                    ' loop simply finishes and the leftover Qty is not recorded.
                    If passCount > dataSet.Tables("Sales").Rows.Count Then Exit Sub
                    GoTo SameOrderItem
                End If
            Next i
        Else
            ' With a single matching row, Qty is added without the room check of the multi-row
            ' path, so QtyIssued can end up above Qty, and ItemIssued is set once the total
            ' reaches Qty.
            dataSet.Tables("Sales").Rows(0).BeginEdit()
            If dataSet.Tables("Sales").Rows(0)("QtyIssued") + Qty >= dataSet.Tables("Sales").Rows(0)("Qty") Then
                dataSet.Tables("Sales").Rows(0)("ItemIssued") = True
            End If
            dataSet.Tables("Sales").Rows(0)("QtyIssued") = dataSet.Tables("Sales").Rows(0)("QtyIssued") + Qty
            dataSet.Tables("Sales").Rows(0).EndEdit()

            Dim dbUpdateCommandBuilder As New System.Data.OleDb.OleDbCommandBuilder(dataAdapter)
            dataAdapter.Update(dataSet, "Sales")
        End If

    End Sub
End Class
End Namespace
