' Checks SQL Server tables against the column lists written into their CREATE TABLE statements,
' upgrades them, and repairs NULL column values. Each Check function builds one CREATE statement
' and splits it into column definitions. It then takes one of three paths: return those
' definitions as a schema listing, create the table when a probing SELECT fails with error 208, or
' walk the columns trying ADD, then ALTER COLUMN, then DropConstraint. Failures in opening,
' probing or creating come back as the exception message in the returned string. FixNulls and
' FixPurchase_InventoryUnits fill a DataSet with rows whose column is NULL, change the values in
' memory and write them back through a SqlCommandBuilder-generated update.
Option Strict Off
Option Explicit On
Imports System.Data.SqlClient
Namespace PRIDANIA
Partial Public Class UpgradeSQLTableFields
    ''' <summary>
    ''' Brings the Drawing table into line with its CREATE definition. It returns a schema listing,
    ''' an error message, a Created notice, a list of added columns, or a NO Changes notice.
    ''' </summary>
    Public Function CheckDrawingTable() As String
        Dim TableName As String
        TableName = "Drawing"

        Dim DA As New SqlDataAdapter
        Dim DS As New DataSet
        Dim SQLValue As String
        Dim SSQL As String
        Dim FieldArray() As String
        Dim Value As Long
        Dim MyField As Integer
        Dim TestField As Integer
        Dim ChangeOccured As Boolean


        'users connection string
        Dim ConnectionStrings1 As New ConnectionStrings
        ' Index 4 of the array returned by ReadSQLDBOwnerConnectionStrings is the connection used
        ' for this table. The 11-slot array declared here is replaced by whatever that call
        ' returns.
        Dim DBConnStrings(10) As String
        DBConnStrings = ConnectionStrings1.ReadSQLDBOwnerConnectionStrings
        Dim dbConn As String
        dbConn = DBConnStrings(4)


        Dim SqlConnection1 As New SqlConnection(dbConn)
        Dim Comm As New SqlCommand(TableName, SqlConnection1)
        Dim Comm1 As New SqlCommand(TableName, SqlConnection1)
        Comm.Connection = SqlConnection1
        Comm1.Connection = SqlConnection1
        ' The SELECT uses the bare table name, so it resolves in whatever database this connection
        ' opens, while the CREATE below names Drawings_Sql.dbo in full. Filling from this command
        ' only tests whether the table exists.
        Comm.CommandText = "SELECT * FROM " & TableName
        DA.SelectCommand = Comm
        DS.Clear()

        ' Value receives the SqlException number from the probe. It stays 0 when the probe
        ' succeeds or when it fails with a non-SQL exception.
        Value = 0

        ' This one statement drives both creating the table and upgrading an existing one. The
        ' split below relies on the only comma inside a definition being the one in IDENTITY(1,1);
        ' a type such as decimal(p,s) would be cut in two.
        Comm1.CommandText = "CREATE TABLE Drawings_Sql.dbo.Drawing (" &
                            "AutoNumber int IDENTITY(1,1) NOT NULL PRIMARY KEY  , " &
                            "DrawingNumber nvarchar(255) NULL , " &
                            "Title nvarchar(255) NULL , " &
                            "StockNum nvarchar(50) NULL , " &
                            "DrawingPath nvarchar(255) NULL , " &
                            "FileType nvarchar(3) NULL " &
                            ") "

        SSQL = Comm1.CommandText

        ' Splitting gives element 0 'CREATE TABLE ... (AutoNumber int IDENTITY(1', element 1 '1)
        ' NOT NULL PRIMARY KEY  ', and then one element per remaining column. The last element
        ' still carries the closing ') '.
        FieldArray = SSQL.Split(CChar(","))
        TestField = FieldArray.GetUpperBound(0)
        ' Strips the closing parenthesis. ' FileType nvarchar(3) NULL ) ' trims to length L, and
        ' taking L-1 characters of the untrimmed text keeps the leading space but drops the final
        ' ' )', leaving ' FileType nvarchar(3) NULL'.
        FieldArray(TestField) = Mid(FieldArray(TestField), 1, Len(Trim(FieldArray(TestField))) - 1)
        ' Rejoins the IDENTITY(1,1) clause, so element 0 holds the header plus the AutoNumber
        ' column and element 1 is not used again. Every loop below therefore starts at 2.
        FieldArray(0) = FieldArray(0) & "," & FieldArray(1)


        ' In schema mode no database call is made; the header and each column definition are
        ' returned on separate vbCr-separated lines.
        If GlobalS.GetDatabaseSchema = True Then
            SQLValue = FieldArray(0)
            For MyField = 2 To TestField
                SQLValue = SQLValue & vbCr & FieldArray(MyField)
            Next MyField

            Return SQLValue

        End If

        Try
            ' Fill opens and closes the connection itself. SQL Server error 208 (invalid object
            ' name) means the table is missing. Any other SqlException, or a non-SQL exception
            ' that leaves Value at 0, returns its message.
            DA.Fill(DS, TableName)
        Catch ex As Exception
            If TypeOf ex Is SqlException Then Value = CType(ex, SqlException).Number
            If Value <> 208 Then Return ex.Message
        End Try

        'now check if tabel exists
        If Value = 208 Then
            ' The table is missing, so it is created from the full statement in Comm1 and reported
            ' as Created without running the column loop.
            Try
                SqlConnection1.Open()
            Catch ex As Exception
                Return ex.Message
            End Try

            Try
                Comm1.ExecuteNonQuery()
            Catch ex As Exception
                ' The connection is closed before the error is returned so it does not stay open.
                SqlConnection1.Close()
                Return ex.Message
            End Try

            Try
                SqlConnection1.Close()
            Catch ex As Exception
            End Try
            Return TableName & " Table = Created"
        End If

        Try
            ' The table exists. The connection stays open across the whole column loop because
            ' every ALTER runs on Comm, which shares it.
            SqlConnection1.Open()
        Catch ex As Exception
            Return ex.Message
        End Try

        SQLValue = TableName & " Table"
        For MyField = 2 To TestField
            ' ADD succeeds only for a column the table lacks; any failure is taken to mean the
            ' column exists and should be altered instead. For example ' Title nvarchar(255) NULL'
            ' becomes 'ALTER TABLE Drawing ADD  Title nvarchar(255) NULL' and, on success, is
            ' listed as added.
            Comm.CommandText = "ALTER TABLE " & TableName & " ADD " & FieldArray(MyField)
            Try
                Comm.ExecuteNonQuery()
                ChangeOccured = False
            Catch ex As Exception
                ChangeOccured = True
            End Try

            If ChangeOccured = False Then
                SQLValue = SQLValue & vbCr & FieldArray(MyField) & " Field  Added "
            End If

            ' The definition passes through AlterColumnText before being used after ALTER COLUMN.
            ' This attempt's outcome only sets ChangeOccured and is never written to the report,
            ' so the report lists added columns alone. Each column, whether added or altered, is
            ' then passed to DropConstraint with the shared command and the running report.
            If ChangeOccured = True Then
                'field exists try changing properties
                Comm.CommandText = "ALTER TABLE " & TableName & " ALTER COLUMN " & AlterColumnText(FieldArray(MyField))
                Try
                    Comm.ExecuteNonQuery()
                    ChangeOccured = False
                Catch ex As Exception
                    ChangeOccured = True
                End Try
            End If

            'drop default constraint if required
            DropConstraint(CStr(FieldArray(MyField)), TableName, Comm, SQLValue)

        Next MyField

        Try
            ' Errors on close are ignored because the report is already complete.
            SqlConnection1.Close()
        Catch ex As Exception
        End Try

        ' If nothing was appended after the header line, the result becomes 'Drawing Table = NO
        ' Changes'.
        If SQLValue = TableName & " Table" Then SQLValue = TableName & " Table = NO Changes"
        Return SQLValue

    End Function
    ''' <summary>
    ''' Runs the same create-or-upgrade sequence for the Customer table, using connection string
    ''' index 5.
    ''' </summary>
    Public Function CheckPendingOrdersDownloadCustomerTable() As String
        Dim TableName As String
        TableName = "Customer"

        Dim DA As New SqlDataAdapter
        Dim DS As New DataSet
        Dim SQLValue As String
        Dim SSQL As String
        Dim FieldArray() As String
        Dim Value As Long
        Dim MyField As Integer
        Dim TestField As Integer
        Dim ChangeOccured As Boolean


        'users connection string
        Dim ConnectionStrings1 As New ConnectionStrings
        Dim DBConnStrings(10) As String
        DBConnStrings = ConnectionStrings1.ReadSQLDBOwnerConnectionStrings
        Dim dbConn As String
        dbConn = DBConnStrings(5)


        Dim SqlConnection1 As New SqlConnection(dbConn)
        Dim Comm As New SqlCommand(TableName, SqlConnection1)
        Dim Comm1 As New SqlCommand(TableName, SqlConnection1)
        Comm.Connection = SqlConnection1
        Comm1.Connection = SqlConnection1
        Comm.CommandText = "SELECT * FROM " & TableName
        DA.SelectCommand = Comm
        DS.Clear()

        Value = 0

        ' Every column after AutoNumber is nullable except the last, WebGenerated. Its default 0
        ' lets SQL Server fill existing rows when it is added as NOT NULL to a populated table.
        Comm1.CommandText = "CREATE TABLE PendingOrdersDownload_Sql.dbo.Customer (" &
                            "AutoNumber int IDENTITY(1,1) NOT NULL PRIMARY KEY  , " &
                            "CustomerName nvarchar(60) NULL , " &
                            "Phone nvarchar(20) NULL , " &
                            "Fax nvarchar(20) NULL , " &
                            "ContactName nvarchar(25) NULL , " &
                            "Comment ntext NULL , " &
                            "BillingAddressMemo ntext NULL , " &
                            "ShippingAddressMemo ntext NULL , " &
                            "EmailAddress nvarchar(50) NULL , " &
                            "UserPassword nvarchar(25) NULL , " &
                            "AccountNum nvarchar(20) NULL , " &
                            "CardType  nvarchar(20) NULL , " &
                            "CardHolderName nvarchar(25) NULL , " &
                            "CreditCardNum nvarchar(30) NULL , " &
                            "CreditCardExpMonth nvarchar(10) NULL , " &
                            "CreditCardExpYear nvarchar(4) NULL , " &
                            "CIDNum nvarchar(5) NULL , " &
                            "WebGenerated BIT NOT NULL default 0 " &
                ") "


        SSQL = Comm1.CommandText

        FieldArray = SSQL.Split(CChar(","))
        TestField = FieldArray.GetUpperBound(0)
        ' Here the last element is ' WebGenerated BIT NOT NULL default 0 ) ', and the same trim
        ' leaves ' WebGenerated BIT NOT NULL default 0'.
        FieldArray(TestField) = Mid(FieldArray(TestField), 1, Len(Trim(FieldArray(TestField))) - 1)
        FieldArray(0) = FieldArray(0) & "," & FieldArray(1)


        If GlobalS.GetDatabaseSchema = True Then
            SQLValue = FieldArray(0)
            For MyField = 2 To TestField
                SQLValue = SQLValue & vbCr & FieldArray(MyField)
            Next MyField

            Return SQLValue

        End If

        ' Only error 208 from this probe selects the create path.
        Try
            DA.Fill(DS, TableName)
        Catch ex As Exception
            If TypeOf ex Is SqlException Then Value = CType(ex, SqlException).Number
            If Value <> 208 Then Return ex.Message
        End Try

        'now check if tabel exists
        If Value = 208 Then
            Try
                SqlConnection1.Open()
            Catch ex As Exception
                Return ex.Message
            End Try

            Try
                Comm1.ExecuteNonQuery()
            Catch ex As Exception
                SqlConnection1.Close()
                Return ex.Message
            End Try

            Try
                SqlConnection1.Close()
            Catch ex As Exception
            End Try
            Return TableName & " Table = Created"
        End If

        Try
            SqlConnection1.Open()
        Catch ex As Exception
            Return ex.Message
        End Try

        SQLValue = TableName & " Table"
        ' The loop covers elements 2 (CustomerName) through 18 (WebGenerated), 17 columns in
        ' declaration order.
        For MyField = 2 To TestField
            Comm.CommandText = "ALTER TABLE " & TableName & " ADD " & FieldArray(MyField)
            Try
                Comm.ExecuteNonQuery()
                ChangeOccured = False
            Catch ex As Exception
                ChangeOccured = True
            End Try

            If ChangeOccured = False Then
                SQLValue = SQLValue & vbCr & FieldArray(MyField) & " Field  Added "
            End If

            If ChangeOccured = True Then
                'field exists try changing properties
                Comm.CommandText = "ALTER TABLE " & TableName & " ALTER COLUMN " & AlterColumnText(FieldArray(MyField))
                Try
                    Comm.ExecuteNonQuery()
                    ChangeOccured = False
                Catch ex As Exception
                    ChangeOccured = True
                End Try
            End If

            'drop default constraint if required
            DropConstraint(CStr(FieldArray(MyField)), TableName, Comm, SQLValue)

        Next MyField

        Try
            SqlConnection1.Close()
        Catch ex As Exception
        End Try

        If SQLValue = TableName & " Table" Then SQLValue = TableName & " Table = NO Changes"
        Return SQLValue

    End Function
    ''' <summary>
    ''' Runs the same create-or-upgrade sequence for the ShoppingCartOrders table, using connection
    ''' string index 5.
    ''' </summary>
    Public Function CheckPendingOrdersDownloadShoppingCartOrdersTable() As String
        Dim TableName As String
        TableName = "ShoppingCartOrders"

        Dim DA As New SqlDataAdapter
        Dim DS As New DataSet
        Dim SQLValue As String
        Dim SSQL As String
        Dim FieldArray() As String
        Dim Value As Long
        Dim MyField As Integer
        Dim TestField As Integer
        Dim ChangeOccured As Boolean


        'users connection string
        Dim ConnectionStrings1 As New ConnectionStrings
        Dim DBConnStrings(10) As String
        DBConnStrings = ConnectionStrings1.ReadSQLDBOwnerConnectionStrings
        Dim dbConn As String
        dbConn = DBConnStrings(5)


        Dim SqlConnection1 As New SqlConnection(dbConn)
        Dim Comm As New SqlCommand(TableName, SqlConnection1)
        Dim Comm1 As New SqlCommand(TableName, SqlConnection1)
        Comm.Connection = SqlConnection1
        Comm1.Connection = SqlConnection1
        Comm.CommandText = "SELECT * FROM " & TableName
        DA.SelectCommand = Comm
        DS.Clear()

        Value = 0

        ' Quantity and Pending are the two columns declared NOT NULL with a default of 0.
        Comm1.CommandText = "CREATE TABLE PendingOrdersDownload_Sql.dbo.ShoppingCartOrders (" &
                            "AutoNumber int IDENTITY(1,1) NOT NULL PRIMARY KEY  , " &
                            "CustomerOrderNum nvarchar(25) NULL , " &
                            "CustomerName nvarchar(60) NULL , " &
                            "ContactName nvarchar(25) NULL , " &
                            "ManfPartNum nvarchar(40) NULL , " &
                            "Quantity INT NOT NULL Default 0 , " &
                            "DateOrdered smalldatetime NULL , " &
                            "CartID nvarchar(50) NULL , " &
                            "IpAddress nvarchar(25) NULL , " &
                            "EmailAddress nvarchar(50) NULL , " &
                            "SalesOrderNum nvarchar(20) NULL , " &
                            "Pending BIT NOT NULL default 0 " &
                ") "


        SSQL = Comm1.CommandText

        FieldArray = SSQL.Split(CChar(","))
        TestField = FieldArray.GetUpperBound(0)
        FieldArray(TestField) = Mid(FieldArray(TestField), 1, Len(Trim(FieldArray(TestField))) - 1)
        ' After the merge, element 6 is Quantity (2 CustomerOrderNum, 3 CustomerName, 4
        ' ContactName, 5 ManfPartNum). The next statement swaps it for a definition whose default
        ' constraint is named Quantity. The schema listing and the ADD/ALTER loop use that
        ' definition, while the CREATE in Comm1 keeps the unnamed default.
        FieldArray(0) = FieldArray(0) & "," & FieldArray(1)
        'replace quantity
        FieldArray(6) = " Quantity int NOT NULL CONSTRAINT Quantity DEFAULT (0)"

        If GlobalS.GetDatabaseSchema = True Then
            SQLValue = FieldArray(0)
            For MyField = 2 To TestField
                SQLValue = SQLValue & vbCr & FieldArray(MyField)
            Next MyField

            Return SQLValue

        End If

        Try
            DA.Fill(DS, TableName)
        Catch ex As Exception
            If TypeOf ex Is SqlException Then Value = CType(ex, SqlException).Number
            If Value <> 208 Then Return ex.Message
        End Try

        'now check if tabel exists
        If Value = 208 Then
            Try
                SqlConnection1.Open()
            Catch ex As Exception
                Return ex.Message
            End Try

            Try
                Comm1.ExecuteNonQuery()
            Catch ex As Exception
                SqlConnection1.Close()
                Return ex.Message
            End Try

            Try
                SqlConnection1.Close()
            Catch ex As Exception
            End Try
            Return TableName & " Table = Created"
        End If

        Try
            SqlConnection1.Open()
        Catch ex As Exception
            Return ex.Message
        End Try

        SQLValue = TableName & " Table"
        For MyField = 2 To TestField
            ' When an existing table lacks Quantity, the ADD uses the replaced definition, so its
            ' default constraint is created under the name Quantity rather than a generated one.
            Comm.CommandText = "ALTER TABLE " & TableName & " ADD " & FieldArray(MyField)
            Try
                Comm.ExecuteNonQuery()
                ChangeOccured = False
            Catch ex As Exception
                ChangeOccured = True
            End Try

            If ChangeOccured = False Then
                SQLValue = SQLValue & vbCr & FieldArray(MyField) & " Field  Added "
            End If

            If ChangeOccured = True Then
                'field exists try changing properties
                Comm.CommandText = "ALTER TABLE " & TableName & " ALTER COLUMN " & AlterColumnText(FieldArray(MyField))
                Try
                    Comm.ExecuteNonQuery()
                    ChangeOccured = False
                Catch ex As Exception
                    ChangeOccured = True
                End Try
            End If

            'drop default constraint if required
            DropConstraint(CStr(FieldArray(MyField)), TableName, Comm, SQLValue)

        Next MyField

        Try
            SqlConnection1.Close()
        Catch ex As Exception
        End Try

        If SQLValue = TableName & " Table" Then SQLValue = TableName & " Table = NO Changes"
        Return SQLValue

    End Function
    ''' <summary>
    ''' Sets every NULL value of FieldName in TableName to 0 and writes the rows back. It returns a
    ''' vbCr-prefixed 'FieldName Null Fixed' line, or an empty string when no row was NULL. It
    ''' reuses the caller's command, adapter and DataSet, replacing their query text and contents;
    ''' exceptions from Fill or Update are not caught here.
    ''' </summary>
    Public Function FixNulls(ByRef comm As SqlCommand, ByRef TestDA As SqlDataAdapter, ByRef TestDS As DataSet, ByVal TableName As String, ByVal FieldName As String) As String
        Dim RowValue As Integer
        Dim CCB As SqlCommandBuilder
        FixNulls = ""
        With comm
            ' TableName and FieldName are placed straight into the SQL text, so they must be valid
            ' identifiers in the connected database.
            .CommandText = "SELECT * FROM " & TableName & " WHERE " & FieldName & " IS NULL "
            TestDA.SelectCommand = comm
            TestDS.Clear()
            TestDA.Fill(TestDS, TableName)
            If TestDS.Tables(TableName).Rows.Count > 0 Then
                'there are null rows replace them with 0
                For RowValue = 1 To TestDS.Tables(TableName).Rows.Count
                    ' DataTable rows are indexed from 0 while the counter runs from 1, hence
                    ' RowValue - 1.
                    TestDS.Tables(TableName).Rows(RowValue - 1).BeginEdit()
                    TestDS.Tables(TableName).Rows(RowValue - 1).Item(FieldName) = 0
                    TestDS.Tables(TableName).Rows(RowValue - 1).EndEdit()
                Next RowValue
                ' The builder is not referenced again, but creating it gives TestDA UPDATE
                ' commands generated from the SELECT * query. Generation needs the table to have a
                ' primary key or unique column; without one, Update throws.
                CCB = New SqlCommandBuilder(TestDA)
                TestDA.Update(TestDS, TableName)
                FixNulls = vbCr & FieldName & " Null Fixed"
            End If
        End With
    End Function
    ''' <summary>
    ''' Fills NULL Purchase_InventoryUnits values in Purchase with the Purchase_InventoryUnits of
    ''' the Inventory row that has the same StockNum, or 1 when there is no such row. It returns an
    ''' empty string when no Purchase row is NULL.
    ''' </summary>
    Public Function FixPurchase_InventoryUnits() As String

        FixPurchase_InventoryUnits = ""
        Dim InventoryInfo As New InventoryInfo
        Dim AllInventoryData As DataSet
        Dim inv() As DataRow
        Dim FindText As String
        Dim PurchaseUnitsMult As Integer
        Dim RowValue As Integer
        'users connection string
        Dim dbConn As String
        ' Unlike the Check functions, this uses GlobalS.ConnectionString1 rather than an owner
        ' connection string.
        dbConn = GlobalS.ConnectionString1


        Dim SqlConnection1 As New SqlConnection(dbConn)
        Dim Comm1 As New SqlCommand("Purchase", SqlConnection1)
        Comm1.Connection = SqlConnection1


        Dim TestDA As New SqlDataAdapter
        Dim TestDS As New DataSet
        Dim CCB1 As SqlCommandBuilder

        With Comm1
            ' Only rows still NULL are loaded, so a repeat run after all rows are fixed exits at
            ' the count check below.
            .CommandText = "SELECT * FROM Purchase WHERE " & "Purchase_InventoryUnits" & " IS NULL ORDER BY StockNum ;"
            TestDA.SelectCommand = Comm1
            TestDS.Clear()
            TestDA.Fill(TestDS, "Purchase")
        End With

        If TestDS.Tables("Purchase").Rows.Count = 0 Then
            Exit Function
        End If

        ' All inventory is loaded once and searched in memory for each purchase row, rather than
        ' queried per row.
        AllInventoryData = InventoryInfo.GetAllInventoryInfo
        For RowValue = 1 To TestDS.Tables("Purchase").Rows.Count

            'All Purchase_InventoryUnits stock numbers are as in Inventory
            'select record to get
            FindText = "StockNum"
            ' Single quotes are doubled for the DataTable filter, so AB'12 gives StockNum LIKE
            ' 'AB''12'. A NULL StockNum becomes '' through the & "" concatenation. Without
            ' wildcards, LIKE acts as an equality test, but a * or % inside a stock number acts as
            ' a wildcard.
            FindText = "StockNum" & " LIKE '" & Replace(TestDS.Tables("Purchase").Rows(RowValue - 1).Item("StockNum") & "", "'", "''") & "'"

            ' Matches are sorted by StockNum and only the first one is used.
            inv = AllInventoryData.Tables("Inventory").Select(FindText, "StockNum")
            ' 1 is the fallback value written when the stock number has no Inventory row.
            PurchaseUnitsMult = 1
            If inv.GetUpperBound(0) > -1 Then
                PurchaseUnitsMult = inv(0).Item("Purchase_InventoryUnits")
            End If

            TestDS.Tables("Purchase").Rows(RowValue - 1).BeginEdit()
            TestDS.Tables("Purchase").Rows(RowValue - 1).Item("Purchase_InventoryUnits") = PurchaseUnitsMult
            TestDS.Tables("Purchase").Rows(RowValue - 1).EndEdit()

        Next RowValue
        'update changes
        CCB1 = New SqlCommandBuilder(TestDA)
        ' The builder created just before this supplies the UPDATE, with the same key-column
        ' requirement as in FixNulls.
        TestDA.Update(TestDS, "Purchase")

        ' This line is returned only after at least one Purchase row was loaded and updated.
        FixPurchase_InventoryUnits = vbCr & "Purchase_InventoryUnits Also Added to Purchase Table"
    End Function
    ''' <summary>
    ''' Returns an empty string and does no database work.
    ''' </summary>
    Public Function AddNewPurchaseReceiveDetails() As String
        AddNewPurchaseReceiveDetails = ""
        Return ""
    End Function

    ''' <summary>
    ''' Runs the same create-or-upgrade sequence for the LastRMA table, using connection string
    ''' index 1. The table has a single data column.
    ''' </summary>
    Public Function CheckLastRMATable() As String
        Dim TableName As String
        TableName = "LastRMA"

        Dim DA As New SqlDataAdapter
        Dim DS As New DataSet
        Dim SQLValue As String
        Dim SSQL As String
        Dim FieldArray() As String
        Dim Value As Long
        Dim MyField As Integer
        Dim TestField As Integer
        Dim ChangeOccured As Boolean


        'users connection string
        Dim ConnectionStrings1 As New ConnectionStrings
        Dim DBConnStrings(10) As String
        DBConnStrings = ConnectionStrings1.ReadSQLDBOwnerConnectionStrings
        Dim dbConn As String
        dbConn = DBConnStrings(1)


        Dim SqlConnection1 As New SqlConnection(dbConn)
        Dim Comm As New SqlCommand(TableName, SqlConnection1)
        Dim Comm1 As New SqlCommand(TableName, SqlConnection1)
        Comm.Connection = SqlConnection1
        Comm1.Connection = SqlConnection1
        Comm.CommandText = "SELECT * FROM " & TableName
        DA.SelectCommand = Comm
        DS.Clear()

        Value = 0

        Comm1.CommandText = "CREATE TABLE WholeSale_Sql.dbo.LastRMA (" &
                 "AutoNumber int IDENTITY(1,1) NOT NULL PRIMARY KEY  , " &
                 "LastRMANum INT NOT NULL default 0 ) "

        SSQL = Comm1.CommandText

        ' The split gives three elements: the header up to 'IDENTITY(1', then '1) NOT NULL PRIMARY
        ' KEY  ', then ' LastRMANum INT NOT NULL default 0 ) '. TestField is therefore 2 and the
        ' loop below runs once.
        FieldArray = SSQL.Split(CChar(","))
        TestField = FieldArray.GetUpperBound(0)
        FieldArray(TestField) = Mid(FieldArray(TestField), 1, Len(Trim(FieldArray(TestField))) - 1)
        ' After the merge, element 2 is overwritten with a definition whose default constraint is
        ' named LastRMANum, so the trimmed text from the line above is not used. The CREATE in
        ' Comm1 keeps the unnamed default.
        FieldArray(0) = FieldArray(0) & "," & FieldArray(1)
        'replace LastRMANum
        FieldArray(2) = " LastRMANum int NOT NULL CONSTRAINT LastRMANum DEFAULT (0)"

        If GlobalS.GetDatabaseSchema = True Then
            SQLValue = FieldArray(0)
            For MyField = 2 To TestField
                SQLValue = SQLValue & vbCr & FieldArray(MyField)
            Next MyField

            Return SQLValue

        End If

        Try
            ' A missing LastRMA table is created empty, with LastRMANum defaulting to 0 for rows
            ' inserted later.
            DA.Fill(DS, TableName)
        Catch ex As Exception
            If TypeOf ex Is SqlException Then Value = CType(ex, SqlException).Number
            If Value <> 208 Then Return ex.Message
        End Try

        'now check if tabel exists
        If Value = 208 Then
            Try
                SqlConnection1.Open()
            Catch ex As Exception
                Return ex.Message
            End Try

            Try
                Comm1.ExecuteNonQuery()
            Catch ex As Exception
                SqlConnection1.Close()
                Return ex.Message
            End Try

            Try
                SqlConnection1.Close()
            Catch ex As Exception
            End Try
            Return TableName & " Table = Created"
        End If

        Try
            SqlConnection1.Open()
        Catch ex As Exception
            Return ex.Message
        End Try

        SQLValue = TableName & " Table"
        ' With one column, this loop handles only LastRMANum: it adds it if absent, otherwise
        ' alters it, then passes it to DropConstraint.
        For MyField = 2 To TestField
            Comm.CommandText = "ALTER TABLE " & TableName & " ADD " & FieldArray(MyField)
            Try
                Comm.ExecuteNonQuery()
                ChangeOccured = False
            Catch ex As Exception
                ChangeOccured = True
            End Try

            If ChangeOccured = False Then
                SQLValue = SQLValue & vbCr & FieldArray(MyField) & " Field  Added "
            End If

            If ChangeOccured = True Then
                'field exists try changing properties
                Comm.CommandText = "ALTER TABLE " & TableName & " ALTER COLUMN " & AlterColumnText(FieldArray(MyField))
                Try
                    Comm.ExecuteNonQuery()
                    ChangeOccured = False
                Catch ex As Exception
                    ChangeOccured = True
                End Try
            End If

            'drop default constraint if required
            DropConstraint(CStr(FieldArray(MyField)), TableName, Comm, SQLValue)

        Next MyField

        Try
            SqlConnection1.Close()
        Catch ex As Exception
        End Try

        If SQLValue = TableName & " Table" Then SQLValue = TableName & " Table = NO Changes"
        Return SQLValue

    End Function
End Class
End Namespace
