' Keeps five SQL Server tables (Inventory, LastPo, LastQuote, LastSales and LastProposal) in line
' with a column list held inside each method as a CREATE TABLE statement. Each method follows the
' same path. It probes the table with a SELECT through a data adapter and creates the table
' outright when the server reports error 208. Otherwise it opens one connection, tries to ADD each
' column, falls back to an ALTER COLUMN built by AlterColumnText, and then calls DropConstraint
' for that column. When GlobalS.GetDatabaseSchema is True the database is not contacted and the
' column definitions come back as text instead. Results, including caught database errors, are
' returned as a string for display.
Imports System.Data.SqlClient
Imports AllaTo.PRIDANIA

Namespace PRIDANIA
Partial Public Class UpgradeSQLTableFields

    ''' <summary>
    ''' Returns one of five kinds of text: the schema listing, a caught error message, "Inventory
    ''' Table = Created", a carriage-return separated report of added fields, or "Inventory Table =
    ''' NO Changes".
    ''' </summary>
    Public Function CheckInventoryTable() As String
        Dim objConnectionStrings As New ConnectionStrings
        ' Holds the SqlException number from the probe below; it stays 0 when the probe succeeds
        ' or fails with an exception that is not a SqlException.
        Dim Error_Renamed As Long

        ' Set after each ALTER attempt; True after a failed ADD is what triggers the ALTER COLUMN
        ' attempt for that field.
        Dim ColumnExists As Boolean
        Dim sqlcom, sqlcom3 As SqlCommand
        Dim da As SqlClient.SqlDataAdapter
        Dim ds As DataSet
        Dim SqlDataToReadName(10) As String
        Dim Buffer As String
        Dim WhosCommand As String
        Dim IntFieldCount As Integer
        Dim FieldCount As Integer
        Dim SqlCn As SqlConnection
        Dim objrst As New WareHouseInfo
        Dim SQL As String
        ' The declared eleven-slot array is replaced by whatever array
        ' ReadSQLDBOwnerConnectionStrings returns, and only element 1 is used, as the connection
        ' string.
        SqlDataToReadName = objConnectionStrings.ReadSQLDBOwnerConnectionStrings()
        WhosCommand = "Inventory"
        da = New SqlDataAdapter
        ds = New DataSet
        SqlCn = New SqlConnection(SqlDataToReadName(1))
        ' Both commands share SqlCn. sqlcom first serves as the adapter's probe SELECT and is
        ' later reused for every ALTER statement, while sqlcom3 only ever holds the CREATE TABLE
        ' text.
        sqlcom = New SqlCommand(WhosCommand, SqlCn)
        sqlcom3 = New SqlCommand(WhosCommand, SqlCn)
        sqlcom.Connection = SqlCn
        sqlcom3.Connection = SqlCn
        sqlcom.CommandText = "SELECT * FROM " & WhosCommand
        ' Fill opens and closes a closed connection by itself, so the probe needs no explicit
        ' Open. It reads every row of the table only to learn whether the table exists, and the
        ' filled DataSet is not used afterwards.
        da.SelectCommand = sqlcom
        ds.Clear()
        'creates Inventory database if it returns error
        Error_Renamed = 0

        ' This text is both the statement run for a new table and the master column list for
        ' upgrades. Each definition must end with a ", " separator, and a comma inside a
        ' definition, such as a two-argument type, would be split into two entries below. The
        ' database and schema are named explicitly here, while the SELECT and ALTER statements use
        ' the bare table name, which resolves in the connection's current database.
        sqlcom3.CommandText = "CREATE TABLE WholeSale_Sql.dbo.Inventory " & _
        "(AutoNumber int IDENTITY(1,1) NOT NULL PRIMARY KEY  , " & _
        "StockNum nvarchar(25) NULL , " & _
        "ManfName nvarchar(20) NULL , " & _
        "PartDescription nvarchar(100) NULL , " & _
        "ManfPartNum nvarchar(40) NULL , " & _
        "PartDateCode nvarchar(25) NULL , " & _
        "QtyInStock INT NOT NULL default 0 , " & _
        "BinLocation nvarchar(20) NULL , " & _
        "MinUnitQuote float NOT NULL default 0 , " & _
        "Category nvarchar(30) NULL , " & _
        "UsageLocation nvarchar(30) NULL , " & _
        "ReOrderQty INT NOT NULL default 0 , " & _
        "NeedToReorder BIT NOT NULL default 0 , " & _
        "RevNum nvarchar(15) NULL , " & _
        "LeadTime float NOT NULL default 0 , " & _
        "OemSellingPrice float NOT NULL default 0 , " & _
        "Serialized BIT NOT NULL default 0 , " & _
        "SubCategory nvarchar(30) NULL , " & _
        "ItemSize nvarchar(25) NULL , " & _
        "ItemColor  nvarchar(25) NULL , " & _
        "ItemStyle nvarchar(25) NULL , " & _
        "ExtenedDescription  nvarchar(255) NULL , " & _
        "ProductRootNum nvarchar(25) NULL , " & _
        "NumberIssued INT NOT NULL default 0 , " & _
        "Purchase_InventoryUnits INT NOT NULL default 1 , " & _
        "PurchaseUnits nvarchar(20) NULL , " & _
        "InventoryUnits nvarchar(20) NULL , " & _
        "Price1 float NOT NULL default 0 , " & _
        "Price2 float NOT NULL default 0 , " & _
        "Price3 float NOT NULL default 0 , " & _
        "Price4 float NOT NULL default 0 , " & _
        "Price5 float NOT NULL default 0 , " & _
        "Price6 float NOT NULL default 0 , " & _
        "NonInventory BIT NOT NULL default 0 , " & _
        "CustomTxt1 nvarchar(30) NULL , " & _
        "CustomTxt2 nvarchar(30) NULL , " & _
        "CustomTxt3 nvarchar(30) NULL , " & _
        "CustomTxt4 nvarchar(30) NULL , " & _
        "CustomTxt5 nvarchar(30) NULL , " & _
        "CycleCountCode nvarchar(3) NULL )" & _
        " "


        SQL = sqlcom3.CommandText
        ' Splitting on commas also cuts through IDENTITY(1,1): index 0 runs from CREATE up to
        ' "IDENTITY(1" and index 1 is "1) NOT NULL PRIMARY KEY". Column definitions then occupy
        ' one index each, from StockNum at 2 to CycleCountCode at 40.
        Dim InvoiceFields() = SQL.Split(",")
        ' For this statement the upper bound is 40, so the loops below visit 39 column
        ' definitions.
        IntFieldCount = InvoiceFields.GetUpperBound(0)
        ' The last entry is " CycleCountCode nvarchar(3) NULL ) " with one space on each side.
        ' Trimmed it is 33 characters long, and taking 32 characters of the untrimmed string from
        ' position 1 yields " CycleCountCode nvarchar(3) NULL". Because of the leading space,
        ' subtracting one drops both the closing parenthesis and the space before it.
        InvoiceFields(IntFieldCount) = Mid(InvoiceFields(IntFieldCount), 1, Len(Trim(InvoiceFields(IntFieldCount))) - 1)
        ' Rejoining restores the "IDENTITY(1,1)" comma so index 0 holds the whole header with the
        ' AutoNumber column. Index 1 is left in the array but every loop starts at 2 and skips it.
        InvoiceFields(0) = InvoiceFields(0) + "," + InvoiceFields(1)
        '********************* Add must check these *************************
        'NOT NULL default zero such as in-Stock etc.
        InvoiceFields(7) = " QtyInStock int NOT NULL CONSTRAINT QtyInStock DEFAULT (0)"
        ' These fixed indices must match the column order in the CREATE text above. Counting from
        ' StockNum at 2, QtyInStock is 7, MinUnitQuote 9, ReOrderQty 12, LeadTime 15 and
        ' OemSellingPrice 16. Inserting or removing a column ahead of any of them shifts every
        ' later index and overwrites the wrong definition.
        InvoiceFields(9) = " MinUnitQuote float NOT NULL CONSTRAINT MinUnitQuote DEFAULT (0)"
        InvoiceFields(12) = " ReOrderQty int NOT NULL CONSTRAINT ReOrderQty DEFAULT (0)"
        InvoiceFields(15) = " LeadTime float NOT NULL CONSTRAINT LeadTime DEFAULT (0)"
        InvoiceFields(16) = " OemSellingPrice float NOT NULL CONSTRAINT OemSellingPrice DEFAULT (0)"
        ' The rewrites continue at NumberIssued 24, Purchase_InventoryUnits 25 and Price1 to
        ' Price6 at 28 through 33. The BIT columns at 13, 17 and 34 keep their original inline
        ' default form. Each rewrite names its default constraint after the column and is used
        ' only by the ADD statements and the schema text, not by the CREATE statement.
        InvoiceFields(24) = " NumberIssued int NOT NULL CONSTRAINT NumberIssued DEFAULT (0)"
        InvoiceFields(25) = " Purchase_InventoryUnits int NOT NULL CONSTRAINT Purchase_InventoryUnits DEFAULT (1)"
        InvoiceFields(28) = " Price1 float NOT NULL CONSTRAINT Price1 DEFAULT (0)"
        InvoiceFields(29) = " Price2 float NOT NULL CONSTRAINT Price2 DEFAULT (0)"
        InvoiceFields(30) = " Price3 float NOT NULL CONSTRAINT Price3 DEFAULT (0)"
        InvoiceFields(31) = " Price4 float NOT NULL CONSTRAINT Price4 DEFAULT (0)"
        InvoiceFields(32) = " Price5 float NOT NULL CONSTRAINT Price5 DEFAULT (0)"
        InvoiceFields(33) = " Price6 float NOT NULL CONSTRAINT Price6 DEFAULT (0)"

        ' In schema mode the method returns the rejoined header followed by each definition from
        ' index 2 onward, each on its own line after a bare carriage return. Because this return
        ' comes before the probe, the connection is never opened.
        If GlobalS.GetDatabaseSchema = True Then
            Buffer = InvoiceFields(0)
            For FieldCount = 2 To IntFieldCount
                Buffer = Buffer + ControlChars.Cr + InvoiceFields(FieldCount)
            Next
            CheckInventoryTable = Buffer
            Exit Function
        End If
        Try 'test that command works on table
            ' An empty but existing table fills without error, leaving Error_Renamed at 0 and
            ' sending control to the upgrade path.
            da.Fill(ds, WhosCommand)
        Catch ex As Exception
            ' Only a SqlException carries a server error number. For any other exception the value
            ' stays 0, so the next line returns that exception's message.
            If TypeOf ex Is SqlClient.SqlException Then Error_Renamed = CType(ex, SqlClient.SqlException).Number
            ' Any error other than 208 ends the method here, for example a login or permission
            ' failure, so no CREATE is attempted on an unreachable server.
            If Error_Renamed <> 208 Then Return ex.Message
        End Try

        ' 208 is SQL Server's invalid object name error, meaning the table does not exist. Any
        ' other number has returned its message.
        If Error_Renamed = 208 Then 'This code assumes the error inspector returns error when the table does not exits.
            ' Unlike Fill, ExecuteNonQuery needs an already open connection, so the creation path
            ' opens it explicitly.
            Try
                SqlCn.Open()
            Catch ex As Exception
                CheckInventoryTable = ex.Message
                Exit Function
            End Try
            Try
                ' This runs the untouched CommandText of sqlcom3, because the edits above changed
                ' only the split copy. A freshly created table therefore gets the unnamed inline
                ' defaults, and the ALTER loop is not run after creation.
                sqlcom3.ExecuteNonQuery()

            Catch ex As Exception
                ' The connection is closed before the message is returned so that a failed CREATE
                ' does not leave it open.
                SqlCn.Close()
                CheckInventoryTable = ex.Message
                Exit Function
            End Try

            ' A failure while closing is ignored so the success message is still returned.
            Try
                SqlCn.Close()
            Catch ex As Exception

            End Try

            CheckInventoryTable = WhosCommand & " Table = Created"
            Exit Function
        End If
        Try
            ' One open connection serves the whole loop. Every ALTER statement and each
            ' DropConstraint call goes through sqlcom on it, and it is closed only after the last
            ' field.
            SqlCn.Open()
        Catch ex As Exception
            CheckInventoryTable = ex.Message
            Exit Function
        End Try

        ' At this point we know the Inventory table exists so we add missing fields
        Buffer = WhosCommand & " Table"
        ' Starting at 2 skips the CREATE header and the AutoNumber fragment. AutoNumber is never
        ' added or altered by this loop.
        For FieldCount = 2 To IntFieldCount
            ' For the rewritten indices this ADD carries the named constraint. The others add the
            ' definition exactly as written in the CREATE text.
            sqlcom.CommandText = "ALTER TABLE " & WhosCommand & " ADD " & InvoiceFields(FieldCount)
            Try
                sqlcom.ExecuteNonQuery()
                ColumnExists = False
            Catch ex As Exception
                ' Any failure of the ADD, not only a duplicate column, is treated as the column
                ' already existing.
                ColumnExists = True
            End Try
            If ColumnExists = False Then
                ' Each added column contributes one line: its definition followed by " Field
                ' Added ".
                Buffer = Buffer + ControlChars.Cr + InvoiceFields(FieldCount) + " Field  Added "
            End If
            If ColumnExists = True Then
                ' An existing column is retyped with the text AlterColumnText derives from the
                ' same definition. The flag set by this attempt is not read afterwards, and no
                ' report line is written for it.
                sqlcom.CommandText = "ALTER TABLE " & WhosCommand & " ALTER COLUMN " & AlterColumnText(InvoiceFields(FieldCount))
                Try
                    sqlcom.ExecuteNonQuery()
                    ColumnExists = False
                Catch ex As Exception
                    ColumnExists = True
                End Try
            End If
            ' Called for every field whatever happened above, with the open command object and the
            ' report text.
            DropConstraint(InvoiceFields(FieldCount), WhosCommand, sqlcom, Buffer)
        Next
        Try
            SqlCn.Close()
        Catch ex As Exception
        End Try

        ' The report still equals its starting text only when nothing was appended during the
        ' loop, and only then is it replaced by the no-changes message.
        If Buffer = WhosCommand & " Table" Then
            Buffer = WhosCommand & " Table = NO Changes"
        End If
        CheckInventoryTable = Buffer
        Exit Function

    End Function
    ''' <summary>
    ''' Follows the same probe, create and upgrade path for the LastPo table, whose column list has
    ''' two definitions after AutoNumber: LastPoNum at index 2 and LastInvAddToPONum at index 3.
    ''' </summary>
    Public Function CheckLastPoTable() As String
        Dim objConnectionStrings As New AllaTo.PRIDANIA.ConnectionStrings
        Dim SqlDataToReadName(10) As String
        SqlDataToReadName = objConnectionStrings.ReadSQLDBOwnerConnectionStrings

        Dim Error_Renamed As Long

        Dim ColumnExists As Boolean
        Dim sqlcom, sqlcom3 As SqlCommand
        Dim da As SqlClient.SqlDataAdapter
        Dim ds As DataSet
        Dim Buffer As String
        Dim WhosCommand As String
        Dim IntFieldCount As Integer
        Dim FieldCount As Integer
        Dim SqlCn As SqlConnection
        Dim SQL As String
        WhosCommand = "LastPo"
        da = New SqlDataAdapter
        ds = New DataSet
        SqlCn = New SqlConnection(SqlDataToReadName(1))
        sqlcom = New SqlCommand(WhosCommand, SqlCn)
        sqlcom3 = New SqlCommand(WhosCommand, SqlCn)
        sqlcom.Connection = SqlCn
        sqlcom3.Connection = SqlCn
        sqlcom.CommandText = "SELECT * FROM " & WhosCommand
        da.SelectCommand = sqlcom
        ds.Clear()
        'creates LastPo database if it returns error
        Error_Renamed = 0


        ' After the split, this statement gives an upper bound of 3: header, AutoNumber fragment,
        ' LastPoNum and LastInvAddToPONum.
        sqlcom3.CommandText = "CREATE TABLE WholeSale_Sql.dbo.LastPo " & _
                              "(AutoNumber int IDENTITY(1,1) NOT NULL PRIMARY KEY  , " & _
                              "LastPoNum INT NOT NULL default 0 , " & _
                              "LastInvAddToPONum nvarchar(25) NULL )" & _
                              " "


        SQL = sqlcom3.CommandText
        Dim LastPoFields() = SQL.Split(",")
        IntFieldCount = LastPoFields.GetUpperBound(0)
        ' Here the trimmed entry is LastInvAddToPONum: " LastInvAddToPONum nvarchar(25) NULL ) "
        ' becomes " LastInvAddToPONum nvarchar(25) NULL".
        LastPoFields(IntFieldCount) = Mid(LastPoFields(IntFieldCount), 1, Len(Trim(LastPoFields(IntFieldCount))) - 1)
        LastPoFields(0) = LastPoFields(0) + "," + LastPoFields(1)
        '********************* Add must check these *************************
        'NOT NULL default zero such as in-Stock etc.
        LastPoFields(2) = " LastPoNum int NOT NULL CONSTRAINT LastPoNum DEFAULT (0)"

        ' Schema mode lists the header, the named-constraint LastPoNum definition and the
        ' LastInvAddToPONum definition.
        If GlobalS.GetDatabaseSchema = True Then
            Buffer = LastPoFields(0)
            For FieldCount = 2 To IntFieldCount
                Buffer = Buffer + ControlChars.Cr + LastPoFields(FieldCount)
            Next
            CheckLastPoTable = Buffer
            Exit Function
        End If
        Try 'test that command works on table
            da.Fill(ds, WhosCommand)
        Catch ex As Exception
            If TypeOf ex Is SqlClient.SqlException Then Error_Renamed = CType(ex, SqlClient.SqlException).Number
            ' As in the Inventory method, any failure other than error 208 returns its message
            ' without creating or altering anything.
            If Error_Renamed <> 208 Then Return ex.Message
        End Try

        If Error_Renamed = 208 Then 'This code assumes the error inspector returns error when the table does not exits.
            Try
                SqlCn.Open()
            Catch ex As Exception
                CheckLastPoTable = ex.Message
                Exit Function
            End Try
            Try
                ' The CREATE keeps LastPoNum's unnamed inline default of 0 rather than the named
                ' constraint used by ALTER ADD.
                sqlcom3.ExecuteNonQuery()
            Catch ex As Exception
                SqlCn.Close()
                CheckLastPoTable = ex.Message
                Exit Function
            End Try
            Try
                SqlCn.Close()
            Catch ex As Exception
            End Try
            CheckLastPoTable = WhosCommand & " Table = Created"
            Exit Function
        End If
        Try
            SqlCn.Open()
        Catch ex As Exception
            CheckLastPoTable = ex.Message
            Exit Function
        End Try

        ' At this point we know the LastPo table exists so we add missing fields
        Buffer = WhosCommand & " Table"
        For FieldCount = 2 To IntFieldCount
            ' The loop makes two passes, for LastPoNum and LastInvAddToPONum. Only the second is
            ' added exactly as written in the CREATE text.
            sqlcom.CommandText = "ALTER TABLE " & WhosCommand & " ADD " & LastPoFields(FieldCount)
            Try
                sqlcom.ExecuteNonQuery()
                ColumnExists = False
            Catch ex As Exception
                ColumnExists = True
            End Try
            If ColumnExists = False Then
                Buffer = Buffer + ControlChars.Cr + LastPoFields(FieldCount) + " Field  Added "
            End If
            If ColumnExists = True Then
                sqlcom.CommandText = "ALTER TABLE " & WhosCommand & " ALTER COLUMN " & AlterColumnText(LastPoFields(FieldCount))
                Try
                    sqlcom.ExecuteNonQuery()
                    ColumnExists = False
                Catch ex As Exception
                    ColumnExists = True
                End Try
            End If
            ' Runs for both fields regardless of whether the ADD or the ALTER COLUMN succeeded.
            DropConstraint(LastPoFields(FieldCount), WhosCommand, sqlcom, Buffer)
        Next
        Try
            SqlCn.Close()
        Catch ex As Exception
        End Try

        ' A LastPo table that already had both columns is reported as unchanged unless something
        ' appended to the report during the loop.
        If Buffer = WhosCommand & " Table" Then
            Buffer = WhosCommand & " Table = NO Changes"
        End If
        CheckLastPoTable = Buffer
        Exit Function

    End Function
    ''' <summary>
    ''' Same path for the LastQuote table, which holds a single counter column, LastQuoteNum, after
    ''' AutoNumber.
    ''' </summary>
    Public Function CheckLastQuoteTable() As String
        Dim objConnectionStrings As New ConnectionStrings
        Dim SqlDataToReadName(10) As String
        SqlDataToReadName = objConnectionStrings.ReadSQLDBOwnerConnectionStrings

        Dim Error_Renamed As Long

        Dim ColumnExists As Boolean
        Dim sqlcom, sqlcom3 As SqlCommand
        Dim da As SqlClient.SqlDataAdapter
        Dim ds As DataSet
        Dim Buffer As String
        Dim WhosCommand As String
        Dim IntFieldCount As Integer
        Dim FieldCount As Integer
        Dim SqlCn As SqlConnection
        Dim SQL As String
        WhosCommand = "LastQuote"
        da = New SqlDataAdapter
        ds = New DataSet
        SqlCn = New SqlConnection(SqlDataToReadName(1))
        sqlcom = New SqlCommand(WhosCommand, SqlCn)
        sqlcom3 = New SqlCommand(WhosCommand, SqlCn)
        sqlcom.Connection = SqlCn
        sqlcom3.Connection = SqlCn
        sqlcom.CommandText = "SELECT * FROM " & WhosCommand
        da.SelectCommand = sqlcom
        ds.Clear()
        'creates LastQuote database if it returns error
        Error_Renamed = 0


        ' This split yields only indices 0 to 2, so IntFieldCount is 2 and the loops run once.
        sqlcom3.CommandText = "CREATE TABLE WholeSale_Sql.dbo.LastQuote " & _
                              "(AutoNumber int IDENTITY(1,1) NOT NULL PRIMARY KEY  , " & _
                              "LastQuoteNum INT NOT NULL default 0 )" & _
                              " "


        SQL = sqlcom3.CommandText
        Dim LastQuoteFields() = SQL.Split(",")
        IntFieldCount = LastQuoteFields.GetUpperBound(0)
        ' With an upper bound of 2, the entry trimmed here is the LastQuoteNum definition itself.
        ' " LastQuoteNum INT NOT NULL default 0 ) " becomes " LastQuoteNum INT NOT NULL default
        ' 0", and the next assignment to index 2 then replaces it entirely.
        LastQuoteFields(IntFieldCount) = Mid(LastQuoteFields(IntFieldCount), 1, Len(Trim(LastQuoteFields(IntFieldCount))) - 1)
        LastQuoteFields(0) = LastQuoteFields(0) + "," + LastQuoteFields(1)
        '********************* Add must check these *************************
        'NOT NULL default zero such as in-Stock etc.
        LastQuoteFields(2) = " LastQuoteNum int NOT NULL CONSTRAINT LastQuoteNum DEFAULT (0)"

        ' Schema mode yields two lines: the header and the named-constraint LastQuoteNum
        ' definition.
        If GlobalS.GetDatabaseSchema = True Then
            Buffer = LastQuoteFields(0)
            For FieldCount = 2 To IntFieldCount
                Buffer = Buffer + ControlChars.Cr + LastQuoteFields(FieldCount)
            Next
            CheckLastQuoteTable = Buffer
            Exit Function
        End If
        Try 'test that command works on table
            da.Fill(ds, WhosCommand)
        Catch ex As Exception
            If TypeOf ex Is SqlClient.SqlException Then Error_Renamed = CType(ex, SqlClient.SqlException).Number
            If Error_Renamed <> 208 Then Return ex.Message
        End Try

        If Error_Renamed = 208 Then 'This code assumes the error inspector returns error when the table does not exits.
            Try
                SqlCn.Open()
            Catch ex As Exception
                CheckLastQuoteTable = ex.Message
                Exit Function
            End Try
            Try
                ' A new LastQuote table is created with LastQuoteNum defaulting to 0 through the
                ' inline default.
                sqlcom3.ExecuteNonQuery()
            Catch ex As Exception
                SqlCn.Close()
                CheckLastQuoteTable = ex.Message
                Exit Function
            End Try
            Try
                SqlCn.Close()
            Catch ex As Exception
            End Try
            CheckLastQuoteTable = WhosCommand & " Table = Created"
            Exit Function
        End If
        Try
            SqlCn.Open()
        Catch ex As Exception
            CheckLastQuoteTable = ex.Message
            Exit Function
        End Try

        ' At this point we know the LastQuote table exists so we add missing fields
        Buffer = WhosCommand & " Table"
        For FieldCount = 2 To IntFieldCount
            ' The single pass tries to add LastQuoteNum with its named default constraint.
            sqlcom.CommandText = "ALTER TABLE " & WhosCommand & " ADD " & LastQuoteFields(FieldCount)
            Try
                sqlcom.ExecuteNonQuery()
                ColumnExists = False
            Catch ex As Exception
                ColumnExists = True
            End Try
            If ColumnExists = False Then
                Buffer = Buffer + ControlChars.Cr + LastQuoteFields(FieldCount) + " Field  Added "
            End If
            If ColumnExists = True Then
                sqlcom.CommandText = "ALTER TABLE " & WhosCommand & " ALTER COLUMN " & AlterColumnText(LastQuoteFields(FieldCount))
                Try
                    sqlcom.ExecuteNonQuery()
                    ColumnExists = False
                Catch ex As Exception
                    ColumnExists = True
                End Try
            End If
            ' DropConstraint gets the LastQuoteNum definition on the only pass.
            DropConstraint(LastQuoteFields(FieldCount), WhosCommand, sqlcom, Buffer)
        Next
        Try
            SqlCn.Close()
        Catch ex As Exception
        End Try

        ' If LastQuoteNum already existed, the report gets no ADD line, so the result is
        ' "LastQuote Table = NO Changes" unless something else appended to it.
        If Buffer = WhosCommand & " Table" Then
            Buffer = WhosCommand & " Table = NO Changes"
        End If
        CheckLastQuoteTable = Buffer
        Exit Function

    End Function

    ''' <summary>
    ''' Same path for the LastSales table, with one counter column, LastSalesOrderNum.
    ''' </summary>
    Public Function CheckLastSalesTable() As String
        Dim objConnectionStrings As New ConnectionStrings
        Dim SqlDataToReadName(10) As String
        SqlDataToReadName = objConnectionStrings.ReadSQLDBOwnerConnectionStrings

        Dim Error_Renamed As Long

        Dim ColumnExists As Boolean
        Dim sqlcom, sqlcom3 As SqlCommand
        Dim da As SqlClient.SqlDataAdapter
        Dim ds As DataSet
        Dim Buffer As String
        Dim WhosCommand As String
        Dim IntFieldCount As Integer
        Dim FieldCount As Integer
        Dim SqlCn As SqlConnection
        Dim SQL As String
        WhosCommand = "LastSales"
        da = New SqlDataAdapter
        ds = New DataSet
        SqlCn = New SqlConnection(SqlDataToReadName(1))
        sqlcom = New SqlCommand(WhosCommand, SqlCn)
        sqlcom3 = New SqlCommand(WhosCommand, SqlCn)
        sqlcom.Connection = SqlCn
        sqlcom3.Connection = SqlCn
        sqlcom.CommandText = "SELECT * FROM " & WhosCommand
        da.SelectCommand = sqlcom
        ds.Clear()
        'creates LastSales database if it returns error
        Error_Renamed = 0


        ' As with LastQuote, the split gives an upper bound of 2 and one column to check.
        sqlcom3.CommandText = "CREATE TABLE WholeSale_Sql.dbo.LastSales " & _
                              "(AutoNumber int IDENTITY(1,1) NOT NULL PRIMARY KEY  , " & _
                              "LastSalesOrderNum INT NOT NULL default 0 )" & _
                              " "


        SQL = sqlcom3.CommandText
        Dim LastSalesFields() = SQL.Split(",")
        IntFieldCount = LastSalesFields.GetUpperBound(0)
        ' The trimmed LastSalesOrderNum entry is overwritten by the assignment to index 2 just
        ' below, so its exact result is not used.
        LastSalesFields(IntFieldCount) = Mid(LastSalesFields(IntFieldCount), 1, Len(Trim(LastSalesFields(IntFieldCount))) - 1)
        LastSalesFields(0) = LastSalesFields(0) + "," + LastSalesFields(1)
        '********************* Add must check these *************************
        'NOT NULL default zero such as in-Stock etc.
        LastSalesFields(2) = " LastSalesOrderNum int NOT NULL CONSTRAINT LastSalesOrderNum DEFAULT (0)"

        ' Schema mode returns the header and the named-constraint LastSalesOrderNum line.
        If GlobalS.GetDatabaseSchema = True Then
            Buffer = LastSalesFields(0)
            For FieldCount = 2 To IntFieldCount
                Buffer = Buffer + ControlChars.Cr + LastSalesFields(FieldCount)
            Next
            CheckLastSalesTable = Buffer
            Exit Function
        End If
        Try 'test that command works on table
            da.Fill(ds, WhosCommand)
        Catch ex As Exception
            If TypeOf ex Is SqlClient.SqlException Then Error_Renamed = CType(ex, SqlClient.SqlException).Number
            ' A caught non-208 error message is returned unchanged to the caller.
            If Error_Renamed <> 208 Then Return ex.Message
        End Try

        If Error_Renamed = 208 Then 'This code assumes the error inspector returns error when the table does not exits.
            Try
                SqlCn.Open()
            Catch ex As Exception
                CheckLastSalesTable = ex.Message
                Exit Function
            End Try
            Try
                ' Creation returns right after this statement, so a new table is never passed
                ' through the ADD and DropConstraint steps.
                sqlcom3.ExecuteNonQuery()
            Catch ex As Exception
                SqlCn.Close()
                CheckLastSalesTable = ex.Message
                Exit Function
            End Try
            Try
                SqlCn.Close()
            Catch ex As Exception
            End Try
            CheckLastSalesTable = WhosCommand & " Table = Created"
            Exit Function
        End If
        Try
            SqlCn.Open()
        Catch ex As Exception
            CheckLastSalesTable = ex.Message
            Exit Function
        End Try

        ' At this point we know the LastSales table exists so we add missing fields
        Buffer = WhosCommand & " Table"
        For FieldCount = 2 To IntFieldCount
            ' One ALTER ADD attempt for LastSalesOrderNum. On failure it falls through to ALTER
            ' COLUMN.
            sqlcom.CommandText = "ALTER TABLE " & WhosCommand & " ADD " & LastSalesFields(FieldCount)
            Try
                sqlcom.ExecuteNonQuery()
                ColumnExists = False
            Catch ex As Exception
                ColumnExists = True
            End Try
            If ColumnExists = False Then
                Buffer = Buffer + ControlChars.Cr + LastSalesFields(FieldCount) + " Field  Added "
            End If
            If ColumnExists = True Then
                sqlcom.CommandText = "ALTER TABLE " & WhosCommand & " ALTER COLUMN " & AlterColumnText(LastSalesFields(FieldCount))
                Try
                    sqlcom.ExecuteNonQuery()
                    ColumnExists = False
                Catch ex As Exception
                    ColumnExists = True
                End Try
            End If
            ' Called once, for the LastSalesOrderNum definition.
            DropConstraint(LastSalesFields(FieldCount), WhosCommand, sqlcom, Buffer)
        Next
        Try
            SqlCn.Close()
        Catch ex As Exception
        End Try

        ' The result is either the Added line for LastSalesOrderNum, whatever else was appended to
        ' the report, or the no-changes text.
        If Buffer = WhosCommand & " Table" Then
            Buffer = WhosCommand & " Table = NO Changes"
        End If
        CheckLastSalesTable = Buffer
        Exit Function

    End Function
    ''' <summary>
    ''' Same path for the LastProposal table. Its single counter column is named LastSalesOrderNum,
    ''' the same column name used by the LastSales table.
    ''' </summary>
    Public Function CheckLastProposalTable() As String
        Dim objConnectionStrings As New ConnectionStrings
        Dim SqlDataToReadName(10) As String
        SqlDataToReadName = objConnectionStrings.ReadSQLDBOwnerConnectionStrings

        Dim Error_Renamed As Long

        Dim ColumnExists As Boolean
        Dim sqlcom, sqlcom3 As SqlCommand
        Dim da As SqlClient.SqlDataAdapter
        Dim ds As DataSet
        Dim Buffer As String
        Dim WhosCommand As String
        Dim IntFieldCount As Integer
        Dim FieldCount As Integer
        Dim SqlCn As SqlConnection
        Dim SQL As String
        WhosCommand = "LastProposal"
        da = New SqlDataAdapter
        ds = New DataSet
        SqlCn = New SqlConnection(SqlDataToReadName(1))
        sqlcom = New SqlCommand(WhosCommand, SqlCn)
        sqlcom3 = New SqlCommand(WhosCommand, SqlCn)
        sqlcom.Connection = SqlCn
        sqlcom3.Connection = SqlCn
        sqlcom.CommandText = "SELECT * FROM " & WhosCommand
        da.SelectCommand = sqlcom
        ds.Clear()
        'creates LastProposal database if it returns error
        Error_Renamed = 0


        ' Only the table name differs from the LastSales statement. The split again gives an upper
        ' bound of 2.
        sqlcom3.CommandText = "CREATE TABLE WholeSale_Sql.dbo.LastProposal " & _
                              "(AutoNumber int IDENTITY(1,1) NOT NULL PRIMARY KEY  , " & _
                              "LastSalesOrderNum INT NOT NULL default 0 )" & _
                              " "


        SQL = sqlcom3.CommandText
        Dim LastProposalFields() = SQL.Split(",")
        IntFieldCount = LastProposalFields.GetUpperBound(0)
        ' Trimming leaves " LastSalesOrderNum INT NOT NULL default 0", which is then replaced by
        ' the named-constraint form.
        LastProposalFields(IntFieldCount) = Mid(LastProposalFields(IntFieldCount), 1, Len(Trim(LastProposalFields(IntFieldCount))) - 1)
        LastProposalFields(0) = LastProposalFields(0) + "," + LastProposalFields(1)
        '********************* Add must check these *************************
        'NOT NULL default zero such as in-Stock etc.
        LastProposalFields(2) = " LastSalesOrderNum int NOT NULL CONSTRAINT LastSalesOrderNum DEFAULT (0)"

        ' Schema mode output matches the LastSales output except for the table name in the header.
        If GlobalS.GetDatabaseSchema = True Then
            Buffer = LastProposalFields(0)
            For FieldCount = 2 To IntFieldCount
                Buffer = Buffer + ControlChars.Cr + LastProposalFields(FieldCount)
            Next
            CheckLastProposalTable = Buffer
            Exit Function
        End If
        Try 'test that command works on table
            da.Fill(ds, WhosCommand)
        Catch ex As Exception
            If TypeOf ex Is SqlClient.SqlException Then Error_Renamed = CType(ex, SqlClient.SqlException).Number
            ' Errors other than 208 end the method with their message, leaving the LastProposal
            ' table untouched.
            If Error_Renamed <> 208 Then Return ex.Message
        End Try

        If Error_Renamed = 208 Then 'This code assumes the error inspector returns error when the table does not exits.
            Try
                SqlCn.Open()
            Catch ex As Exception
                CheckLastProposalTable = ex.Message
                Exit Function
            End Try
            Try
                ' Created with the inline default only; the named constraint text is used by ALTER
                ' ADD alone.
                sqlcom3.ExecuteNonQuery()
            Catch ex As Exception
                SqlCn.Close()
                CheckLastProposalTable = ex.Message
                Exit Function
            End Try
            Try
                SqlCn.Close()
            Catch ex As Exception
            End Try
            CheckLastProposalTable = WhosCommand & " Table = Created"
            Exit Function
        End If
        Try
            SqlCn.Open()
        Catch ex As Exception
            CheckLastProposalTable = ex.Message
            Exit Function
        End Try

        ' At this point we know the LastProposal table exists so we add missing fields
        Buffer = WhosCommand & " Table"
        For FieldCount = 2 To IntFieldCount
            ' The one ADD attempt targets the LastProposal table through the bare table name.
            sqlcom.CommandText = "ALTER TABLE " & WhosCommand & " ADD " & LastProposalFields(FieldCount)
            Try
                sqlcom.ExecuteNonQuery()
                ColumnExists = False
            Catch ex As Exception
                ColumnExists = True
            End Try
            If ColumnExists = False Then
                Buffer = Buffer + ControlChars.Cr + LastProposalFields(FieldCount) + " Field  Added "
            End If
            If ColumnExists = True Then
                sqlcom.CommandText = "ALTER TABLE " & WhosCommand & " ALTER COLUMN " & AlterColumnText(LastProposalFields(FieldCount))
                Try
                    sqlcom.ExecuteNonQuery()
                    ColumnExists = False
                Catch ex As Exception
                    ColumnExists = True
                End Try
            End If
            ' Runs once, for the LastSalesOrderNum definition, against the LastProposal table.
            DropConstraint(LastProposalFields(FieldCount), WhosCommand, sqlcom, Buffer)
        Next
        Try
            SqlCn.Close()
        Catch ex As Exception
        End Try

        ' With no line appended during the loop, the method reports "LastProposal Table = NO
        ' Changes".
        If Buffer = WhosCommand & " Table" Then
            Buffer = WhosCommand & " Table = NO Changes"
        End If
        CheckLastProposalTable = Buffer
        Exit Function

    End Function

End Class
End Namespace
