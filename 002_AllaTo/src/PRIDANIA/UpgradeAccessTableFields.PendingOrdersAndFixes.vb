' Brings the Access database's ShoppingCartOrders and InventoryTracking tables up to an expected
' layout and back-fills Purchase and Inventory data. Each Check function keeps its table's CREATE
' TABLE statement as a single string. If a probing Fill fails with the missing-table code, it runs
' that statement; otherwise it replays each column definition from the same string as ALTER TABLE
' ADD, then ALTER COLUMN, building a report string. The ShoppingCartOrders check then clears null
' Quantity values through FixNulls and appends the InventoryTracking report. The other routines
' load rows into a DataSet, edit them in memory and write them back through an
' OleDbCommandBuilder.
Option Strict Off
Option Explicit On

Imports System.Data.OleDb
Imports System.Windows.Forms
Namespace PRIDANIA
Partial Public Class UpgradeAccessTableFields

    ''' <summary>
    ''' Returns a multi-line report: "ShoppingCartOrders Table = Created", the added fields and
    ''' fixed nulls, or "= NO Changes", followed in each case by the InventoryTracking report. If a
    ''' connection, Fill or CREATE fails, it returns only the exception message.
    ''' </summary>
    Public Function CheckPendingOrdersDownloadShoppingCartOrdersTable() As String

        'this routine should be able to check for a field in each table and if it isn't there, add it
        'it should read the fields already in a table - if none add the field
        'so there won't have to be an individual routine for each new field for each new table - at least no code

        Dim comm(1) As OleDbCommand
        ' TempCMD3 holds the CREATE TABLE text, which also serves as the source of the column
        ' definitions. comm(0) is reused for the probe SELECT, every ALTER statement and, at the
        ' end, FixNulls.
        Dim TempCMD3 As OleDbCommand
        Dim CN As New ConnectionStrings
        Dim CS(10) As String
        ' Index 5 of the owner connection strings is the only entry used here; both commands share
        ' this one connection.
        CS = CN.ReadAccessDBOwnerConnectionStrings()
        'Connection String to Data Base - Read from IniFile [currently "Data Source=" & Application.StartupPath & "\Access.mdb"]
        Dim TestDS As DataSet
        Dim TestDA As OleDbDataAdapter
        Dim ordinal As Integer
        Dim MyError As Boolean
        Dim ErrorCode1 As Long
        Dim SplitInfo() As String
        Dim LastInfo As Integer
        Dim Msg As String
        Dim SearchString As String
        SearchString = "ShoppingCartOrders"
        TestDA = New OleDbDataAdapter
        TestDS = New DataSet


        Dim TestConnection As OleDbConnection
        TestConnection = New OleDbConnection(CS(5))
        comm(0) = New OleDbCommand(SearchString, TestConnection)
        TempCMD3 = New OleDbCommand(SearchString, TestConnection)
        comm(0).Connection = TestConnection
        TempCMD3.Connection = TestConnection
        comm(0).CommandText = "SELECT * FROM " & SearchString

        TestDA.SelectCommand = comm(0)
        TestDS.Clear()
        ErrorCode1 = 0

        '----------------------------------------------------------------------------------------------------
        '                             Table Does Not Exist

        TempCMD3.CommandText = "CREATE TABLE ShoppingCartOrders (AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  , " _
                             & "CustomerOrderNum TEXT(25) , " _
                             & "CustomerName TEXT(60) , " _
                             & "ContactName TEXT(25) , " _
                             & "ManfPartNum TEXT(40) , " _
                              & "Quantity LONG NOT NULL Default 0 , " _
                             & "DateOrdered DATETIME , " _
                             & "CartID TEXT(50) , " _
                             & "IpAddress TEXT(25) , " _
                             & "EmailAddress TEXT(50) , " _
                             & "SalesOrderNum TEXT(20) , " _
                             & "Pending LOGICAL NOT NULL ) "

        ' Splitting on commas gives index 0 = "CREATE TABLE ... (AutoNumber COUNTER ... PRIMARY
        ' KEY", which the loops skip, and indexes 1 to LastInfo = one column definition each,
        ' ready to follow ADD or ALTER COLUMN.
        SplitInfo = TempCMD3.CommandText.Split(CChar(","))
        LastInfo = SplitInfo.GetUpperBound(0)
        ' Cuts the closing parenthesis off the last definition. Worked example: " Pending LOGICAL
        ' NOT NULL ) " trims to 26 characters, so Mid keeps the first 25, " Pending LOGICAL NOT
        ' NULL", counting its leading space.
        SplitInfo(LastInfo) = Mid(SplitInfo(LastInfo), 1, Len(Trim(SplitInfo(LastInfo))) - 1)
        ' In schema mode nothing touches the database: the table name and its parsed column
        ' definitions are returned, one per line.
        If GetDatabaseSchema Then
            Msg = SearchString
            For ordinal = 1 To LastInfo
                Msg = Msg & vbCr & SplitInfo(ordinal)
            Next ordinal
            Return Msg
        End If

        Try
            ' Fill opens and closes the connection itself, so the connection is still closed
            ' afterwards and must be opened before ExecuteNonQuery. Only the error code tested
            ' below counts as a missing table; success is handled as an existing table, and any
            ' other error returns its message.
            TestDA.Fill(TestDS, SearchString)
        Catch exp As Exception
            ' Only an OleDbException supplies an error code. Any other exception leaves ErrorCode1
            ' at 0 and so returns its message.
            If TypeOf exp Is OleDbException Then ErrorCode1 = CType(exp, OleDbException).ErrorCode
            If ErrorCode1 <> -2147217865 Then Return exp.Message
        End Try

        'the values under constant 'ErrorCode' - are Ref 'My 'Magic Numbers
        If ErrorCode1 = -2147217865 Then 'Token 'SearchString' is incorrect or does not exist
            Try
                ' Reached only for the missing-table code. The connection must be opened by hand,
                ' because ExecuteNonQuery, unlike Fill, does not open it.
                TestConnection.Open()
            Catch exp As Exception
                Return exp.Message
            End Try
            Try
                TempCMD3.ExecuteNonQuery()
            Catch exp1 As Exception
                TestConnection.Close()
                Return exp1.Message
            End Try
            Try
                TestConnection.Close()
            Catch exp2 As Exception
            End Try

            ' A newly created table already has every column, so no field checks or null fixing
            ' are done. InventoryTracking is checked and reported after it.
            Return SearchString & " Table = Created" & vbCr & CheckPendingOrdersInventoryTracking()
        End If

        '                   Table Exists
        Try
            TestConnection.Open()
        Catch exp As Exception
            Return exp.Message
        End Try


        '--------------------------- Table Exists add  Fields ------------------------------------------------------
        '--------------------------- Table Exists add  Fields ------------------------------------------------------
        '--------------------------- Table Exists add  Fields ------------------------------------------------------

        'this is where we will add the fields to the table that may not be there

        Dim FieldNameStr As String

        ' Msg starts as just the header. The check near the end compares against this exact text
        ' to tell whether anything changed.
        Msg = SearchString & " Table"

        ' First tries to add the AutoNumber column together with its key. If that fails, usually
        ' because the column exists, the next block adds only the primary-key constraint. When
        ' both fail, nothing is reported.
        comm(0).CommandText = "ALTER TABLE " & SearchString & " ADD AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  "
        Try
            comm(0).ExecuteNonQuery()
            MyError = False
        Catch exp As Exception
            MyError = True
        End Try
        If MyError = False Then
            Msg = Msg & vbCr & "AutoNumber Field  Added "
        End If
        If MyError Then
            comm(0).CommandText = "ALTER TABLE " & SearchString & " ADD constraint AutoNumber PRIMARY KEY (AutoNumber) "
            Try
                comm(0).ExecuteNonQuery()
                MyError = False
            Catch exp As Exception
                MyError = True
            End Try
            If MyError = False Then
                Msg = Msg & vbCr & "AutoNumber Field PRIMARY KEY Added "
            End If
        End If

        ' Each definition is first tried as a new column. A failure, such as an existing column,
        ' falls through to ALTER COLUMN, which retypes the column to the definition. Only
        ' successful ADDs are reported; ALTER COLUMN results are not.
        For ordinal = 1 To LastInfo
            comm(0).CommandText = "ALTER TABLE " & SearchString & " ADD " & SplitInfo(ordinal)
            Try
                comm(0).ExecuteNonQuery()
                MyError = False
            Catch exp As Exception
                MyError = True
            End Try
            If MyError = False Then
                Msg = Msg & vbCr & SplitInfo(ordinal) & " Field  Added "
            End If
            ' Definitions containing LONGTEXT are never retried as ALTER COLUMN. Neither table
            ' here declares one, so every failed ADD is retried.
            If InStr(SplitInfo(ordinal), "LONGTEXT") = 0 Then
                If MyError Then
                    comm(0).CommandText = "ALTER TABLE " & SearchString & " ALTER COLUMN " & SplitInfo(ordinal)
                    Try
                        comm(0).ExecuteNonQuery()
                        MyError = False
                    Catch exp As Exception
                        MyError = True
                    End Try
                End If
            End If
        Next ordinal

        Try
            ' The connection is closed before FixNulls, whose Fill and Update open and close it
            ' themselves.
            TestConnection.Close()
        Catch exp2 As Exception

        End Try

        FieldNameStr = "Quantity"
        ' FixNulls overwrites comm(0).CommandText and TestDA.SelectCommand. It contributes "" when
        ' there is nothing to fix or its Fill fails.
        Msg &= FixNulls(comm(0), TestDA, TestDS, SearchString, FieldNameStr)

        ' An unchanged header means no ADD succeeded and no nulls were fixed.
        If Msg = SearchString & " Table" Then
            Msg = SearchString & " Table = NO Changes"
        End If
        ' InventoryTracking is checked next and its result reported on its own line.
        Msg = Msg & vbCr & CheckPendingOrdersInventoryTracking()
        ' The InventoryTracking report is always appended, so the caller receives both tables'
        ' results in one string.
        Return Msg

    End Function

    ''' <summary>
    ''' Follows the same create-or-alter steps as the ShoppingCartOrders check, for
    ''' InventoryTracking. It runs no null fixing and chains to no other check.
    ''' </summary>
    Public Function CheckPendingOrdersInventoryTracking() As String

        'this routine should be able to check for a field in each table and if it isn't there, add it
        'it should read the fields already in a table - if none add the field
        'so there won't have to be an individual routine for each new field for each new table - at least no code

        Dim comm(1) As OleDbCommand
        Dim TempCMD3 As OleDbCommand
        Dim CN As New ConnectionStrings
        Dim CS(10) As String
        CS = CN.ReadAccessDBOwnerConnectionStrings()
        'Connection String to Data Base - Read from IniFile [currently "Data Source=" & Application.StartupPath & "\Access.mdb"]
        Dim TestDS As DataSet
        Dim TestDA As OleDbDataAdapter
        Dim ordinal As Integer
        Dim MyError As Boolean
        Dim ErrorCode1 As Long
        Dim SplitInfo() As String
        Dim LastInfo As Integer
        Dim Msg As String
        Dim SearchString As String
        SearchString = "InventoryTracking"
        TestDA = New OleDbDataAdapter
        TestDS = New DataSet


        Dim TestConnection As OleDbConnection
        TestConnection = New OleDbConnection(CS(5))
        comm(0) = New OleDbCommand(SearchString, TestConnection)
        TempCMD3 = New OleDbCommand(SearchString, TestConnection)
        comm(0).Connection = TestConnection
        TempCMD3.Connection = TestConnection
        comm(0).CommandText = "SELECT * FROM " & SearchString

        TestDA.SelectCommand = comm(0)
        TestDS.Clear()
        ErrorCode1 = 0

        '----------------------------------------------------------------------------------------------------
        '                             Table Does Not Exist


        TempCMD3.CommandText = "CREATE TABLE InventoryTracking (AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  , " _
                             & "StockNum TEXT(25) , " _
                             & "FunctionName TEXT(255) , " _
                             & "OldStockQty LONG NOT NULL default 0 , " _
                             & "FunctionQty LONG NOT NULL default 0 , " _
                             & "MathFunction TEXT(25) , " _
                             & "NewStockQty LONG NOT NULL default 0 , " _
                             & "TransDate  DATETIME  ) "
        SplitInfo = TempCMD3.CommandText.Split(CChar(","))
        LastInfo = SplitInfo.GetUpperBound(0)
        ' Same trim as for ShoppingCartOrders. " TransDate  DATETIME  ) " trims to 22 characters
        ' and keeps the first 21, dropping the trailing ") ".
        SplitInfo(LastInfo) = Mid(SplitInfo(LastInfo), 1, Len(Trim(SplitInfo(LastInfo))) - 1)
        If GetDatabaseSchema Then
            Msg = SearchString
            For ordinal = 1 To LastInfo
                Msg = Msg & vbCr & SplitInfo(ordinal)
            Next ordinal
            Return Msg
        End If

        Try
            ' Fill opens and closes the connection itself. Success means the table exists; the
            ' missing-table code leads to CREATE; any other failure returns its message.
            TestDA.Fill(TestDS, SearchString)
        Catch exp As Exception
            If TypeOf exp Is OleDbException Then ErrorCode1 = CType(exp, OleDbException).ErrorCode
            If ErrorCode1 <> -2147217865 Then Return exp.Message
        End Try

        'the values under constant 'ErrorCode' - are Ref 'My 'Magic Numbers
        If ErrorCode1 = -2147217865 Then 'Token 'SearchString' is incorrect or does not exist
            Try
                ' Fill left the connection closed, so it is opened before the CREATE runs.
                TestConnection.Open()
            Catch exp As Exception
                Return exp.Message
            End Try
            Try
                TempCMD3.ExecuteNonQuery()
            Catch exp1 As Exception
                TestConnection.Close()
                Return exp1.Message
            End Try
            Try
                TestConnection.Close()
            Catch exp2 As Exception
            End Try
            ' A new table has every column from the statement, so no ALTER pass follows.
            Return SearchString & " Table = Created"
        End If


        '                   Table Exists
        Try
            TestConnection.Open()
        Catch exp As Exception
            Return exp.Message
        End Try


        '--------------------------- Table Exists add  Fields ------------------------------------------------------
        '--------------------------- Table Exists add  Fields ------------------------------------------------------
        '--------------------------- Table Exists add  Fields ------------------------------------------------------

        'this is where we will add the fields to the table that may not be there

        Msg = SearchString & " Table"

        ' Adds the AutoNumber key column, or only the key when the column already exists, as in
        ' the ShoppingCartOrders check.
        comm(0).CommandText = "ALTER TABLE " & SearchString & " ADD AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  "
        Try
            comm(0).ExecuteNonQuery()
            MyError = False
        Catch exp As Exception
            MyError = True
        End Try
        If MyError = False Then
            Msg = Msg & vbCr & "AutoNumber Field  Added "
        End If
        If MyError Then
            comm(0).CommandText = "ALTER TABLE " & SearchString & " ADD constraint AutoNumber PRIMARY KEY (AutoNumber) "
            Try
                comm(0).ExecuteNonQuery()
                MyError = False
            Catch exp As Exception
                MyError = True
            End Try
            If MyError = False Then
                Msg = Msg & vbCr & "AutoNumber Field PRIMARY KEY Added "
            End If
        End If

        ' For each column definition, ADD is tried first and ALTER COLUMN is the fallback. A
        ' column that can be neither added nor altered is skipped silently.
        For ordinal = 1 To LastInfo
            comm(0).CommandText = "ALTER TABLE " & SearchString & " ADD " & SplitInfo(ordinal)
            Try
                comm(0).ExecuteNonQuery()
                MyError = False
            Catch exp As Exception
                MyError = True
            End Try
            If MyError = False Then
                Msg = Msg & vbCr & SplitInfo(ordinal) & " Field  Added "
            End If
            If InStr(SplitInfo(ordinal), "LONGTEXT") = 0 Then
                If MyError Then
                    comm(0).CommandText = "ALTER TABLE " & SearchString & " ALTER COLUMN " & SplitInfo(ordinal)
                    Try
                        comm(0).ExecuteNonQuery()
                        MyError = False
                    Catch exp As Exception
                        MyError = True
                    End Try
                End If
            End If
        Next ordinal

        Try
            TestConnection.Close()

        Catch exp2 As Exception

        End Try

        ' The header alone means no field or key was added.
        If Msg = SearchString & " Table" Then
            Msg = SearchString & " Table = NO Changes"
        End If
        Return Msg

    End Function

    ''' <summary>
    ''' Sets FieldName to 0 in every row of TableName where it is null and returns a line reporting
    ''' the fix, or "" when there are no such rows or the Fill fails. The caller's command, adapter
    ''' and DataSet are reused, and their select text is replaced.
    ''' </summary>
    Public Function FixNulls(ByRef comm As OleDbCommand, ByRef TestDA As OleDbDataAdapter, ByRef TestDS As DataSet, ByVal TableName As String, ByVal FieldName As String) As String

        Dim msg As String = ""
        Dim I As Integer
        With comm 'in order to reclaim its CommandText
            ' Selecting only the null rows keeps the in-memory edit and the generated UPDATEs
            ' limited to rows that need them.
            .CommandText = "SELECT * FROM " & TableName & " WHERE " & FieldName & " IS NULL "
        End With
        TestDA.SelectCommand = comm
        ' Clear removes rows left from an earlier Fill into the same DataSet, so the loop sees
        ' only the null rows.
        TestDS.Clear()

        Try
            ' A failed Fill, for example when the column does not exist, is treated as nothing to
            ' fix.
            TestDA.Fill(TestDS, TableName)
        Catch exp As Exception
            Return msg
        End Try

        ' Rows are addressed with I - 1 because the loop counts from 1. With three null rows, rows
        ' 0, 1 and 2 are set to 0.
        If TestDS.Tables(TableName).Rows.Count > 0 Then
            For I = 1 To TestDS.Tables(TableName).Rows.Count
                TestDS.Tables(TableName).Rows(I - 1).BeginEdit()
                TestDS.Tables(TableName).Rows(I - 1).Item(FieldName) = 0
                TestDS.Tables(TableName).Rows(I - 1).EndEdit()
            Next
            ' The builder generates the UPDATE from the select command. It needs the table to have
            ' a primary key, such as the AutoNumber key the Check functions add.
            Dim CB As New OleDbCommandBuilder(TestDA)
            TestDA.Update(TestDS, TableName)
            msg = vbCr & FieldName & " Null Fixed"
        End If
        ' Lets the form process pending messages before the report string is returned.
        Windows.Forms.Application.DoEvents()
        Return msg

    End Function
    ''' <summary>
    ''' Same as FixNulls, but null values become 1 instead of 0, and it does not call DoEvents.
    ''' </summary>
    Public Function FixNulls1(ByRef comm As OleDbCommand, ByRef TestDA As OleDbDataAdapter, ByRef TestDS As DataSet, ByVal TableName As String, ByVal FieldName As String) As String

        Dim msg As String = ""
        Dim I As Integer
        With comm 'in order to reclaim its CommandText
            .CommandText = "SELECT * FROM " & TableName & " WHERE " & FieldName & " IS NULL "
        End With
        TestDA.SelectCommand = comm
        TestDS.Clear()

        Try
            TestDA.Fill(TestDS, TableName)
        Catch exp As Exception
            Return msg
        End Try

        If TestDS.Tables(TableName).Rows.Count > 0 Then
            For I = 1 To TestDS.Tables(TableName).Rows.Count
                TestDS.Tables(TableName).Rows(I - 1).BeginEdit()
                TestDS.Tables(TableName).Rows(I - 1).Item(FieldName) = 1
                TestDS.Tables(TableName).Rows(I - 1).EndEdit()
            Next
            Dim CB As New OleDbCommandBuilder(TestDA)
            TestDA.Update(TestDS, TableName)
            msg = vbCr & FieldName & " Null Fixed"
        End If
        Return msg

    End Function
    ''' <summary>
    ''' Same as FixNulls, but null values become the text "Each", so FieldName must be a text
    ''' column.
    ''' </summary>
    Public Function FixNulls2(ByRef comm As OleDbCommand, ByRef TestDA As OleDbDataAdapter, ByRef TestDS As DataSet, ByVal TableName As String, ByVal FieldName As String) As String

        Dim msg As String = ""
        Dim I As Integer
        With comm 'in order to reclaim its CommandText
            .CommandText = "SELECT * FROM " & TableName & " WHERE " & FieldName & " IS NULL "
        End With
        TestDA.SelectCommand = comm
        TestDS.Clear()

        Try
            TestDA.Fill(TestDS, TableName)
        Catch exp As Exception
            Return msg
        End Try

        If TestDS.Tables(TableName).Rows.Count > 0 Then
            For I = 1 To TestDS.Tables(TableName).Rows.Count
                TestDS.Tables(TableName).Rows(I - 1).BeginEdit()
                TestDS.Tables(TableName).Rows(I - 1).Item(FieldName) = "Each"
                TestDS.Tables(TableName).Rows(I - 1).EndEdit()
            Next
            Dim CB As New OleDbCommandBuilder(TestDA)
            TestDA.Update(TestDS, TableName)
            msg = vbCr & FieldName & " Null Fixed"
        End If
        Return msg

    End Function

    ''' <summary>
    ''' Fills Purchase_InventoryUnits on Purchase rows where it is null, copying the value from the
    ''' Inventory row with the same StockNum. It returns Nothing when no rows need it.
    ''' </summary>
    Public Function FixPurchase_InventoryUnits() As String

        Dim TestDS As DataSet
        Dim TestDA As OleDbDataAdapter
        Dim TestCB As OleDbCommandBuilder
        Dim TestConnection As OleDbConnection
        Dim TestCMD As OleDbCommand
        Dim msg As String = ""

        Dim I As Integer
        Dim INV As New InventoryInfo
        Dim InvDS As DataSet
        Dim ItemFilter As String
        Dim InvFilter As String
        Dim InventoryUnits As Integer


        TestDA = New OleDbDataAdapter
        TestDS = New DataSet
        TestConnection = New OleDbConnection(ConnectionString1)
        TestCMD = New OleDbCommand("Purchase", TestConnection)
        TestCMD.Connection = TestConnection
        ' Ordering by AutoNumber only fixes the processing order. Fill and Update here are not
        ' wrapped, so database errors propagate to the caller.
        TestCMD.CommandText = "SELECT * FROM Purchase WHERE Purchase_InventoryUnits IS NULL ORDER BY AutoNumber ;"
        TestDA.SelectCommand = TestCMD
        TestDS.Clear()

        TestDA.Fill(TestDS, "Purchase")
        If TestDS.Tables("Purchase").Rows.Count = 0 Then
            Return Nothing
        End If

        ' The whole inventory is loaded once. Each Purchase row is then matched in memory rather
        ' than by a query per row.
        InvDS = INV.GetAllInventoryInfo

        For I = 1 To TestDS.Tables("Purchase").Rows.Count
            InvFilter = "StockNum"
            ' LIKE with no wildcard in the value matches the StockNum as a whole.
            ItemFilter = "StockNum LIKE '" & TestDS.Tables("Purchase").Rows(I - 1).Item("StockNum") & "'"
            Dim foundrows As DataRow()
            foundrows = InvDS.Tables("Inventory").Select(ItemFilter, InvFilter)
            ' Default of 1 for purchases whose StockNum has no Inventory row. Worked example:
            ' stock number missing from inventory gives units = 1; a match holding 12 gives units
            ' = 12.
            InventoryUnits = 1
            If foundrows.GetUpperBound(0) > -1 Then
                ' Only the first match, sorted by StockNum, is used; CInt fails if that row's
                ' value is null.
                InventoryUnits = CInt(foundrows(0).Item("Purchase_InventoryUnits"))
            End If
            TestDS.Tables("Purchase").Rows(I - 1).BeginEdit()
            TestDS.Tables("Purchase").Rows(I - 1).Item("Purchase_InventoryUnits") = InventoryUnits
            TestDS.Tables("Purchase").Rows(I - 1).EndEdit()
        Next
        ' The builder creates the UPDATE commands used by the Update call that follows, sending
        ' all edited rows back in one call.
        TestCB = New OleDbCommandBuilder(TestDA)
        TestDA.Update(TestDS, "Purchase")
        msg = vbCr & "Purchase_InventoryUnits Also Added to Purchase Table"
        Return msg

    End Function

    ''' <summary>
    ''' Builds a DateRecvMemo text for Purchase rows that have a first receive date but no memo.
    ''' Each line holds one receive slot's quantity and date.
    ''' </summary>
    Public Function AddNewPurchaseReceiveDetails() As String

        Dim TestDS As DataSet
        Dim TestDA As OleDbDataAdapter
        Dim TestCB As OleDbCommandBuilder
        Dim TestConnection As OleDbConnection
        Dim TestCMD As OleDbCommand
        ' Stays "NO Change" only if the loop never runs. An empty selection instead returns
        ' Nothing before the loop.
        Dim Msg As String = "Purchase Receive Details = NO Change"
        Dim ordinal As Integer
        Dim RecvDetails As String
        TestDA = New OleDbDataAdapter
        TestDS = New DataSet
        TestConnection = New OleDbConnection(ConnectionString1)
        TestCMD = New OleDbCommand("Purchase", TestConnection)
        TestCMD.Connection = TestConnection
        ' Rows that already have a memo are never rewritten, so running this again changes nothing
        ' for them.
        TestCMD.CommandText = "SELECT * FROM Purchase WHERE DateRecvMemo IS NULL AND DateRecv1 IS NOT NULL ORDER BY POnum DESC;"
        TestDA.SelectCommand = TestCMD
        TestDS.Clear()

        TestDA.Fill(TestDS, "Purchase")
        If TestDS.Tables("Purchase").Rows.Count = 0 Then
            Return Nothing
        End If

        For ordinal = 1 To TestDS.Tables("Purchase").Rows.Count

            RecvDetails = ""
            ' Each of the three receive slots adds a line only when its date is present; slots 2
            ' and 3 are preceded by vbCr. Example: QtyRecv1 = 1500 and QtyRecv2 = 20 give "1,500
            ' Received <date1>" and "20 Received <date2>" on separate lines.
            If Not CheckNull(TestDS.Tables("Purchase").Rows(ordinal - 1).Item("DateRecv1")) Then
                RecvDetails &= Format(TestDS.Tables("Purchase").Rows(ordinal - 1).Item("QtyRecv1"), "###,###,###,##0") _
                                & " Received " _
                                & Format(TestDS.Tables("Purchase").Rows(ordinal - 1).Item("DateRecv1"), ComputerDateFormat)
            End If
            If Not CheckNull(TestDS.Tables("Purchase").Rows(ordinal - 1).Item("DateRecv2")) Then
                RecvDetails &= vbCr
                RecvDetails &= Format(TestDS.Tables("Purchase").Rows(ordinal - 1).Item("QtyRecv2"), "###,###,###,##0") _
                                & " Received " _
                                & Format(TestDS.Tables("Purchase").Rows(ordinal - 1).Item("DateRecv2"), ComputerDateFormat)
            End If
            If Not CheckNull(TestDS.Tables("Purchase").Rows(ordinal - 1).Item("DateRecv3")) Then
                RecvDetails &= vbCr
                RecvDetails &= Format(TestDS.Tables("Purchase").Rows(ordinal - 1).Item("QtyRecv3"), "###,###,###,##0") _
                                & " Received " _
                                & Format(TestDS.Tables("Purchase").Rows(ordinal - 1).Item("DateRecv3"), ComputerDateFormat)
            End If
            TestDS.Tables("Purchase").Rows(ordinal - 1).BeginEdit()
            ' An empty text is not written, so the memo stays null rather than becoming "".
            If Len(Trim(RecvDetails)) > 0 Then
                TestDS.Tables("Purchase").Rows(ordinal - 1).Item("DateRecvMemo") = RecvDetails
            End If
            TestDS.Tables("Purchase").Rows(ordinal - 1).EndEdit()
            ' Set on every row processed, so it reports an update even when no memo text was
            ' built.
            Msg = "Purchase Receive Details Updated"
        Next

        ' The Update call that follows writes all edited rows back in one call.
        TestCB = New OleDbCommandBuilder(TestDA)
        TestDA.Update(TestDS, "Purchase")
        Return Msg

    End Function

    ''' <summary>
    ''' Sets NonInventory to True on each Inventory row whose StockNum appears on a Purchase row
    ''' with SingleLotBid true. It returns Nothing when no such purchase exists.
    ''' </summary>
    Public Function FixNonInventoryField() As String

        Dim TestDS As DataSet
        Dim TestDA As OleDbDataAdapter
        Dim TestCB As OleDbCommandBuilder
        Dim TestConnection As OleDbConnection
        Dim TestCMD As OleDbCommand
        Dim msg As String = ""
        Dim I As Integer
        Dim INV As New InventoryInfo
        Dim ItemFilter As String


        Dim SearchStockNum As String
        Dim SearchFor As Boolean

        SearchFor = True
        Dim PurchaseDA As OleDbDataAdapter
        Dim PurchaseCMD As OleDbCommand
        Dim PurchaseCN As OleDbConnection
        Dim PurchaseDS As DataSet

        Dim FoundIt As Boolean

        PurchaseDA = New OleDbDataAdapter
        PurchaseDS = New DataSet
        PurchaseCN = New OleDbConnection(ConnectionString1)

        PurchaseCMD = New OleDbCommand("Purchase", PurchaseCN)
        PurchaseCMD.Connection = PurchaseCN
        ' Concatenating the Boolean gives the text "True", so the query reads "WHERE SingleLotBid
        ' = True".
        PurchaseCMD.CommandText = "SELECT * FROM Purchase WHERE SingleLotBid = " & SearchFor & " ORDER BY StockNum ;"
        PurchaseDA.SelectCommand = PurchaseCMD
        PurchaseDS.Clear()
        PurchaseDA.Fill(PurchaseDS, "Purchase")

        TestDA = New OleDbDataAdapter
        TestDS = New DataSet
        TestConnection = New OleDbConnection(ConnectionString1)
        TestCMD = New OleDbCommand("Inventory", TestConnection)
        TestCMD.Connection = TestConnection
        TestCMD.CommandText = "SELECT * FROM Inventory  ORDER BY StockNum ;"
        TestDA.SelectCommand = TestCMD
        TestDS.Clear()

        TestDA.Fill(TestDS, "Inventory")

        ' This check comes after both Fills, so both tables are always read even when nothing will
        ' change.
        If PurchaseDS.Tables("Purchase").Rows.Count = 0 Then
            Return Nothing
        End If

        ' Each Inventory row is looked up in the in-memory purchase rows by exact StockNum.
        For I = 1 To TestDS.Tables("Inventory").Rows.Count
            SearchStockNum = "StockNum"
            ItemFilter = "StockNum LIKE '" & TestDS.Tables("Inventory").Rows(I - 1).Item("StockNum") & "'"
            Dim foundrows As DataRow()
            foundrows = PurchaseDS.Tables("Purchase").Select(ItemFilter, SearchStockNum)
            If foundrows.GetUpperBound(0) > -1 Then
                FoundIt = False
                Dim J As Integer
                For J = 0 To foundrows.GetUpperBound(0)
                    ' With Option Strict Off, the Object value from the row is compared to True
                    ' through late binding.
                    If foundrows(J).Item("SingleLotBid") = True Then
                        FoundIt = True
                    End If
                Next
                If FoundIt Then
                    TestDS.Tables("Inventory").Rows(I - 1).BeginEdit()
                    TestDS.Tables("Inventory").Rows(I - 1).Item("NonInventory") = True
                    TestDS.Tables("Inventory").Rows(I - 1).EndEdit()
                End If
            End If

        Next


        ' Only rows set to NonInventory = True are changed; rows that do not match are left as
        ' they were.
        TestCB = New OleDbCommandBuilder(TestDA)
        TestDA.Update(TestDS, "Inventory")
        Windows.Forms.Application.DoEvents()
        msg = vbCr & "Non-Inventory Field Added to Inventory Table and Updated"
        Return msg

    End Function

    ''' <summary>
    ''' Drops WorkOrderTravelerItems only when the table exists, accepts a value in
    ''' OperationTimeDateStartMemo, and accepts an inserted row. Any earlier failure exits and
    ''' leaves the table in place.
    ''' </summary>
    Public Sub CheckAndDropWorkOrderTravelerItemsTable()

        Dim CN As New ConnectionStrings
        Dim CS(10) As String
        Dim comm(0) As OleDbCommand
        Dim TestDS As DataSet
        Dim TestDA As OleDbDataAdapter

        Dim TestConnection As OleDbConnection
        TestDA = New OleDbDataAdapter
        TestDS = New DataSet
        ' This routine uses ConnectionString3, unlike the Purchase routines, which use
        ' ConnectionString1.
        TestConnection = New OleDbConnection(ConnectionString3)


        comm(0) = New OleDbCommand("WorkOrderTravelerItems", TestConnection)
        comm(0).Connection = TestConnection
        comm(0).CommandText = "SELECT * FROM WorkOrderTravelerItems  ORDER BY AutoNumber ;"

        TestDA.SelectCommand = comm(0)
        TestDS.Clear()


        Try
            ' A failed Fill, such as a missing table, ends the routine with nothing changed.
            TestDA.Fill(TestDS, "WorkOrderTravelerItems")
        Catch exp As Exception
            Exit Sub
        End Try
        Dim TestROWS As DataRowCollection
        Dim TestROW As DataRow

        TestROWS = TestDS.Tables("WorkOrderTravelerItems").Rows
        ' NewRow takes the table's columns from the Fill, so the next assignment tests whether the
        ' memo column exists.
        TestROW = TestDS.Tables("WorkOrderTravelerItems").NewRow

        Try
            ' Assigning to an unknown column throws, which exits before anything is written.
            TestROW.Item("OperationTimeDateStartMemo") = "This is a Test"

        Catch exp As Exception
            Exit Sub
        End Try

        TestROW.Item("ItemQty") = 0
        ' The row is only added in memory; Update inserts it into the database.
        TestROWS.Add(TestROW)
        Try
            Dim TestCB As New OleDbCommandBuilder(TestDA)
            ' If the insert fails, the outer Catch skips the DROP and the table remains.
            TestDA.Update(TestDS, "WorkOrderTravelerItems")
            Try
                TestConnection.Open()
            Catch exp As Exception
            End Try

            ' The inserted test row is removed along with the table. A failed DROP only closes the
            ' connection, and the routine then exits.
            comm(0).CommandText = "DROP TABLE WorkOrderTravelerItems"
            Try
                comm(0).ExecuteNonQuery()
            Catch exp1 As Exception
                TestConnection.Close()
            End Try
            Try
                TestConnection.Close()
                Exit Sub
            Catch exp2 As Exception
                Exit Sub
            End Try
        Catch exp As Exception

        End Try
        ' Reached only when the outer Catch swallowed an error from the insert or the drop.
        Exit Sub

    End Sub

End Class
End Namespace
