' Four functions each bring one single-counter table of the Access database up to a fixed layout
' and return a text report. They differ only in table name, counter column and CREATE TABLE text.
' Each derives its column definitions by splitting its own CREATE TABLE statement, and when
' GlobalS.GetDatabaseSchema is set it returns those definitions without touching the database.
' Otherwise a SELECT through a data adapter probes the table: one specific OleDb error code leads
' to running the CREATE statement, while a successful read leads to ALTER TABLE steps, then a
' FixNulls call on the counter column. Other read failures and failed connection opens come back
' as the exception message.
Imports System.Data.OleDb
Imports System.Data.SqlClient

Namespace PRIDANIA
Partial Public Class UpgradeAccessTableFields

#Region "Check Fields In Table CheckLastQuoteTable"

    ''' <summary>
    ''' The result is one of: the schema text; "LastQuote Table = Created"; "LastQuote Table = NO
    ''' Changes"; the "LastQuote Table" prefix followed by vbCr-separated change lines; or an
    ''' exception message. Errors from the probe, the connection open and the CREATE come back as
    ''' text rather than as exceptions.
    ''' </summary>
    Public Function CheckLastQuoteTable() As String

        Dim TableToCheck As String

        TableToCheck = "LastQuote"

        ' FOKAY is True after an ALTER statement throws and False after it succeeds, and each
        ' following step reads it that way.
        Dim FOKAY As Boolean
        ' LErr stays 0 when Fill succeeds or when the exception is not an OleDbException. A 0
        ' after a failed Fill makes the check below return the message. A 0 after a successful
        ' Fill sends control to the upgrade branch.
        Dim LErr As Long

        Dim ConnStr() As String
        Dim ConnStrings As New ConnectionStrings

        ' This array is replaced by the one returned on the next line. Only element 1 of the
        ' returned array is used, as the connection string for the probe and for every DDL
        ' statement.
        ReDim ConnStr(10)

        ConnStr = ConnStrings.ReadAccessDBOwnerConnectionStrings()

        Dim MyDataAdapter As New OleDbDataAdapter()
        Dim MyDataSet As New DataSet()
        Dim MyConn As OleDbConnection
        Dim MyCmd As OleDbCommand

        ' MyCmd serves twice: first as the adapter's SELECT probe, then for every ALTER TABLE
        ' statement in the upgrade branch. MyCmd2 only carries the CREATE TABLE text, which is
        ' also the source of the field definitions.
        Dim MyCmd2 As OleDbCommand

        Dim ReadTable As String = TableToCheck

        ' The connection is not opened here. Fill opens and closes a closed connection itself for
        ' the probe, while the create and upgrade branches call Open explicitly.
        MyConn = New OleDbConnection(ConnStr(1))
        MyCmd = New OleDbCommand(ReadTable, MyConn)
        MyCmd2 = New OleDbCommand(ReadTable, MyConn)


        MyCmd.Connection = MyConn
        MyCmd2.Connection = MyConn
        MyCmd.CommandText = "SELECT * FROM " & ReadTable

        MyDataAdapter.SelectCommand = MyCmd

        MyDataSet.Clear()

        LErr = 0

        '!! Need to Create Tables
        MyCmd2.CommandText = "CREATE TABLE LastQuote (AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  , LastQuoteNum LONG NOT NULL default 0 ) "


        Dim FieldArray() As String
        Dim FieldCount As Integer
        Dim FieldUpBound As Integer
        Dim n As Integer

        ' Splitting on commas gives element 0 "CREATE TABLE LastQuote (AutoNumber COUNTER
        ' constraint AutoNumber PRIMARY KEY  " and element 1 " LastQuoteNum LONG NOT NULL default
        ' 0 ) ". FieldUpBound is therefore 1, and the key column in element 0 is skipped by every
        ' loop below. It gets its own ALTER statements instead. A comma inside a column definition
        ' would split that definition in two.
        FieldArray = MyCmd2.CommandText.Split(CType(",", Char()))
        FieldUpBound = FieldArray.GetUpperBound(0)
        ' Mid takes Len(Trim(x)) - 1 characters from the untrimmed text, which keeps its one
        ' leading space. The trimmed " LastQuoteNum LONG NOT NULL default 0 ) " is 38 characters,
        ' so 37 are kept: " LastQuoteNum LONG NOT NULL default 0", dropping " )". This works only
        ' because of exactly one leading space and the " ) " ending.
        FieldArray(FieldUpBound) = Mid(FieldArray(FieldUpBound), 1, Len(Trim(FieldArray(FieldUpBound))) - 1)

        ' Schema mode returns the table name followed by each field definition on its own vbCr
        ' line, e.g. "LastQuote" & vbCr & " LastQuoteNum LONG NOT NULL default 0". The connection
        ' is never opened in this mode.
        If (GlobalS.GetDatabaseSchema) Then
            Dim ReturnValue As String
            ReturnValue = ReadTable
            For n = 1 To FieldUpBound

                ReturnValue = ReturnValue & vbCr & FieldArray(n)

            Next

            Return ReturnValue
        End If

        '! Table does not Exist

        Try
            ' The rows loaded here are not read by this function. MyDataSet is only handed on to
            ' FixNulls later.
            MyDataAdapter.Fill(MyDataSet, ReadTable)

        Catch MyException As System.Exception
            If TypeOf MyException Is System.Data.OleDb.OleDbException Then LErr = CType(MyException, System.Data.OleDb.OleDbException).ErrorCode
            If LErr <> -2147217865 Then Return MyException.Message
        End Try

        ' Only this error code from Fill leads to creating the table. A successful Fill leaves
        ' LErr at 0 and goes to the upgrade branch; any other code has returned its message.
        If LErr = -2147217865 Then
            ' Does Not Exist


            Try
                ' An open failure returns the message without Close, since nothing was opened.
                MyConn.Open()
            Catch MyException As System.Exception

                Return (MyException.Message)

            End Try

            Try
                ' If CREATE fails, the connection is closed before the message is returned. The
                ' table stays absent, so the next call takes this branch again.
                MyCmd2.ExecuteNonQuery()
            Catch MyException As System.Exception
                MyConn.Close()
                Return (MyException.Message)

            End Try

            Try
                ' Close errors are ignored, so a successful CREATE is reported as created even if
                ' closing fails.
                MyConn.Close()

            Catch MyException As System.Exception

            End Try

            ' A newly created table returns here, skipping the ALTER steps and FixNulls, because
            ' the CREATE statement already defines every column.
            Return (TableToCheck & " Table = Created")

        Else      ' Does Exist

            Try
                MyConn.Open()
            Catch MyException As System.Exception

                Return (MyException.Message)

            End Try

            Dim RStr As String

            ' RStr starts as the bare prefix and each reported change appends a vbCr line. The
            ' comparison at the end relies on this to detect that nothing was appended.
            RStr = TableToCheck & " Table"

            ' Any failure of this combined add-column-and-key statement is swallowed and sets
            ' FOKAY, which triggers the separate primary-key attempt below.
            MyCmd.CommandText = "ALTER TABLE " & TableToCheck & " ADD AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  "

            Try
                MyCmd.ExecuteNonQuery()
                FOKAY = False
            Catch MyException As System.Exception
                FOKAY = True

            End Try
            If FOKAY = False Then
                RStr = RStr & vbCr & "AutoNumber Field  Added "
            End If

            If FOKAY = True Then
                ' This attempt adds only the constraint, to an AutoNumber column that is assumed
                ' to exist. Its failure is also swallowed, so a table that already has the key
                ' adds no line to the report.
                MyCmd.CommandText = "ALTER TABLE " & TableToCheck & " ADD constraint AutoNumber PRIMARY KEY (AutoNumber) "

                Try
                    MyCmd.ExecuteNonQuery()
                    FOKAY = False
                Catch MyException As System.Exception
                    FOKAY = True

                End Try
                If FOKAY = False Then
                    RStr = RStr & vbCr & "AutoNumber Field PRIMARY KEY Added "
                End If
            End If
            ' Each definition is first tried as ADD. If that throws, the same text is retried as
            ' ALTER COLUMN, which restates type, null rule and default. The ALTER COLUMN outcome
            ' never reaches RStr, so a changed column definition does not show in the report.
            For n = 1 To FieldUpBound

                MyCmd.CommandText = "ALTER TABLE " & TableToCheck & " ADD " & FieldArray(n)


                Try
                    MyCmd.ExecuteNonQuery()
                    FOKAY = False
                Catch MyException As System.Exception
                    FOKAY = True

                End Try
                If FOKAY = False Then
                    RStr = RStr & vbCr & FieldArray(n) & " Field  Added "
                End If
                ' LONGTEXT definitions never get ALTER COLUMN. None of the four CREATE statements
                ' in this file contains LONGTEXT, so this test passes for every field here.
                If InStr(FieldArray(n), "LONGTEXT") = 0 Then
                    If FOKAY = True Then

                        'ALTER COLUMN
                        MyCmd.CommandText = "ALTER TABLE " & TableToCheck & " ALTER COLUMN " & FieldArray(n)


                        Try
                            MyCmd.ExecuteNonQuery()
                            FOKAY = False
                        Catch MyException As System.Exception
                            FOKAY = True
                        End Try
                    End If
                End If

            Next n


            Try
                ' The connection is closed before FixNulls runs, so FixNulls gets a closed
                ' connection through MyCmd.
                MyConn.Close()

            Catch MyException As System.Exception

            End Try

            ' MyCmd, also the adapter's SelectCommand, now holds the last ALTER statement run
            ' rather than the SELECT. The string FixNulls returns is appended as is, so the "NO
            ' Changes" result needs it to return an empty string.
            RStr = RStr & FixNulls(MyCmd, MyDataAdapter, MyDataSet, TableToCheck, "LastQuoteNum")


            ' Only when no step appended anything does the report become "LastQuote Table = NO
            ' Changes".
            If RStr = TableToCheck & " Table" Then Return TableToCheck & " Table = NO Changes"
            Return RStr

        End If

    End Function
#End Region


#Region "Check Fields In Table CheckLastSalesTable"

    ''' <summary>
    ''' Same flow as CheckLastQuoteTable, applied to the LastSales table and its LastSalesOrderNum
    ''' counter column.
    ''' </summary>
    Public Function CheckLastSalesTable() As String

        Dim TableToCheck As String

        TableToCheck = "LastSales"

        Dim FOKAY As Boolean
        Dim LErr As Long

        Dim ConnStr() As String
        Dim ConnStrings As New ConnectionStrings

        ReDim ConnStr(10)

        ConnStr = ConnStrings.ReadAccessDBOwnerConnectionStrings()

        Dim MyDataAdapter As New OleDbDataAdapter()
        Dim MyDataSet As New DataSet()
        Dim MyConn As OleDbConnection
        Dim MyCmd As OleDbCommand

        Dim MyCmd2 As OleDbCommand

        Dim ReadTable As String = TableToCheck

        MyConn = New OleDbConnection(ConnStr(1))
        MyCmd = New OleDbCommand(ReadTable, MyConn)
        MyCmd2 = New OleDbCommand(ReadTable, MyConn)


        MyCmd.Connection = MyConn
        MyCmd2.Connection = MyConn
        MyCmd.CommandText = "SELECT * FROM " & ReadTable

        MyDataAdapter.SelectCommand = MyCmd

        MyDataSet.Clear()

        ' LErr must start at 0 so that a successful probe takes the upgrade branch.
        LErr = 0

        '!! Need to Create Tables
        MyCmd2.CommandText = "CREATE TABLE LastSales (AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  , LastSalesOrderNum LONG NOT NULL default 0 ) "


        Dim FieldArray() As String
        Dim FieldCount As Integer
        Dim FieldUpBound As Integer
        Dim n As Integer

        ' Element 1 here is " LastSalesOrderNum LONG NOT NULL default 0 ) ". Element 0 again holds
        ' the table header and the AutoNumber key, and the loops skip it.
        FieldArray = MyCmd2.CommandText.Split(CType(",", Char()))
        FieldUpBound = FieldArray.GetUpperBound(0)
        ' The trimmed text is 43 characters, so 42 are kept: " LastSalesOrderNum LONG NOT NULL
        ' default 0".
        FieldArray(FieldUpBound) = Mid(FieldArray(FieldUpBound), 1, Len(Trim(FieldArray(FieldUpBound))) - 1)

        If (GlobalS.GetDatabaseSchema) Then
            Dim ReturnValue As String
            ReturnValue = ReadTable
            For n = 1 To FieldUpBound

                ReturnValue = ReturnValue & vbCr & FieldArray(n)

            Next

            Return ReturnValue
        End If

        '! Table does not Exist

        Try
            ' Fill opens and closes MyConn itself, so the connection is closed again when either
            ' branch below calls Open.
            MyDataAdapter.Fill(MyDataSet, ReadTable)

        Catch MyException As System.Exception
            If TypeOf MyException Is System.Data.OleDb.OleDbException Then LErr = CType(MyException, System.Data.OleDb.OleDbException).ErrorCode
            If LErr <> -2147217865 Then Return MyException.Message
        End Try

        ' Only this error code creates the table. A successful probe leaves LErr at 0 and goes to
        ' Else, and every other code has already returned its message.
        If LErr = -2147217865 Then
            ' Does Not Exist


            Try
                MyConn.Open()
            Catch MyException As System.Exception

                Return (MyException.Message)

            End Try

            Try
                ' A failed CREATE leaves the table missing and returns the provider message with
                ' the connection closed.
                MyCmd2.ExecuteNonQuery()
            Catch MyException As System.Exception
                MyConn.Close()
                Return (MyException.Message)

            End Try

            Try
                MyConn.Close()

            Catch MyException As System.Exception

            End Try

            Return (TableToCheck & " Table = Created")

        Else      ' Does Exist

            Try
                MyConn.Open()
            Catch MyException As System.Exception

                Return (MyException.Message)

            End Try

            Dim RStr As String

            RStr = TableToCheck & " Table"

            ' The AutoNumber key is checked before the counter column, so a table missing both
            ' reports the key line first.
            MyCmd.CommandText = "ALTER TABLE " & TableToCheck & " ADD AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  "

            Try
                MyCmd.ExecuteNonQuery()
                FOKAY = False
            Catch MyException As System.Exception
                FOKAY = True

            End Try
            If FOKAY = False Then
                RStr = RStr & vbCr & "AutoNumber Field  Added "
            End If

            If FOKAY = True Then
                MyCmd.CommandText = "ALTER TABLE " & TableToCheck & " ADD constraint AutoNumber PRIMARY KEY (AutoNumber) "

                Try
                    MyCmd.ExecuteNonQuery()
                    FOKAY = False
                Catch MyException As System.Exception
                    FOKAY = True

                End Try
                If FOKAY = False Then
                    RStr = RStr & vbCr & "AutoNumber Field PRIMARY KEY Added "
                End If
            End If
            ' FieldUpBound is 1 here, so the loop runs once, for the LastSalesOrderNum definition.
            For n = 1 To FieldUpBound

                MyCmd.CommandText = "ALTER TABLE " & TableToCheck & " ADD " & FieldArray(n)


                Try
                    MyCmd.ExecuteNonQuery()
                    FOKAY = False
                Catch MyException As System.Exception
                    FOKAY = True

                End Try
                If FOKAY = False Then
                    RStr = RStr & vbCr & FieldArray(n) & " Field  Added "
                End If
                If InStr(FieldArray(n), "LONGTEXT") = 0 Then
                    If FOKAY = True Then

                        'ALTER COLUMN
                        MyCmd.CommandText = "ALTER TABLE " & TableToCheck & " ALTER COLUMN " & FieldArray(n)


                        Try
                            MyCmd.ExecuteNonQuery()
                            FOKAY = False
                        Catch MyException As System.Exception
                            FOKAY = True
                        End Try
                    End If
                End If

            Next n


            Try
                MyConn.Close()

            Catch MyException As System.Exception

            End Try

            ' FixNulls receives "LastSalesOrderNum" as the column name, matching the field defined
            ' in this function's CREATE statement.
            RStr = RStr & FixNulls(MyCmd, MyDataAdapter, MyDataSet, TableToCheck, "LastSalesOrderNum")


            ' With no appended lines the result is "LastSales Table = NO Changes", otherwise the
            ' vbCr-separated change list.
            If RStr = TableToCheck & " Table" Then Return TableToCheck & " Table = NO Changes"
            Return RStr

        End If

    End Function
#End Region


#Region "Check Fields In Table CheckLastProposalTable"

    ''' <summary>
    ''' Same flow as the functions above for the LastProposal table. Its CREATE statement and its
    ''' FixNulls call use the column name LastSalesOrderNum, the same name that CheckLastSalesTable
    ''' uses for LastSales.
    ''' </summary>
    Public Function CheckLastProposalTable() As String

        Dim TableToCheck As String

        TableToCheck = "LastProposal"

        Dim FOKAY As Boolean
        Dim LErr As Long

        Dim ConnStr() As String
        Dim ConnStrings As New ConnectionStrings

        ReDim ConnStr(10)

        ConnStr = ConnStrings.ReadAccessDBOwnerConnectionStrings()

        Dim MyDataAdapter As New OleDbDataAdapter()
        Dim MyDataSet As New DataSet()
        Dim MyConn As OleDbConnection
        Dim MyCmd As OleDbCommand

        Dim MyCmd2 As OleDbCommand

        Dim ReadTable As String = TableToCheck

        MyConn = New OleDbConnection(ConnStr(1))
        MyCmd = New OleDbCommand(ReadTable, MyConn)
        MyCmd2 = New OleDbCommand(ReadTable, MyConn)


        MyCmd.Connection = MyConn
        MyCmd2.Connection = MyConn
        MyCmd.CommandText = "SELECT * FROM " & ReadTable

        MyDataAdapter.SelectCommand = MyCmd

        MyDataSet.Clear()

        ' As above, 0 here means a successful probe unless the catch block sets a code.
        LErr = 0

        '!! Need to Create Tables
        MyCmd2.CommandText = "CREATE TABLE LastProposal (AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  , LastSalesOrderNum LONG NOT NULL default 0 ) "


        Dim FieldArray() As String
        Dim FieldCount As Integer
        Dim FieldUpBound As Integer
        Dim n As Integer

        ' The only field definition produced is " LastSalesOrderNum LONG NOT NULL default 0",
        ' after the trimming on the next line.
        FieldArray = MyCmd2.CommandText.Split(CType(",", Char()))
        FieldUpBound = FieldArray.GetUpperBound(0)
        FieldArray(FieldUpBound) = Mid(FieldArray(FieldUpBound), 1, Len(Trim(FieldArray(FieldUpBound))) - 1)

        If (GlobalS.GetDatabaseSchema) Then
            Dim ReturnValue As String
            ReturnValue = ReadTable
            For n = 1 To FieldUpBound

                ReturnValue = ReturnValue & vbCr & FieldArray(n)

            Next

            Return ReturnValue
        End If

        '! Table does not Exist

        Try
            MyDataAdapter.Fill(MyDataSet, ReadTable)

        Catch MyException As System.Exception
            If TypeOf MyException Is System.Data.OleDb.OleDbException Then LErr = CType(MyException, System.Data.OleDb.OleDbException).ErrorCode
            If LErr <> -2147217865 Then Return MyException.Message
        End Try

        ' A missing LastProposal table is created with both AutoNumber and LastSalesOrderNum in
        ' one statement and then returns "LastProposal Table = Created".
        If LErr = -2147217865 Then
            ' Does Not Exist


            Try
                MyConn.Open()
            Catch MyException As System.Exception

                Return (MyException.Message)

            End Try

            Try
                MyCmd2.ExecuteNonQuery()
            Catch MyException As System.Exception
                MyConn.Close()
                Return (MyException.Message)

            End Try

            Try
                MyConn.Close()

            Catch MyException As System.Exception

            End Try

            Return (TableToCheck & " Table = Created")

        Else      ' Does Exist

            Try
                MyConn.Open()
            Catch MyException As System.Exception

                Return (MyException.Message)

            End Try

            Dim RStr As String

            RStr = TableToCheck & " Table"

            MyCmd.CommandText = "ALTER TABLE " & TableToCheck & " ADD AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  "

            Try
                MyCmd.ExecuteNonQuery()
                FOKAY = False
            Catch MyException As System.Exception
                FOKAY = True

            End Try
            If FOKAY = False Then
                RStr = RStr & vbCr & "AutoNumber Field  Added "
            End If

            If FOKAY = True Then
                ' Reached only when the combined ADD above threw.
                MyCmd.CommandText = "ALTER TABLE " & TableToCheck & " ADD constraint AutoNumber PRIMARY KEY (AutoNumber) "

                Try
                    MyCmd.ExecuteNonQuery()
                    FOKAY = False
                Catch MyException As System.Exception
                    FOKAY = True

                End Try
                If FOKAY = False Then
                    RStr = RStr & vbCr & "AutoNumber Field PRIMARY KEY Added "
                End If
            End If
            For n = 1 To FieldUpBound

                MyCmd.CommandText = "ALTER TABLE " & TableToCheck & " ADD " & FieldArray(n)


                Try
                    MyCmd.ExecuteNonQuery()
                    FOKAY = False
                Catch MyException As System.Exception
                    FOKAY = True

                End Try
                If FOKAY = False Then
                    RStr = RStr & vbCr & FieldArray(n) & " Field  Added "
                End If
                If InStr(FieldArray(n), "LONGTEXT") = 0 Then
                    If FOKAY = True Then

                        'ALTER COLUMN
                        MyCmd.CommandText = "ALTER TABLE " & TableToCheck & " ALTER COLUMN " & FieldArray(n)


                        Try
                            MyCmd.ExecuteNonQuery()
                            FOKAY = False
                        Catch MyException As System.Exception
                            FOKAY = True
                        End Try
                    End If
                End If

            Next n


            Try
                MyConn.Close()

            Catch MyException As System.Exception

            End Try

            ' The name passed here must match the field in this function's CREATE text, which is
            ' LastSalesOrderNum.
            RStr = RStr & FixNulls(MyCmd, MyDataAdapter, MyDataSet, TableToCheck, "LastSalesOrderNum")


            If RStr = TableToCheck & " Table" Then Return TableToCheck & " Table = NO Changes"
            Return RStr

        End If

    End Function
#End Region


#Region "Check Fields In Table CheckLastShoppingCartOrderNumTable"

    ''' <summary>
    ''' Same flow as the functions above, for the LastShoppingCartOrderNum table with its
    ''' LastCustomerOrderNum counter column.
    ''' </summary>
    Public Function CheckLastShoppingCartOrderNumTable() As String

        Dim TableToCheck As String

        TableToCheck = "LastShoppingCartOrderNum"

        Dim FOKAY As Boolean
        Dim LErr As Long

        Dim ConnStr() As String
        Dim ConnStrings As New ConnectionStrings

        ReDim ConnStr(10)

        ConnStr = ConnStrings.ReadAccessDBOwnerConnectionStrings()

        Dim MyDataAdapter As New OleDbDataAdapter()
        Dim MyDataSet As New DataSet()
        Dim MyConn As OleDbConnection
        Dim MyCmd As OleDbCommand

        Dim MyCmd2 As OleDbCommand

        Dim ReadTable As String = TableToCheck

        MyConn = New OleDbConnection(ConnStr(1))
        MyCmd = New OleDbCommand(ReadTable, MyConn)
        MyCmd2 = New OleDbCommand(ReadTable, MyConn)


        MyCmd.Connection = MyConn
        MyCmd2.Connection = MyConn
        MyCmd.CommandText = "SELECT * FROM " & ReadTable

        MyDataAdapter.SelectCommand = MyCmd

        MyDataSet.Clear()

        LErr = 0

        '!! Need to Create Tables
        MyCmd2.CommandText = "CREATE TABLE LastShoppingCartOrderNum (AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  , LastCustomerOrderNum LONG NOT NULL default 0 ) "


        Dim FieldArray() As String
        Dim FieldCount As Integer
        Dim FieldUpBound As Integer
        Dim n As Integer

        ' Element 1 here is " LastCustomerOrderNum LONG NOT NULL default 0 ) ".
        FieldArray = MyCmd2.CommandText.Split(CType(",", Char()))
        FieldUpBound = FieldArray.GetUpperBound(0)
        ' The trimmed text is 46 characters, so 45 are kept: " LastCustomerOrderNum LONG NOT NULL
        ' default 0".
        FieldArray(FieldUpBound) = Mid(FieldArray(FieldUpBound), 1, Len(Trim(FieldArray(FieldUpBound))) - 1)

        If (GlobalS.GetDatabaseSchema) Then
            Dim ReturnValue As String
            ReturnValue = ReadTable
            For n = 1 To FieldUpBound

                ReturnValue = ReturnValue & vbCr & FieldArray(n)

            Next

            Return ReturnValue
        End If

        '! Table does not Exist

        Try
            MyDataAdapter.Fill(MyDataSet, ReadTable)

        Catch MyException As System.Exception
            If TypeOf MyException Is System.Data.OleDb.OleDbException Then LErr = CType(MyException, System.Data.OleDb.OleDbException).ErrorCode
            If LErr <> -2147217865 Then Return MyException.Message
        End Try

        ' On this code the CREATE statement in MyCmd2 runs on an explicitly opened connection.
        If LErr = -2147217865 Then
            ' Does Not Exist


            Try
                MyConn.Open()
            Catch MyException As System.Exception

                Return (MyException.Message)

            End Try

            Try
                MyCmd2.ExecuteNonQuery()
            Catch MyException As System.Exception
                MyConn.Close()
                Return (MyException.Message)

            End Try

            Try
                MyConn.Close()

            Catch MyException As System.Exception

            End Try

            Return (TableToCheck & " Table = Created")

        Else      ' Does Exist

            Try
                MyConn.Open()
            Catch MyException As System.Exception

                Return (MyException.Message)

            End Try

            Dim RStr As String

            RStr = TableToCheck & " Table"

            ' The key steps run before the field loop and use the same FOKAY flag. The loop then
            ' overwrites that flag for each field.
            MyCmd.CommandText = "ALTER TABLE " & TableToCheck & " ADD AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  "

            Try
                MyCmd.ExecuteNonQuery()
                FOKAY = False
            Catch MyException As System.Exception
                FOKAY = True

            End Try
            If FOKAY = False Then
                RStr = RStr & vbCr & "AutoNumber Field  Added "
            End If

            If FOKAY = True Then
                MyCmd.CommandText = "ALTER TABLE " & TableToCheck & " ADD constraint AutoNumber PRIMARY KEY (AutoNumber) "

                Try
                    MyCmd.ExecuteNonQuery()
                    FOKAY = False
                Catch MyException As System.Exception
                    FOKAY = True

                End Try
                If FOKAY = False Then
                    RStr = RStr & vbCr & "AutoNumber Field PRIMARY KEY Added "
                End If
            End If
            For n = 1 To FieldUpBound

                MyCmd.CommandText = "ALTER TABLE " & TableToCheck & " ADD " & FieldArray(n)


                Try
                    MyCmd.ExecuteNonQuery()
                    FOKAY = False
                Catch MyException As System.Exception
                    FOKAY = True

                End Try
                If FOKAY = False Then
                    RStr = RStr & vbCr & FieldArray(n) & " Field  Added "
                End If
                If InStr(FieldArray(n), "LONGTEXT") = 0 Then
                    If FOKAY = True Then

                        'ALTER COLUMN
                        MyCmd.CommandText = "ALTER TABLE " & TableToCheck & " ALTER COLUMN " & FieldArray(n)


                        Try
                            MyCmd.ExecuteNonQuery()
                            FOKAY = False
                        Catch MyException As System.Exception
                            FOKAY = True
                        End Try
                    End If
                End If

            Next n


            Try
                MyConn.Close()

            Catch MyException As System.Exception

            End Try

            ' FixNulls gets the counter column LastCustomerOrderNum, and its returned text is
            ' appended after any ADD lines.
            RStr = RStr & FixNulls(MyCmd, MyDataAdapter, MyDataSet, TableToCheck, "LastCustomerOrderNum")


            ' Returns "LastShoppingCartOrderNum Table = NO Changes" when RStr is still just the
            ' prefix, otherwise the accumulated report.
            If RStr = TableToCheck & " Table" Then Return TableToCheck & " Table = NO Changes"
            Return RStr

        End If

    End Function
#End Region


End Class
End Namespace
