' Creates or upgrades four SQL Server tables (Quotation, QuoteLastItemNum, ReqAccount and Sales)
' and returns a status string for each. Every function follows the same path: build a CREATE TABLE
' statement, split it on commas into per-column definitions, and either return that list when
' GetDatabaseSchema is set or probe the table with a SELECT. If SQL error 208 is raised, the
' original CREATE text is run. Otherwise each column is sent through ALTER TABLE ADD, falling back
' to ALTER COLUMN through AlterColumnText, and DropConstraint is called. Each function opens and
' closes its own connection from the second entry returned by ReadSQLDBOwnerConnectionStrings.
Option Strict Off
Option Explicit On
Imports System.Data.SqlClient
Namespace PRIDANIA
Partial Public Class UpgradeSQLTableFields

    ''' <summary>
    ''' Returns "Quotation Table = Created", a newline-separated report of added fields, "Quotation
    ''' Table = NO Changes", the column list in schema mode, or the text of the first exception that
    ''' ends the work.
    ''' </summary>
    Function CheckQuotationTable() As String

        Dim MyConnectionStrings As New ConnectionStrings
        ' The declared bound of 10 does not matter, because the next assignment replaces the whole
        ' array; only index 1 is read below.
        Dim strDbConnections(10) As String
        'Reads the array of connection strings needed to connect to the sql codesql.mdf
        strDbConnections = MyConnectionStrings.ReadSQLDBOwnerConnectionStrings()

        Dim strTableList() As String
        Dim strMessage As String
        Dim ErrNumber As Long
        Dim MyArraySize As Integer

        Dim TableName As String

        Dim SCRIPTAdapt As New SqlDataAdapter
        Dim TABLEDS As New DataSet

        ' The connection is left closed here. SqlDataAdapter.Fill opens and closes a closed
        ' connection by itself, while the create and upgrade branches below open it explicitly
        ' before ExecuteNonQuery.
        Dim SqlConnectionObj1 As New SqlConnection(strDbConnections(1))
        Dim SqlCommandSelect As SqlCommand
        Dim SqlCommandCreate As SqlCommand

        Dim ConstraintExists As Boolean

        TableName = "Quotation"

        ' The table name passed as command text is only a placeholder; both commands get their
        ' real text before they run, and they share this one connection.
        SqlCommandSelect = New SqlCommand(TableName, SqlConnectionObj1)
        SqlCommandCreate = New SqlCommand(TableName, SqlConnectionObj1)

        SqlCommandSelect.Connection = SqlConnectionObj1
        SqlCommandCreate.Connection = SqlConnectionObj1

        ' The bare table name resolves in the connection's default database, whereas the CREATE
        ' statement below names the WholeSale_Sql database and dbo schema explicitly.
        SqlCommandSelect.CommandText = "SELECT * FROM " & TableName

        SCRIPTAdapt.SelectCommand = SqlCommandSelect

        TABLEDS.Clear()

        ErrNumber = 0

        ' This text is both the statement executed when the table is missing and the source of the
        ' per-column list built below. The order of the definitions fixes the array indices used
        ' in the replacements, so a column inserted in the middle, or a type with a comma such as
        ' decimal(10,2), shifts every later index.
        SqlCommandCreate.CommandText = "CREATE TABLE WholeSale_Sql.dbo.Quotation (AutoNumber int IDENTITY(1,1) NOT NULL PRIMARY KEY  , " _
            & "QuoteNum nvarchar(20) NULL , SupplierName nvarchar(60) NULL , QuoteDate smalldatetime NULL , " _
            & "SingleLotBid BIT NOT NULL default 0 , StockNum nvarchar(25) NULL , ManfName nvarchar(20) NULL , " _
            & "PartDescription nvarchar(100) NULL , ManfPartNum  nvarchar(40) NULL , PartDateCode nvarchar(25) NULL , " _
            & "Buyer nvarchar(25) NULL , Qty INT NOT NULL default 0 , UnitCost float NOT NULL default 0 , " _
            & "ShippingCost float NOT NULL default 0 , Comment ntext NULL , TotalCost float NOT NULL default 0 , " _
            & "DateShip smalldatetime NULL , Terms nvarchar(20) NULL , ShipVia nvarchar(15) NULL , " _
            & "Service nvarchar(40) NULL , ShippingCompany nvarchar(40) NULL , TrackingNum  nvarchar(40) NULL , " _
            & "FobPoint nvarchar(20) NULL , DropShipItem BIT NOT NULL default 0 , DropShipAddress ntext NULL , " _
            & "CreditCardNum nvarchar(30) NULL , CreditCardExp  nvarchar(10) NULL , BuyForWhich nvarchar(15) NULL , " _
            & "BuyForWho nvarchar(60) NULL , ShipOnOurAccount BIT NOT NULL default 0 , " _
            & "ShippingAccountNum nvarchar(20) NULL , VendorInternalPartNum nvarchar(30) NULL , " _
            & "CheckNum nvarchar(30) NULL , Weight float NOT NULL default 0 , WePayShipping BIT NOT NULL default 0 , " _
            & "LeadTime float NOT NULL default 0  , Taxable BIT NOT NULL default 0 , UsageLocation nvarchar(30) NULL , " _
            & "Category nvarchar(30) NULL , ReOrderQty INT NOT NULL default 0 , Serialized BIT NOT NULL default 0 , " _
            & "CostCode nvarchar(20) NULL , MarkedUpSellingPrice float NOT NULL default 0 , " _
            & "SubCategory nvarchar(30) NULL , OemSellingPrice float NOT NULL default 0 , " _
            & "ItemSize nvarchar(25) NULL , ItemColor nvarchar(25) NULL , ItemStyle nvarchar(25) NULL , " _
            & "ExtenedDescription nvarchar(255) NULL , ProductRootNum nvarchar(25) NULL , " _
            & "Purchase_InventoryUnits INT NOT NULL default 1 , PurchaseUnits nvarchar(20) NULL , " _
            & "InventoryUnits nvarchar(20) NULL ) "



        ' strMessage is borrowed here only to hold the statement text for splitting; it is
        ' reassigned before it is used as a result.
        strMessage = SqlCommandCreate.CommandText

        ' Splitting on commas also cuts IDENTITY(1,1), so element 0 ends with "IDENTITY(1" and
        ' element 1 starts with "1) NOT NULL PRIMARY KEY". Elements 2 onward each hold one column
        ' definition, e.g. element 2 is " QuoteNum nvarchar(20) NULL ".
        strTableList = Split(strMessage, ",")
        MyArraySize = strTableList.GetUpperBound(0)

        ' This drops the closing parenthesis from the last column. For " InventoryUnits
        ' nvarchar(20) NULL ) ", Trim gives a length two shorter than the raw string, so Mid keeps
        ' all but the last three characters and yields " InventoryUnits nvarchar(20) NULL".
        strTableList(MyArraySize) = Mid(strTableList(MyArraySize), 1, Len(Trim(strTableList(MyArraySize))) - 1)
        ' This rejoins the two halves of the IDENTITY clause so that element 0 holds the whole
        ' CREATE prefix through the AutoNumber key. That is why every loop below starts at index
        ' 2.
        strTableList(0) = strTableList(0) & "," & strTableList(1)

        ' These entries replace the plain "default 0" form with a default constraint named after
        ' its column, e.g. index 12 is the Qty column. They change only the ADD/ALTER statements
        ' and the schema text. The CREATE command still runs the original, unedited CommandText,
        ' and the BIT columns keep their unnamed defaults.
        strTableList(12) = " Qty int NOT NULL CONSTRAINT Qty DEFAULT (0)"
        strTableList(13) = " UnitCost float NOT NULL CONSTRAINT UnitCost DEFAULT (0)"
        strTableList(14) = " ShippingCost float NOT NULL CONSTRAINT ShippingCost DEFAULT (0)"
        strTableList(16) = " TotalCost float NOT NULL CONSTRAINT TotalCost DEFAULT (0)"
        strTableList(34) = " Weight float NOT NULL CONSTRAINT Weight DEFAULT (0)"
        strTableList(36) = " LeadTime float NOT NULL CONSTRAINT LeadTime DEFAULT (0)"
        strTableList(40) = " ReOrderQty int NOT NULL CONSTRAINT ReOrderQty DEFAULT (0)"
        strTableList(43) = " MarkedUpSellingPrice float NOT NULL CONSTRAINT MarkedUpSellingPrice DEFAULT (0)"
        strTableList(45) = " OemSellingPrice float NOT NULL CONSTRAINT OemSellingPrice DEFAULT (0)"
        ' This is the one column here whose default is 1 rather than 0, matching the CREATE text.
        strTableList(51) = " Purchase_InventoryUnits INT NOT NULL CONSTRAINT Purchase_InventoryUnits DEFAULT (1)"


        ' In schema mode the function returns before any database access. It returns the CREATE
        ' prefix followed by one vbCr-separated column definition per line, skipping element 1
        ' because it is already merged into element 0.
        If GetDatabaseSchema = True Then
            strMessage = strTableList(0)
            For x = 2 To MyArraySize
                strMessage = strMessage & vbCr & strTableList(x)
            Next
            Return strMessage
        End If

        Try
            ' Fill is used only as an existence probe; the rows read into TABLEDS are never used.
            ' A non-SQL exception leaves ErrNumber at 0, so it also returns its message at once.
            SCRIPTAdapt.Fill(TABLEDS, TableName)
        Catch Exp As Exception
            If TypeOf Exp Is SqlException Then ErrNumber = CType(Exp, SqlException).Number
            If ErrNumber <> 208 Then Return Exp.Message
        End Try

        ' SQL Server error 208 is "Invalid object name", taken here to mean the table is missing.
        ' Success goes to the upgrade branch; other errors have returned their message.
        If ErrNumber = 208 Then

            Try
                ' ExecuteNonQuery needs an open connection, unlike Fill. If the open fails, the
                ' exception text becomes the result through Function_Exit.
                SqlConnectionObj1.Open()
            Catch Exp As Exception
                strMessage = Exp.Message
                GoTo Function_Exit
            End Try


            Try
                ' If CREATE fails, the connection is closed before jumping to Function_Exit, so
                ' the error path does not leave it open.
                SqlCommandCreate.ExecuteNonQuery()
            Catch Exp As Exception
                SqlConnectionObj1.Close()
                strMessage = Exp.Message
                GoTo Function_Exit
            End Try

            Try
                ' Errors from Close are swallowed so that a created table is still reported as
                ' created.
                SqlConnectionObj1.Close()
            Catch Exp As Exception

            End Try

            CheckQuotationTable = TableName & " Table = Created"
            Exit Function

        Else
            Try
                ' In the upgrade branch the table already exists, so each column is tried one at a
                ' time on the open connection.
                SqlConnectionObj1.Open()
            Catch Exp As Exception
                strMessage = Exp.Message
                GoTo Function_Exit
            End Try

            ' This baseline string is compared again after the loop; it remains unchanged only if
            ' no ADD succeeded in this loop.
            strMessage = TableName & " Table"
            For x = 2 To MyArraySize
                ' The command that served as the adapter's SELECT is reused here, which is
                ' harmless because the adapter is not used again. For x = 12 the text is "ALTER
                ' TABLE Quotation ADD  Qty int NOT NULL CONSTRAINT Qty DEFAULT (0)".
                SqlCommandSelect.CommandText = "ALTER TABLE " & TableName & " ADD " & strTableList(x)
                Try
                    SqlCommandSelect.ExecuteNonQuery()
                    ConstraintExists = False
                Catch Exp As Exception
                    ' Any failure of ADD, not just a duplicate column, is treated as "column
                    ' already present" and sends the entry to the ALTER COLUMN attempt.
                    ConstraintExists = True
                End Try
                If ConstraintExists = False Then
                    ' Only successful ADDs are reported, each on its own line after vbCr, with the
                    ' full definition text followed by " Field  Added ".
                    strMessage = strMessage & vbCr & strTableList(x) & " Field  Added "
                End If
                If ConstraintExists = True Then
                    ' AlterColumnText turns the definition into ALTER COLUMN syntax. Whether this
                    ' attempt succeeds or fails, nothing is added to the report.
                    SqlCommandSelect.CommandText = "ALTER TABLE " & TableName & " ALTER COLUMN " & AlterColumnText(strTableList(x))
                    Try
                        SqlCommandSelect.ExecuteNonQuery()
                        ConstraintExists = False
                    Catch Exp As Exception
                        ConstraintExists = True
                    End Try
                End If

                ' DropConstraint runs for every column entry, whatever the ADD and ALTER outcomes
                ' were. It receives the entry, the table name, the shared open command and the
                ' report string.
                Call DropConstraint(strTableList(x), TableName, SqlCommandSelect, strMessage)
            Next

            Try
                SqlConnectionObj1.Close()
            Catch Exp As Exception

            End Try

            ' If no field was added, the bare baseline is replaced with an explicit "NO Changes"
            ' result.
            If strMessage = TableName & " Table" Then
                strMessage = TableName & " Table = NO Changes"
            End If

            GoTo Function_Exit

        End If

Function_Exit:
        ' Function_Exit is reached from the open and create failures and from the end of the
        ' upgrade branch. The create-success path bypasses it with Exit Function.
        CheckQuotationTable = strMessage

    End Function

    ''' <summary>
    ''' Same create-or-upgrade sequence for QuoteLastItemNum, which has seven columns after the
    ''' AutoNumber key; it returns the same kinds of status strings with this table's name.
    ''' </summary>
    Function CheckQuoteLastItemNumTable() As String

        Dim MyConnectionStrings As New ConnectionStrings
        Dim strDbConnections(10) As String
        'Reads the array of connection strings needed to connect to the sql codesql.mdf
        strDbConnections = MyConnectionStrings.ReadSQLDBOwnerConnectionStrings()

        Dim strTableList() As String
        Dim strMessage As String
        Dim ErrNumber As Long
        Dim MyArraySize As Integer

        Dim TableName As String

        Dim SCRIPTAdapt As New SqlDataAdapter
        Dim TABLEDS As New DataSet

        ' As in the other functions, only the second connection string is used, and the connection
        ' stays closed until Fill or an explicit Open.
        Dim SqlConnectionObj1 As New SqlConnection(strDbConnections(1))
        Dim SqlCommandSelect As SqlCommand
        Dim SqlCommandCreate As SqlCommand

        Dim ConstraintExists As Boolean

        TableName = "QuoteLastItemNum"


        SqlCommandSelect = New SqlCommand(TableName, SqlConnectionObj1)
        SqlCommandCreate = New SqlCommand(TableName, SqlConnectionObj1)

        SqlCommandSelect.Connection = SqlConnectionObj1
        SqlCommandCreate.Connection = SqlConnectionObj1

        ' This SELECT is both the existence probe and, after the probe, the command reused for
        ' every ALTER statement.
        SqlCommandSelect.CommandText = "SELECT * FROM " & TableName

        SCRIPTAdapt.SelectCommand = SqlCommandSelect

        TABLEDS.Clear()

        ErrNumber = 0

        ' The column order here sets the indices below: 2 is QuoteNum, 3 is LastItemNum, and so on
        ' through 8 for PoNum.
        SqlCommandCreate.CommandText = "CREATE TABLE WholeSale_Sql.dbo.QuoteLastItemNum (AutoNumber int IDENTITY(1,1) NOT NULL PRIMARY KEY  , " _
            & "QuoteNum nvarchar(20) NULL , LastItemNum INT NOT NULL default 0 , QuoteTotalCost float NOT NULL default 0 , " _
            & "TotalSalesTax float NOT NULL default 0 , QuoteFooter ntext NULL , PoCreated BIT NOT NULL default 0 , " _
            & "PoNum nvarchar(20) NULL ) "





        strMessage = SqlCommandCreate.CommandText

        ' After the split, MyArraySize is 8: elements 0 and 1 hold the halves of the IDENTITY
        ' clause, and elements 2 to 8 hold the seven columns.
        strTableList = Split(strMessage, ",")
        MyArraySize = strTableList.GetUpperBound(0)

        ' The last element " PoNum nvarchar(20) NULL ) " loses its trailing " ) " here, so it can
        ' be used on its own in ALTER TABLE ADD.
        strTableList(MyArraySize) = Mid(strTableList(MyArraySize), 1, Len(Trim(strTableList(MyArraySize))) - 1)
        strTableList(0) = strTableList(0) & "," & strTableList(1)

        ' Only the three numeric NOT NULL columns get named default constraints; PoCreated keeps
        ' its unnamed BIT default.
        strTableList(3) = " LastItemNum int NOT NULL CONSTRAINT LastItemNum DEFAULT (0)"
        strTableList(4) = " QuoteTotalCost float NOT NULL CONSTRAINT QuoteTotalCost DEFAULT (0)"
        strTableList(5) = " TotalSalesTax float NOT NULL CONSTRAINT TotalSalesTax DEFAULT (0)"


        ' Schema mode returns the rebuilt column list without touching the database.
        If GetDatabaseSchema = True Then
            strMessage = strTableList(0)
            For x = 2 To MyArraySize
                strMessage = strMessage & vbCr & strTableList(x)
            Next
            Return strMessage
        End If

        Try
            ' The probe result decides the branch: error 208 creates the table, success upgrades
            ' it, and any other error returns its message.
            SCRIPTAdapt.Fill(TABLEDS, TableName)
        Catch Exp As Exception
            If TypeOf Exp Is SqlException Then ErrNumber = CType(Exp, SqlException).Number
            If ErrNumber <> 208 Then Return Exp.Message
        End Try

        ' Only error 208 leads to creation; success goes to the upgrade branch.
        If ErrNumber = 208 Then

            Try
                SqlConnectionObj1.Open()
            Catch Exp As Exception
                strMessage = Exp.Message
                GoTo Function_Exit
            End Try


            Try
                ' This runs the original CREATE text with unnamed defaults, not the edited column
                ' list.
                SqlCommandCreate.ExecuteNonQuery()
            Catch Exp As Exception
                SqlConnectionObj1.Close()
                strMessage = Exp.Message
                GoTo Function_Exit
            End Try

            Try
                SqlConnectionObj1.Close()
            Catch Exp As Exception

            End Try

            ' The function name is assigned directly because Exit Function skips the Function_Exit
            ' assignment.
            CheckQuoteLastItemNumTable = TableName & " Table = Created"
            Exit Function

        Else
            Try
                SqlConnectionObj1.Open()
            Catch Exp As Exception
                strMessage = Exp.Message
                GoTo Function_Exit
            End Try

            strMessage = TableName & " Table"
            ' Each of the seven columns is tried in order. An ADD that fails for any reason falls
            ' through to ALTER COLUMN and then DropConstraint.
            For x = 2 To MyArraySize
                SqlCommandSelect.CommandText = "ALTER TABLE " & TableName & " ADD " & strTableList(x)
                Try
                    SqlCommandSelect.ExecuteNonQuery()
                    ConstraintExists = False
                Catch Exp As Exception
                    ConstraintExists = True
                End Try
                If ConstraintExists = False Then
                    strMessage = strMessage & vbCr & strTableList(x) & " Field  Added "
                End If
                If ConstraintExists = True Then
                    SqlCommandSelect.CommandText = "ALTER TABLE " & TableName & " ALTER COLUMN " & AlterColumnText(strTableList(x))
                    Try
                        SqlCommandSelect.ExecuteNonQuery()
                        ConstraintExists = False
                    Catch Exp As Exception
                        ConstraintExists = True
                    End Try
                End If

                ' The same command object, already holding the last ALTER text, is handed to
                ' DropConstraint, which sets its own text on it if it runs anything.
                Call DropConstraint(strTableList(x), TableName, SqlCommandSelect, strMessage)
            Next

            Try
                SqlConnectionObj1.Close()
            Catch Exp As Exception

            End Try

            ' If every column already existed, the result is "QuoteLastItemNum Table = NO Changes"
            ' even when ALTER COLUMN or DropConstraint ran.
            If strMessage = TableName & " Table" Then
                strMessage = TableName & " Table = NO Changes"
            End If


            GoTo Function_Exit

        End If

Function_Exit:
        CheckQuoteLastItemNumTable = strMessage

    End Function

    ''' <summary>
    ''' Same create-or-upgrade sequence for ReqAccount, a three-column table with no NOT NULL
    ''' defaults, so no entries are replaced after the split.
    ''' </summary>
    Function CheckReqAccountTable() As String

        Dim MyConnectionStrings As New ConnectionStrings
        Dim strDbConnections(10) As String
        'Reads the array of connection strings needed to connect to the sql codesql.mdf
        strDbConnections = MyConnectionStrings.ReadSQLDBOwnerConnectionStrings()

        Dim strTableList() As String
        Dim strMessage As String
        Dim ErrNumber As Long
        Dim MyArraySize As Integer

        Dim TableName As String

        Dim SCRIPTAdapt As New SqlDataAdapter
        Dim TABLEDS As New DataSet

        Dim SqlConnectionObj1 As New SqlConnection(strDbConnections(1))
        Dim SqlCommandSelect As SqlCommand
        Dim SqlCommandCreate As SqlCommand

        Dim ConstraintExists As Boolean

        TableName = "ReqAccount"

        SqlCommandSelect = New SqlCommand(TableName, SqlConnectionObj1)
        SqlCommandCreate = New SqlCommand(TableName, SqlConnectionObj1)

        SqlCommandSelect.Connection = SqlConnectionObj1
        SqlCommandCreate.Connection = SqlConnectionObj1

        SqlCommandSelect.CommandText = "SELECT * FROM " & TableName

        SCRIPTAdapt.SelectCommand = SqlCommandSelect

        TABLEDS.Clear()

        ErrNumber = 0


        'This is the createion of the new table if one does not exist in the database
        SqlCommandCreate.CommandText = "CREATE TABLE WholeSale_Sql.dbo.ReqAccount (AutoNumber int IDENTITY(1,1) NOT NULL PRIMARY KEY  , " _
            & "AccountName nvarchar(40) NULL , AccountNum nvarchar(20) NULL )"




        ' After the split and rejoin, the loops visit only indices 2 and 3, AccountName and
        ' AccountNum.
        strMessage = SqlCommandCreate.CommandText

        strTableList = Split(strMessage, ",")
        MyArraySize = strTableList.GetUpperBound(0)

        ' This last element has no trailing space, " AccountNum nvarchar(20) NULL )". Trim still
        ' shortens it by one (the leading space), so Mid drops two characters, " )", and yields "
        ' AccountNum nvarchar(20) NULL".
        strTableList(MyArraySize) = Mid(strTableList(MyArraySize), 1, Len(Trim(strTableList(MyArraySize))) - 1)
        strTableList(0) = strTableList(0) & "," & strTableList(1)

        ' With GetDatabaseSchema set, the result is the CREATE prefix plus two column lines.
        If GetDatabaseSchema = True Then
            strMessage = strTableList(0)
            For x = 2 To MyArraySize
                strMessage = strMessage & vbCr & strTableList(x)
            Next
            Return strMessage
        End If

        Try
            ' A missing table raises SqlException 208 here; a present but empty table fills
            ' without error and leads to the upgrade branch.
            SCRIPTAdapt.Fill(TABLEDS, TableName)
        Catch Exp As Exception
            If TypeOf Exp Is SqlException Then ErrNumber = CType(Exp, SqlException).Number
            If ErrNumber <> 208 Then Return Exp.Message
        End Try

        ' Only error 208 leads to creation; success goes to the upgrade branch.
        If ErrNumber = 208 Then

            Try
                SqlConnectionObj1.Open()
            Catch Exp As Exception
                strMessage = Exp.Message
                GoTo Function_Exit
            End Try


            Try
                ' If creation fails, the exception text is returned in place of a status, after
                ' the connection is closed.
                SqlCommandCreate.ExecuteNonQuery()
            Catch Exp As Exception
                SqlConnectionObj1.Close()
                strMessage = Exp.Message
                GoTo Function_Exit
            End Try

            Try
                SqlConnectionObj1.Close()
            Catch Exp As Exception

            End Try

            ' The created table receives the statement's own definitions, so nothing else in this
            ' function alters it afterward.
            CheckReqAccountTable = TableName & " Table = Created"
            Exit Function

        Else
            Try
                SqlConnectionObj1.Open()
            Catch Exp As Exception
                strMessage = Exp.Message
                GoTo Function_Exit
            End Try

            strMessage = TableName & " Table"
            For x = 2 To MyArraySize
                ' For x = 2 the statement is "ALTER TABLE ReqAccount ADD  AccountName nvarchar(40)
                ' NULL".
                SqlCommandSelect.CommandText = "ALTER TABLE " & TableName & " ADD " & strTableList(x)
                Try
                    SqlCommandSelect.ExecuteNonQuery()
                    ConstraintExists = False
                Catch Exp As Exception
                    ConstraintExists = True
                End Try
                If ConstraintExists = False Then
                    strMessage = strMessage & vbCr & strTableList(x) & " Field  Added "
                End If
                If ConstraintExists = True Then
                    ' Columns without defaults still go through the ALTER COLUMN fallback and
                    ' DropConstraint, exactly as in the other tables.
                    SqlCommandSelect.CommandText = "ALTER TABLE " & TableName & " ALTER COLUMN " & AlterColumnText(strTableList(x))
                    Try
                        SqlCommandSelect.ExecuteNonQuery()
                        ConstraintExists = False
                    Catch Exp As Exception
                        ConstraintExists = True
                    End Try
                End If

                Call DropConstraint(strTableList(x), TableName, SqlCommandSelect, strMessage)
            Next

            Try
                SqlConnectionObj1.Close()
            Catch Exp As Exception

            End Try

            ' An existing ReqAccount table with both columns yields "ReqAccount Table = NO
            ' Changes".
            If strMessage = TableName & " Table" Then
                strMessage = TableName & " Table = NO Changes"
            End If


            GoTo Function_Exit

        End If

Function_Exit:
        CheckReqAccountTable = strMessage

    End Function

    ''' <summary>
    ''' Same create-or-upgrade sequence for Sales, the widest of these tables after Quotation, with
    ''' forty-six columns after the key.
    ''' </summary>
    Function CheckSalesTable() As String

        Dim MyConnectionStrings As New ConnectionStrings
        Dim strDbConnections(10) As String
        'Reads the array of connection strings needed to connect to the sql codesql.mdf
        strDbConnections = MyConnectionStrings.ReadSQLDBOwnerConnectionStrings()

        Dim strTableList() As String
        Dim strMessage As String
        Dim ErrNumber As Long
        Dim MyArraySize As Integer

        Dim TableName As String

        Dim SCRIPTAdapt As New SqlDataAdapter
        Dim TABLEDS As New DataSet

        Dim SqlConnectionObj1 As New SqlConnection(strDbConnections(1))
        Dim SqlCommandSelect As SqlCommand
        Dim SqlCommandCreate As SqlCommand

        Dim ConstraintExists As Boolean

        TableName = "Sales"


        SqlCommandSelect = New SqlCommand(TableName, SqlConnectionObj1)
        SqlCommandCreate = New SqlCommand(TableName, SqlConnectionObj1)

        SqlCommandSelect.Connection = SqlConnectionObj1
        SqlCommandCreate.Connection = SqlConnectionObj1

        SqlCommandSelect.CommandText = "SELECT * FROM " & TableName

        SCRIPTAdapt.SelectCommand = SqlCommandSelect

        TABLEDS.Clear()

        ErrNumber = 0


        ' "ShipVia " and " nvarchar(15)" join with a double space, which does not affect the comma
        ' split; index 8 still holds the whole ShipVia definition.
        SqlCommandCreate.CommandText = "CREATE TABLE WholeSale_Sql.dbo.Sales (AutoNumber int IDENTITY(1,1) NOT NULL PRIMARY KEY  , " _
            & "SalesOrderNum nvarchar(20) NULL , CustomerName nvarchar(60) NULL , CustomerOrderNum nvarchar(20) NULL , " _
            & "SODate smalldatetime NULL , SalesPerson nvarchar(25) NULL , Service nvarchar(40) NULL , ShipVia " _
            & " nvarchar(15) NULL , ShippingCompany nvarchar(30) NULL , FobPoint nvarchar(30) NULL , Terms nvarchar(20) NULL , " _
            & "StockNum nvarchar(25) NULL , PartDescription nvarchar(100) NULL , ManfPartNum nvarchar(40) NULL , " _
            & "PartDateCode nvarchar(25) NULL , Comment ntext NULL , Qty INT NOT NULL default 0 , UnitPrice float NOT NULL default 0 , " _
            & "TotalPrice float NOT NULL default 0 , ShippingCost float NOT NULL default 0 , DateShip smalldatetime NULL , " _
            & "TrackingNum  nvarchar(30) NULL , PurchaseUnitCost float NOT NULL default 0 , GrossItemProfit float NOT NULL default 0 , " _
            & "SalesOrderCanceled BIT NOT NULL default 0 , DropShipItem BIT NOT NULL default 0 , DropShipAddress ntext NULL , CreditCardNum nvarchar(30) NULL , " _
            & "CreditCardExp nvarchar(10) NULL , ShipOnDifferentAccount BIT NOT NULL default 0 , ShippingAccountNum nvarchar(20) NULL , " _
            & "CustomerInternalPartNum  nvarchar(30) NULL , CheckNum nvarchar(30) NULL , WePayShipping BIT NOT NULL default 0 , " _
            & "Taxable BIT NOT NULL default 0 , AccountNumber nvarchar(20) NULL , EmailAddr nvarchar(50) NULL , SerialNumber ntext NULL , " _
            & "ItemIssued BIT NOT NULL default 0 , QtyIssued INT NOT NULL default 0 , BatchCode nvarchar(25) NULL , RevNum nvarchar(15) NULL , " _
            & "ItemNum INT NOT NULL default 0 , QBImportFlag INT NOT NULL default 0 , TxnLineID nvarchar(31) NULL , DateDue smalldatetime NULL , " _
            & "Amendment nvarchar(25) NULL ) "

        strMessage = SqlCommandCreate.CommandText

        ' Here MyArraySize is 47: index 2 is SalesOrderNum and index 47 is Amendment, counted as
        ' in the CREATE text.
        strTableList = Split(strMessage, ",")
        MyArraySize = strTableList.GetUpperBound(0)

        strTableList(MyArraySize) = Mid(strTableList(MyArraySize), 1, Len(Trim(strTableList(MyArraySize))) - 1)
        strTableList(0) = strTableList(0) & "," & strTableList(1)

        ' Indices 17 to 20, 23, 24, 40, 43 and 44 are the INT and float NOT NULL columns, each
        ' rewritten with a default constraint named after the column. The BIT columns such as
        ' ItemIssued keep the unnamed form.
        strTableList(17) = " Qty int NOT NULL CONSTRAINT Qty DEFAULT (0)"
        strTableList(18) = " UnitPrice float NOT NULL CONSTRAINT UnitPrice DEFAULT (0)"
        strTableList(19) = " TotalPrice float NOT NULL CONSTRAINT TotalPrice DEFAULT (0)"
        strTableList(20) = " ShippingCost float NOT NULL CONSTRAINT ShippingCost DEFAULT (0)"
        strTableList(23) = " PurchaseUnitCost float NOT NULL CONSTRAINT PurchaseUnitCost DEFAULT (0)"
        strTableList(24) = " GrossItemProfit float NOT NULL CONSTRAINT GrossItemProfit DEFAULT (0)"
        strTableList(40) = " QtyIssued INT NOT NULL CONSTRAINT QtyIssued DEFAULT (0)"
        strTableList(43) = " ItemNum INT NOT NULL CONSTRAINT ItemNum DEFAULT (0)"
        strTableList(44) = " QBImportFlag INT NOT NULL CONSTRAINT QBImportFlag DEFAULT (0)"

        ' Schema mode returns all forty-six column lines after the CREATE prefix and opens no
        ' connection.
        If GetDatabaseSchema = True Then
            strMessage = strTableList(0)
            For x = 2 To MyArraySize
                strMessage = strMessage & vbCr & strTableList(x)
            Next
            Return strMessage
        End If
        Try
            ' As in the other functions, only SQL error 208 leads to the CREATE branch below.
            SCRIPTAdapt.Fill(TABLEDS, TableName)
        Catch Exp As Exception
            If TypeOf Exp Is SqlException Then ErrNumber = CType(Exp, SqlException).Number
            If ErrNumber <> 208 Then Return Exp.Message
        End Try


        ' Only error 208 leads to creation; success goes to the upgrade branch.
        If ErrNumber = 208 Then
            Try
                SqlConnectionObj1.Open()
            Catch Exp As Exception
                strMessage = Exp.Message
                GoTo Function_Exit
            End Try


            Try
                ' The unedited CREATE text runs here, so a newly created Sales table gets unnamed
                ' defaults rather than the named constraints prepared above.
                SqlCommandCreate.ExecuteNonQuery()
            Catch Exp As Exception
                SqlConnectionObj1.Close()
                strMessage = Exp.Message
                GoTo Function_Exit
            End Try

            Try
                SqlConnectionObj1.Close()
            Catch Exp As Exception

            End Try

            CheckSalesTable = TableName & " Table = Created"
            Exit Function

        Else
            Try
                ' If the open fails here, the function returns the exception message and no column
                ' is attempted.
                SqlConnectionObj1.Open()
            Catch Exp As Exception
                strMessage = Exp.Message
                GoTo Function_Exit
            End Try

            strMessage = TableName & " Table"
            For x = 2 To MyArraySize
                ' Each of the forty-six definitions is tried as an ADD. On an existing table most
                ' will fail and go to ALTER COLUMN.
                SqlCommandSelect.CommandText = "ALTER TABLE " & TableName & " ADD " & strTableList(x)
                Try
                    SqlCommandSelect.ExecuteNonQuery()
                    ConstraintExists = False
                Catch Exp As Exception
                    ConstraintExists = True
                End Try
                If ConstraintExists = False Then
                    ' The report grows by one vbCr-prefixed line per added column, e.g. "
                    ' Amendment nvarchar(25) NULL Field  Added ".
                    strMessage = strMessage & vbCr & strTableList(x) & " Field  Added "
                End If
                If ConstraintExists = True Then
                    SqlCommandSelect.CommandText = "ALTER TABLE " & TableName & " ALTER COLUMN " & AlterColumnText(strTableList(x))
                    Try
                        SqlCommandSelect.ExecuteNonQuery()
                        ConstraintExists = False
                    Catch Exp As Exception
                        ConstraintExists = True
                    End Try
                End If

                ' DropConstraint is invoked once per column, forty-six times in all, with the same
                ' shared command and the running report.
                Call DropConstraint(strTableList(x), TableName, SqlCommandSelect, strMessage)
            Next

            Try
                ' The connection is closed after the loop, and any close error is ignored so that
                ' the report is still returned.
                SqlConnectionObj1.Close()
            Catch Exp As Exception

            End Try

            ' The result falls back to "Sales Table = NO Changes" only if the report still equals
            ' its baseline.
            If strMessage = TableName & " Table" Then
                strMessage = TableName & " Table = NO Changes"
            End If


            GoTo Function_Exit

        End If

Function_Exit:
        ' The report, "NO Changes" text or exception message becomes the function's result here.
        CheckSalesTable = strMessage

    End Function

End Class
End Namespace
