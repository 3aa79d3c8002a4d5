' Each function checks one Access table through OleDb and creates or repairs it, using a
' connection string from ConnectionStrings.ReadAccessDBOwnerConnectionStrings. The function builds
' a CREATE TABLE statement and splits it on commas into column definitions. Those definitions feed
' three paths: a schema listing when GetDatabaseSchema is set, creation when filling the table
' fails with one particular error code, and otherwise a repair pass. The repair pass adds the key
' and each column, then runs FixNulls on one numeric column. The result is a report with one
' vbCr-separated line per change, or an error message.
Namespace PRIDANIA
Partial Public Class UpgradeAccessTableFields

    Function CheckLastRMATable() As String
        Dim TableName As String = "LastRMA"
        ' Return: TableName & " Table = Created" - if Table cannot be found
        ' Return: TableName & " Table     - if table needs repair
        ' Return: TableName & " Table = NO Changes" - if table is OK

        Dim w_DA As New OleDb.OleDbDataAdapter
        Dim w_DS As New DataSet
        Dim aryConStrings(10) As String
        'Define Connection classes

        Dim ConnectionStrings As New ConnectionStrings
        Dim Fields() As String
        Dim FieldsCount As Integer

        Dim LocalCon As OleDb.OleDbConnection
        Dim Command1, Command2 As OleDb.OleDbCommand
        Dim error_string As String
        Dim ErrorNum As Long = 0
        Dim NotTableAccessable As Boolean

        Dim loop1 As Integer
        Dim ReturnString As String

        ' Index 1 of the returned array is used for LastRMA. CheckRMATable uses index 3.
        aryConStrings = ConnectionStrings.ReadAccessDBOwnerConnectionStrings

        LocalCon = New OleDb.OleDbConnection(aryConStrings(1))
        Command1 = New OleDb.OleDbCommand(TableName, LocalCon)
        Command2 = New OleDb.OleDbCommand(TableName, LocalCon)

        Command1.Connection = LocalCon
        Command2.Connection = LocalCon

        ' Command1 is also the adapter's SelectCommand, so every later change to
        ' Command1.CommandText changes the text the adapter holds when it is passed to FixNulls.
        Command1.CommandText = "SELECT * FROM " & TableName
        w_DA.SelectCommand = Command1

        w_DS.Clear()

        'Check if Table is OK
        ErrorNum = 0

        Command2.CommandText = "CREATE TABLE LastRMA (AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  , LastRMANum LONG NOT NULL default 0 ) "
        ' Fields(0) holds "CREATE TABLE LastRMA (" plus the AutoNumber definition. Every later
        ' element is one column definition, which is why the loops start at 1 and AutoNumber is
        ' handled on its own.
        Fields = Command2.CommandText.Split(",")

        ' Here the split gives two elements, so FieldsCount is 1 and only LastRMANum is checked.
        FieldsCount = Fields.GetUpperBound(0)
        ' This strips the closing parenthesis from the last definition. " LastRMANum LONG NOT NULL
        ' default 0 ) " trims to a length L, and taking L-1 characters of the untrimmed text (its
        ' leading space included) yields " LastRMANum LONG NOT NULL default 0".
        Fields(FieldsCount) = Mid(Fields(FieldsCount), 1, Len(Trim(Fields(FieldsCount))) - 1)
        ' In schema mode the table name and each column definition are returned on separate lines,
        ' and the database is never touched.
        If GetDatabaseSchema Then

            ReturnString = TableName

            For loop1 = 1 To FieldsCount
                ReturnString = ReturnString & vbCr & Fields(loop1)
            Next

            Return ReturnString
        End If
        Try
            ' Fill opens and closes the closed connection itself. An empty table still succeeds
            ' and leads to the repair pass.
            w_DA.Fill(w_DS, TableName)
        Catch ex As Exception
            ' A non-OleDb exception leaves ErrorNum at 0, so its message is returned at once.
            If TypeOf ex Is OleDb.OleDbException Then ErrorNum = CType(ex, OleDb.OleDbException).ErrorCode
            If ErrorNum <> -2147217865 Then Return ex.Message
        End Try

        ' Only this error code from the fill leads to creating the table. A successful fill goes
        ' to the repair steps; any other failure has returned its message.
        If ErrorNum = -2147217865 Then
            Try
                LocalCon.Open()
            Catch ex As Exception
                error_string = ex.Message
                GoTo Lend
            End Try
            Try
                ' On failure the connection is closed before jumping to Lend, so the open
                ' connection is not left behind.
                Command2.ExecuteNonQuery()
            Catch ex As Exception
                LocalCon.Close()
                error_string = ex.Message
                GoTo Lend
            End Try
            Try
                LocalCon.Close()
            Catch ex As Exception

            End Try
            Return TableName & " Table = Created"
        End If

        Try

            ' The repair pass needs the connection open for the whole sequence of ALTER
            ' statements. It is closed again before FixNulls.
            LocalCon.Open()
        Catch ex As Exception
            error_string = ex.Message
            GoTo Lend
        End Try

        ReturnString = TableName & " Table"

        'Add AutoNumber  Field

        Command1.CommandText = "ALTER TABLE " & TableName & " ADD AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  "

        Try
            ' Any failure of this combined ADD, for whatever reason, triggers the constraint-only
            ' attempt below. Neither failure is reported.
            Command1.ExecuteNonQuery()
            NotTableAccessable = False
        Catch ex As Exception
            NotTableAccessable = True

        End Try

        If NotTableAccessable = False Then
            ReturnString = ReturnString & vbCr & "AutoNumber Field  Added "
        End If

        ' The constraint-only attempt runs only when the column could not be added together with
        ' its key.
        If NotTableAccessable Then
            'Add AutoNumber PRIMARY KEY
            Command1.CommandText = "ALTER TABLE " & TableName & " ADD constraint AutoNumber PRIMARY KEY (AutoNumber) "

            Try
                Command1.ExecuteNonQuery()
                NotTableAccessable = False
            Catch ex As Exception
                NotTableAccessable = True

            End Try

            If NotTableAccessable = False Then
                ReturnString = ReturnString & vbCr & "AutoNumber Field PRIMARY KEY Added "
            End If

        End If


        'Check each Field of table

        For loop1 = 1 To FieldsCount
            ' The same definition text from the CREATE statement, including NOT NULL and default,
            ' is reused for ADD and, if that fails, for ALTER COLUMN.
            Command1.CommandText = "ALTER TABLE " & TableName & " ADD " & Fields(loop1)


            Try
                Command1.ExecuteNonQuery()
                NotTableAccessable = False
            Catch ex As Exception
                NotTableAccessable = True
            End Try
            If NotTableAccessable = False Then
                ReturnString = ReturnString & vbCr & Fields(loop1) & " Field  Added "

            End If
            ' LONGTEXT definitions skip the ALTER COLUMN attempt, so an existing LONGTEXT column
            ' is left as it is.
            If InStr(Fields(loop1), "LONGTEXT") = 0 Then

                If NotTableAccessable Then
                    'Try to alter the existing column
                    Command1.CommandText = "ALTER TABLE " & TableName & " ALTER COLUMN " & Fields(loop1)
                    Try
                        ' A successful ALTER COLUMN adds nothing to the report, so a table whose
                        ' columns all exist can still end as "NO Changes".
                        Command1.ExecuteNonQuery()
                        NotTableAccessable = False
                    Catch ex As Exception
                        NotTableAccessable = True
                    End Try
                End If
            End If

        Next

        Try
            LocalCon.Close()
        Catch ex As Exception
        End Try

        ' FixNulls output is appended directly, so any line separator must come from FixNulls
        ' itself.
        ReturnString = ReturnString & FixNulls(Command1, w_DA, w_DS, TableName, "LastRMANum")

        ' If no step added text, the report is exactly "LastRMA Table" and is replaced with
        ' "LastRMA Table = NO Changes".
        If ReturnString = TableName & " Table" Then
            ReturnString = TableName & " Table = NO Changes"
        End If
        Return ReturnString
' Open and create failures jump here, and the exception message becomes the whole return value.
Lend:
        Return error_string

    End Function
    ''' <summary>
    ''' Same flow as CheckLastRMATable, applied to the RMA table with its own column list and
    ''' connection string.
    ''' </summary>
    Function CheckRMATable() As String
        Dim TableName As String = "RMA"
        ' Return: TableName & " Table = Created" - if Table cannot be found
        ' Return: TableName & " Table     - if table needs repair
        ' Return: TableName & " Table = NO Changes" - if table is OK

        Dim w_DA As New OleDb.OleDbDataAdapter
        Dim w_DS As New DataSet
        Dim aryConStrings(10) As String
        'Define Connection classes

        Dim ConnectionStrings As New ConnectionStrings
        Dim Fields() As String
        Dim FieldsCount As Integer

        Dim LocalCon As OleDb.OleDbConnection
        Dim Command1, Command2 As OleDb.OleDbCommand
        Dim error_string As String
        Dim ErrorNum As Long = 0
        Dim NotTableAccessable As Boolean

        Dim loop1 As Integer
        Dim ReturnString As String

        aryConStrings = ConnectionStrings.ReadAccessDBOwnerConnectionStrings


        ' Index 3 of the connection string array selects the database that holds RMA.
        LocalCon = New OleDb.OleDbConnection(aryConStrings(3))
        Command1 = New OleDb.OleDbCommand(TableName, LocalCon)
        Command2 = New OleDb.OleDbCommand(TableName, LocalCon)

        Command1.Connection = LocalCon
        Command2.Connection = LocalCon

        Command1.CommandText = "SELECT * FROM " & TableName
        w_DA.SelectCommand = Command1

        w_DS.Clear()

        'Check if Table is OK
        ErrorNum = 0

        ' The list has 25 definitions and none contains a comma inside its type, so the comma
        ' split yields exactly one element per column.
        Command2.CommandText = "CREATE TABLE RMA (AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  , RMANum TEXT(20) , RMAName TEXT(100) , RMAComment LONGTEXT , RMADateCreated  DATETIME  , CustomerName TEXT(60) , DueDate  DATETIME , UserDef1 TEXT(40) , UserDef2 TEXT(40) , UserDef3 TEXT(40) , UserDef4 TEXT(40) , SerialNum LONGTEXT , LogoImage LONGBINARY  , CustomerOrderNum  TEXT(20) , WorkStatus TEXT(20) , AssemblyNum TEXT(25) , AssemblyName TEXT(100) , RevNum TEXT(15) , ItemQty LONG NOT NULL default 0 , ItemComment LONGTEXT , WorkOrderTravelerNum TEXT(55) , ManfPartNum TEXT(40) , WO_Open_Closed TEXT(15) , WODateCreated  DATETIME , WODateClosed  DATETIME ) "
        Fields = Command2.CommandText.Split(",")

        ' The upper bound is 24, so the loops below visit RMANum through WODateClosed. AutoNumber
        ' in element 0 is handled separately.
        FieldsCount = Fields.GetUpperBound(0)
        ' The closing parenthesis is stripped from " WODateClosed  DATETIME ) ", leaving "
        ' WODateClosed  DATETIME".
        Fields(FieldsCount) = Mid(Fields(FieldsCount), 1, Len(Trim(Fields(FieldsCount))) - 1)

        If GetDatabaseSchema Then
            ReturnString = TableName
            For loop1 = 1 To FieldsCount
                ReturnString = ReturnString & vbCr & Fields(loop1)
            Next
            Return ReturnString
        End If

        Try
            w_DA.Fill(w_DS, TableName)
        Catch ex As Exception
            ' Only OleDb exceptions carry an ErrorCode. Any other exception, or any other code,
            ' returns its message without attempting creation.
            If TypeOf ex Is OleDb.OleDbException Then ErrorNum = CType(ex, OleDb.OleDbException).ErrorCode
            If ErrorNum <> -2147217865 Then Return ex.Message
        End Try

        ' Only this error code from the fill leads to creating the table. A successful fill goes
        ' to the repair steps; any other failure has returned its message.
        If ErrorNum = -2147217865 Then
            Try
                LocalCon.Open()
            Catch ex As Exception
                error_string = ex.Message
                GoTo Lend
            End Try
            Try
                ' RMA is created with every column at once, so a newly created table skips the
                ' repair pass and FixNulls.
                Command2.ExecuteNonQuery()
            Catch ex As Exception
                LocalCon.Close()
                error_string = ex.Message
                GoTo Lend
            End Try
            Try
                LocalCon.Close()
            Catch ex As Exception

            End Try
            Return TableName & " Table = Created"
        End If

        Try

            LocalCon.Open()
        Catch ex As Exception
            error_string = ex.Message
            GoTo Lend
        End Try

        ReturnString = TableName & " Table"

        'Add AutoNumber  Field

        Command1.CommandText = "ALTER TABLE " & TableName & " ADD AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  "

        Try
            ' An error here only selects the constraint-only attempt. The exception text is
            ' dropped.
            Command1.ExecuteNonQuery()
            NotTableAccessable = False
        Catch ex As Exception
            NotTableAccessable = True

        End Try

        If NotTableAccessable = False Then
            ReturnString = ReturnString & vbCr & "AutoNumber Field  Added "
        End If

        If NotTableAccessable Then
            'Add AutoNumber PRIMARY KEY
            Command1.CommandText = "ALTER TABLE " & TableName & " ADD constraint AutoNumber PRIMARY KEY (AutoNumber) "

            Try
                Command1.ExecuteNonQuery()
                NotTableAccessable = False
            Catch ex As Exception
                NotTableAccessable = True

            End Try

            If NotTableAccessable = False Then
                ReturnString = ReturnString & vbCr & "AutoNumber Field PRIMARY KEY Added "
            End If

        End If


        'Check each Field of table

        For loop1 = 1 To FieldsCount
            ' For RMA this runs 24 ADD statements in list order, and each success adds a "Field
            ' Added" line to the report.
            Command1.CommandText = "ALTER TABLE " & TableName & " ADD " & Fields(loop1)


            Try
                Command1.ExecuteNonQuery()
                NotTableAccessable = False
            Catch ex As Exception
                NotTableAccessable = True
            End Try
            If NotTableAccessable = False Then
                ReturnString = ReturnString & vbCr & Fields(loop1) & " Field  Added "

            End If
            ' RMAComment, SerialNum and ItemComment are the LONGTEXT columns that skip ALTER
            ' COLUMN. LogoImage as LONGBINARY is still altered.
            If InStr(Fields(loop1), "LONGTEXT") = 0 Then

                If NotTableAccessable Then
                    'Try to alter the existing column
                    Command1.CommandText = "ALTER TABLE " & TableName & " ALTER COLUMN " & Fields(loop1)
                    Try
                        Command1.ExecuteNonQuery()
                        NotTableAccessable = False
                    Catch ex As Exception
                        NotTableAccessable = True
                    End Try
                End If
            End If

        Next

        Try
            LocalCon.Close()
        Catch ex As Exception
        End Try

        ' ItemQty is the column passed to FixNulls for this table, matching its NOT NULL default 0
        ' definition.
        ReturnString = ReturnString & FixNulls(Command1, w_DA, w_DS, TableName, "ItemQty")

        ' A report still equal to "RMA Table" becomes "RMA Table = NO Changes".
        If ReturnString = TableName & " Table" Then
            ReturnString = TableName & " Table = NO Changes"
        End If
        Return ReturnString
Lend:
        ' Only open and create failures land here. Failures in the ALTER statements are swallowed,
        ' and the report is returned as built.
        Return error_string

    End Function
End Class
End Namespace
