Option Strict Off
Option Explicit On

Imports System.Math
Imports VB = Microsoft.VisualBasic
Imports System.Data.OleDb
Imports VB6 = Microsoft.VisualBasic.Compatibility
Namespace PRIDANIA
Partial Public Class UpgradeSQLTableFields

    ''' <summary>
    ''' Creates LastShoppingCartOrderNum when it is missing, otherwise adds or alters each column.
    ''' Returns a vbCr-separated report, the column layout when GlobalS.GetDatabaseSchema is set, or
    ''' an error message.
    ''' </summary>
    Public Function CheckLastShoppingCartOrderNumTable() As String

        Dim ParameterCollectionIndex As Integer
        Dim strResponse As String
        Dim Conn As System.Data.SqlClient.SqlConnection
        Dim WholeSaleConnectionStrings() As String = New String(10) {}
        Dim lngErrNumber As Long ' longer than Err.Number to make compatible with Access
        Dim blnOptionalFieldsAdded As Boolean
        Dim iniObj As New ConnectionStrings

        'Get the DBOwner Connection String 
        WholeSaleConnectionStrings = iniObj.ReadSQLDBOwnerConnectionStrings()

        Dim NewTable As String = "LastShoppingCartOrderNum"

        'Create Data Adapter To Work With Data
        Dim da As New System.Data.SqlClient.SqlDataAdapter
        'Create DataSet
        Dim ds As New DataSet

        'Set Connection
        Conn = New System.Data.SqlClient.SqlConnection(WholeSaleConnectionStrings(1)) 'WS.MDF WS_log.LDF in DBOwner connectionstring

        'Declare Insert Database Objects
        Dim cmd As System.Data.SqlClient.SqlCommand = _
           New System.Data.SqlClient.SqlCommand(NewTable, Conn)
        ' cmdAlter keeps the full CREATE script, while cmd serves the SELECT for the adapter and
        ' is reused below for each ADD and ALTER COLUMN.
        Dim cmdAlter As New System.Data.SqlClient.SqlCommand(NewTable, Conn)

        cmd.Connection = Conn   'from above
        cmdAlter.Connection = Conn  'from above

        'Set "SELECT * from "table name"
        cmd.CommandText = "SELECT * FROM " & NewTable

        'Select Database Information.
        da.SelectCommand = cmd

        ds.Clear()

        ' Stays 0 when Fill succeeds, which leaves the table counted as existing.
        lngErrNumber = 0

        ' The column list is parsed by splitting on commas, so every comma shifts the word indices
        ' used below, including the one inside IDENTITY(1,1). CREATE names the WholeSale_Sql
        ' database, but SELECT and ALTER use the bare table name, which resolves in the
        ' connection's default database.
        Dim MissingTableScript As String = "CREATE TABLE WholeSale_Sql.dbo.LastShoppingCartOrderNum (AutoNumber int IDENTITY(1,1) NOT NULL PRIMARY KEY  , LastCustomerOrderNum INT NOT NULL default 0 ) "
        cmdAlter.CommandText = MissingTableScript
        ' Gives three pieces: "...(AutoNumber int IDENTITY(1", "1) NOT NULL PRIMARY KEY  " and "
        ' LastCustomerOrderNum INT NOT NULL default 0 ) ", so n = 2.
        Dim words As String() = cmdAlter.CommandText.Split(New Char() {","c})
        Dim n As Integer = words.GetUpperBound(0) 'Get Last Parameter in array
        words(n) = Mid(words(n), 1, Len(Trim(words(n))) - 1) 'Remove last ) from last parameter
        ' words(0) and words(1) are the key column cut at the comma inside IDENTITY(1,1). Every
        ' loop starts at 2, so the key column is never added or altered.
        words(0) = words(0) + "," + words(1) 'Connect Table Name to rest of array, because it is seperated by (
        ' Index 2 is this column's place in the split. The CREATE script keeps its unnamed
        ' "default 0"; only the ADD, ALTER and layout text use this named DEFAULT (0) form.
        words(2) = " LastCustomerOrderNum int" & " NOT NULL CONSTRAINT " & "LastCustomerOrderNum " & "DEFAULT (0)"


        ' Everything above this line is run every time this table is looked at

        'Return the table layout only
        If GlobalS.GetDatabaseSchema Then
            ' The layout is built from the parsed words alone and returned before any database
            ' access.
            strResponse = words(0)
            For ParameterCollectionIndex = 2 To n
                strResponse = strResponse & vbCr & words(ParameterCollectionIndex)
            Next
            Return strResponse
        End If

        'Fill dataadapter
        Try
            ' Fill opens and closes Conn itself when it is closed, so Conn is closed again
            ' afterwards and must be opened below.
            da.Fill(ds, NewTable)
        Catch ex As Exception
            If TypeOf ex Is System.Data.SqlClient.SqlException Then lngErrNumber = CType(ex, System.Data.SqlClient.SqlException).Number
            If lngErrNumber <> 208 Then Return ex.Message
        End Try

        'test ability of SQL to connect to SQL database 
        Dim TableExists As Boolean
        ' 1146 is if Access, 208 is for Sql
        If lngErrNumber = 208 Then 'missing table set tableexists false

            ' 208 is SQL Server's "invalid object name". Any other Fill error, such as a failed
            ' login, has returned its message.
            TableExists = False

        Else ' table exists is true
            TableExists = True

        End If

        If TableExists = False Then 'Table Does Not Exist So Add it

            'Table does not exist so create it
            Try
                Conn.Open()
            Catch ex As Exception
                CheckLastShoppingCartOrderNumTable = ex.Message
                Exit Function
            End Try

            'TableExists to catch Sql Error.
            Try
                ' Split worked on a copy, so CommandText here is still the unchanged CREATE
                ' script.
                cmdAlter.ExecuteNonQuery()
            Catch exSQL As Exception
                Conn.Close()

                CheckLastShoppingCartOrderNumTable = exSQL.Message

                Exit Function 'quite testing for primary keys and indexes because the table does not exist
            End Try

            'Clear Reference
            Try
                Conn.Close()
            Catch exSQL As Exception
            End Try

            ' The column loop is skipped because the CREATE script already defines every column.
            Return NewTable & " Table = " & "Created"
        Else 'table exists
            'Table does exist so only add missing fields and set length and type of existing table's fields

            Try
                Conn.Open()
            Catch ex As Exception
                CheckLastShoppingCartOrderNumTable = ex.Message
                Exit Function
            End Try

            'Set Response From Check.
            strResponse = NewTable & " Table"

            'Check for missing fields and/or changed field length from above.
            'Returns strResponse
            For ParameterCollectionIndex = 2 To n ' parameter zero holds table name

                'Get SQL Statement to Add fields to existing table.
                cmd.CommandText = "ALTER TABLE " & NewTable & " ADD " & words(ParameterCollectionIndex)
                Try

                    ' ADD succeeds only for a missing column. Any failure, not only a duplicate
                    ' name, is treated as an existing column and sent to ALTER COLUMN.
                    cmd.ExecuteNonQuery()
                    'Optional Inventory Fields Added
                    blnOptionalFieldsAdded = False
                Catch exField As Exception
                    blnOptionalFieldsAdded = True
                End Try

                ' Only successful ADDs are written to the report; ALTER outcomes never change
                ' strResponse.
                If blnOptionalFieldsAdded = False Then

                    'Add Field Response to strResponse
                    strResponse = strResponse & vbCr & words(ParameterCollectionIndex) & " Field  Added "

                End If

                'Only set each fields type and length if a new field was not added above.
                If blnOptionalFieldsAdded = True Then 'existing field 
                    'Change Field Type And Length.
                    cmd.CommandText = "ALTER TABLE " & NewTable & " ALTER COLUMN " & AlterColumnText(words(ParameterCollectionIndex))
                    Try
                        ' Runs only after a failed ADD.
                        cmd.ExecuteNonQuery()
                        'Table Changes To Field Made Successfuly 
                        blnOptionalFieldsAdded = False
                    Catch exType As Exception
                        'Field Exists so this was not successful
                        blnOptionalFieldsAdded = True
                    End Try
                End If

                'Drop Contraint
                DropConstraint(words(ParameterCollectionIndex), NewTable, cmd, strResponse)

            Next

        End If

        'Clear Reference
        Try
            ' The create path and the error exits return before this point and close Conn
            ' themselves.
            Conn.Close()
        Catch er As Exception
        End Try

        'Set Return to Class.
        If strResponse = NewTable & " Table" Then
            ' An unchanged header means the loop added nothing to the report.
            strResponse = NewTable & " Table = " & "NO Changes"
        End If
        Return strResponse
    End Function

    ''' <summary>
    ''' Same steps as CheckLastShoppingCartOrderNumTable, for LastStockNum.
    ''' </summary>
    Public Function CheckLastStockNumTable() As String

        Dim ParameterCollectionIndex As Integer
        Dim strResponse As String
        Dim Conn As System.Data.SqlClient.SqlConnection
        Dim WholeSaleConnectionStrings() As String = New String(10) {}
        Dim lngErrNumber As Long ' longer than Err.Number to make compatible with Access
        Dim blnOptionalFieldsAdded As Boolean
        Dim iniObj As New ConnectionStrings

        'Get the DBOwner Connection String 
        WholeSaleConnectionStrings = iniObj.ReadSQLDBOwnerConnectionStrings()

        Dim NewTable As String = "LastStockNum"

        'Create Data Adapter To Work With Data
        Dim da As New System.Data.SqlClient.SqlDataAdapter
        'Create DataSet
        Dim ds As New DataSet

        'Set Connection
        Conn = New System.Data.SqlClient.SqlConnection(WholeSaleConnectionStrings(1)) 'WS.MDF WS_log.LDF in DBOwner connectionstring

        'Declare Insert Database Objects
        Dim cmd As System.Data.SqlClient.SqlCommand = _
           New System.Data.SqlClient.SqlCommand(NewTable, Conn)
        Dim cmdAlter As New System.Data.SqlClient.SqlCommand(NewTable, Conn)

        cmd.Connection = Conn   'from above
        cmdAlter.Connection = Conn  'from above

        'Set "SELECT * from "table name"
        cmd.CommandText = "SELECT * FROM " & NewTable

        'Select Database Information.
        da.SelectCommand = cmd

        ds.Clear()

        lngErrNumber = 0

        Dim MissingTableScript As String = "CREATE TABLE WholeSale_Sql.dbo.LastStockNum (AutoNumber int IDENTITY(1,1) NOT NULL PRIMARY KEY  , LastStockNum INT NOT NULL default 0 ) "
        cmdAlter.CommandText = MissingTableScript
        ' Three pieces again, with the key column split at IDENTITY(1,1), so n = 2.
        Dim words As String() = cmdAlter.CommandText.Split(New Char() {","c})
        Dim n As Integer = words.GetUpperBound(0) 'Get Last Parameter in array
        words(n) = Mid(words(n), 1, Len(Trim(words(n))) - 1) 'Remove last ) from last parameter
        words(0) = words(0) + "," + words(1) 'Connect Table Name to rest of array, because it is seperated by (
        ' Index 2 is the LastStockNum column, whose name matches the table's name; ALTER TABLE
        ' LastStockNum ADD LastStockNum is intended.
        words(2) = " LastStockNum" & " int NOT NULL CONSTRAINT " & "LastStockNumDefault " & "DEFAULT (0)"


        ' Everything above this line is run every time this table is looked at

        'Return the table layout only
        If GlobalS.GetDatabaseSchema Then
            strResponse = words(0)
            For ParameterCollectionIndex = 2 To n
                strResponse = strResponse & vbCr & words(ParameterCollectionIndex)
            Next
            Return strResponse
        End If

        'Fill dataadapter
        Try
            ' Fill leaves Conn closed; it is opened explicitly below.
            da.Fill(ds, NewTable)
        Catch ex As Exception
            If TypeOf ex Is System.Data.SqlClient.SqlException Then lngErrNumber = CType(ex, System.Data.SqlClient.SqlException).Number
            If lngErrNumber <> 208 Then Return ex.Message
        End Try

        'test ability of SQL to connect to SQL database 
        Dim TableExists As Boolean
        ' 1146 is if Access, 208 is for Sql
        If lngErrNumber = 208 Then 'missing table set tableexists false

            ' Only error 208 means missing; any other Fill error has returned its message.
            TableExists = False

        Else ' table exists is true
            TableExists = True

        End If

        If TableExists = False Then 'Table Does Not Exist So Add it

            'Table does not exist so create it
            Try
                Conn.Open()
            Catch ex As Exception
                CheckLastStockNumTable = ex.Message
                Exit Function
            End Try

            'TableExists to catch Sql Error.
            Try
                cmdAlter.ExecuteNonQuery()
            Catch exSQL As Exception
                Conn.Close()

                CheckLastStockNumTable = exSQL.Message

                Exit Function 'quite testing for primary keys and indexes because the table does not exist
            End Try

            'Clear Reference
            Try
                Conn.Close()
            Catch exSQL As Exception
            End Try

            Return NewTable & " Table = " & "Created"
        Else 'table exists
            'Table does exist so only add missing fields and set length and type of existing table's fields

            Try
                Conn.Open()
            Catch ex As Exception
                CheckLastStockNumTable = ex.Message
                Exit Function
            End Try

            'Set Response From Check.
            strResponse = NewTable & " Table"

            'Check for missing fields and/or changed field length from above.
            'Returns strResponse
            For ParameterCollectionIndex = 2 To n ' parameter zero holds table name

                'Get SQL Statement to Add fields to existing table.
                cmd.CommandText = "ALTER TABLE " & NewTable & " ADD " & words(ParameterCollectionIndex)
                Try

                    ' Any ADD failure is treated as an existing column.
                    cmd.ExecuteNonQuery()
                    'Optional Inventory Fields Added
                    blnOptionalFieldsAdded = False
                Catch exField As Exception
                    blnOptionalFieldsAdded = True
                End Try

                If blnOptionalFieldsAdded = False Then

                    'Add Field Response to strResponse
                    strResponse = strResponse & vbCr & words(ParameterCollectionIndex) & " Field  Added "

                End If

                'Only set each fields type and length if a new field was not added above.
                If blnOptionalFieldsAdded = True Then 'existing field 
                    'Change Field Type And Length.
                    cmd.CommandText = "ALTER TABLE " & NewTable & " ALTER COLUMN " & AlterColumnText(words(ParameterCollectionIndex))
                    Try
                        cmd.ExecuteNonQuery()
                        'Table Changes To Field Made Successfuly 
                        blnOptionalFieldsAdded = False
                    Catch exType As Exception
                        'Field Exists so this was not successful
                        blnOptionalFieldsAdded = True
                    End Try
                End If

                'Drop Contraint
                DropConstraint(words(ParameterCollectionIndex), NewTable, cmd, strResponse)

            Next

        End If

        'Clear Reference
        Try
            Conn.Close()
        Catch er As Exception
        End Try

        'Set Return to Class.
        If strResponse = NewTable & " Table" Then
            strResponse = NewTable & " Table = " & "NO Changes"
        End If
        Return strResponse
    End Function


    ''' <summary>
    ''' Same steps as CheckLastShoppingCartOrderNumTable, for OrdersFromStockRoom.
    ''' </summary>
    Public Function CheckOrdersFromStockRoomTable() As String

        Dim ParameterCollectionIndex As Integer
        Dim strResponse As String
        Dim Conn As System.Data.SqlClient.SqlConnection
        Dim WholeSaleConnectionStrings() As String = New String(10) {}
        Dim lngErrNumber As Long ' longer than Err.Number to make compatible with Access
        Dim blnOptionalFieldsAdded As Boolean
        Dim iniObj As New ConnectionStrings

        'Get the DBOwner Connection String 
        WholeSaleConnectionStrings = iniObj.ReadSQLDBOwnerConnectionStrings()

        Dim NewTable As String = "OrdersFromStockRoom"

        'Create Data Adapter To Work With Data
        Dim da As New System.Data.SqlClient.SqlDataAdapter
        'Create DataSet
        Dim ds As New DataSet

        'Set Connection
        Conn = New System.Data.SqlClient.SqlConnection(WholeSaleConnectionStrings(1)) 'WS.MDF WS_log.LDF in DBOwner connectionstring

        'Declare Insert Database Objects
        Dim cmd As System.Data.SqlClient.SqlCommand = _
           New System.Data.SqlClient.SqlCommand(NewTable, Conn)
        Dim cmdAlter As New System.Data.SqlClient.SqlCommand(NewTable, Conn)

        cmd.Connection = Conn   'from above
        cmdAlter.Connection = Conn  'from above

        'Set "SELECT * from "table name"
        cmd.CommandText = "SELECT * FROM " & NewTable

        'Select Database Information.
        da.SelectCommand = cmd

        ds.Clear()

        lngErrNumber = 0

        Dim MissingTableScript As String = "CREATE TABLE WholeSale_Sql.dbo.OrdersFromStockRoom (AutoNumber int IDENTITY(1,1) NOT NULL PRIMARY KEY  , UserName nvarchar(25) NULL , StockNum nvarchar(25) NULL , ManfPartNum nvarchar(40) NULL , Qty INT NOT NULL default 0 , DateRequested smalldatetime NULL , SupplierName nvarchar(60) NULL ) "
        cmdAlter.CommandText = MissingTableScript
        ' Eight pieces: 0 and 1 hold the key column, then UserName 2, StockNum 3, ManfPartNum 4,
        ' Qty 5, DateRequested 6 and SupplierName 7, so n = 7.
        Dim words As String() = cmdAlter.CommandText.Split(New Char() {","c})
        Dim n As Integer = words.GetUpperBound(0) 'Get Last Parameter in array
        ' For example, " SupplierName nvarchar(60) NULL ) " becomes " SupplierName nvarchar(60)
        ' NULL".
        words(n) = Mid(words(n), 1, Len(Trim(words(n))) - 1) 'Remove last ) from last parameter
        words(0) = words(0) + "," + words(1) 'Connect Table Name to rest of array, because it is seperated by (
        ' Index 5 must stay on Qty, the only NOT NULL default column. A column added before it in
        ' the script moves Qty and makes this line overwrite the wrong column.
        words(5) = " Qty" & " int NOT NULL CONSTRAINT " & "Qty " & "DEFAULT (0)"


        ' Everything above this line is run every time this table is looked at

        'Return the table layout only
        If GlobalS.GetDatabaseSchema Then
            strResponse = words(0)
            For ParameterCollectionIndex = 2 To n
                strResponse = strResponse & vbCr & words(ParameterCollectionIndex)
            Next
            Return strResponse
        End If

        'Fill dataadapter
        Try
            ' Fill leaves Conn closed; it is opened explicitly below.
            da.Fill(ds, NewTable)
        Catch ex As Exception
            If TypeOf ex Is System.Data.SqlClient.SqlException Then lngErrNumber = CType(ex, System.Data.SqlClient.SqlException).Number
            If lngErrNumber <> 208 Then Return ex.Message
        End Try

        'test ability of SQL to connect to SQL database 
        Dim TableExists As Boolean
        ' 1146 is if Access, 208 is for Sql
        If lngErrNumber = 208 Then 'missing table set tableexists false

            ' Only error 208 means missing; any other Fill error has returned its message.
            TableExists = False

        Else ' table exists is true
            TableExists = True

        End If

        If TableExists = False Then 'Table Does Not Exist So Add it

            'Table does not exist so create it
            Try
                Conn.Open()
            Catch ex As Exception
                CheckOrdersFromStockRoomTable = ex.Message
                Exit Function
            End Try

            'TableExists to catch Sql Error.
            Try
                cmdAlter.ExecuteNonQuery()
            Catch exSQL As Exception
                Conn.Close()

                CheckOrdersFromStockRoomTable = exSQL.Message

                Exit Function 'quite testing for primary keys and indexes because the table does not exist
            End Try

            'Clear Reference
            Try
                Conn.Close()
            Catch exSQL As Exception
            End Try

            Return NewTable & " Table = " & "Created"
        Else 'table exists
            'Table does exist so only add missing fields and set length and type of existing table's fields

            Try
                Conn.Open()
            Catch ex As Exception
                CheckOrdersFromStockRoomTable = ex.Message
                Exit Function
            End Try

            'Set Response From Check.
            strResponse = NewTable & " Table"

            'Check for missing fields and/or changed field length from above.
            'Returns strResponse
            For ParameterCollectionIndex = 2 To n ' parameter zero holds table name

                'Get SQL Statement to Add fields to existing table.
                cmd.CommandText = "ALTER TABLE " & NewTable & " ADD " & words(ParameterCollectionIndex)
                Try

                    ' Any ADD failure is treated as an existing column.
                    cmd.ExecuteNonQuery()
                    'Optional Inventory Fields Added
                    blnOptionalFieldsAdded = False
                Catch exField As Exception
                    blnOptionalFieldsAdded = True
                End Try

                If blnOptionalFieldsAdded = False Then

                    'Add Field Response to strResponse
                    strResponse = strResponse & vbCr & words(ParameterCollectionIndex) & " Field  Added "

                End If

                'Only set each fields type and length if a new field was not added above.
                If blnOptionalFieldsAdded = True Then 'existing field 
                    'Change Field Type And Length.
                    cmd.CommandText = "ALTER TABLE " & NewTable & " ALTER COLUMN " & AlterColumnText(words(ParameterCollectionIndex))
                    Try
                        cmd.ExecuteNonQuery()
                        'Table Changes To Field Made Successfuly 
                        blnOptionalFieldsAdded = False
                    Catch exType As Exception
                        'Field Exists so this was not successful
                        blnOptionalFieldsAdded = True
                    End Try
                End If

                'Drop Contraint
                DropConstraint(words(ParameterCollectionIndex), NewTable, cmd, strResponse)

            Next

        End If

        'Clear Reference
        Try
            Conn.Close()
        Catch er As Exception
        End Try

        'Set Return to Class.
        If strResponse = NewTable & " Table" Then
            strResponse = NewTable & " Table = " & "NO Changes"
        End If
        Return strResponse
    End Function


    ''' <summary>
    ''' Same steps as CheckLastShoppingCartOrderNumTable, for PackingList.
    ''' </summary>
    Public Function CheckPackingListTable() As String

        Dim ParameterCollectionIndex As Integer
        Dim strResponse As String
        Dim Conn As System.Data.SqlClient.SqlConnection
        Dim WholeSaleConnectionStrings() As String = New String(10) {}
        Dim lngErrNumber As Long ' longer than Err.Number to make compatible with Access
        Dim blnOptionalFieldsAdded As Boolean
        Dim iniObj As New ConnectionStrings

        'Get the DBOwner Connection String 
        WholeSaleConnectionStrings = iniObj.ReadSQLDBOwnerConnectionStrings()

        Dim NewTable As String = "PackingList"

        'Create Data Adapter To Work With Data
        Dim da As New System.Data.SqlClient.SqlDataAdapter
        'Create DataSet
        Dim ds As New DataSet

        'Set Connection
        Conn = New System.Data.SqlClient.SqlConnection(WholeSaleConnectionStrings(1)) 'WS.MDF WS_log.LDF in DBOwner connectionstring

        'Declare Insert Database Objects
        Dim cmd As System.Data.SqlClient.SqlCommand = _
           New System.Data.SqlClient.SqlCommand(NewTable, Conn)
        Dim cmdAlter As New System.Data.SqlClient.SqlCommand(NewTable, Conn)

        cmd.Connection = Conn   'from above
        cmdAlter.Connection = Conn  'from above

        'Set "SELECT * from "table name"
        cmd.CommandText = "SELECT * FROM " & NewTable

        'Select Database Information.
        da.SelectCommand = cmd

        ds.Clear()

        lngErrNumber = 0

        Dim MissingTableScript As String = "CREATE TABLE WholeSale_Sql.dbo.PackingList (AutoNumber int IDENTITY(1,1) NOT NULL PRIMARY KEY  , SalesOrderNum nvarchar(20) NULL , TotalNumOfBoxes INT NOT NULL default 0 , BoxNum INT NOT NULL default 0 , ItemNum INT NOT NULL default 0 , BoxWeight FLOAT NOT NULL default 0 , WeightUnits nvarchar(10) NULL , PackagingType  nvarchar(30) NULL , QtyOfPkgs INT NOT NULL default 0 , QtyEachPkg INT NOT NULL default 0 , ItemType nvarchar(30) NULL , StockNum nvarchar(25) NULL , TotalNumPiecesInBox INT NOT NULL default 0 , ManfPartNum nvarchar(40) NULL , CustomerInternalPartNum nvarchar(40) NULL , PartDateCode nvarchar(25) NULL , SalesOrderQty INT NOT NULL default 0 , CountryOfOriginCode nvarchar(3) NULL , BatchCode nvarchar(25) NULL , RevNum nvarchar(15) NULL , SalesOrderItemNum INT NOT NULL default 0 , DateShipped smalldatetime NULL , ShipToAddress ntext NULL , SerialNumber ntext NULL , QtyIssued INT NOT NULL default 0 ) "
        cmdAlter.CommandText = MissingTableScript
        ' Twenty-six pieces with n = 25. 0 and 1 hold the key column, and SalesOrderNum starts at
        ' 2. The indices below follow the script's column order, for example BoxWeight 6,
        ' SalesOrderQty 17 and QtyIssued 25.
        Dim words As String() = cmdAlter.CommandText.Split(New Char() {","c})
        Dim n As Integer = words.GetUpperBound(0) 'Get Last Parameter in array
        ' The last piece is " QtyIssued INT NOT NULL default 0 ) ", which is trimmed here and then
        ' replaced at 604.
        words(n) = Mid(words(n), 1, Len(Trim(words(n))) - 1) 'Remove last ) from last parameter
        words(0) = words(0) + "," + words(1) 'Connect Table Name to rest of array, because it is seperated by (
        ' Every INT or FLOAT NOT NULL default 0 column gets a named DEFAULT (0) here; nvarchar,
        ' smalldatetime and ntext columns keep their script text. Inserting a column into the
        ' script means renumbering all of these.
        words(3) = " TotalNumOfBoxes" & " int NOT NULL CONSTRAINT " & "TotalNumOfBoxes " & "DEFAULT (0)"
        words(4) = " BoxNum" & " int NOT NULL CONSTRAINT " & "BoxNum " & "DEFAULT (0)"
        words(5) = " ItemNum" & " int NOT NULL CONSTRAINT " & "ItemNum " & "DEFAULT (0)"
        ' BoxWeight is the only float column and keeps float here.
        words(6) = " BoxWeight" & " float NOT NULL CONSTRAINT " & "BoxWeight " & "DEFAULT (0)"
        words(9) = " QtyOfPkgs" & " int NOT NULL CONSTRAINT " & "QtyOfPkgs " & "DEFAULT (0)"
        words(10) = " QtyEachPkg" & " int NOT NULL CONSTRAINT " & "QtyEachPkg " & "DEFAULT (0)"
        words(13) = " TotalNumPiecesInBox" & " int NOT NULL CONSTRAINT " & "TotalNumPiecesInBox " & "DEFAULT (0)"
        words(17) = " SalesOrderQty" & " int NOT NULL CONSTRAINT " & "SalesOrderQty " & "DEFAULT (0)"
        words(21) = " SalesOrderItemNum" & " int NOT NULL CONSTRAINT " & "SalesOrderItemNum " & "DEFAULT (0)"
        words(25) = " QtyIssued" & " int NOT NULL CONSTRAINT " & "QtyIssued " & "DEFAULT (0)"


        ' Everything above this line is run every time this table is looked at

        'Return the table layout only
        If GlobalS.GetDatabaseSchema Then
            strResponse = words(0)
            For ParameterCollectionIndex = 2 To n
                strResponse = strResponse & vbCr & words(ParameterCollectionIndex)
            Next
            Return strResponse
        End If

        'Fill dataadapter
        Try
            ' Fill leaves Conn closed; it is opened explicitly below.
            da.Fill(ds, NewTable)
        Catch ex As Exception
            If TypeOf ex Is System.Data.SqlClient.SqlException Then lngErrNumber = CType(ex, System.Data.SqlClient.SqlException).Number
            If lngErrNumber <> 208 Then Return ex.Message
        End Try

        'test ability of SQL to connect to SQL database 
        Dim TableExists As Boolean
        ' 1146 is if Access, 208 is for Sql
        If lngErrNumber = 208 Then 'missing table set tableexists false

            ' Only error 208 means missing; any other Fill error has returned its message.
            TableExists = False

        Else ' table exists is true
            TableExists = True

        End If

        If TableExists = False Then 'Table Does Not Exist So Add it

            'Table does not exist so create it
            Try
                Conn.Open()
            Catch ex As Exception
                CheckPackingListTable = ex.Message
                Exit Function
            End Try

            'TableExists to catch Sql Error.
            Try
                cmdAlter.ExecuteNonQuery()
            Catch exSQL As Exception
                Conn.Close()

                CheckPackingListTable = exSQL.Message

                Exit Function 'quite testing for primary keys and indexes because the table does not exist
            End Try

            'Clear Reference
            Try
                Conn.Close()
            Catch exSQL As Exception
            End Try

            Return NewTable & " Table = " & "Created"
        Else 'table exists
            'Table does exist so only add missing fields and set length and type of existing table's fields

            Try
                Conn.Open()
            Catch ex As Exception
                CheckPackingListTable = ex.Message
                Exit Function
            End Try

            'Set Response From Check.
            strResponse = NewTable & " Table"

            'Check for missing fields and/or changed field length from above.
            'Returns strResponse
            For ParameterCollectionIndex = 2 To n ' parameter zero holds table name

                'Get SQL Statement to Add fields to existing table.
                cmd.CommandText = "ALTER TABLE " & NewTable & " ADD " & words(ParameterCollectionIndex)
                Try

                    ' Any ADD failure is treated as an existing column.
                    cmd.ExecuteNonQuery()
                    'Optional Inventory Fields Added
                    blnOptionalFieldsAdded = False
                Catch exField As Exception
                    blnOptionalFieldsAdded = True
                End Try

                If blnOptionalFieldsAdded = False Then

                    'Add Field Response to strResponse
                    strResponse = strResponse & vbCr & words(ParameterCollectionIndex) & " Field  Added "

                End If

                'Only set each fields type and length if a new field was not added above.
                If blnOptionalFieldsAdded = True Then 'existing field 
                    'Change Field Type And Length.
                    cmd.CommandText = "ALTER TABLE " & NewTable & " ALTER COLUMN " & AlterColumnText(words(ParameterCollectionIndex))
                    Try
                        ' Runs only after a failed ADD; its outcome is not reported.
                        cmd.ExecuteNonQuery()
                        'Table Changes To Field Made Successfuly 
                        blnOptionalFieldsAdded = False
                    Catch exType As Exception
                        'Field Exists so this was not successful
                        blnOptionalFieldsAdded = True
                    End Try
                End If

                'Drop Contraint
                DropConstraint(words(ParameterCollectionIndex), NewTable, cmd, strResponse)

            Next

        End If

        'Clear Reference
        Try
            Conn.Close()
        Catch er As Exception
        End Try

        'Set Return to Class.
        If strResponse = NewTable & " Table" Then
            strResponse = NewTable & " Table = " & "NO Changes"
        End If
        Return strResponse
    End Function

End Class
End Namespace
