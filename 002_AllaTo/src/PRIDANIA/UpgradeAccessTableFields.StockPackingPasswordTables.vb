' Checks four Access tables (LastStockNum, OrdersFromStockRoom, PackingList and Passwords) over
' OleDb. Each table is either created or brought up to the field list in its CREATE TABLE command,
' and the result comes back as a vbCr-separated report string. Every function follows the same
' order: read the DBOwner connection string, build the CREATE command, split it on commas into
' field definitions, then either return those definitions when GetDatabaseSchema is True or probe
' the table with a SELECT fill. A table-not-found error runs the CREATE command. An existing table
' instead gets ALTER TABLE ADD for the AutoNumber key and each field, with ALTER COLUMN as the
' fallback when an ADD fails, and the first three functions then pass their NOT NULL numeric
' columns to FixNulls.
Namespace PRIDANIA
Partial Public Class UpgradeAccessTableFields


#Region "Vic.Table"

    ''' <summary>
    ''' Returns one of these: the schema listing when GetDatabaseSchema is True; an exception
    ''' message; "LastStockNum Table = Created"; "LastStockNum Table = NO Changes"; or "LastStockNum
    ''' Table" followed by one vbCr line per change made, plus whatever FixNulls returns.
    ''' </summary>
    Public Function CheckLastStockNumTable() As String
        'Declare file variables
        Dim ConnectionW As String
        Dim ConnectionstringsAccess As New ConnectionStrings
        Dim Result As String = ""
        Dim SplitStringArray() As String = New String(10) {} 'Hold action items

        ' Only element 1 of the array returned by ReadAccessDBOwnerConnectionStrings is used, and
        ' that array replaces the one allocated above, so the read must yield at least two
        ' elements.
        SplitStringArray = CType(ConnectionstringsAccess.ReadAccessDBOwnerConnectionStrings, String())
        ConnectionW = SplitStringArray(1)  'DBOwner Password Database ConnectionString


        Dim TableName As String = "LastStockNum"

        Dim ACCESSda As New System.Data.OleDb.OleDbDataAdapter()
        Dim ACCESSds As New DataSet
        Dim ACCESSconn As New OleDb.OleDbConnection(ConnectionW)
        ' Both commands start with the bare table name as their text. ACCESScmd is reused for the
        ' SELECT probe and every ALTER statement, while UpgradeCmd only ever holds the CREATE
        ' statement.
        Dim ACCESScmd As New System.Data.OleDb.OleDbCommand(TableName, ACCESSconn)
        Dim UpgradeCmd As New System.Data.OleDb.OleDbCommand(TableName, ACCESSconn)
        Dim ErrorString As String
        Dim VariableLenth As Long
        Dim SplitStrings() As String
        Dim UBoundSplitStrings As Integer
        Dim DidNotWork As Boolean
        Dim I As Integer

        ACCESScmd.Connection = ACCESSconn
        UpgradeCmd.Connection = ACCESSconn
        ACCESScmd.CommandText = "SELECT * FROM " & TableName
        ACCESSda.SelectCommand = ACCESScmd
        ACCESSds.Clear()
        VariableLenth = 0

        ' This CREATE statement is the single source of the field list. The split below turns it
        ' into the definitions used both for the schema listing and for ALTER TABLE ADD or ALTER
        ' COLUMN, so a field written here is also added to existing tables on the next run.
        UpgradeCmd.CommandText = "CREATE TABLE LastStockNum (AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  , LastStockNum LONG NOT NULL default 0 ) "

        'Get list of NEW Fields from the CreateCmd Command
        SplitStrings = UpgradeCmd.CommandText.Split(",")
        ' Index 0 holds the CREATE header with the AutoNumber definition, and each later index
        ' holds one field definition, so no definition may itself contain a comma. Here there are
        ' two fragments and the upper bound is 1.
        UBoundSplitStrings = SplitStrings.GetUpperBound(0)
        ' Strips the closing parenthesis from the last fragment: Mid keeps the untrimmed text up
        ' to one character fewer than its trimmed length. For " LastStockNum LONG NOT NULL default
        ' 0 ) " Trim removes two spaces, so the last three characters " ) " are dropped, leaving "
        ' LastStockNum LONG NOT NULL default 0".
        SplitStrings(UBoundSplitStrings) = Mid(SplitStrings(UBoundSplitStrings), 1, Len(Trim(SplitStrings(UBoundSplitStrings))) - 1)

        ' Schema mode touches no database. It returns the table name and fragments 1 onward, one
        ' per vbCr line; index 0 is skipped because AutoNumber belongs to the CREATE header.
        If GetDatabaseSchema = True Then
            Result = TableName
            For I = 1 To UBoundSplitStrings
                Result &= vbCr & SplitStrings(I)
            Next
            Return Result
        End If

        Try
            ' The fill only tests whether the table exists. Any error other than
            ' table-not-found returns its message.
            ACCESSda.Fill(ACCESSds, TableName)
        Catch ex As Exception
            ' Only an OleDbException supplies a code. Any other exception leaves the value at 0
            ' and so returns its message on the next line, while a successful fill also leaves 0
            ' and sends control past the create block to the upgrade path.
            If TypeOf ex Is System.Data.OleDb.OleDbException Then VariableLenth = CType(ex, System.Data.OleDb.OleDbException).ErrorCode
            If VariableLenth <> -2147217865 Then Return ex.Message
        End Try

        '-2147217865 == Table Not Found Error
        If VariableLenth = -2147217865 Then
            ' Creation path: this method opens the connection itself only now, since Fill opens
            ' and closes a closed connection on its own. A failure to open or to create jumps to
            ' END_DEF with the message, and after a failed CREATE the connection is closed first.
            Try
                ACCESSconn.Open()
            Catch ex As Exception
                ErrorString = ex.Message
                GoTo END_DEF
            End Try
            Try
                UpgradeCmd.ExecuteNonQuery()
            Catch ex As Exception
                ACCESSconn.Close()
                ErrorString = ex.Message
                GoTo END_DEF
            End Try
            Try
                ACCESSconn.Close()
            Catch ex As Exception
            End Try
            ' A freshly created table returns at once, so neither the ALTER loop nor FixNulls runs
            ' on it.
            Return TableName & " Table = Created"
        End If

        ' Upgrade path for an existing table: the connection stays open through all ALTER
        ' statements and is closed before FixNulls is called.
        Try
            ACCESSconn.Open()
        Catch ex As Exception
            ErrorString = ex.Message
            GoTo END_DEF
        End Try

        ' This base text marks "nothing changed". Each successful statement appends a vbCr line,
        ' and the comparison before returning tells whether anything was appended.
        Result = TableName & " Table"

        'Add Autonumber Number PRIMARY KEY Field
        ACCESScmd.CommandText = "ALTER TABLE " & TableName & " ADD AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  "
        ' When the column already exists this ADD fails. The failure is not reported and only
        ' leads to the constraint-only attempt below.
        Try
            ACCESScmd.ExecuteNonQuery()
            DidNotWork = False
        Catch ex As Exception
            DidNotWork = True
        End Try
        If DidNotWork = False Then Result &= vbCr & "AutoNumber Field  Added "

        ' Second attempt: adds just the primary key constraint on the AutoNumber column. If this
        ' also fails, the table is left as it is and no line is written.
        If DidNotWork = True Then
            'Add Autonumber Number PRIMARY KEY Constraint
            ACCESScmd.CommandText = "ALTER TABLE " & TableName & " ADD constraint AutoNumber PRIMARY KEY (AutoNumber) "
            Try
                ACCESScmd.ExecuteNonQuery()
                DidNotWork = False
            Catch ex As Exception
                DidNotWork = True
            End Try
            If DidNotWork = False Then Result &= vbCr & "AutoNumber Field PRIMARY KEY Added "
        End If

        ' Each field definition is first tried as a new column. If the ADD fails, the same
        ' definition is sent as ALTER COLUMN so an existing column takes the defined type and
        ' size; that outcome is never written to Result, so a column changed this way still counts
        ' toward "NO Changes".
        For I = 1 To UBoundSplitStrings
            ACCESScmd.CommandText = "ALTER TABLE " & TableName & " ADD " & SplitStrings(I)
            Try
                ACCESScmd.ExecuteNonQuery()
                DidNotWork = False
            Catch ex As Exception
                DidNotWork = True
            End Try
            If DidNotWork = False Then Result &= vbCr & SplitStrings(I) & " Field  Added "

            ' A definition containing LONGTEXT is not altered after a failed ADD, so the existing
            ' column keeps its current definition.
            If InStr(SplitStrings(I), "LONGTEXT") = 0 Then  'Allready a  LONGTEXT Field
                If DidNotWork = True Then
                    ACCESScmd.CommandText = "ALTER TABLE " & TableName & " ALTER COLUMN " & SplitStrings(I)
                    Try
                        ACCESScmd.ExecuteNonQuery()
                        DidNotWork = False
                    Catch ex As Exception
                        DidNotWork = True
                    End Try
                End If
            End If
        Next

        Try
            ACCESSconn.Close()
        Catch ex As Exception
        End Try


        ' FixNulls gets the same command, adapter and dataset plus the column name. Whatever text
        ' it returns is appended, so it takes part in the NO Changes comparison below.
        Result &= FixNulls(ACCESScmd, ACCESSda, ACCESSds, TableName, "LastStockNum")
        If Result = TableName & " Table" Then Result = TableName & " Table = NO Changes"
        Return Result

' Shared exit for connection-open and CREATE failures: it returns only the exception message,
' without the table name.
END_DEF:
        Return ErrorString

    End Function

    ''' <summary>
    ''' Same sequence as CheckLastStockNumTable, applied to OrdersFromStockRoom. Its CREATE command
    ''' defines six fields after AutoNumber, so the split below gives an upper bound of 6.
    ''' </summary>
    Public Function CheckOrdersFromStockRoomTable() As String
        'Declare file variables
        Dim ConnectionW As String
        Dim ConnectionstringsAccess As New ConnectionStrings
        Dim Result As String = ""
        Dim SplitStringArray() As String = New String(10) {} 'Hold action items

        SplitStringArray = CType(ConnectionstringsAccess.ReadAccessDBOwnerConnectionStrings, String())
        ConnectionW = SplitStringArray(1)  'DBOwner Password Database ConnectionString


        Dim TableName As String = "OrdersFromStockRoom"

        Dim ACCESSda As New System.Data.OleDb.OleDbDataAdapter()
        Dim ACCESSds As New DataSet
        Dim ACCESSconn As New OleDb.OleDbConnection(ConnectionW)
        Dim ACCESScmd As New System.Data.OleDb.OleDbCommand(TableName, ACCESSconn)
        Dim UpgradeCmd As New System.Data.OleDb.OleDbCommand(TableName, ACCESSconn)
        Dim ErrorString As String
        Dim VariableLenth As Long
        Dim SplitStrings() As String
        Dim UBoundSplitStrings As Integer
        Dim DidNotWork As Boolean
        Dim I As Integer

        ACCESScmd.Connection = ACCESSconn
        UpgradeCmd.Connection = ACCESSconn
        ACCESScmd.CommandText = "SELECT * FROM " & TableName
        ACCESSda.SelectCommand = ACCESScmd
        ACCESSds.Clear()
        VariableLenth = 0

        ' Text fields carry sizes such as TEXT(25). If an existing column has a different size,
        ' its ADD fails and the ALTER COLUMN fallback tries to set the size given here.
        UpgradeCmd.CommandText = "CREATE TABLE OrdersFromStockRoom (AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  , UserName TEXT(25) , StockNum TEXT(25), ManfPartNum TEXT(40) , Qty LONG NOT NULL default 0 , DateRequested DATETIME , SupplierName TEXT(60) ) "

        'Get list of NEW Fields from the CreateCmd Command
        SplitStrings = UpgradeCmd.CommandText.Split(",")
        UBoundSplitStrings = SplitStrings.GetUpperBound(0)
        ' Same parenthesis trim: " SupplierName TEXT(60) ) " loses its last three characters and
        ' becomes " SupplierName TEXT(60)".
        SplitStrings(UBoundSplitStrings) = Mid(SplitStrings(UBoundSplitStrings), 1, Len(Trim(SplitStrings(UBoundSplitStrings))) - 1)

        If GetDatabaseSchema = True Then
            Result = TableName
            For I = 1 To UBoundSplitStrings
                Result &= vbCr & SplitStrings(I)
            Next
            Return Result
        End If

        Try
            ACCESSda.Fill(ACCESSds, TableName)
        Catch ex As Exception
            If TypeOf ex Is System.Data.OleDb.OleDbException Then VariableLenth = CType(ex, System.Data.OleDb.OleDbException).ErrorCode
            ' Any failure other than the table-not-found code ends the method here with the
            ' exception text, before this method has opened the connection.
            If VariableLenth <> -2147217865 Then Return ex.Message
        End Try

        '-2147217865 == Table Not Found Error
        If VariableLenth = -2147217865 Then
            Try
                ACCESSconn.Open()
            Catch ex As Exception
                ErrorString = ex.Message
                GoTo END_DEF
            End Try
            Try
                ' Runs the full CREATE statement, so the AutoNumber key and all six fields appear
                ' in one step.
                UpgradeCmd.ExecuteNonQuery()
            Catch ex As Exception
                ACCESSconn.Close()
                ErrorString = ex.Message
                GoTo END_DEF
            End Try
            Try
                ACCESSconn.Close()
            Catch ex As Exception
            End Try
            Return TableName & " Table = Created"
        End If

        Try
            ACCESSconn.Open()
        Catch ex As Exception
            ErrorString = ex.Message
            GoTo END_DEF
        End Try

        Result = TableName & " Table"

        'Add Autonumber Number PRIMARY KEY Field
        ACCESScmd.CommandText = "ALTER TABLE " & TableName & " ADD AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  "
        Try
            ACCESScmd.ExecuteNonQuery()
            DidNotWork = False
        Catch ex As Exception
            DidNotWork = True
        End Try
        If DidNotWork = False Then Result &= vbCr & "AutoNumber Field  Added "

        If DidNotWork = True Then
            'Add Autonumber Number PRIMARY KEY Constraint
            ACCESScmd.CommandText = "ALTER TABLE " & TableName & " ADD constraint AutoNumber PRIMARY KEY (AutoNumber) "
            Try
                ACCESScmd.ExecuteNonQuery()
                DidNotWork = False
            Catch ex As Exception
                DidNotWork = True
            End Try
            If DidNotWork = False Then Result &= vbCr & "AutoNumber Field PRIMARY KEY Added "
        End If

        ' No definition here contains LONGTEXT, so every field whose ADD fails, including the
        ' DATETIME and LONG ones, goes through the ALTER COLUMN fallback.
        For I = 1 To UBoundSplitStrings
            ACCESScmd.CommandText = "ALTER TABLE " & TableName & " ADD " & SplitStrings(I)
            Try
                ACCESScmd.ExecuteNonQuery()
                DidNotWork = False
            Catch ex As Exception
                DidNotWork = True
            End Try
            If DidNotWork = False Then Result &= vbCr & SplitStrings(I) & " Field  Added "

            If InStr(SplitStrings(I), "LONGTEXT") = 0 Then  'Allready a  LONGTEXT Field
                If DidNotWork = True Then
                    ACCESScmd.CommandText = "ALTER TABLE " & TableName & " ALTER COLUMN " & SplitStrings(I)
                    Try
                        ACCESScmd.ExecuteNonQuery()
                        DidNotWork = False
                    Catch ex As Exception
                        DidNotWork = True
                    End Try
                End If
            End If
        Next

        Try
            ACCESSconn.Close()
        Catch ex As Exception
        End Try


        ' Qty is the only NOT NULL column with a default among these fields, and it is the one
        ' column passed to FixNulls.
        Result &= FixNulls(ACCESScmd, ACCESSda, ACCESSds, TableName, "Qty")
        If Result = TableName & " Table" Then Result = TableName & " Table = NO Changes"
        Return Result

END_DEF:
        Return ErrorString

    End Function

    ''' <summary>
    ''' PackingList version of the same check. It has 24 fields after AutoNumber (upper bound 24
    ''' after the split), of which two are LONGTEXT and ten are NOT NULL numeric.
    ''' </summary>
    Public Function CheckPackingListTable() As String
        'Declare file variables
        Dim ConnectionW As String
        Dim ConnectionstringsAccess As New ConnectionStrings
        Dim Result As String = ""
        Dim SplitStringArray() As String = New String(10) {} 'Hold action items

        SplitStringArray = CType(ConnectionstringsAccess.ReadAccessDBOwnerConnectionStrings, String())
        ConnectionW = SplitStringArray(1)  'DBOwner Password Database ConnectionString


        Dim TableName As String = "PackingList"

        Dim ACCESSda As New System.Data.OleDb.OleDbDataAdapter()
        Dim ACCESSds As New DataSet
        Dim ACCESSconn As New OleDb.OleDbConnection(ConnectionW)
        Dim ACCESScmd As New System.Data.OleDb.OleDbCommand(TableName, ACCESSconn)
        Dim UpgradeCmd As New System.Data.OleDb.OleDbCommand(TableName, ACCESSconn)
        Dim ErrorString As String
        Dim VariableLenth As Long
        Dim SplitStrings() As String
        Dim UBoundSplitStrings As Integer
        Dim DidNotWork As Boolean
        Dim I As Integer

        ACCESScmd.Connection = ACCESSconn
        UpgradeCmd.Connection = ACCESSconn
        ACCESScmd.CommandText = "SELECT * FROM " & TableName
        ACCESSda.SelectCommand = ACCESScmd
        ACCESSds.Clear()
        VariableLenth = 0

        ' These definitions are sent verbatim in the ALTER statements and copied into the report
        ' lines, so spacing such as "PackagingType  TEXT(30)" shows up in the output unchanged.
        UpgradeCmd.CommandText = "CREATE TABLE PackingList (AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  , SalesOrderNum TEXT(20) , TotalNumOfBoxes LONG NOT NULL default 0 , BoxNum LONG NOT NULL default 0 , ItemNum LONG NOT NULL default 0 , BoxWeight DOUBLE NOT NULL default 0 , WeightUnits TEXT(10) , PackagingType  TEXT(30) , QtyOfPkgs LONG NOT NULL default 0 , QtyEachPkg LONG NOT NULL default 0 , ItemType TEXT(30) , StockNum TEXT(25) , TotalNumPiecesInBox LONG NOT NULL default 0 , ManfPartNum TEXT(40) , CustomerInternalPartNum TEXT(40) , PartDateCode TEXT(25) , SalesOrderQty LONG NOT NULL default 0 , CountryOfOriginCode TEXT(3) , BatchCode TEXT(25) , RevNum TEXT(15) , SalesOrderItemNum LONG NOT NULL default 0 , DateShipped DATETIME  , ShipToAddress LONGTEXT , SerialNumber LONGTEXT , QtyIssued LONG NOT NULL default 0  ) "


        'Get list of NEW Fields from the CreateCmd Command
        SplitStrings = UpgradeCmd.CommandText.Split(",")
        UBoundSplitStrings = SplitStrings.GetUpperBound(0)
        ' The last fragment " QtyIssued LONG NOT NULL default 0  ) " becomes " QtyIssued LONG NOT
        ' NULL default 0 " after its last three characters are cut.
        SplitStrings(UBoundSplitStrings) = Mid(SplitStrings(UBoundSplitStrings), 1, Len(Trim(SplitStrings(UBoundSplitStrings))) - 1)

        If GetDatabaseSchema = True Then
            Result = TableName
            For I = 1 To UBoundSplitStrings
                Result &= vbCr & SplitStrings(I)
            Next
            Return Result
        End If

        Try
            ACCESSda.Fill(ACCESSds, TableName)
        Catch ex As Exception
            If TypeOf ex Is System.Data.OleDb.OleDbException Then VariableLenth = CType(ex, System.Data.OleDb.OleDbException).ErrorCode
            ' A non-OleDb exception or a different error code returns the message here. Only the
            ' table-not-found code falls through to the create block.
            If VariableLenth <> -2147217865 Then Return ex.Message
        End Try

        '-2147217865 == Table Not Found Error
        If VariableLenth = -2147217865 Then
            Try
                ACCESSconn.Open()
            Catch ex As Exception
                ErrorString = ex.Message
                GoTo END_DEF
            End Try
            Try
                UpgradeCmd.ExecuteNonQuery()
            Catch ex As Exception
                ACCESSconn.Close()
                ErrorString = ex.Message
                GoTo END_DEF
            End Try
            Try
                ACCESSconn.Close()
            Catch ex As Exception
            End Try
            ' The return text names the table and says it was created. No field lines follow,
            ' since every field came from the CREATE statement.
            Return TableName & " Table = Created"
        End If

        Try
            ACCESSconn.Open()
        Catch ex As Exception
            ErrorString = ex.Message
            GoTo END_DEF
        End Try

        Result = TableName & " Table"

        'Add Autonumber Number PRIMARY KEY Field
        ACCESScmd.CommandText = "ALTER TABLE " & TableName & " ADD AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  "
        Try
            ACCESScmd.ExecuteNonQuery()
            DidNotWork = False
        Catch ex As Exception
            DidNotWork = True
        End Try
        If DidNotWork = False Then Result &= vbCr & "AutoNumber Field  Added "

        If DidNotWork = True Then
            'Add Autonumber Number PRIMARY KEY Constraint
            ACCESScmd.CommandText = "ALTER TABLE " & TableName & " ADD constraint AutoNumber PRIMARY KEY (AutoNumber) "
            Try
                ACCESScmd.ExecuteNonQuery()
                DidNotWork = False
            Catch ex As Exception
                DidNotWork = True
            End Try
            If DidNotWork = False Then Result &= vbCr & "AutoNumber Field PRIMARY KEY Added "
        End If

        For I = 1 To UBoundSplitStrings
            ACCESScmd.CommandText = "ALTER TABLE " & TableName & " ADD " & SplitStrings(I)
            Try
                ACCESScmd.ExecuteNonQuery()
                DidNotWork = False
            Catch ex As Exception
                DidNotWork = True
            End Try
            If DidNotWork = False Then Result &= vbCr & SplitStrings(I) & " Field  Added "

            ' ShipToAddress and SerialNumber are LONGTEXT, so after a failed ADD they are skipped,
            ' and only the other 22 definitions get the ALTER COLUMN attempt.
            If InStr(SplitStrings(I), "LONGTEXT") = 0 Then  'Allready a  LONGTEXT Field
                If DidNotWork = True Then
                    ACCESScmd.CommandText = "ALTER TABLE " & TableName & " ALTER COLUMN " & SplitStrings(I)
                    Try
                        ACCESScmd.ExecuteNonQuery()
                        DidNotWork = False
                    Catch ex As Exception
                        DidNotWork = True
                    End Try
                End If
            End If
        Next

        Try
            ACCESSconn.Close()
        Catch ex As Exception
        End Try


        ' There is one FixNulls call per NOT NULL numeric column of the CREATE command: nine LONG
        ' columns plus BoxWeight as DOUBLE. A NOT NULL column added to the CREATE text later is
        ' only passed to FixNulls if it gets its own call here.
        Result &= FixNulls(ACCESScmd, ACCESSda, ACCESSds, TableName, "TotalNumOfBoxes")
        Result &= FixNulls(ACCESScmd, ACCESSda, ACCESSds, TableName, "BoxNum")
        Result &= FixNulls(ACCESScmd, ACCESSda, ACCESSds, TableName, "ItemNum")
        Result &= FixNulls(ACCESScmd, ACCESSda, ACCESSds, TableName, "BoxWeight")
        Result &= FixNulls(ACCESScmd, ACCESSda, ACCESSds, TableName, "QtyOfPkgs")
        Result &= FixNulls(ACCESScmd, ACCESSda, ACCESSds, TableName, "QtyEachPkg")
        Result &= FixNulls(ACCESScmd, ACCESSda, ACCESSds, TableName, "TotalNumPiecesInBox")
        Result &= FixNulls(ACCESScmd, ACCESSda, ACCESSds, TableName, "SalesOrderQty")
        Result &= FixNulls(ACCESScmd, ACCESSda, ACCESSds, TableName, "SalesOrderItemNum")
        Result &= FixNulls(ACCESScmd, ACCESSda, ACCESSds, TableName, "QtyIssued")

        ' Matches only when no ALTER line and no FixNulls text was appended after the base
        ' "PackingList Table".
        If Result = TableName & " Table" Then Result = TableName & " Table = NO Changes"
        Return Result

END_DEF:
        Return ErrorString

    End Function

    ''' <summary>
    ''' Passwords version. EmployeeName, PasswordW and ECOSignOffPasswordW are TEXT, and every other
    ''' field after AutoNumber is a LOGICAL NOT NULL flag. Unlike the other three functions it calls
    ''' no FixNulls, and it keeps LOGICAL fields out of the ALTER COLUMN fallback.
    ''' </summary>
    Public Function CheckPasswordsTable() As String
        'Declare file variables
        Dim ConnectionW As String
        Dim ConnectionstringsAccess As New ConnectionStrings
        Dim Result As String = ""
        Dim SplitStringArray() As String = New String(10) {} 'Hold action items

        SplitStringArray = CType(ConnectionstringsAccess.ReadAccessDBOwnerConnectionStrings, String())
        ConnectionW = SplitStringArray(1)  'DBOwner Password Database ConnectionString


        Dim TableName As String = "Passwords"

        Dim ACCESSda As New System.Data.OleDb.OleDbDataAdapter()
        Dim ACCESSds As New DataSet
        Dim ACCESSconn As New OleDb.OleDbConnection(ConnectionW)
        Dim ACCESScmd As New System.Data.OleDb.OleDbCommand(TableName, ACCESSconn)
        Dim UpgradeCmd As New System.Data.OleDb.OleDbCommand(TableName, ACCESSconn)
        Dim ErrorString As String
        Dim VariableLenth As Long
        Dim SplitStrings() As String
        Dim UBoundSplitStrings As Integer
        Dim DidNotWork As Boolean
        Dim I As Integer

        ACCESScmd.Connection = ACCESSconn
        UpgradeCmd.Connection = ACCESSconn
        ACCESScmd.CommandText = "SELECT * FROM " & TableName
        ACCESSda.SelectCommand = ACCESScmd
        ACCESSds.Clear()
        VariableLenth = 0

        ' The statement is built from concatenated pieces. Every piece but the last must end with
        ' " , " so that the comma split yields one field per fragment, and the final ") " piece
        ' supplies the parenthesis that the trim step removes.
        UpgradeCmd.CommandText = "CREATE TABLE Passwords " & _
                            "(AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  , " & _
                            "EmployeeName TEXT(25) , " & _
                            "PasswordW TEXT(30) , " & _
                            "SalesNew LOGICAL NOT NULL , " & _
                            "SalesAddLineItem  LOGICAL NOT NULL , " & _
                            "SalesEditLineItem LOGICAL NOT NULL , " & _
                            "SalesDeleteLineItem  LOGICAL NOT NULL , " & _
                            "SalesCancelSalesOrder LOGICAL NOT NULL , " & _
                            "SalesReportGrossProfit LOGICAL NOT NULL , " & _
                            "PurchaseNew LOGICAL NOT NULL , " & _
                            "PurchaseAddLineItem LOGICAL NOT NULL  , " & _
                            "PurchaseEditLineItem LOGICAL NOT NULL , " & _
                            "PurchaseDeleteLineItem LOGICAL NOT NULL , " & _
                            "PurchaseReceiveLineItem LOGICAL NOT NULL , " & _
                            "PurchaseAddOldPo  LOGICAL NOT NULL , " & _
                            "PurchaseCancelPo  LOGICAL NOT NULL , " & _
                            "PurchaseReport LOGICAL NOT NULL , " & _
                            "CustomerAdd LOGICAL NOT NULL , " & _
                            "CustomerEdit LOGICAL NOT NULL , " & _
                            "CustomerDelete LOGICAL NOT NULL , " & _
                            "VendorAdd LOGICAL NOT NULL , " & _
                            "VendorEdit LOGICAL NOT NULL , " & _
                            "VendorDelete LOGICAL NOT NULL , " & _
                            "EmployeeAdd LOGICAL NOT NULL , " & _
                            "EmployeeEdit LOGICAL NOT NULL , " & _
                            "EmployeeDelete LOGICAL NOT NULL , " & _
                            "EmployeeLabels LOGICAL NOT NULL , " & _
                            "InvAdd LOGICAL NOT NULL , " & _
                            "InvEdit LOGICAL NOT NULL , " & _
                            "InvDelete LOGICAL NOT NULL , " & _
                            "InvCalcValue LOGICAL NOT NULL , " & _
                            "InvReport LOGICAL NOT NULL , " & _
                            "InvTakePicture LOGICAL NOT NULL , " & _
                            "InvPrintLabels LOGICAL NOT NULL , " & _
                            "UtilityConfig LOGICAL NOT NULL , " & _
                            "UtilityChangeLastPoNum LOGICAL NOT NULL , " & _
                            "UtilityChangeLastSONum LOGICAL NOT NULL , " & _
                            "UtilityChangeLastInv LOGICAL NOT NULL , " & _
                            "UtilityChangeLastWO LOGICAL NOT NULL , " & _
                            "AssyNew LOGICAL NOT NULL , " & _
                            "AssyEdit LOGICAL NOT NULL , " & _
                            "AssyDelete LOGICAL NOT NULL , " & _
                            "WONew LOGICAL NOT NULL , " & _
                            "WOEdit LOGICAL NOT NULL , " & _
                            "WODelete  LOGICAL NOT NULL , " & _
                            "WOTransfer  LOGICAL NOT NULL , " & _
                            "WOPrintLabels LOGICAL NOT NULL , " & _
                            "WOPrintShort LOGICAL NOT NULL , " & _
                            "PlanNew LOGICAL NOT NULL , " & _
                            "PlanDelete  LOGICAL NOT NULL , " & _
                            "PlanShort LOGICAL NOT NULL , " & _
                            "BONew LOGICAL NOT NULL , " & _
                            "BOEdit LOGICAL NOT NULL , " & _
                            "BODelete LOGICAL NOT NULL , " & _
                            "BOCreatePurchase LOGICAL NOT NULL , " & _
                            "BODeletePurchase LOGICAL NOT NULL , " & _
                            "BOEmailPurchase LOGICAL NOT NULL , " & _
                            "ECOCreateNew LOGICAL NOT NULL , " & _
                            "ECOEdit LOGICAL NOT NULL , " & _
                            "ECODelete LOGICAL NOT NULL , " & _
                            "ECOSignOff LOGICAL NOT NULL , " & _
                            "ECOSignOffPasswordW TEXT(30) , " & _
                            "BarcodeRequisition LOGICAL NOT NULL , " & _
                            "ManualRequisition LOGICAL NOT NULL , " & _
                            "UploadRemoteData LOGICAL NOT NULL " & _
                            ") "


        'Get list of NEW Fields from the CreateCmd Command
        SplitStrings = UpgradeCmd.CommandText.Split(",")
        UBoundSplitStrings = SplitStrings.GetUpperBound(0)
        ' The last fragment " UploadRemoteData LOGICAL NOT NULL ) " becomes " UploadRemoteData
        ' LOGICAL NOT NULL".
        SplitStrings(UBoundSplitStrings) = Mid(SplitStrings(UBoundSplitStrings), 1, Len(Trim(SplitStrings(UBoundSplitStrings))) - 1)

        ' In schema mode the listing covers all flags in CREATE order, so a new flag appears here
        ' as soon as it is written into the command above.
        If GetDatabaseSchema = True Then
            Result = TableName
            For I = 1 To UBoundSplitStrings
                Result &= vbCr & SplitStrings(I)
            Next
            Return Result
        End If

        Try
            ACCESSda.Fill(ACCESSds, TableName)
        Catch ex As Exception
            If TypeOf ex Is System.Data.OleDb.OleDbException Then VariableLenth = CType(ex, System.Data.OleDb.OleDbException).ErrorCode
            ' Error handling matches the other tables: any failure other than table-not-found
            ' returns its message at once.
            If VariableLenth <> -2147217865 Then Return ex.Message
        End Try

        '-2147217865 == Table Not Found Error
        If VariableLenth = -2147217865 Then
            Try
                ACCESSconn.Open()
            Catch ex As Exception
                ErrorString = ex.Message
                GoTo END_DEF
            End Try
            Try
                UpgradeCmd.ExecuteNonQuery()
            Catch ex As Exception
                ACCESSconn.Close()
                ErrorString = ex.Message
                GoTo END_DEF
            End Try
            Try
                ACCESSconn.Close()
            Catch ex As Exception
            End Try
            ' A new Passwords table returns with all flags created by the single CREATE statement.
            Return TableName & " Table = Created"
        End If

        Try
            ACCESSconn.Open()
        Catch ex As Exception
            ErrorString = ex.Message
            GoTo END_DEF
        End Try

        Result = TableName & " Table"

        'Add Autonumber Number PRIMARY KEY Field
        ACCESScmd.CommandText = "ALTER TABLE " & TableName & " ADD AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  "
        Try
            ACCESScmd.ExecuteNonQuery()
            DidNotWork = False
        Catch ex As Exception
            DidNotWork = True
        End Try
        ' A successful ADD of the key column is reported as its own line, distinct from the
        ' constraint-only line below.
        If DidNotWork = False Then Result &= vbCr & "AutoNumber Field  Added "

        If DidNotWork = True Then
            'Add Autonumber Number PRIMARY KEY Constraint
            ACCESScmd.CommandText = "ALTER TABLE " & TableName & " ADD constraint AutoNumber PRIMARY KEY (AutoNumber) "
            Try
                ACCESScmd.ExecuteNonQuery()
                DidNotWork = False
            Catch ex As Exception
                DidNotWork = True
            End Try
            If DidNotWork = False Then Result &= vbCr & "AutoNumber Field PRIMARY KEY Added "
        End If

        For I = 1 To UBoundSplitStrings
            ' Each flag missing from an existing table is added here with its NOT NULL definition.
            ' A flag that is already present fails the ADD, and nothing is reported for it.
            ACCESScmd.CommandText = "ALTER TABLE " & TableName & " ADD " & SplitStrings(I)
            Try
                ACCESScmd.ExecuteNonQuery()
                DidNotWork = False
            Catch ex As Exception
                DidNotWork = True
            End Try
            If DidNotWork = False Then Result &= vbCr & SplitStrings(I) & " Field  Added "

            ' Only the three TEXT definitions can reach the ALTER COLUMN fallback, because LOGICAL
            ' is excluded alongside LONGTEXT and existing flag columns are therefore never
            ' redefined. The trailing comment names only LONGTEXT, but the test covers both.
            If InStr(SplitStrings(I), "LONGTEXT") = 0 And InStr(SplitStrings(I), "LOGICAL") = 0 Then  'Allready a  LONGTEXT Field
                If DidNotWork = True Then
                    ACCESScmd.CommandText = "ALTER TABLE " & TableName & " ALTER COLUMN " & SplitStrings(I)
                    Try
                        ACCESScmd.ExecuteNonQuery()
                        DidNotWork = False
                    Catch ex As Exception
                        DidNotWork = True
                    End Try
                End If
            End If
        Next

        ' No FixNulls call follows, so the report holds only the AutoNumber and field-add lines.
        Try
            ACCESSconn.Close()
        Catch ex As Exception
        End Try

        ' Matches only when neither the key step nor any field ADD succeeded.
        If Result = TableName & " Table" Then Result = TableName & " Table = NO Changes"
        Return Result

END_DEF:
        ' Shared exit for open and CREATE failures, returning the exception message alone.
        Return ErrorString

    End Function

#End Region

End Class
End Namespace
