' Checks and upgrades four tables of an Access database over OleDb. Each function owns one table
' whose full layout is kept in a single CREATE TABLE string, and splits that string on commas into
' column definitions. When GlobalS.GetDatabaseSchema is True, a function only returns the table
' name and those definitions joined by carriage returns, without touching the database. Otherwise
' it probes the table with SELECT * through a data adapter: one specific OleDb error code runs the
' CREATE TABLE text, any other failure returns the exception message, and success leads to an
' upgrade pass of ALTER TABLE statements. Each call builds its own connection, commands, adapter
' and DataSet, so the functions share no state and can run in any order.
Imports System.Data.OleDb

Namespace PRIDANIA
Partial Public Class UpgradeAccessTableFields

    ''' <summary>
    ''' Returns one of these: the schema listing, "QuoteLastItemNum Table = Created", an exception
    ''' message, "QuoteLastItemNum Table = NO Changes", or "QuoteLastItemNum Table" followed by one
    ''' carriage-return line per successful change plus whatever FixNulls appends.
    ''' </summary>
    Public Function CheckQuoteLastItemNumTable() As String
        Dim REF As New ConnectionStrings

        Dim ConnectionsStringArray(10) As String

        ' The array from ReadAccessDBOwnerConnectionStrings replaces the 11-slot array declared
        ' above, and only element 1 is used, as the connection string for every statement below.
        ConnectionsStringArray = REF.ReadAccessDBOwnerConnectionStrings

        Dim ErrorCode As Long
        Dim ColumnHeaderArray() As String

        Dim Adaptor As New OleDbDataAdapter

        Dim DS As New DataSet

        Dim sCon As OleDbConnection
        Dim cmdAddColumns As OleDbCommand
        Dim cmdColumnInfo As OleDbCommand
        Dim ColumnHeaderArrayUBound As Integer
        Dim sTable As String
        Dim JustCreatedTable As Boolean
        Dim ReturnString, sColumn As String

        sTable = "QuoteLastItemNum"

        sCon = New OleDbConnection(ConnectionsStringArray(1))

        ' cmdColumnInfo first serves as the adapter's SELECT command and is later reused for every
        ' ALTER TABLE statement. cmdAddColumns only ever runs the CREATE TABLE text.
        cmdColumnInfo = New OleDbCommand(sTable, sCon)
        cmdAddColumns = New OleDbCommand(sTable, sCon)

        cmdColumnInfo.Connection = sCon
        cmdAddColumns.Connection = sCon

        cmdColumnInfo.CommandText = "SELECT * FROM " & sTable
        Adaptor.SelectCommand = cmdColumnInfo
        DS.Clear()
        ErrorCode = 0

        ' This text is the single source for both the create path and the per-column upgrade loop.
        ' So every column definition must be free of commas other than the separators, and each
        ' one after the first must start with exactly one space so the trimming below works.
        cmdAddColumns.CommandText = "CREATE TABLE QuoteLastItemNum (" & _
        "AutoNumber COUNTER constraint AutoNumber PRIMARY KEY " & _
         " , QuoteNum TEXT(20)" & _
         " , LastItemNum LONG NOT NULL default 0" & _
         " , QuoteTotalCost DOUBLE NOT NULL default 0" & _
         " , TotalSalesTax DOUBLE NOT NULL default 0" & _
         " , QuoteFooter LONGTEXT" & _
         " , PoCreated LOGICAL NOT NULL" & _
         " , PoNum TEXT(20) ) "
        'Need to parse cmdAdd text into array fields
        'Collect Schema Text for return paramater

        ColumnHeaderArray = cmdAddColumns.CommandText.Split(",")
        'want LAst element array values to remove last ) 
        ColumnHeaderArrayUBound = ColumnHeaderArray.GetUpperBound(0)
        ' Drops the closing parenthesis from the last definition. Mid counts from the untrimmed
        ' start while Len measures the trimmed text, so the single leading space balances out.
        ' Here " PoNum TEXT(20) ) " trims to 16 characters, and Mid keeps the first 15: " PoNum
        ' TEXT(20)".
        ColumnHeaderArray(ColumnHeaderArrayUBound) = Mid(ColumnHeaderArray(ColumnHeaderArrayUBound), 1, Len(Trim(ColumnHeaderArray(ColumnHeaderArrayUBound))) - 1)

        'GetDatabase Schema...
        Dim iColumnCount As Integer

        ' In schema mode the method returns before any database access. Element 0 is skipped
        ' because it holds the CREATE TABLE header together with the AutoNumber definition, giving
        ' "QuoteLastItemNum" followed by seven lines, " QuoteNum TEXT(20)" through " PoNum
        ' TEXT(20)".
        If GlobalS.GetDatabaseSchema = True Then

            sColumn = sTable
            For iColumnCount = 1 To ColumnHeaderArrayUBound
                sColumn = sColumn & Chr(13) & ColumnHeaderArray(iColumnCount)
            Next
            Return sColumn
        End If

        Try

            ' Fill opens and closes the still-closed connection by itself. A successful fill
            ' leaves ErrorCode at 0, which selects the upgrade branch below.
            Adaptor.Fill(DS, sTable)

        Catch Exp As Exception

            ' A non-OleDb exception leaves ErrorCode at 0, so it also returns its message here.
            ' Only the one listed OleDb code falls through to the create branch.
            If TypeOf Exp Is OleDbException Then ErrorCode = CType(Exp, OleDbException).ErrorCode
            If ErrorCode <> -2147217865 Then Return Exp.Message


        End Try


        ' Only this error code leads to creating the table. Success takes the upgrade
        ' path below; any other code has returned its message.
        If ErrorCode = -2147217865 Then


            'Create Table OleDb

            Try
                ' Create branch: the connection is opened explicitly, because ExecuteNonQuery
                ' needs an open connection, unlike Fill.
                sCon.Open()

            Catch ExpSql As Exception

                Return ExpSql.Message

            End Try

            Try
                ' If CREATE TABLE fails, the connection is closed before returning the provider's
                ' message, so no open connection is left behind on this path.
                cmdAddColumns.ExecuteNonQuery()

            Catch exp As Exception

                sCon.Close()
                Return exp.Message

            End Try

            Try
                ' Errors from closing are swallowed, so the caller still gets the "Created"
                ' result.
                sCon.Close()

            Catch exp As Exception

            End Try


            ' The create branch returns here without running the ALTER steps or FixNulls; a
            ' freshly created table already has every column and default.
            Return sTable & " Table = Created"

        Else

            Try
                ' Upgrade branch: the table was readable, so each column is now added or adjusted
                ' one statement at a time on this single open connection.
                sCon.Open()
            Catch Expsql As Exception
                Return Expsql.Message
            End Try


            ' This base text is the marker for "nothing changed". Every successful step appends a
            ' carriage-return line, and the comparison near the end checks for the unchanged base.
            ReturnString = sTable & " Table"

            cmdColumnInfo.CommandText = "ALTER TABLE " & sTable & _
            " ADD AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  "
            Try
                ' JustCreatedTable is used here as a failure flag: False after a statement
                ' succeeds and True after it throws. The exception itself is discarded, so an
                ' existing column and any other error look the same.
                cmdColumnInfo.ExecuteNonQuery()

                JustCreatedTable = False
            Catch ExpOleDb As Exception
                JustCreatedTable = True

            End Try

            If JustCreatedTable = False Then
                ReturnString = ReturnString & Chr(13) & "AutoNumber Field  " & "Added "
            End If


            If JustCreatedTable = True Then

                ' Tried only when adding the AutoNumber column failed. It attaches the primary key
                ' constraint to an AutoNumber column, and a success is reported as its own line.
                cmdColumnInfo.CommandText = "ALTER TABLE " & sTable & _
                " ADD constraint AutoNumber PRIMARY KEY (AutoNumber) "
                Try
                    cmdColumnInfo.ExecuteNonQuery()

                    JustCreatedTable = False
                Catch ExpOleDb As Exception
                    JustCreatedTable = True

                End Try

                If JustCreatedTable = False Then
                    ReturnString = ReturnString & Chr(13) & "AutoNumber Field PRIMARY KEY Added "
                End If

            End If

            'Create New Column for Each Header in Adaptor.Fill(DS, sTable)

            Dim i As Integer


            ' Starts at 1 because element 0 is the header plus AutoNumber, handled above. For i =
            ' 1 the statement is "ALTER TABLE QuoteLastItemNum ADD  QuoteNum TEXT(20)"; the double
            ' space comes from the definition's own leading space.
            For i = 1 To ColumnHeaderArrayUBound

                cmdColumnInfo.CommandText = "ALTER TABLE " & sTable & _
                " ADD " & ColumnHeaderArray(i)

                Try
                    ' The flag is reset on every iteration, so the ALTER COLUMN decision below
                    ' depends only on this column's ADD.
                    cmdColumnInfo.ExecuteNonQuery()
                    JustCreatedTable = False
                Catch ExpOleDb As Exception
                    JustCreatedTable = True
                End Try


                If JustCreatedTable = False Then
                    ' The report line repeats the definition including its leading space, for
                    ' example a carriage return then " QuoteNum TEXT(20) Field  Added ".
                    ReturnString = ReturnString & Chr(13) & ColumnHeaderArray(i) & " Field  Added "
                End If


                ' When ADD fails, the same definition is reapplied with ALTER COLUMN, except for
                ' LONGTEXT definitions such as QuoteFooter, which are never altered. The outcome
                ' of ALTER COLUMN sets the flag but adds nothing to ReturnString, so changes made
                ' this way are not reported.
                If InStr(ColumnHeaderArray(i), "LONGTEXT") = 0 Then

                    If JustCreatedTable = True Then
                        'Alter table beatifully
                        cmdColumnInfo.CommandText = "ALTER TABLE " & sTable & _
                        " ALTER COLUMN " & ColumnHeaderArray(i)

                        Try
                            cmdColumnInfo.ExecuteNonQuery()
                            JustCreatedTable = False
                        Catch ExpOleDb As Exception
                            JustCreatedTable = True

                        End Try

                    End If
                End If

            Next


            Try

                ' The connection is closed before FixNulls runs, so FixNulls receives the shared
                ' command and adapter with sCon closed.
                sCon.Close()
            Catch EXP As Exception

            End Try


            ' The three columns passed here are exactly the NOT NULL default 0 columns in the
            ' CREATE text. Adaptor.SelectCommand is the same object as cmdColumnInfo, whose
            ' CommandText now holds the last ALTER statement from the loop.
            ReturnString = ReturnString & FixNulls(cmdColumnInfo, Adaptor, DS, sTable, "LastItemNum")
            ReturnString = ReturnString & FixNulls(cmdColumnInfo, Adaptor, DS, sTable, "QuoteTotalCost")
            ReturnString = ReturnString & FixNulls(cmdColumnInfo, Adaptor, DS, sTable, "TotalSalesTax")

            ' Equality holds only when no ALTER step succeeded and every FixNulls call appended an
            ' empty string.
            If ReturnString = sTable & " Table" Then
                ReturnString = sTable & " Table = NO Changes"
            End If
            Return ReturnString

        End If
    End Function

    ''' <summary>
    ''' Runs the same probe, create and upgrade sequence as CheckQuoteLastItemNumTable for the
    ''' ReqAccount table, which has two columns after AutoNumber. It has no default-0 columns and
    ''' makes no FixNulls calls, so its report comes only from the ALTER steps.
    ''' </summary>
    Public Function CheckReqAccountTable() As String
        Dim REF As New ConnectionStrings

        Dim ConnectionsStringArray(10) As String

        ' As above, element 1 of the returned array supplies the connection string.
        ConnectionsStringArray = REF.ReadAccessDBOwnerConnectionStrings

        Dim ErrorCode As Long
        Dim ColumnHeaderArray() As String

        Dim Adaptor As New OleDbDataAdapter

        Dim DS As New DataSet

        Dim sCon As OleDbConnection
        Dim cmdAddColumns As OleDbCommand
        Dim cmdColumnInfo As OleDbCommand
        Dim ColumnHeaderArrayUBound As Integer
        Dim sTable As String
        Dim JustCreatedTable As Boolean
        Dim ReturnString, sColumn As String

        sTable = "ReqAccount"

        sCon = New OleDbConnection(ConnectionsStringArray(1))

        ' cmdColumnInfo doubles as the adapter's SELECT command and the ALTER statement runner,
        ' and cmdAddColumns runs only the CREATE text.
        cmdColumnInfo = New OleDbCommand(sTable, sCon)
        cmdAddColumns = New OleDbCommand(sTable, sCon)

        cmdColumnInfo.Connection = sCon
        cmdAddColumns.Connection = sCon

        cmdColumnInfo.CommandText = "SELECT * FROM " & sTable
        Adaptor.SelectCommand = cmdColumnInfo
        DS.Clear()
        ErrorCode = 0

        ' The comma separators here define the two upgrade columns. A definition containing its
        ' own comma would be split into broken fragments.
        cmdAddColumns.CommandText = "CREATE TABLE ReqAccount (" & _
        "AutoNumber COUNTER constraint AutoNumber PRIMARY KEY " & _
         " , AccountName TEXT(40)" & _
         " , AccountNum TEXT(20) )"
        'Need to parse cmdAdd text into array fields
        'Collect Schema Text for return paramater

        ColumnHeaderArray = cmdAddColumns.CommandText.Split(",")
        'want LAst element array values to remove last ) 
        ColumnHeaderArrayUBound = ColumnHeaderArray.GetUpperBound(0)
        ' The last element " AccountNum TEXT(20) )" has no trailing space: Trim gives 21
        ' characters and Mid keeps 20, " AccountNum TEXT(20)".
        ColumnHeaderArray(ColumnHeaderArrayUBound) = Mid(ColumnHeaderArray(ColumnHeaderArrayUBound), 1, Len(Trim(ColumnHeaderArray(ColumnHeaderArrayUBound))) - 1)

        'GetDatabase Schema...
        Dim iColumnCount As Integer

        ' Schema mode yields "ReqAccount", then " AccountName TEXT(40)" and " AccountNum
        ' TEXT(20)", each after a carriage return.
        If GlobalS.GetDatabaseSchema = True Then

            sColumn = sTable
            For iColumnCount = 1 To ColumnHeaderArrayUBound
                sColumn = sColumn & Chr(13) & ColumnHeaderArray(iColumnCount)
            Next
            Return sColumn
        End If

        Try

            ' Only a successful fill leaves ErrorCode at 0 and reaches the upgrade branch.
            Adaptor.Fill(DS, sTable)

        Catch Exp As Exception

            If TypeOf Exp Is OleDbException Then ErrorCode = CType(Exp, OleDbException).ErrorCode
            ' A non-OleDb exception keeps ErrorCode at 0 and also returns its message here.
            If ErrorCode <> -2147217865 Then Return Exp.Message


        End Try


        ' Only this error code creates the table. Success takes the upgrade path.
        If ErrorCode = -2147217865 Then


            'Create Table OleDb

            Try
                sCon.Open()

            Catch ExpSql As Exception

                Return ExpSql.Message

            End Try

            Try
                ' On failure the connection is closed before the message is returned.
                cmdAddColumns.ExecuteNonQuery()

            Catch exp As Exception

                sCon.Close()
                Return exp.Message

            End Try

            Try
                sCon.Close()

            Catch exp As Exception

            End Try


            ' A new table gets its full layout from the CREATE text, so no ALTER step runs.
            Return sTable & " Table = Created"

        Else

            Try
                ' The upgrade statements need an explicitly opened connection, which stays open
                ' until the close after the loop.
                sCon.Open()
            Catch Expsql As Exception
                Return Expsql.Message
            End Try


            ReturnString = sTable & " Table"

            cmdColumnInfo.CommandText = "ALTER TABLE " & sTable & _
            " ADD AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  "
            Try
                ' Success means the AutoNumber column was missing and is now added with its key.
                ' Failure leads to the constraint-only attempt below.
                cmdColumnInfo.ExecuteNonQuery()

                JustCreatedTable = False
            Catch ExpOleDb As Exception
                JustCreatedTable = True

            End Try

            If JustCreatedTable = False Then
                ReturnString = ReturnString & Chr(13) & "AutoNumber Field  " & "Added "
            End If


            If JustCreatedTable = True Then

                cmdColumnInfo.CommandText = "ALTER TABLE " & sTable & _
                " ADD constraint AutoNumber PRIMARY KEY (AutoNumber) "
                Try
                    cmdColumnInfo.ExecuteNonQuery()

                    JustCreatedTable = False
                Catch ExpOleDb As Exception
                    JustCreatedTable = True

                End Try

                If JustCreatedTable = False Then
                    ReturnString = ReturnString & Chr(13) & "AutoNumber Field PRIMARY KEY Added "
                End If

            End If

            'Create New Column for Each Header in Adaptor.Fill(DS, sTable)

            Dim i As Integer


            ' Runs for i = 1 and 2, adding AccountName and then AccountNum.
            For i = 1 To ColumnHeaderArrayUBound

                cmdColumnInfo.CommandText = "ALTER TABLE " & sTable & _
                " ADD " & ColumnHeaderArray(i)

                Try
                    cmdColumnInfo.ExecuteNonQuery()
                    JustCreatedTable = False
                Catch ExpOleDb As Exception
                    JustCreatedTable = True
                End Try


                If JustCreatedTable = False Then
                    ReturnString = ReturnString & Chr(13) & ColumnHeaderArray(i) & " Field  Added "
                End If


                ' Neither ReqAccount definition is LONGTEXT, so any failed ADD is always followed
                ' by an ALTER COLUMN attempt.
                If InStr(ColumnHeaderArray(i), "LONGTEXT") = 0 Then

                    If JustCreatedTable = True Then
                        'Alter table beatifully
                        cmdColumnInfo.CommandText = "ALTER TABLE " & sTable & _
                        " ALTER COLUMN " & ColumnHeaderArray(i)

                        Try
                            cmdColumnInfo.ExecuteNonQuery()
                            JustCreatedTable = False
                        Catch ExpOleDb As Exception
                            JustCreatedTable = True

                        End Try

                    End If
                End If

            Next


            Try

                ' Close errors are ignored so the collected report is still returned.
                sCon.Close()
            Catch EXP As Exception

            End Try

            ' With no FixNulls step, "NO Changes" here means that every ALTER ADD statement
            ' failed.
            If ReturnString = sTable & " Table" Then
                ReturnString = sTable & " Table = NO Changes"
            End If
            Return ReturnString

        End If
    End Function

    ''' <summary>
    ''' Same sequence for the Sales table, the widest layout in this class. Nine default-0 columns
    ''' are passed to FixNulls after the upgrade loop.
    ''' </summary>
    Public Function CheckSalesTable() As String
        Dim REF As New ConnectionStrings

        Dim ConnectionsStringArray(10) As String

        ' Only element 1 of the returned connection strings is used.
        ConnectionsStringArray = REF.ReadAccessDBOwnerConnectionStrings

        Dim ErrorCode As Long
        Dim ColumnHeaderArray() As String

        Dim Adaptor As New OleDbDataAdapter

        Dim DS As New DataSet

        Dim sCon As OleDbConnection
        Dim cmdAddColumns As OleDbCommand
        Dim cmdColumnInfo As OleDbCommand
        Dim ColumnHeaderArrayUBound As Integer
        Dim sTable As String
        Dim JustCreatedTable As Boolean
        Dim ReturnString, sColumn As String

        sTable = "Sales"

        sCon = New OleDbConnection(ConnectionsStringArray(1))

        ' The adapter's SELECT command and the later ALTER statements share cmdColumnInfo.
        cmdColumnInfo = New OleDbCommand(sTable, sCon)
        cmdAddColumns = New OleDbCommand(sTable, sCon)

        cmdColumnInfo.Connection = sCon
        cmdAddColumns.Connection = sCon

        cmdColumnInfo.CommandText = "SELECT * FROM " & sTable
        Adaptor.SelectCommand = cmdColumnInfo
        DS.Clear()
        ErrorCode = 0

        ' Each fragment after the header becomes its own ALTER TABLE ADD in the upgrade loop, so a
        ' new column must be added as one more comma-separated definition with a single leading
        ' space. LOGICAL NOT NULL columns carry no default clause.
        cmdAddColumns.CommandText = "CREATE TABLE Sales (" & _
        "AutoNumber COUNTER constraint AutoNumber PRIMARY KEY " & _
         " , SalesOrderNum TEXT(20)" & _
         " , CustomerName TEXT(60)" & _
         " , CustomerOrderNum TEXT(20)" & _
         " , SODate DATETIME" & _
         " , SalesPerson TEXT(25)" & _
         " , Service TEXT(40)" & _
         " , ShipVia  TEXT(15)" & _
         " , ShippingCompany TEXT(30)" & _
         " , FobPoint TEXT(30)" & _
         " , Terms TEXT(20)" & _
         " , StockNum TEXT(25)" & _
         " , PartDescription TEXT(100)" & _
         " , ManfPartNum TEXT(40)" & _
         " , PartDateCode TEXT(25)" & _
         " , Comment LONGTEXT" & _
         " , Qty LONG NOT NULL default 0" & _
         " , UnitPrice DOUBLE NOT NULL default 0" & _
         " , TotalPrice DOUBLE NOT NULL default 0" & _
         " , ShippingCost DOUBLE NOT NULL default 0" & _
         " , DateShip DATETIME" & _
         " , TrackingNum  TEXT(30)" & _
         " , PurchaseUnitCost DOUBLE NOT NULL default 0" & _
         " , GrossItemProfit DOUBLE NOT NULL default 0" & _
         " , SalesOrderCanceled LOGICAL NOT NULL" & _
         " , DropShipItem LOGICAL NOT NULL" & _
         " , DropShipAddress LONGTEXT" & _
         " , CreditCardNum TEXT(30)" & _
         " , CreditCardExp TEXT(10)" & _
         " , ShipOnDifferentAccount LOGICAL NOT NULL" & _
         " , ShippingAccountNum TEXT(20)" & _
         " , CustomerInternalPartNum  TEXT(30)" & _
         " , CheckNum TEXT(30)" & _
         " , WePayShipping LOGICAL NOT NULL" & _
         " , Taxable LOGICAL NOT NULL" & _
         " , AccountNumber TEXT(20)" & _
         " , EmailAddr TEXT(50)" & _
         " , SerialNumber LONGTEXT" & _
         " , ItemIssued LOGICAL NOT NULL" & _
         " , QtyIssued LONG NOT NULL default 0" & _
         " , BatchCode TEXT(25)" & _
         " , RevNum TEXT(15)" & _
         " , ItemNum LONG NOT NULL default 0 " & _
         " , QBImportFlag LONG NOT NULL default 0" & _
         " , TxnLineID TEXT(31)" & _
         " , DateDue DATETIME" & _
         " , Amendment TEXT(25) ) "
        'Need to parse cmdAdd text into array fields
        'Collect Schema Text for return paramater

        ColumnHeaderArray = cmdAddColumns.CommandText.Split(",")
        'want LAst element array values to remove last ) 
        ColumnHeaderArrayUBound = ColumnHeaderArray.GetUpperBound(0)
        ' " Amendment TEXT(25) ) " trims to 20 characters, and Mid keeps the first 19, giving "
        ' Amendment TEXT(25)".
        ColumnHeaderArray(ColumnHeaderArrayUBound) = Mid(ColumnHeaderArray(ColumnHeaderArrayUBound), 1, Len(Trim(ColumnHeaderArray(ColumnHeaderArrayUBound))) - 1)

        'GetDatabase Schema...
        Dim iColumnCount As Integer

        ' Lists every definition after the header, from " SalesOrderNum TEXT(20)" to " Amendment
        ' TEXT(25)", without opening the database.
        If GlobalS.GetDatabaseSchema = True Then

            sColumn = sTable
            For iColumnCount = 1 To ColumnHeaderArrayUBound
                sColumn = sColumn & Chr(13) & ColumnHeaderArray(iColumnCount)
            Next
            Return sColumn
        End If

        Try

            ' Fill manages the connection by itself, and a success sends the method down the
            ' upgrade branch.
            Adaptor.Fill(DS, sTable)

        Catch Exp As Exception

            If TypeOf Exp Is OleDbException Then ErrorCode = CType(Exp, OleDbException).ErrorCode
            ' Any code other than the listed one returns the message and does no upgrade.
            If ErrorCode <> -2147217865 Then Return Exp.Message


        End Try


        ' Only this error code creates the table. Success takes the upgrade path.
        If ErrorCode = -2147217865 Then


            'Create Table OleDb

            Try
                sCon.Open()

            Catch ExpSql As Exception

                Return ExpSql.Message

            End Try

            Try
                ' A failed CREATE closes the connection and returns the provider text.
                cmdAddColumns.ExecuteNonQuery()

            Catch exp As Exception

                sCon.Close()
                Return exp.Message

            End Try

            Try
                sCon.Close()

            Catch exp As Exception

            End Try


            ' The create branch ends here, skipping FixNulls.
            Return sTable & " Table = Created"

        Else

            Try
                ' Opened once for the whole upgrade run.
                sCon.Open()
            Catch Expsql As Exception
                Return Expsql.Message
            End Try


            ReturnString = sTable & " Table"

            cmdColumnInfo.CommandText = "ALTER TABLE " & sTable & _
            " ADD AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  "
            Try
                ' A failure here leads to the constraint-only attempt, and the exception detail is
                ' discarded.
                cmdColumnInfo.ExecuteNonQuery()

                JustCreatedTable = False
            Catch ExpOleDb As Exception
                JustCreatedTable = True

            End Try

            If JustCreatedTable = False Then
                ReturnString = ReturnString & Chr(13) & "AutoNumber Field  " & "Added "
            End If


            If JustCreatedTable = True Then

                cmdColumnInfo.CommandText = "ALTER TABLE " & sTable & _
                " ADD constraint AutoNumber PRIMARY KEY (AutoNumber) "
                Try
                    cmdColumnInfo.ExecuteNonQuery()

                    JustCreatedTable = False
                Catch ExpOleDb As Exception
                    JustCreatedTable = True

                End Try

                If JustCreatedTable = False Then
                    ReturnString = ReturnString & Chr(13) & "AutoNumber Field PRIMARY KEY Added "
                End If

            End If

            'Create New Column for Each Header in Adaptor.Fill(DS, sTable)

            Dim i As Integer


            ' Sends one ALTER TABLE ADD per definition, in the order written in the CREATE text.
            For i = 1 To ColumnHeaderArrayUBound

                cmdColumnInfo.CommandText = "ALTER TABLE " & sTable & _
                " ADD " & ColumnHeaderArray(i)

                Try
                    cmdColumnInfo.ExecuteNonQuery()
                    JustCreatedTable = False
                Catch ExpOleDb As Exception
                    JustCreatedTable = True
                End Try


                If JustCreatedTable = False Then
                    ReturnString = ReturnString & Chr(13) & ColumnHeaderArray(i) & " Field  Added "
                End If


                ' Comment, DropShipAddress and SerialNumber are LONGTEXT, so a failed ADD for them
                ' is not followed by ALTER COLUMN.
                If InStr(ColumnHeaderArray(i), "LONGTEXT") = 0 Then

                    If JustCreatedTable = True Then
                        'Alter table beatifully
                        cmdColumnInfo.CommandText = "ALTER TABLE " & sTable & _
                        " ALTER COLUMN " & ColumnHeaderArray(i)

                        Try
                            cmdColumnInfo.ExecuteNonQuery()
                            JustCreatedTable = False
                        Catch ExpOleDb As Exception
                            JustCreatedTable = True

                        End Try

                    End If
                End If

            Next

            Try

                ' Closed before the FixNulls calls, matching the other upgrade branches.
                sCon.Close()
            Catch EXP As Exception

            End Try

            ' These nine columns match the NOT NULL default 0 definitions in the CREATE text. Each
            ' call's result is appended in this order.
            ReturnString = ReturnString & FixNulls(cmdColumnInfo, Adaptor, DS, sTable, "Qty")
            ReturnString = ReturnString & FixNulls(cmdColumnInfo, Adaptor, DS, sTable, "UnitPrice")
            ReturnString = ReturnString & FixNulls(cmdColumnInfo, Adaptor, DS, sTable, "TotalPrice")
            ReturnString = ReturnString & FixNulls(cmdColumnInfo, Adaptor, DS, sTable, "ShippingCost")
            ReturnString = ReturnString & FixNulls(cmdColumnInfo, Adaptor, DS, sTable, "PurchaseUnitCost")
            ReturnString = ReturnString & FixNulls(cmdColumnInfo, Adaptor, DS, sTable, "GrossItemProfit")
            ReturnString = ReturnString & FixNulls(cmdColumnInfo, Adaptor, DS, sTable, "QtyIssued")
            ReturnString = ReturnString & FixNulls(cmdColumnInfo, Adaptor, DS, sTable, "ItemNum")
            ReturnString = ReturnString & FixNulls(cmdColumnInfo, Adaptor, DS, sTable, "QBImportFlag")

            ' Reached only when no ALTER ADD succeeded and no FixNulls call added text.
            If ReturnString = sTable & " Table" Then
                ReturnString = sTable & " Table = NO Changes"
            End If
            Return ReturnString

        End If
    End Function

    ''' <summary>
    ''' Same sequence for SalesLastItemNum. Its twelve definitions after AutoNumber end with the
    ''' LONGTEXT SalesFooter, and five default-0 columns are passed to FixNulls.
    ''' </summary>
    Public Function CheckSalesLastItemNumTable() As String

        Dim REF As New ConnectionStrings

        Dim ConnectionsStringArray(10) As String

        ' Element 1 supplies the connection string.
        ConnectionsStringArray = REF.ReadAccessDBOwnerConnectionStrings

        Dim ErrorCode As Long
        Dim ColumnHeaderArray() As String

        Dim Adaptor As New OleDbDataAdapter

        Dim DS As New DataSet

        Dim sCon As OleDbConnection
        Dim cmdAddColumns As OleDbCommand
        Dim cmdColumnInfo As OleDbCommand
        Dim ColumnHeaderArrayUBound As Integer
        Dim sTable As String
        Dim JustCreatedTable As Boolean
        Dim ReturnString, sColumn As String

        sTable = "SalesLastItemNum"

        sCon = New OleDbConnection(ConnectionsStringArray(1))

        ' cmdColumnInfo is both the adapter's SELECT command and the ALTER runner.
        cmdColumnInfo = New OleDbCommand(sTable, sCon)
        cmdAddColumns = New OleDbCommand(sTable, sCon)

        cmdColumnInfo.Connection = sCon
        cmdAddColumns.Connection = sCon

        cmdColumnInfo.CommandText = "SELECT * FROM " & sTable
        Adaptor.SelectCommand = cmdColumnInfo
        DS.Clear()
        ErrorCode = 0

        ' The trailing space after "TotalSalesTax DOUBLE NOT NULL default 0" stays inside that
        ' fragment and does not affect the split.
        cmdAddColumns.CommandText = "CREATE TABLE SalesLastItemNum (" & _
        "AutoNumber COUNTER constraint AutoNumber PRIMARY KEY " & _
         " , SalesOrderNum TEXT(20)" & _
         " , LastItemNum LONG NOT NULL default 0" & _
         " , SalesOrderTotalCost DOUBLE NOT NULL default 0" & _
         " , TotalGrossProfit DOUBLE NOT NULL default 0" & _
         " , TotalSalesTax DOUBLE NOT NULL default 0 " & _
         " , AllItemsIssued LOGICAL NOT NULL" & _
         " , QBImportFlag1 LONG NOT NULL default 0" & _
         " , TxnID TEXT(31)" & _
         " , EditSequence TEXT(16)" & _
         " , PaidInFull LOGICAL NOT NULL" & _
         " , InvoiceNum TEXT(30)" & _
         " , SalesFooter LONGTEXT ) "
        'Need to parse cmdAdd text into array fields
        'Collect Schema Text for return paramater

        ColumnHeaderArray = cmdAddColumns.CommandText.Split(",")
        'want LAst element array values to remove last ) 
        ColumnHeaderArrayUBound = ColumnHeaderArray.GetUpperBound(0)
        ' " SalesFooter LONGTEXT ) " trims to 22 characters, and Mid keeps 21, giving "
        ' SalesFooter LONGTEXT".
        ColumnHeaderArray(ColumnHeaderArrayUBound) = Mid(ColumnHeaderArray(ColumnHeaderArrayUBound), 1, Len(Trim(ColumnHeaderArray(ColumnHeaderArrayUBound))) - 1)

        'GetDatabase Schema...
        Dim iColumnCount As Integer

        ' Returns "SalesLastItemNum" plus its twelve definitions, one per carriage-return line.
        If GlobalS.GetDatabaseSchema = True Then

            sColumn = sTable
            For iColumnCount = 1 To ColumnHeaderArrayUBound
                sColumn = sColumn & Chr(13) & ColumnHeaderArray(iColumnCount)
            Next
            Return sColumn
        End If

        Try

            ' A successful fill means the table exists in readable form, so the upgrade branch
            ' runs.
            Adaptor.Fill(DS, sTable)

        Catch Exp As Exception

            If TypeOf Exp Is OleDbException Then ErrorCode = CType(Exp, OleDbException).ErrorCode
            ' Other failures return their message and nothing is created or altered.
            If ErrorCode <> -2147217865 Then Return Exp.Message


        End Try


        ' Only this error code creates the table. Success takes the upgrade path.
        If ErrorCode = -2147217865 Then


            'Create Table OleDb

            Try
                sCon.Open()

            Catch ExpSql As Exception

                Return ExpSql.Message

            End Try

            Try
                ' The connection is closed before a CREATE failure message is returned.
                cmdAddColumns.ExecuteNonQuery()

            Catch exp As Exception

                sCon.Close()
                Return exp.Message

            End Try

            Try
                sCon.Close()

            Catch exp As Exception

            End Try


            ' A newly created table skips the upgrade steps and FixNulls.
            Return sTable & " Table = Created"

        Else

            Try
                ' Explicit open for the ALTER statements that follow.
                sCon.Open()
            Catch Expsql As Exception
                Return Expsql.Message
            End Try


            ReturnString = sTable & " Table"

            cmdColumnInfo.CommandText = "ALTER TABLE " & sTable & _
            " ADD AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  "
            Try
                ' The flag turns True when this ADD throws, which triggers the constraint-only
                ' attempt.
                cmdColumnInfo.ExecuteNonQuery()

                JustCreatedTable = False
            Catch ExpOleDb As Exception
                JustCreatedTable = True

            End Try

            If JustCreatedTable = False Then
                ReturnString = ReturnString & Chr(13) & "AutoNumber Field  " & "Added "
            End If


            If JustCreatedTable = True Then

                cmdColumnInfo.CommandText = "ALTER TABLE " & sTable & _
                " ADD constraint AutoNumber PRIMARY KEY (AutoNumber) "
                Try
                    cmdColumnInfo.ExecuteNonQuery()

                    JustCreatedTable = False
                Catch ExpOleDb As Exception
                    JustCreatedTable = True

                End Try

                If JustCreatedTable = False Then
                    ReturnString = ReturnString & Chr(13) & "AutoNumber Field PRIMARY KEY Added "
                End If

            End If

            'Create New Column for Each Header in Adaptor.Fill(DS, sTable)

            Dim i As Integer


            ' Runs i = 1 to 12. The final SalesFooter definition is LONGTEXT, so it is only ever
            ' added, never altered.
            For i = 1 To ColumnHeaderArrayUBound

                cmdColumnInfo.CommandText = "ALTER TABLE " & sTable & _
                " ADD " & ColumnHeaderArray(i)

                Try
                    cmdColumnInfo.ExecuteNonQuery()
                    JustCreatedTable = False
                Catch ExpOleDb As Exception
                    JustCreatedTable = True
                End Try


                If JustCreatedTable = False Then
                    ReturnString = ReturnString & Chr(13) & ColumnHeaderArray(i) & " Field  Added "
                End If


                ' Non-LONGTEXT columns whose ADD failed are reapplied with ALTER COLUMN, and that
                ' outcome is not reported.
                If InStr(ColumnHeaderArray(i), "LONGTEXT") = 0 Then

                    If JustCreatedTable = True Then
                        'Alter table beatifully
                        cmdColumnInfo.CommandText = "ALTER TABLE " & sTable & _
                        " ALTER COLUMN " & ColumnHeaderArray(i)

                        Try
                            cmdColumnInfo.ExecuteNonQuery()
                            JustCreatedTable = False
                        Catch ExpOleDb As Exception
                            JustCreatedTable = True

                        End Try

                    End If
                End If

            Next


            Try

                ' Closed before FixNulls, whose calls receive the shared command and adapter.
                sCon.Close()
            Catch EXP As Exception

            End Try

            ' The five columns passed here are the NOT NULL default 0 definitions, including
            ' QBImportFlag1 with its trailing digit.
            ReturnString = ReturnString & FixNulls(cmdColumnInfo, Adaptor, DS, sTable, "LastItemNum")
            ReturnString = ReturnString & FixNulls(cmdColumnInfo, Adaptor, DS, sTable, "SalesOrderTotalCost")
            ReturnString = ReturnString & FixNulls(cmdColumnInfo, Adaptor, DS, sTable, "TotalGrossProfit")
            ReturnString = ReturnString & FixNulls(cmdColumnInfo, Adaptor, DS, sTable, "TotalSalesTax")
            ReturnString = ReturnString & FixNulls(cmdColumnInfo, Adaptor, DS, sTable, "QBImportFlag1")

            ' Reports "NO Changes" only when nothing was appended by the ALTER steps or FixNulls.
            If ReturnString = sTable & " Table" Then
                ReturnString = sTable & " Table = NO Changes"
            End If
            Return ReturnString

        End If
    End Function

End Class
End Namespace
