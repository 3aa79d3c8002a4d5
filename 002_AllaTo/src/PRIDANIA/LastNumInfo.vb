' Hands out and stores running document numbers, each kept in its own small database table, for
' stock, purchase orders, quotes, sales orders, work orders, ECOs, shopping-cart orders, proposals
' and RMAs. Every method builds its own connection, command, adapter and DataSet, selects the
' table ordered ascending by its number column, and works only on row 0 of the result. Get methods
' only read, Update methods overwrite the stored number with the caller's value, and
' GetAndIncrement methods add one, write it back and return it. Writes go through an
' OleDbCommandBuilder that generates the INSERT or UPDATE from the SELECT. No state is kept
' between calls.
Option Strict Off
Imports System.Data.OleDb

Namespace PRIDANIA

    ''' <summary>
    ''' The class has no fields, so every instance behaves the same and every call reads the current
    ''' value from the database rather than a cached one.
    ''' </summary>
    Public Class LastNumInfo

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Read-increment-write for the stock counter in table LastStockNum, whose number column is
        ''' also named LastStockNum. With 41 stored, the method writes 42 to the database and
        ''' returns 42, so the returned value is the one now stored.
        ''' </summary>
        Function GetAndIncrementLastStockNum() As Integer
            Dim myOleDbDataAdapter As New OleDbDataAdapter
            Dim myOleDbCommand As OleDbCommand
            Dim myDataSet As New DataSet
            Dim myOleDbCommandBuilder As OleDbCommandBuilder
            Dim myDataRow As DataRow
            Dim myDataRowCollectoin As DataRowCollection

            Dim myNumber As Integer

            ' The connection is never opened explicitly. Fill and Update each open it when it is
            ' closed and close it again afterwards, so the read and the write below are two
            ' separate round trips on the same connection object.
            Dim myOleDbConnection As New OleDbConnection(GlobalS.ConnectionString1)
            ' The string passed to the constructor is replaced by the SELECT assigned to
            ' CommandText two lines down, so only that SELECT is executed. The Connection
            ' assignment sets the connection the constructor already gave.
            myOleDbCommand = New OleDbCommand("LastStockNum", myOleDbConnection)
            myOleDbCommand.Connection = myOleDbConnection

            ' Ascending order puts the smallest stored number at row 0. Every method in this class
            ' uses row 0 only, so if the table ever held two rows, say 7 and 12, all reads and
            ' writes would act on the row holding 7.
            myOleDbCommand.CommandText = "SELECT * FROM LastStockNum  ORDER BY LastStockNum ;"
            myOleDbDataAdapter.SelectCommand = myOleDbCommand
            myDataSet.Clear()
            ' Fill creates a DataTable named LastStockNum in the DataSet with the columns the
            ' SELECT returns, even when no rows come back. That is why the Tables lookups and
            ' NewRow below have a schema to work with on an empty table.
            myOleDbDataAdapter.Fill(myDataSet, "LastStockNum")
            ' Zero rows means the counter has never been stored, so the else branch seeds the
            ' table instead of incrementing it.
            If myDataSet.Tables("LastStockNum").Rows.Count > 0 Then
                ' Item returns Object, and Option Strict Off lets it convert to Integer
                ' implicitly. A DBNull in the column makes this conversion throw, and under VB's
                ' default overflow checking a stored Integer.MaxValue makes the addition on the
                ' next line throw.
                myNumber = myDataSet.Tables("LastStockNum").Rows(0).Item("LastStockNum")
                myNumber = myNumber + 1
                ' EndEdit commits the proposed value and leaves the row in the Modified state,
                ' which Update turns into an UPDATE statement for this row only.
                myDataSet.Tables("LastStockNum").Rows(0).BeginEdit()
                myDataSet.Tables("LastStockNum").Rows(0).Item("LastStockNum") = myNumber
                myDataSet.Tables("LastStockNum").Rows(0).EndEdit()
                ' Constructing the builder over the adapter is what supplies the INSERT and UPDATE
                ' commands: when Update runs, it derives them from SelectCommand. Generating an
                ' UPDATE needs a primary key or unique column among the selected columns,
                ' otherwise Update throws.
                myOleDbCommandBuilder = New OleDbCommandBuilder(myOleDbDataAdapter)
                ' Update sends only rows whose state has changed, here just row 0, and reopens the
                ' connection that Fill closed.
                myOleDbDataAdapter.Update(myDataSet, "LastStockNum")
            Else
                ' Empty table: a new row is built from the schema Fill created, given the value 1,
                ' and added to the table. Rows.Add marks it Added, so the Update below issues an
                ' INSERT.
                myDataRowCollectoin = myDataSet.Tables("LastStockNum").Rows
                myDataRow = myDataSet.Tables("LastStockNum").NewRow
                myDataRow.Item("LastStockNum") = 1
                myDataRowCollectoin.Add(myDataRow)
                myOleDbCommandBuilder = New OleDbCommandBuilder(myOleDbDataAdapter)
                myOleDbDataAdapter.Update(myDataSet, "LastStockNum")
                ' The seeded value is 1, but 0 is returned. So the first call on an empty table
                ' yields 0, the next call reads 1 and yields 2, and no caller receives 1 from this
                ' method.
                Return 0
            End If

            ' Reached only from the non-empty branch. It returns the incremented value, which
            ' matches what Update just wrote.
            Return myNumber

        End Function

        ''' <summary>
        ''' Purchase-order counterpart of GetAndIncrementLastStockNum, working on column LastPoNum
        ''' of table LastPo through ConnectionString1. With 1005 stored, it writes and returns 1006.
        ''' On an empty table it stores 1 and returns 0.
        ''' </summary>
        Function GetAndIncrementLastPONum() As Integer
            Dim myOleDbDataAdapter As New OleDbDataAdapter
            Dim myOleDbCommand As OleDbCommand
            Dim myDataSet As New DataSet
            Dim myOleDbCommandBuilder As OleDbCommandBuilder
            Dim myDataRow As DataRow
            Dim myDataRowCollectoin As DataRowCollection

            Dim myNumber As Integer

            Dim myOleDbConnection As New OleDbConnection(GlobalS.ConnectionString1)
            myOleDbCommand = New OleDbCommand("LastPo", myOleDbConnection)
            myOleDbCommand.Connection = myOleDbConnection

            myOleDbCommand.CommandText = "SELECT * FROM LastPo  ORDER BY LastPoNum ;"
            myOleDbDataAdapter.SelectCommand = myOleDbCommand
            myDataSet.Clear()
            myOleDbDataAdapter.Fill(myDataSet, "LastPo")
            ' Non-empty table: increment row 0 in place. The else branch seeds the table and
            ' leaves through its own Return 0.
            If myDataSet.Tables("LastPo").Rows.Count > 0 Then
                myNumber = myDataSet.Tables("LastPo").Rows(0).Item("LastPoNum")
                myNumber = myNumber + 1
                myDataSet.Tables("LastPo").Rows(0).BeginEdit()
                myDataSet.Tables("LastPo").Rows(0).Item("LastPoNum") = myNumber
                myDataSet.Tables("LastPo").Rows(0).EndEdit()
                myOleDbCommandBuilder = New OleDbCommandBuilder(myOleDbDataAdapter)
                myOleDbDataAdapter.Update(myDataSet, "LastPo")
            Else
                myDataRowCollectoin = myDataSet.Tables("LastPo").Rows
                myDataRow = myDataSet.Tables("LastPo").NewRow
                myDataRow.Item("LastPoNum") = 1
                myDataRowCollectoin.Add(myDataRow)
                myOleDbCommandBuilder = New OleDbCommandBuilder(myOleDbDataAdapter)
                myOleDbDataAdapter.Update(myDataSet, "LastPo")
                Return 0
            End If

            Return myNumber

        End Function

        ''' <summary>
        ''' Reads the current purchase-order number without writing anything. Two calls with no
        ''' write in between return the same value. An empty table and a stored 0 both give 0.
        ''' </summary>
        Function GetLastPONum() As Integer
            Dim myOleDbDataAdapter As New OleDbDataAdapter
            Dim myOleDbCommand As OleDbCommand
            Dim myDataSet As New DataSet
            Dim myNumber As Integer

            Dim myOleDbConnection As New OleDbConnection(GlobalS.ConnectionString1)
            myOleDbCommand = New OleDbCommand("LastPo", myOleDbConnection)
            myOleDbCommand.Connection = myOleDbConnection

            myOleDbCommand.CommandText = "SELECT * FROM LastPo  ORDER BY LastPoNum ;"
            myOleDbDataAdapter.SelectCommand = myOleDbCommand
            myDataSet.Clear()
            myOleDbDataAdapter.Fill(myDataSet, "LastPo")
            ' Only the smallest stored value, the first row in ascending order, is returned.
            If myDataSet.Tables("LastPo").Rows.Count > 0 Then
                myNumber = myDataSet.Tables("LastPo").Rows(0).Item("LastPoNum")
                Return myNumber
            End If

            Return 0

        End Function

        ''' <summary>
        ''' Writes LastNumber into LastPoNum exactly as given, with no comparison to the stored
        ''' value. Passing 900 while 1006 is stored makes the next GetAndIncrementLastPONum return
        ''' 901. This is the way to set or reset the purchase-order counter.
        ''' </summary>
        Sub UpdateLastPONum(ByVal LastNumber As Integer)
            Dim myOleDbDataAdapter As New OleDbDataAdapter
            Dim myOleDbCommand As OleDbCommand
            Dim myDataSet As New DataSet
            Dim myOleDbCommandBuilder As OleDbCommandBuilder
            Dim myDataRow As DataRow
            Dim myDataRowCollectoin As DataRowCollection

            Dim myOleDbConnection As New OleDbConnection(GlobalS.ConnectionString1)
            myOleDbCommand = New OleDbCommand("LastPo", myOleDbConnection)
            myOleDbCommand.Connection = myOleDbConnection

            myOleDbCommand.CommandText = "SELECT * FROM LastPo  ORDER BY LastPoNum ;"
            myOleDbDataAdapter.SelectCommand = myOleDbCommand
            myDataSet.Clear()
            myOleDbDataAdapter.Fill(myDataSet, "LastPo")
            ' A row exists, so its value is overwritten and Update sends an UPDATE.
            If myDataSet.Tables("LastPo").Rows.Count > 0 Then
                myDataSet.Tables("LastPo").Rows(0).BeginEdit()
                myDataSet.Tables("LastPo").Rows(0).Item("LastPoNum") = LastNumber
                myDataSet.Tables("LastPo").Rows(0).EndEdit()
                myOleDbCommandBuilder = New OleDbCommandBuilder(myOleDbDataAdapter)
                myOleDbDataAdapter.Update(myDataSet, "LastPo")
            Else
                ' Empty table: a row holding LastNumber is inserted. After a successful call the
                ' table therefore holds at least one row, and later increments build on
                ' LastNumber.
                myDataRowCollectoin = myDataSet.Tables("LastPo").Rows
                myDataRow = myDataSet.Tables("LastPo").NewRow
                myDataRow.Item("LastPoNum") = LastNumber
                myDataRowCollectoin.Add(myDataRow)
                myOleDbCommandBuilder = New OleDbCommandBuilder(myOleDbDataAdapter)
                myOleDbDataAdapter.Update(myDataSet, "LastPo")
            End If

        End Sub



        ''' <summary>
        ''' Quote counterpart of UpdateLastPONum. It writes LastNumber into LastQuoteNum of row 0 of
        ''' LastQuote, or inserts a row with that value when the table is empty.
        ''' </summary>
        Sub UpdateLastQuoteNum(ByVal LastNumber As Integer)
            Dim myOleDbDataAdapter As New OleDbDataAdapter
            Dim myOleDbCommand As OleDbCommand
            Dim myDataSet As New DataSet
            Dim myOleDbCommandBuilder As OleDbCommandBuilder
            Dim myDataRow As DataRow
            Dim myDataRowCollectoin As DataRowCollection

            Dim myOleDbConnection As New OleDbConnection(GlobalS.ConnectionString1)
            myOleDbCommand = New OleDbCommand("LastQuote", myOleDbConnection)
            myOleDbCommand.Connection = myOleDbConnection

            myOleDbCommand.CommandText = "SELECT * FROM LastQuote  ORDER BY LastQuoteNum ;"
            myOleDbDataAdapter.SelectCommand = myOleDbCommand
            myDataSet.Clear()
            myOleDbDataAdapter.Fill(myDataSet, "LastQuote")
            ' Row present: modify in place so the builder generates an UPDATE rather than an
            ' INSERT.
            If myDataSet.Tables("LastQuote").Rows.Count > 0 Then
                myDataSet.Tables("LastQuote").Rows(0).BeginEdit()
                myDataSet.Tables("LastQuote").Rows(0).Item("LastQuoteNum") = LastNumber
                myDataSet.Tables("LastQuote").Rows(0).EndEdit()
                myOleDbCommandBuilder = New OleDbCommandBuilder(myOleDbDataAdapter)
                myOleDbDataAdapter.Update(myDataSet, "LastQuote")
            Else
                ' Empty table: an INSERT of a single row holding LastNumber.
                myDataRowCollectoin = myDataSet.Tables("LastQuote").Rows
                myDataRow = myDataSet.Tables("LastQuote").NewRow
                myDataRow.Item("LastQuoteNum") = LastNumber
                myDataRowCollectoin.Add(myDataRow)
                myOleDbCommandBuilder = New OleDbCommandBuilder(myOleDbDataAdapter)
                myOleDbDataAdapter.Update(myDataSet, "LastQuote")
            End If

        End Sub

        ''' <summary>
        ''' Returns the stored quote number, or 0 when LastQuote has no rows. It reads only and
        ''' leaves the table unchanged.
        ''' </summary>
        Function GetLastQuoteNum() As Integer
            Dim myOleDbDataAdapter As New OleDbDataAdapter
            Dim myOleDbCommand As OleDbCommand
            Dim myDataSet As New DataSet
            Dim myNumber As Integer

            Dim myOleDbConnection As New OleDbConnection(GlobalS.ConnectionString1)
            myOleDbCommand = New OleDbCommand("LastQuote", myOleDbConnection)
            myOleDbCommand.Connection = myOleDbConnection

            myOleDbCommand.CommandText = "SELECT * FROM LastQuote  ORDER BY LastQuoteNum ;"
            myOleDbDataAdapter.SelectCommand = myOleDbCommand
            myDataSet.Clear()
            myOleDbDataAdapter.Fill(myDataSet, "LastQuote")
            ' As elsewhere, only row 0 of the ascending result counts.
            If myDataSet.Tables("LastQuote").Rows.Count > 0 Then
                myNumber = myDataSet.Tables("LastQuote").Rows(0).Item("LastQuoteNum")
                Return myNumber
            End If

            Return 0

        End Function


        ''' <summary>
        ''' Read-increment-write for the quote counter. With 77 stored, it writes and returns 78.
        ''' The empty branch has no Return of its own; it falls through to the final Return with
        ''' myNumber still at its Integer default of 0. So, like the stock version, it stores 1 and
        ''' returns 0.
        ''' </summary>
        Function GetAndIncrementLastQuoteNum() As Integer

            Dim myOleDbDataAdapter As New OleDbDataAdapter
            Dim myOleDbCommand As OleDbCommand
            Dim myDataSet As New DataSet
            Dim myOleDbCommandBuilder As OleDbCommandBuilder
            Dim myDataRow As DataRow
            Dim myDataRowCollectoin As DataRowCollection

            Dim myNumber As Integer

            Dim myOleDbConnection As New OleDbConnection(GlobalS.ConnectionString1)
            myOleDbCommand = New OleDbCommand("LastQuote", myOleDbConnection)
            myOleDbCommand.Connection = myOleDbConnection

            myOleDbCommand.CommandText = "SELECT * FROM LastQuote  ORDER BY LastQuoteNum ;"
            myOleDbDataAdapter.SelectCommand = myOleDbCommand
            myDataSet.Clear()
            myOleDbDataAdapter.Fill(myDataSet, "LastQuote")
            ' Non-empty case: read row 0, add one, and write the new value back in the same row.
            If myDataSet.Tables("LastQuote").Rows.Count > 0 Then
                myNumber = myDataSet.Tables("LastQuote").Rows(0).Item("LastQuoteNum")
                myNumber = myNumber + 1
                myDataSet.Tables("LastQuote").Rows(0).BeginEdit()
                myDataSet.Tables("LastQuote").Rows(0).Item("LastQuoteNum") = myNumber
                myDataSet.Tables("LastQuote").Rows(0).EndEdit()
                myOleDbCommandBuilder = New OleDbCommandBuilder(myOleDbDataAdapter)
                myOleDbDataAdapter.Update(myDataSet, "LastQuote")
            Else
                ' Empty case: insert the starting value 1. myNumber is not assigned on this path.
                myDataRowCollectoin = myDataSet.Tables("LastQuote").Rows
                myDataRow = myDataSet.Tables("LastQuote").NewRow
                myDataRow.Item("LastQuoteNum") = 1
                myDataRowCollectoin.Add(myDataRow)
                myOleDbCommandBuilder = New OleDbCommandBuilder(myOleDbDataAdapter)
                myOleDbDataAdapter.Update(myDataSet, "LastQuote")
            End If

            ' Shared exit for both branches: the incremented value after an update, or 0 after
            ' seeding.
            Return myNumber

        End Function

        ''' <summary>
        ''' Returns the stored sales-order number from column LastSalesOrderNum of LastSales, or 0
        ''' when the table is empty. Nothing is written.
        ''' </summary>
        Function GetLastSONum() As Integer
            Dim myOleDbDataAdapter As New OleDbDataAdapter
            Dim myOleDbCommand As OleDbCommand
            Dim myDataSet As New DataSet
            Dim myNumber As Integer

            Dim myOleDbConnection As New OleDbConnection(GlobalS.ConnectionString1)
            myOleDbCommand = New OleDbCommand("LastSales", myOleDbConnection)
            myOleDbCommand.Connection = myOleDbConnection

            myOleDbCommand.CommandText = "SELECT * FROM LastSales  ORDER BY LastSalesOrderNum ;"
            myOleDbDataAdapter.SelectCommand = myOleDbCommand
            myDataSet.Clear()
            myOleDbDataAdapter.Fill(myDataSet, "LastSales")
            ' Only the first row of the ascending result is read.
            If myDataSet.Tables("LastSales").Rows.Count > 0 Then
                myNumber = myDataSet.Tables("LastSales").Rows(0).Item("LastSalesOrderNum")
                Return myNumber
            End If

            Return 0

        End Function

        ''' <summary>
        ''' Read-increment-write for the sales-order counter in LastSales. With 250 stored, it
        ''' writes and returns 251. As in the quote version, the empty branch falls through and
        ''' returns 0 after storing 1.
        ''' </summary>
        Function GetAndIncrementLastLastSONum() As Integer
            Dim myOleDbDataAdapter As New OleDbDataAdapter
            Dim myOleDbCommand As OleDbCommand
            Dim myDataSet As New DataSet
            Dim myOleDbCommandBuilder As OleDbCommandBuilder
            Dim myDataRow As DataRow
            Dim myDataRowCollectoin As DataRowCollection

            Dim myNumber As Integer

            Dim myOleDbConnection As New OleDbConnection(GlobalS.ConnectionString1)
            myOleDbCommand = New OleDbCommand("LastSales", myOleDbConnection)
            myOleDbCommand.Connection = myOleDbConnection

            myOleDbCommand.CommandText = "SELECT * FROM LastSales  ORDER BY LastSalesOrderNum ;"
            myOleDbDataAdapter.SelectCommand = myOleDbCommand
            myDataSet.Clear()
            myOleDbDataAdapter.Fill(myDataSet, "LastSales")
            ' The value is incremented in memory, written back to row 0, and then sent by Update.
            If myDataSet.Tables("LastSales").Rows.Count > 0 Then
                myNumber = myDataSet.Tables("LastSales").Rows(0).Item("LastSalesOrderNum")
                myNumber = myNumber + 1
                myDataSet.Tables("LastSales").Rows(0).BeginEdit()
                myDataSet.Tables("LastSales").Rows(0).Item("LastSalesOrderNum") = myNumber
                myDataSet.Tables("LastSales").Rows(0).EndEdit()
                myOleDbCommandBuilder = New OleDbCommandBuilder(myOleDbDataAdapter)
                myOleDbDataAdapter.Update(myDataSet, "LastSales")
            Else
                ' Empty table: insert 1, leaving myNumber at 0 for the return below.
                myDataRowCollectoin = myDataSet.Tables("LastSales").Rows
                myDataRow = myDataSet.Tables("LastSales").NewRow
                myDataRow.Item("LastSalesOrderNum") = 1
                myDataRowCollectoin.Add(myDataRow)
                myOleDbCommandBuilder = New OleDbCommandBuilder(myOleDbDataAdapter)
                myOleDbDataAdapter.Update(myDataSet, "LastSales")
            End If

            ' Returns the new number after an update, or 0 right after seeding.
            Return myNumber

        End Function

        ''' <summary>
        ''' Overwrites the sales-order number with LastNumber, or inserts it when LastSales is
        ''' empty. The value is written as given, so a smaller number moves the counter back.
        ''' </summary>
        Sub UpdateLastSONum(ByVal LastNumber As Integer)
            Dim myOleDbDataAdapter As New OleDbDataAdapter
            Dim myOleDbCommand As OleDbCommand
            Dim myDataSet As New DataSet
            Dim myOleDbCommandBuilder As OleDbCommandBuilder
            Dim myDataRow As DataRow
            Dim myDataRowCollectoin As DataRowCollection

            Dim myOleDbConnection As New OleDbConnection(GlobalS.ConnectionString1)
            myOleDbCommand = New OleDbCommand("LastSales", myOleDbConnection)
            myOleDbCommand.Connection = myOleDbConnection

            myOleDbCommand.CommandText = "SELECT * FROM LastSales  ORDER BY LastSalesOrderNum ;"
            myOleDbDataAdapter.SelectCommand = myOleDbCommand
            myDataSet.Clear()
            myOleDbDataAdapter.Fill(myDataSet, "LastSales")
            ' Existing row: plain in-place overwrite.
            If myDataSet.Tables("LastSales").Rows.Count > 0 Then
                myDataSet.Tables("LastSales").Rows(0).BeginEdit()
                myDataSet.Tables("LastSales").Rows(0).Item("LastSalesOrderNum") = LastNumber
                myDataSet.Tables("LastSales").Rows(0).EndEdit()
                myOleDbCommandBuilder = New OleDbCommandBuilder(myOleDbDataAdapter)
                myOleDbDataAdapter.Update(myDataSet, "LastSales")
            Else
                ' Empty table: a single-row INSERT.
                myDataRowCollectoin = myDataSet.Tables("LastSales").Rows
                myDataRow = myDataSet.Tables("LastSales").NewRow
                myDataRow.Item("LastSalesOrderNum") = LastNumber
                myDataRowCollectoin.Add(myDataRow)
                myOleDbCommandBuilder = New OleDbCommandBuilder(myOleDbDataAdapter)
                myOleDbDataAdapter.Update(myDataSet, "LastSales")
            End If

        End Sub

        ''' <summary>
        ''' Read-only lookup of the stock counter that GetAndIncrementLastStockNum advances. The
        ''' DataSet table, the database table and the column are all named LastStockNum, so
        ''' Tables("LastStockNum") names the table and Item("LastStockNum") names the column.
        ''' </summary>
        Function GetLastStockNum() As Integer
            Dim myOleDbDataAdapter As New OleDbDataAdapter
            Dim myOleDbCommand As OleDbCommand
            Dim myDataSet As New DataSet
            Dim myNumber As Integer

            Dim myOleDbConnection As New OleDbConnection(GlobalS.ConnectionString1)
            myOleDbCommand = New OleDbCommand("LastStockNum", myOleDbConnection)
            myOleDbCommand.Connection = myOleDbConnection

            myOleDbCommand.CommandText = "SELECT * FROM LastStockNum  ORDER BY LastStockNum ;"
            myOleDbDataAdapter.SelectCommand = myOleDbCommand
            myDataSet.Clear()
            myOleDbDataAdapter.Fill(myDataSet, "LastStockNum")
            ' An empty table gives 0 here. Since the increment method seeds 1 but returns 0, a 0
            ' from this method means nothing is stored yet.
            If myDataSet.Tables("LastStockNum").Rows.Count > 0 Then
                myNumber = myDataSet.Tables("LastStockNum").Rows(0).Item("LastStockNum")
                Return myNumber
            End If

            Return 0

        End Function

        ''' <summary>
        ''' Sets the stock counter to LastNumber, updating row 0 or inserting a first row. The next
        ''' GetAndIncrementLastStockNum returns LastNumber + 1.
        ''' </summary>
        Sub UpdateLastStockNum(ByVal LastNumber As Integer)
            Dim myOleDbDataAdapter As New OleDbDataAdapter
            Dim myOleDbCommand As OleDbCommand
            Dim myDataSet As New DataSet
            Dim myOleDbCommandBuilder As OleDbCommandBuilder
            Dim myDataRow As DataRow
            Dim myDataRowCollectoin As DataRowCollection

            Dim myOleDbConnection As New OleDbConnection(GlobalS.ConnectionString1)
            myOleDbCommand = New OleDbCommand("LastStockNum", myOleDbConnection)
            myOleDbCommand.Connection = myOleDbConnection

            myOleDbCommand.CommandText = "SELECT * FROM LastStockNum  ORDER BY LastStockNum ;"
            myOleDbDataAdapter.SelectCommand = myOleDbCommand
            myDataSet.Clear()
            myOleDbDataAdapter.Fill(myDataSet, "LastStockNum")
            ' Row present: overwrite in place, giving an UPDATE.
            If myDataSet.Tables("LastStockNum").Rows.Count > 0 Then
                myDataSet.Tables("LastStockNum").Rows(0).BeginEdit()
                myDataSet.Tables("LastStockNum").Rows(0).Item("LastStockNum") = LastNumber
                myDataSet.Tables("LastStockNum").Rows(0).EndEdit()
                myOleDbCommandBuilder = New OleDbCommandBuilder(myOleDbDataAdapter)
                myOleDbDataAdapter.Update(myDataSet, "LastStockNum")
            Else
                ' Empty table: insert LastNumber as the first stored value.
                myDataRowCollectoin = myDataSet.Tables("LastStockNum").Rows
                myDataRow = myDataSet.Tables("LastStockNum").NewRow
                myDataRow.Item("LastStockNum") = LastNumber
                myDataRowCollectoin.Add(myDataRow)
                myOleDbCommandBuilder = New OleDbCommandBuilder(myOleDbDataAdapter)
                myOleDbDataAdapter.Update(myDataSet, "LastStockNum")
            End If

        End Sub

        ''' <summary>
        ''' Reads the work-order number from column LastWONumber of table LastWONum. It uses
        ''' ConnectionString3 rather than ConnectionString1, as do all the work-order and ECO
        ''' methods, so these counters are read and written through a different connection string
        ''' from the others. Returns 0 when the table is empty.
        ''' </summary>
        Function GetLastWorkOrderNum() As Integer
            Dim myOleDbDataAdapter As New OleDbDataAdapter
            Dim myOleDbCommand As OleDbCommand
            Dim myDataSet As New DataSet
            Dim myNumber As Integer

            Dim myOleDbConnection As New OleDbConnection(GlobalS.ConnectionString3)
            myOleDbCommand = New OleDbCommand("LastWONum", myOleDbConnection)
            myOleDbCommand.Connection = myOleDbConnection

            myOleDbCommand.CommandText = "SELECT * FROM LastWONum  ORDER BY LastWONumber ;"
            myOleDbDataAdapter.SelectCommand = myOleDbCommand
            myDataSet.Clear()
            myOleDbDataAdapter.Fill(myDataSet, "LastWONum")
            ' Only row 0 of the ascending result is read.
            If myDataSet.Tables("LastWONum").Rows.Count > 0 Then
                myNumber = myDataSet.Tables("LastWONum").Rows(0).Item("LastWONumber")
                Return myNumber
            End If

            Return 0

        End Function

        '01/16/13 Use connections from Global Module not thisapp.ini file

        Function GetAndIncrementLastWorkOrderNum() As Integer
            ' Read-increment-write for the work-order counter through ConnectionString3. With 3000
            ' stored, it writes and returns 3001. On an empty table it stores 1 and returns 0
            ' explicitly, the same as the stock and purchase-order versions.
            Dim myOleDbDataAdapter As New OleDbDataAdapter
            Dim myOleDbCommand As OleDbCommand
            Dim myDataSet As New DataSet
            Dim myOleDbCommandBuilder As OleDbCommandBuilder
            Dim myDataRow As DataRow
            Dim myDataRowCollectoin As DataRowCollection

            Dim myNumber As Integer

            Dim myOleDbConnection As New OleDbConnection(GlobalS.ConnectionString3)
            myOleDbCommand = New OleDbCommand("LastWONum", myOleDbConnection)
            myOleDbCommand.Connection = myOleDbConnection

            myOleDbCommand.CommandText = "SELECT * FROM LastWONum  ORDER BY LastWONumber ;"
            myOleDbDataAdapter.SelectCommand = myOleDbCommand
            myDataSet.Clear()
            myOleDbDataAdapter.Fill(myDataSet, "LastWONum")
            ' Non-empty table: increment row 0 and send an UPDATE through the command builder.
            If myDataSet.Tables("LastWONum").Rows.Count > 0 Then
                myNumber = myDataSet.Tables("LastWONum").Rows(0).Item("LastWONumber")
                myNumber = myNumber + 1
                myDataSet.Tables("LastWONum").Rows(0).BeginEdit()
                myDataSet.Tables("LastWONum").Rows(0).Item("LastWONumber") = myNumber
                myDataSet.Tables("LastWONum").Rows(0).EndEdit()
                myOleDbCommandBuilder = New OleDbCommandBuilder(myOleDbDataAdapter)
                myOleDbDataAdapter.Update(myDataSet, "LastWONum")
            Else
                ' Empty table: seed the counter with 1 and return 0 directly.
                myDataRowCollectoin = myDataSet.Tables("LastWONum").Rows
                myDataRow = myDataSet.Tables("LastWONum").NewRow
                myDataRow.Item("LastWONumber") = 1
                myDataRowCollectoin.Add(myDataRow)
                myOleDbCommandBuilder = New OleDbCommandBuilder(myOleDbDataAdapter)
                myOleDbDataAdapter.Update(myDataSet, "LastWONum")
                Return 0
            End If

            Return myNumber

        End Function


        ''' <summary>
        ''' Overwrites the work-order number with LastNumber through ConnectionString3, the same
        ''' connection string the two work-order methods above use. The next increment therefore
        ''' continues from LastNumber.
        ''' </summary>
        Sub UpdateLastWONum(ByVal LastNumber As Integer)
            Dim myOleDbDataAdapter As New OleDbDataAdapter
            Dim myOleDbCommand As OleDbCommand
            Dim myDataSet As New DataSet
            Dim myOleDbCommandBuilder As OleDbCommandBuilder
            Dim myDataRow As DataRow
            Dim myDataRowCollectoin As DataRowCollection

            Dim myOleDbConnection As New OleDbConnection(GlobalS.ConnectionString3)
            myOleDbCommand = New OleDbCommand("LastWONum", myOleDbConnection)
            myOleDbCommand.Connection = myOleDbConnection

            myOleDbCommand.CommandText = "SELECT * FROM LastWONum  ORDER BY LastWONumber ;"
            myOleDbDataAdapter.SelectCommand = myOleDbCommand
            myDataSet.Clear()
            myOleDbDataAdapter.Fill(myDataSet, "LastWONum")
            ' Existing row: overwrite LastWONumber in place.
            If myDataSet.Tables("LastWONum").Rows.Count > 0 Then
                myDataSet.Tables("LastWONum").Rows(0).BeginEdit()
                myDataSet.Tables("LastWONum").Rows(0).Item("LastWONumber") = LastNumber
                myDataSet.Tables("LastWONum").Rows(0).EndEdit()
                myOleDbCommandBuilder = New OleDbCommandBuilder(myOleDbDataAdapter)
                myOleDbDataAdapter.Update(myDataSet, "LastWONum")
            Else
                ' Empty table: insert a first row holding LastNumber.
                myDataRowCollectoin = myDataSet.Tables("LastWONum").Rows
                myDataRow = myDataSet.Tables("LastWONum").NewRow
                myDataRow.Item("LastWONumber") = LastNumber
                myDataRowCollectoin.Add(myDataRow)
                myOleDbCommandBuilder = New OleDbCommandBuilder(myOleDbDataAdapter)
                myOleDbDataAdapter.Update(myDataSet, "LastWONum")
            End If

        End Sub


        ''' <summary>
        ''' Reads the ECO number from column LastECONum of table LastECONum through
        ''' ConnectionString3, returning 0 when the table is empty. Nothing is written.
        ''' </summary>
        Function GetLastECONum() As Integer
            Dim myOleDbDataAdapter As New OleDbDataAdapter
            Dim myOleDbCommand As OleDbCommand
            Dim myDataSet As New DataSet
            Dim myNumber As Integer

            Dim myOleDbConnection As New OleDbConnection(GlobalS.ConnectionString3)
            myOleDbCommand = New OleDbCommand("LastECONum", myOleDbConnection)
            myOleDbCommand.Connection = myOleDbConnection

            myOleDbCommand.CommandText = "SELECT * FROM LastECONum  ORDER BY LastECONum ;"
            myOleDbDataAdapter.SelectCommand = myOleDbCommand
            myDataSet.Clear()
            myOleDbDataAdapter.Fill(myDataSet, "LastECONum")
            ' As in every other method, only the first row of the ascending result is read.
            If myDataSet.Tables("LastECONum").Rows.Count > 0 Then
                myNumber = myDataSet.Tables("LastECONum").Rows(0).Item("LastECONum")
                Return myNumber
            End If

            Return 0

        End Function

        '01/16/13 Use connections from Global Module not thisapp.ini file

        Function GetAndIncrementLastECONum() As Integer
            ' Read-increment-write for the ECO counter through ConnectionString3. With 12 stored,
            ' it writes and returns 13. On an empty table it stores 1 and returns 0 explicitly.
            Dim myOleDbDataAdapter As New OleDbDataAdapter
            Dim myOleDbCommand As OleDbCommand
            Dim myDataSet As New DataSet
            Dim myOleDbCommandBuilder As OleDbCommandBuilder
            Dim myDataRow As DataRow
            Dim myDataRowCollectoin As DataRowCollection

            Dim myNumber As Integer

            Dim myOleDbConnection As New OleDbConnection(GlobalS.ConnectionString3)
            myOleDbCommand = New OleDbCommand("LastECONum", myOleDbConnection)
            myOleDbCommand.Connection = myOleDbConnection

            myOleDbCommand.CommandText = "SELECT * FROM LastECONum  ORDER BY LastECONum ;"
            myOleDbDataAdapter.SelectCommand = myOleDbCommand
            myDataSet.Clear()
            myOleDbDataAdapter.Fill(myDataSet, "LastECONum")
            ' Non-empty case: add one to row 0 and write it back.
            If myDataSet.Tables("LastECONum").Rows.Count > 0 Then
                myNumber = myDataSet.Tables("LastECONum").Rows(0).Item("LastECONum")
                myNumber = myNumber + 1
                myDataSet.Tables("LastECONum").Rows(0).BeginEdit()
                myDataSet.Tables("LastECONum").Rows(0).Item("LastECONum") = myNumber
                myDataSet.Tables("LastECONum").Rows(0).EndEdit()
                myOleDbCommandBuilder = New OleDbCommandBuilder(myOleDbDataAdapter)
                myOleDbDataAdapter.Update(myDataSet, "LastECONum")
            Else
                ' Empty case: seed with 1. The Return 0 below ends the call before the shared
                ' Return.
                myDataRowCollectoin = myDataSet.Tables("LastECONum").Rows
                myDataRow = myDataSet.Tables("LastECONum").NewRow
                myDataRow.Item("LastECONum") = 1
                myDataRowCollectoin.Add(myDataRow)
                myOleDbCommandBuilder = New OleDbCommandBuilder(myOleDbDataAdapter)
                myOleDbDataAdapter.Update(myDataSet, "LastECONum")
                Return 0
            End If

            Return myNumber

        End Function


        ''' <summary>
        ''' Overwrites the ECO number with LastNumber, or inserts it into an empty LastECONum table,
        ''' through ConnectionString3.
        ''' </summary>
        Sub UpdateLastECONum(ByVal LastNumber As Integer)
            Dim myOleDbDataAdapter As New OleDbDataAdapter
            Dim myOleDbCommand As OleDbCommand
            Dim myDataSet As New DataSet
            Dim myOleDbCommandBuilder As OleDbCommandBuilder
            Dim myDataRow As DataRow
            Dim myDataRowCollectoin As DataRowCollection

            Dim myOleDbConnection As New OleDbConnection(GlobalS.ConnectionString3)
            myOleDbCommand = New OleDbCommand("LastECONum", myOleDbConnection)
            myOleDbCommand.Connection = myOleDbConnection

            myOleDbCommand.CommandText = "SELECT * FROM LastECONum  ORDER BY LastECONum ;"
            myOleDbDataAdapter.SelectCommand = myOleDbCommand
            myDataSet.Clear()
            myOleDbDataAdapter.Fill(myDataSet, "LastECONum")
            ' Row present: in-place overwrite, giving an UPDATE.
            If myDataSet.Tables("LastECONum").Rows.Count > 0 Then
                myDataSet.Tables("LastECONum").Rows(0).BeginEdit()
                myDataSet.Tables("LastECONum").Rows(0).Item("LastECONum") = LastNumber
                myDataSet.Tables("LastECONum").Rows(0).EndEdit()
                myOleDbCommandBuilder = New OleDbCommandBuilder(myOleDbDataAdapter)
                myOleDbDataAdapter.Update(myDataSet, "LastECONum")
            Else
                myDataRowCollectoin = myDataSet.Tables("LastECONum").Rows
                myDataRow = myDataSet.Tables("LastECONum").NewRow
                myDataRow.Item("LastECONum") = LastNumber
                myDataRowCollectoin.Add(myDataRow)
                myOleDbCommandBuilder = New OleDbCommandBuilder(myOleDbDataAdapter)
                myOleDbDataAdapter.Update(myDataSet, "LastECONum")
            End If

        End Sub

        ''' <summary>
        ''' Reads the shopping-cart order number from column LastCustomerOrderNum of table
        ''' LastShoppingCartOrderNum. This class has no GetAndIncrement method for this counter, so
        ''' it changes only through UpdateLastShoppingCartOrderNum.
        ''' </summary>
        Function GetLastCartOrderNum() As Integer
            Dim myOleDbDataAdapter As New OleDbDataAdapter
            Dim myOleDbCommand As OleDbCommand
            Dim myDataSet As New DataSet
            Dim myNumber As Integer

            Dim myOleDbConnection As New OleDbConnection(GlobalS.ConnectionString1)
            myOleDbCommand = New OleDbCommand("LastShoppingCartOrderNum", myOleDbConnection)
            myOleDbCommand.Connection = myOleDbConnection

            myOleDbCommand.CommandText = "SELECT * FROM LastShoppingCartOrderNum  ORDER BY LastCustomerOrderNum ;"
            myOleDbDataAdapter.SelectCommand = myOleDbCommand
            myDataSet.Clear()
            myOleDbDataAdapter.Fill(myDataSet, "LastShoppingCartOrderNum")
            ' The first row of the ascending result supplies the value.
            If myDataSet.Tables("LastShoppingCartOrderNum").Rows.Count > 0 Then
                myNumber = myDataSet.Tables("LastShoppingCartOrderNum").Rows(0).Item("LastCustomerOrderNum")
                Return myNumber
            End If

            ' On an empty table this method returns 1, while every other Get method in the class
            ' returns 0.
            Return 1


        End Function

        ''' <summary>
        ''' Writes LastNumber into LastCustomerOrderNum, updating row 0 or inserting a first row.
        ''' This is the only writer for the shopping-cart counter in this class.
        ''' </summary>
        Sub UpdateLastShoppingCartOrderNum(ByVal LastNumber As Integer)
            Dim myOleDbDataAdapter As New OleDbDataAdapter
            Dim myOleDbCommand As OleDbCommand
            Dim myDataSet As New DataSet
            Dim myOleDbCommandBuilder As OleDbCommandBuilder
            Dim myDataRow As DataRow
            Dim myDataRowCollectoin As DataRowCollection

            Dim myOleDbConnection As New OleDbConnection(GlobalS.ConnectionString1)
            myOleDbCommand = New OleDbCommand("LastShoppingCartOrderNum", myOleDbConnection)
            myOleDbCommand.Connection = myOleDbConnection

            myOleDbCommand.CommandText = "SELECT * FROM LastShoppingCartOrderNum  ORDER BY LastCustomerOrderNum ;"
            myOleDbDataAdapter.SelectCommand = myOleDbCommand
            myDataSet.Clear()
            myOleDbDataAdapter.Fill(myDataSet, "LastShoppingCartOrderNum")
            ' Existing row: overwrite in place.
            If myDataSet.Tables("LastShoppingCartOrderNum").Rows.Count > 0 Then
                myDataSet.Tables("LastShoppingCartOrderNum").Rows(0).BeginEdit()
                myDataSet.Tables("LastShoppingCartOrderNum").Rows(0).Item("LastCustomerOrderNum") = LastNumber
                myDataSet.Tables("LastShoppingCartOrderNum").Rows(0).EndEdit()
                myOleDbCommandBuilder = New OleDbCommandBuilder(myOleDbDataAdapter)
                myOleDbDataAdapter.Update(myDataSet, "LastShoppingCartOrderNum")
            Else
                ' Empty table: insert LastNumber. After that, GetLastCartOrderNum returns the
                ' stored value instead of its default of 1.
                myDataRowCollectoin = myDataSet.Tables("LastShoppingCartOrderNum").Rows
                myDataRow = myDataSet.Tables("LastShoppingCartOrderNum").NewRow
                myDataRow.Item("LastCustomerOrderNum") = LastNumber
                myDataRowCollectoin.Add(myDataRow)
                myOleDbCommandBuilder = New OleDbCommandBuilder(myOleDbDataAdapter)
                myOleDbDataAdapter.Update(myDataSet, "LastShoppingCartOrderNum")
            End If

        End Sub

        ''' <summary>
        ''' Reads the proposal number. The column is named LastSalesOrderNum, the same as in
        ''' LastSales, but it lives in table LastProposal, so proposal numbers and sales-order
        ''' numbers are counted independently. Returns 0 when the table is empty.
        ''' </summary>
        Function GetLastProposalNum() As Integer
            Dim myOleDbDataAdapter As New OleDbDataAdapter
            Dim myOleDbCommand As OleDbCommand
            Dim myDataSet As New DataSet
            Dim myNumber As Integer

            Dim myOleDbConnection As New OleDbConnection(GlobalS.ConnectionString1)
            myOleDbCommand = New OleDbCommand("LastProposal", myOleDbConnection)
            myOleDbCommand.Connection = myOleDbConnection

            myOleDbCommand.CommandText = "SELECT * FROM LastProposal  ORDER BY LastSalesOrderNum ;"
            myOleDbDataAdapter.SelectCommand = myOleDbCommand
            myDataSet.Clear()
            myOleDbDataAdapter.Fill(myDataSet, "LastProposal")
            ' Only row 0 is read, the smallest value in ascending order.
            If myDataSet.Tables("LastProposal").Rows.Count > 0 Then
                myNumber = myDataSet.Tables("LastProposal").Rows(0).Item("LastSalesOrderNum")
                Return myNumber
            End If

            Return 0

        End Function

        ''' <summary>
        ''' Read-increment-write for the proposal counter in LastProposal. With 18 stored, it writes
        ''' and returns 19. The empty branch falls through and returns 0 after storing 1.
        ''' </summary>
        Function GetAndIncrementLastProposalNum() As Integer
            Dim myOleDbDataAdapter As New OleDbDataAdapter
            Dim myOleDbCommand As OleDbCommand
            Dim myDataSet As New DataSet
            Dim myOleDbCommandBuilder As OleDbCommandBuilder
            Dim myDataRow As DataRow
            Dim myDataRowCollectoin As DataRowCollection

            Dim myNumber As Integer

            Dim myOleDbConnection As New OleDbConnection(GlobalS.ConnectionString1)
            myOleDbCommand = New OleDbCommand("LastProposal", myOleDbConnection)
            myOleDbCommand.Connection = myOleDbConnection

            myOleDbCommand.CommandText = "SELECT * FROM LastProposal  ORDER BY LastSalesOrderNum ;"
            myOleDbDataAdapter.SelectCommand = myOleDbCommand
            myDataSet.Clear()
            myOleDbDataAdapter.Fill(myDataSet, "LastProposal")
            ' Non-empty case: increment the LastSalesOrderNum column of LastProposal, not of
            ' LastSales.
            If myDataSet.Tables("LastProposal").Rows.Count > 0 Then
                myNumber = myDataSet.Tables("LastProposal").Rows(0).Item("LastSalesOrderNum")
                myNumber = myNumber + 1
                myDataSet.Tables("LastProposal").Rows(0).BeginEdit()
                myDataSet.Tables("LastProposal").Rows(0).Item("LastSalesOrderNum") = myNumber
                myDataSet.Tables("LastProposal").Rows(0).EndEdit()
                myOleDbCommandBuilder = New OleDbCommandBuilder(myOleDbDataAdapter)
                myOleDbDataAdapter.Update(myDataSet, "LastProposal")
            Else
                ' Empty case: insert 1. myNumber keeps its default of 0 for the return below.
                myDataRowCollectoin = myDataSet.Tables("LastProposal").Rows
                myDataRow = myDataSet.Tables("LastProposal").NewRow
                myDataRow.Item("LastSalesOrderNum") = 1
                myDataRowCollectoin.Add(myDataRow)
                myOleDbCommandBuilder = New OleDbCommandBuilder(myOleDbDataAdapter)
                myOleDbDataAdapter.Update(myDataSet, "LastProposal")
            End If

            Return myNumber

        End Function

        ''' <summary>
        ''' Overwrites the proposal number in LastProposal with LastNumber, or inserts it when the
        ''' table is empty. The sales-order counter is not touched.
        ''' </summary>
        Sub UpdateLastProposalNum(ByVal LastNumber As Integer)
            Dim myOleDbDataAdapter As New OleDbDataAdapter
            Dim myOleDbCommand As OleDbCommand
            Dim myDataSet As New DataSet
            Dim myOleDbCommandBuilder As OleDbCommandBuilder
            Dim myDataRow As DataRow
            Dim myDataRowCollectoin As DataRowCollection

            Dim myOleDbConnection As New OleDbConnection(GlobalS.ConnectionString1)
            myOleDbCommand = New OleDbCommand("LastProposal", myOleDbConnection)
            myOleDbCommand.Connection = myOleDbConnection

            myOleDbCommand.CommandText = "SELECT * FROM LastProposal  ORDER BY LastSalesOrderNum ;"
            myOleDbDataAdapter.SelectCommand = myOleDbCommand
            myDataSet.Clear()
            myOleDbDataAdapter.Fill(myDataSet, "LastProposal")
            ' Row present: an UPDATE of row 0.
            If myDataSet.Tables("LastProposal").Rows.Count > 0 Then
                myDataSet.Tables("LastProposal").Rows(0).BeginEdit()
                myDataSet.Tables("LastProposal").Rows(0).Item("LastSalesOrderNum") = LastNumber
                myDataSet.Tables("LastProposal").Rows(0).EndEdit()
                myOleDbCommandBuilder = New OleDbCommandBuilder(myOleDbDataAdapter)
                myOleDbDataAdapter.Update(myDataSet, "LastProposal")
            Else
                myDataRowCollectoin = myDataSet.Tables("LastProposal").Rows
                myDataRow = myDataSet.Tables("LastProposal").NewRow
                myDataRow.Item("LastSalesOrderNum") = LastNumber
                myDataRowCollectoin.Add(myDataRow)
                myOleDbCommandBuilder = New OleDbCommandBuilder(myOleDbDataAdapter)
                myOleDbDataAdapter.Update(myDataSet, "LastProposal")
            End If

        End Sub

        ''' <summary>
        ''' Read-increment-write for the RMA counter in column LastRMANum of table LastRMA. With 64
        ''' stored, it writes and returns 65. On an empty table the else branch stores 1 and
        ''' execution falls through to Return myNumber, which is still 0.
        ''' </summary>
        Function GetAndIncrementLastRMANum() As Integer
            Dim myOleDbDataAdapter As New OleDbDataAdapter
            Dim myOleDbCommand As OleDbCommand
            Dim myDataSet As New DataSet
            Dim myOleDbCommandBuilder As OleDbCommandBuilder
            Dim myDataRow As DataRow
            Dim myDataRowCollectoin As DataRowCollection

            Dim myNumber As Integer

            Dim myOleDbConnection As New OleDbConnection(GlobalS.ConnectionString1)
            myOleDbCommand = New OleDbCommand("LastRMA", myOleDbConnection)
            myOleDbCommand.Connection = myOleDbConnection

            myOleDbCommand.CommandText = "SELECT * FROM LastRMA  ORDER BY LastRMANum ;"
            myOleDbDataAdapter.SelectCommand = myOleDbCommand
            myDataSet.Clear()
            myOleDbDataAdapter.Fill(myDataSet, "LastRMA")
            ' Non-empty case: increment row 0 and write it back.
            If myDataSet.Tables("LastRMA").Rows.Count > 0 Then
                myNumber = myDataSet.Tables("LastRMA").Rows(0).Item("LastRMANum")
                myNumber = myNumber + 1
                myDataSet.Tables("LastRMA").Rows(0).BeginEdit()
                myDataSet.Tables("LastRMA").Rows(0).Item("LastRMANum") = myNumber
                myDataSet.Tables("LastRMA").Rows(0).EndEdit()
                myOleDbCommandBuilder = New OleDbCommandBuilder(myOleDbDataAdapter)
                myOleDbDataAdapter.Update(myDataSet, "LastRMA")
            Else
                ' Empty case: insert the starting value 1.
                myDataRowCollectoin = myDataSet.Tables("LastRMA").Rows
                myDataRow = myDataSet.Tables("LastRMA").NewRow
                myDataRow.Item("LastRMANum") = 1
                myDataRowCollectoin.Add(myDataRow)
                myOleDbCommandBuilder = New OleDbCommandBuilder(myOleDbDataAdapter)
                myOleDbDataAdapter.Update(myDataSet, "LastRMA")
            End If

            Return myNumber

        End Function

        ''' <summary>
        ''' Overwrites the RMA number with LastNumber, or inserts it into an empty LastRMA table.
        ''' The next GetAndIncrementLastRMANum returns LastNumber + 1.
        ''' </summary>
        Sub UpdateLastRMANum(ByVal LastNumber As Integer)
            Dim myOleDbDataAdapter As New OleDbDataAdapter
            Dim myOleDbCommand As OleDbCommand
            Dim myDataSet As New DataSet
            Dim myOleDbCommandBuilder As OleDbCommandBuilder
            Dim myDataRow As DataRow
            Dim myDataRowCollectoin As DataRowCollection

            Dim myOleDbConnection As New OleDbConnection(GlobalS.ConnectionString1)
            myOleDbCommand = New OleDbCommand("LastRMA", myOleDbConnection)
            myOleDbCommand.Connection = myOleDbConnection

            myOleDbCommand.CommandText = "SELECT * FROM LastRMA  ORDER BY LastRMANum ;"
            myOleDbDataAdapter.SelectCommand = myOleDbCommand
            myDataSet.Clear()
            myOleDbDataAdapter.Fill(myDataSet, "LastRMA")
            ' Existing row: overwrite in place.
            If myDataSet.Tables("LastRMA").Rows.Count > 0 Then
                myDataSet.Tables("LastRMA").Rows(0).BeginEdit()
                myDataSet.Tables("LastRMA").Rows(0).Item("LastRMANum") = LastNumber
                myDataSet.Tables("LastRMA").Rows(0).EndEdit()
                myOleDbCommandBuilder = New OleDbCommandBuilder(myOleDbDataAdapter)
                myOleDbDataAdapter.Update(myDataSet, "LastRMA")
            Else
                myDataRowCollectoin = myDataSet.Tables("LastRMA").Rows
                myDataRow = myDataSet.Tables("LastRMA").NewRow
                myDataRow.Item("LastRMANum") = LastNumber
                myDataRowCollectoin.Add(myDataRow)
                myOleDbCommandBuilder = New OleDbCommandBuilder(myOleDbDataAdapter)
                myOleDbDataAdapter.Update(myDataSet, "LastRMA")
            End If

        End Sub

        ''' <summary>
        ''' Reads the current RMA number without changing it, returning 0 when LastRMA has no rows.
        ''' </summary>
        Function GetLastRMANum() As Integer
            Dim myOleDbDataAdapter As New OleDbDataAdapter
            Dim myOleDbCommand As OleDbCommand
            Dim myDataSet As New DataSet
            Dim myNumber As Integer

            Dim myOleDbConnection As New OleDbConnection(GlobalS.ConnectionString1)
            myOleDbCommand = New OleDbCommand("LastRMA", myOleDbConnection)
            myOleDbCommand.Connection = myOleDbConnection

            myOleDbCommand.CommandText = "SELECT * FROM LastRMA  ORDER BY LastRMANum ;"
            myOleDbDataAdapter.SelectCommand = myOleDbCommand
            myDataSet.Clear()
            myOleDbDataAdapter.Fill(myDataSet, "LastRMA")
            ' The smallest stored value, at row 0, is the one returned.
            If myDataSet.Tables("LastRMA").Rows.Count > 0 Then
                myNumber = myDataSet.Tables("LastRMA").Rows(0).Item("LastRMANum")
                Return myNumber
            End If

            Return 0

        End Function

    End Class

End Namespace
