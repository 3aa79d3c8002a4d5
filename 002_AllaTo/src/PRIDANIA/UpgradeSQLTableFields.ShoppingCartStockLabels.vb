' Checks five SQL Server tables and either creates each one or brings its columns in line with a
' definition held in the code. Each Check function builds a CREATE TABLE statement and splits it
' on commas into one definition per column. It uses those pieces three ways: as a text listing
' when GetDatabaseSchema is set, as the full CREATE when the table is absent, and as ALTER TABLE
' ADD or ALTER COLUMN statements when it exists. Existence is tested by filling a DataSet with
' SELECT * and watching for SQL Server error 208. The outcome comes back as a string: an error
' message, "Created", the added fields, or "NO Changes".
Option Strict Off
Option Explicit On

Imports System.Data.SqlClient
Namespace PRIDANIA
Partial Public Class UpgradeSQLTableFields

#Region "NonRequisitionInfo"
    ''' <summary>
    ''' Makes sure NonRequisitionInfo exists with AutoNumber plus fourteen further columns, from
    ''' StockNum through PartDescription. The column order in the CREATE text fixes the sParts
    ''' indexes used below.
    ''' </summary>
    Public Function CheckNonRequisitionInfoTable() As String
        Dim SQLConnectionstring As New ConnectionStrings
        Dim Results() As String
        Dim SQLTblCmd, SQLfieldCmd As SqlCommand
        Dim cnt100 As Long
        Dim adds As Boolean

        Results = New String(10) {}

        ' Only element 2 of the returned connection strings is used, for the single connection
        ' that every step below shares.
        Results = SQLConnectionstring.ReadSQLDBOwnerConnectionStrings


        Dim TblName As String = "NonRequisitionInfo"
        Dim daOrders As New System.Data.SqlClient.SqlDataAdapter
        Dim dsOrders As New DataSet


        Dim dbOrders As New SqlConnection(Results(2)) 'WholeSaleRequisitions  CyraTra  

        ' The command text starts as the bare table name but is replaced before anything runs:
        ' first by the SELECT for the existence check, then by each ALTER statement in the update
        ' loop.
        SQLTblCmd = New SqlCommand(TblName, dbOrders)
        SQLfieldCmd = New SqlCommand(TblName, dbOrders)

        SQLTblCmd.Connection = dbOrders
        SQLfieldCmd.Connection = dbOrders

        SQLTblCmd.CommandText = "SELECT * FROM " & TblName

        ' Fill opens and closes a closed connection by itself, so the existence check needs no
        ' explicit Open.
        daOrders.SelectCommand = SQLTblCmd

        dsOrders.Clear()


        ' cnt100 holds the SQL error number from the existence check; 0 means Fill succeeded or
        ' failed with a non-SQL exception.
        cnt100 = 0
        ' This text is also the source of every column definition used later, so each column must
        ' be its own comma-separated segment; a comma inside a type, such as decimal(10,2), would
        ' split a column the way IDENTITY(1,1) does.
        SQLfieldCmd.CommandText = "CREATE TABLE WholeSaleRequisitions_Sql.dbo.NonRequisitionInfo (" & _
        "AutoNumber int IDENTITY(1,1) NOT NULL PRIMARY KEY  , " & _
        "StockNum nvarchar(25) NULL , " & _
        "ManfPartNum nvarchar(40) NULL , " & _
        "AccountNumber nvarchar(20) NULL , " & _
        "UserName nvarchar(25) NULL , " & _
        "QtyReq INT NOT NULL default 0 , " & _
        "DateReq smalldatetime NULL , " & _
        "TimeReq  nvarchar(20) NULL , " & _
        "AccountName nvarchar(40) NULL , " & _
        "Reason ntext NULL , " & _
        "WarehouseNum nvarchar(25) NULL , " & _
        "SerialNumber nvarchar(30) NULL , " & _
        "UnitCost float NOT NULL default 0 , " & _
        "SellPrice float NOT NULL default 0 , " & _
        "PartDescription nvarchar(100) NULL " & _
        ") "


        Dim sTemp As String = SQLfieldCmd.CommandText
        Dim sParts() As String
        Dim delimStr As String = ","
        Dim delimiter As Char() = delimStr.ToCharArray
        Dim FinalPartLocation As Integer
        Dim PartCtr As Integer
        Dim nrf As String
        ' Splitting gives index 0 = "CREATE TABLE ... (AutoNumber int IDENTITY(1", index 1 = "1)
        ' NOT NULL PRIMARY KEY", then one column per index, so StockNum is 2 and PartDescription,
        ' the last, is 15.
        sParts = sTemp.Split(delimiter)
        FinalPartLocation = sParts.GetUpperBound(0)
        ' Strips " )" from the last segment. For " PartDescription nvarchar(100) NULL ) ", Trim
        ' gives 36 characters, and the first 35 of the untrimmed text are " PartDescription
        ' nvarchar(100) NULL". This depends on one leading space and the ") " ending.
        sParts(FinalPartLocation) = Mid(sParts(FinalPartLocation), 1, Len(Trim(sParts(FinalPartLocation))) - 1)
        ' The comma in IDENTITY(1,1) split AutoNumber across parts 0 and 1, so they are joined
        ' here with that comma put back. From here on, the column loops start at index 2.
        sParts(0) = sParts(0) & "," & sParts(1)

        ' Gives these three defaults constraints named after their columns. Indexes 6, 13 and 14
        ' must match the positions of QtyReq, UnitCost and SellPrice, so inserting a column
        ' earlier in the CREATE text shifts them.
        sParts(6) = " QtyReq int NOT NULL CONSTRAINT QtyReq DEFAULT (0)"
        sParts(13) = " UnitCost float NOT NULL CONSTRAINT UnitCost DEFAULT (0)"
        sParts(14) = " SellPrice float NOT NULL CONSTRAINT SellPrice DEFAULT (0)"

        ' When GetDatabaseSchema is set, nothing touches the database. Index 0, which still begins
        ' with "CREATE TABLE ... (", is followed by each column on its own vbCr-separated line.
        ' Index 1 is skipped because it was merged into index 0.
        If GetDatabaseSchema Then
            nrf = sParts(0)
            For cnt100 = 2 To FinalPartLocation
                nrf = nrf & vbCr & sParts(cnt100)
            Next

            Return nrf
        End If

        ' Error 208 is SQL Server's "invalid object name" and is read here as "table missing"; any
        ' other failure returns its message and stops.
        Try
            daOrders.Fill(dsOrders, TblName)
        Catch E As Exception
            If TypeOf E Is SqlException Then cnt100 = CType(E, SqlException).Number
            If cnt100 <> 208 Then Return E.Message
        End Try

        If cnt100 = 208 Then
            'Table does not exist must CREATE TABLE
            Try
                ' ExecuteNonQuery needs an open connection, unlike Fill, so the create path opens
                ' it explicitly.
                dbOrders.Open()
            Catch E As Exception
                Return E.Message
            End Try
            Try
                ' Runs the CREATE text as first written, with plain "default 0" clauses; the named
                ' constraints put into sParts are used only by ADD and the schema listing.
                SQLfieldCmd.ExecuteNonQuery()
            Catch E As Exception
                dbOrders.Close()
                Return E.Message
            End Try
            Try
                ' Close errors are ignored because the table already exists at this point.
                dbOrders.Close()
            Catch E As Exception

            End Try
            Return TblName & " Table = Created"
        End If

        ' Fill left the connection closed, so it is reopened for the column-by-column update.
        Try
            dbOrders.Open()
        Catch E As Exception
            Return E.Message
        End Try

        Dim RetStr As String = TblName & " Table"
        ' For each column from index 2 on, ADD is tried first. If it fails, for example because
        ' the column exists, ALTER COLUMN is tried with AlterColumnText's form of the same
        ' definition. Only successful ADDs are listed in RetStr.
        For PartCtr = 2 To FinalPartLocation
            ' Unlike CREATE, these statements use the bare table name, so they act in whichever
            ' database the connection string opens.
            SQLTblCmd.CommandText = "ALTER TABLE " & TblName & " ADD " & sParts(PartCtr)
            Try
                SQLTblCmd.ExecuteNonQuery()
                adds = False
            Catch E As Exception
                adds = True
            End Try
            If adds = False Then
                RetStr = RetStr & vbCr & sParts(PartCtr) & " Field  Added "
            End If
            If adds = True Then
                SQLTblCmd.CommandText = "ALTER TABLE " & TblName & " ALTER COLUMN " & AlterColumnText(sParts(PartCtr))
                Try
                    SQLTblCmd.ExecuteNonQuery()
                    adds = False
                Catch E As Exception
                    adds = True
                End Try

            End If
            ' Runs for every column whether ADD, ALTER COLUMN or neither succeeded, using the same
            ' command object and the status text.
            DropConstraint(sParts(PartCtr), TblName, SQLTblCmd, RetStr)
        Next

        Try
            dbOrders.Close()
        Catch E As Exception

        End Try

        ' If RetStr is still only the base text, no field was recorded as added, so the result
        ' becomes "NO Changes".
        If RetStr = TblName & " Table" Then RetStr = TblName & " Table = NO Changes"
        Return RetStr
    End Function
#End Region

#Region "ShoppingCart Table"
    ''' <summary>
    ''' Same create-or-update sequence for ShoppingCart, with seven columns after AutoNumber, from
    ''' ProductID through ImageFilename, and Quantity as its only default.
    ''' </summary>
    Public Function CheckShoppingCartTable() As String
        Dim SQLConnectionstring As New ConnectionStrings
        Dim Results() As String
        Dim SQLTblCmd, SQLfieldCmd As SqlCommand
        Dim cnt100 As Long
        Dim adds As Boolean

        Results = New String(10) {}

        Results = SQLConnectionstring.ReadSQLDBOwnerConnectionStrings


        Dim TblName As String = "ShoppingCart"
        Dim daOrders As New System.Data.SqlClient.SqlDataAdapter
        Dim dsOrders As New DataSet


        Dim dbOrders As New SqlConnection(Results(2)) 'WholeSaleRequisitions  CyraTra  

        SQLTblCmd = New SqlCommand(TblName, dbOrders)
        SQLfieldCmd = New SqlCommand(TblName, dbOrders)

        SQLTblCmd.Connection = dbOrders
        SQLfieldCmd.Connection = dbOrders

        SQLTblCmd.CommandText = "SELECT * FROM " & TblName

        daOrders.SelectCommand = SQLTblCmd

        dsOrders.Clear()


        cnt100 = 0
        ' After the split, ProductID is index 2, Quantity 7 and ImageFilename 8, which is the last
        ' segment and the one stripped of " )".
        SQLfieldCmd.CommandText = "CREATE TABLE WholeSaleRequisitions_Sql.dbo.ShoppingCart (" & _
        "AutoNumber int IDENTITY(1,1) NOT NULL PRIMARY KEY  , " & _
        "ProductID nvarchar(25) NULL , " & _
        "CartID nvarchar(50) NULL , " & _
        "StockNum nvarchar(25) NULL , " & _
        "ManfPartNum nvarchar(40) NULL , " & _
        "PartDescription nvarchar(100) NULL , " & _
        "Quantity INT NOT NULL default 0 , " & _
        "ImageFilename  nvarchar(255) NULL " & _
        ") "


        Dim sTemp As String = SQLfieldCmd.CommandText
        Dim sParts() As String
        Dim delimStr As String = ","
        Dim delimiter As Char() = delimStr.ToCharArray
        Dim FinalPartLocation As Integer
        Dim PartCtr As Integer
        Dim nrf As String
        sParts = sTemp.Split(delimiter)
        FinalPartLocation = sParts.GetUpperBound(0)
        sParts(FinalPartLocation) = Mid(sParts(FinalPartLocation), 1, Len(Trim(sParts(FinalPartLocation))) - 1)
        sParts(0) = sParts(0) & "," & sParts(1)

        ' Quantity sits at index 7 here, behind five nvarchar columns. In ShoppingCartOrders it is
        ' at 6, so the indexes are not interchangeable between functions.
        sParts(7) = " Quantity int NOT NULL CONSTRAINT Quantity DEFAULT (0)"

        ' The listing starts at index 2 for the same reason as above: index 1 is already inside
        ' index 0.
        If GetDatabaseSchema Then
            nrf = sParts(0)
            For cnt100 = 2 To FinalPartLocation
                nrf = nrf & vbCr & sParts(cnt100)
            Next

            Return nrf
        End If

        Try
            ' Fill succeeds on an existing but empty table, so such a table takes the update path,
            ' not the create path.
            daOrders.Fill(dsOrders, TblName)
        Catch E As Exception
            If TypeOf E Is SqlException Then cnt100 = CType(E, SqlException).Number
            If cnt100 <> 208 Then Return E.Message
        End Try

        If cnt100 = 208 Then
            'Table does not exist must CREATE TABLE
            Try
                dbOrders.Open()
            Catch E As Exception
                Return E.Message
            End Try
            Try
                ' On failure the connection is closed before the message is returned, so a failed
                ' CREATE does not leave it open.
                SQLfieldCmd.ExecuteNonQuery()
            Catch E As Exception
                dbOrders.Close()
                Return E.Message
            End Try
            Try
                dbOrders.Close()
            Catch E As Exception

            End Try
            Return TblName & " Table = Created"
        End If

        Try
            dbOrders.Open()
        Catch E As Exception
            Return E.Message
        End Try

        Dim RetStr As String = TblName & " Table"
        For PartCtr = 2 To FinalPartLocation
            ' SQLTblCmd is reused for every ALTER; its SELECT text was needed only for the Fill
            ' above.
            SQLTblCmd.CommandText = "ALTER TABLE " & TblName & " ADD " & sParts(PartCtr)
            Try
                SQLTblCmd.ExecuteNonQuery()
                adds = False
            Catch E As Exception
                adds = True
            End Try
            If adds = False Then
                RetStr = RetStr & vbCr & sParts(PartCtr) & " Field  Added "
            End If
            If adds = True Then
                SQLTblCmd.CommandText = "ALTER TABLE " & TblName & " ALTER COLUMN " & AlterColumnText(sParts(PartCtr))
                Try
                    SQLTblCmd.ExecuteNonQuery()
                    adds = False
                Catch E As Exception
                    adds = True
                End Try

            End If
            DropConstraint(sParts(PartCtr), TblName, SQLTblCmd, RetStr)
        Next

        Try
            dbOrders.Close()
        Catch E As Exception

        End Try

        ' Any ADD that succeeded, even one, keeps the listing of added fields as the result.
        If RetStr = TblName & " Table" Then RetStr = TblName & " Table = NO Changes"
        Return RetStr
    End Function
#End Region

#Region "ShoppingCartFavorites Table"
    ''' <summary>
    ''' ShoppingCartFavorites gets the same seven columns and Quantity handling as ShoppingCart.
    ''' Each function carries its own CREATE text, so changing one table's definition leaves the
    ''' other unchanged.
    ''' </summary>
    Public Function CheckShoppingCartFavoritesTable() As String
        Dim SQLConnectionstring As New ConnectionStrings
        Dim Results() As String
        Dim SQLTblCmd, SQLfieldCmd As SqlCommand
        Dim cnt100 As Long
        Dim adds As Boolean

        Results = New String(10) {}

        Results = SQLConnectionstring.ReadSQLDBOwnerConnectionStrings


        Dim TblName As String = "ShoppingCartFavorites"
        Dim daOrders As New System.Data.SqlClient.SqlDataAdapter
        Dim dsOrders As New DataSet


        Dim dbOrders As New SqlConnection(Results(2)) 'WholeSaleRequisitions  CyraTra  

        SQLTblCmd = New SqlCommand(TblName, dbOrders)
        SQLfieldCmd = New SqlCommand(TblName, dbOrders)

        SQLTblCmd.Connection = dbOrders
        SQLfieldCmd.Connection = dbOrders

        SQLTblCmd.CommandText = "SELECT * FROM " & TblName

        daOrders.SelectCommand = SQLTblCmd

        dsOrders.Clear()


        cnt100 = 0
        SQLfieldCmd.CommandText = "CREATE TABLE WholeSaleRequisitions_Sql.dbo.ShoppingCartFavorites (" & _
        "AutoNumber int IDENTITY(1,1) NOT NULL PRIMARY KEY  , " & _
        "ProductID nvarchar(25) NULL , " & _
        "CartID nvarchar(50) NULL , " & _
        "StockNum nvarchar(25) NULL , " & _
        "ManfPartNum nvarchar(40) NULL , " & _
        "PartDescription nvarchar(100) NULL , " & _
        "Quantity INT NOT NULL default 0 , " & _
        "ImageFilename  nvarchar(255) NULL " & _
        ") "


        Dim sTemp As String = SQLfieldCmd.CommandText
        Dim sParts() As String
        Dim delimStr As String = ","
        Dim delimiter As Char() = delimStr.ToCharArray
        Dim FinalPartLocation As Integer
        Dim PartCtr As Integer
        Dim nrf As String
        sParts = sTemp.Split(delimiter)
        FinalPartLocation = sParts.GetUpperBound(0)
        sParts(FinalPartLocation) = Mid(sParts(FinalPartLocation), 1, Len(Trim(sParts(FinalPartLocation))) - 1)
        sParts(0) = sParts(0) & "," & sParts(1)

        ' Index 7 is Quantity because the column order matches ShoppingCart exactly; reordering
        ' either definition needs its own index change.
        sParts(7) = " Quantity int NOT NULL CONSTRAINT Quantity DEFAULT (0)"

        If GetDatabaseSchema Then
            nrf = sParts(0)
            For cnt100 = 2 To FinalPartLocation
                nrf = nrf & vbCr & sParts(cnt100)
            Next

            Return nrf
        End If

        Try
            ' Any SQL error other than 208, such as a login failure, returns its message before
            ' any create or alter is tried.
            daOrders.Fill(dsOrders, TblName)
        Catch E As Exception
            If TypeOf E Is SqlException Then cnt100 = CType(E, SqlException).Number
            If cnt100 <> 208 Then Return E.Message
        End Try

        If cnt100 = 208 Then
            'Table does not exist must CREATE TABLE
            Try
                dbOrders.Open()
            Catch E As Exception
                Return E.Message
            End Try
            Try
                SQLfieldCmd.ExecuteNonQuery()
            Catch E As Exception
                dbOrders.Close()
                ' Returns the SQL Server message for a failed CREATE, for example when the
                ' database named in the statement cannot be reached.
                Return E.Message
            End Try
            Try
                dbOrders.Close()
            Catch E As Exception

            End Try
            Return TblName & " Table = Created"
        End If

        Try
            dbOrders.Open()
        Catch E As Exception
            Return E.Message
        End Try

        Dim RetStr As String = TblName & " Table"
        For PartCtr = 2 To FinalPartLocation
            ' Once ImageFilename at index 8 is reached, every column has been tried, since
            ' FinalPartLocation is the upper bound of the split array.
            SQLTblCmd.CommandText = "ALTER TABLE " & TblName & " ADD " & sParts(PartCtr)
            Try
                SQLTblCmd.ExecuteNonQuery()
                adds = False
            Catch E As Exception
                adds = True
            End Try
            If adds = False Then
                RetStr = RetStr & vbCr & sParts(PartCtr) & " Field  Added "
            End If
            If adds = True Then
                SQLTblCmd.CommandText = "ALTER TABLE " & TblName & " ALTER COLUMN " & AlterColumnText(sParts(PartCtr))
                Try
                    SQLTblCmd.ExecuteNonQuery()
                    adds = False
                Catch E As Exception
                    adds = True
                End Try

            End If
            DropConstraint(sParts(PartCtr), TblName, SQLTblCmd, RetStr)
        Next

        Try
            dbOrders.Close()
        Catch E As Exception

        End Try

        If RetStr = TblName & " Table" Then RetStr = TblName & " Table = NO Changes"
        Return RetStr
    End Function
#End Region

#Region "ShoppingCartOrders Table"
    ''' <summary>
    ''' Checks ShoppingCartOrders, which has twelve columns after AutoNumber, from CustomerOrderNum
    ''' through Comment. Two of them carry defaults: Quantity and Pending.
    ''' </summary>
    Public Function CheckShoppingCartOrdersTable() As String
        Dim SQLConnectionstring As New ConnectionStrings
        Dim Results() As String
        Dim SQLTblCmd, SQLfieldCmd As SqlCommand
        Dim cnt100 As Long
        Dim adds As Boolean

        Results = New String(10) {}

        Results = SQLConnectionstring.ReadSQLDBOwnerConnectionStrings


        Dim TblName As String = "ShoppingCartOrders"
        Dim daOrders As New System.Data.SqlClient.SqlDataAdapter
        Dim dsOrders As New DataSet


        Dim dbOrders As New SqlConnection(Results(2)) 'WholeSaleRequisitions  CyraTra  

        SQLTblCmd = New SqlCommand(TblName, dbOrders)
        SQLfieldCmd = New SqlCommand(TblName, dbOrders)

        SQLTblCmd.Connection = dbOrders
        SQLfieldCmd.Connection = dbOrders

        SQLTblCmd.CommandText = "SELECT * FROM " & TblName

        daOrders.SelectCommand = SQLTblCmd

        dsOrders.Clear()


        cnt100 = 0
        SQLfieldCmd.CommandText = "CREATE TABLE WholeSaleRequisitions_Sql.dbo.ShoppingCartOrders (" & _
        "AutoNumber int IDENTITY(1,1) NOT NULL PRIMARY KEY  , " & _
        "CustomerOrderNum nvarchar(25) NULL , " & _
        "CustomerName nvarchar(60) NULL , " & _
        "ContactName nvarchar(25) NULL , " & _
        "ManfPartNum nvarchar(40) NULL , " & _
        "Quantity INT NOT NULL default 0 , " & _
        "DateOrdered smalldatetime NULL , " & _
        "CartID  nvarchar(50) NULL , " & _
        "IpAddress nvarchar(25) NULL , " & _
        "EmailAddress nvarchar(50) NULL , " & _
        "SalesOrderNum nvarchar(25) NULL , " & _
        "Pending BIT NOT NULL default 0 , " & _
        "Comment ntext NULL " & _
        ") "


        Dim sTemp As String = SQLfieldCmd.CommandText
        Dim sParts() As String
        Dim delimStr As String = ","
        Dim delimiter As Char() = delimStr.ToCharArray
        Dim FinalPartLocation As Integer
        Dim PartCtr As Integer
        Dim nrf As String
        sParts = sTemp.Split(delimiter)
        FinalPartLocation = sParts.GetUpperBound(0)
        ' Here the last segment is " Comment ntext NULL ) ", which becomes " Comment ntext NULL".
        sParts(FinalPartLocation) = Mid(sParts(FinalPartLocation), 1, Len(Trim(sParts(FinalPartLocation))) - 1)
        sParts(0) = sParts(0) & "," & sParts(1)

        ' Quantity is index 6, after CustomerOrderNum, CustomerName, ContactName and ManfPartNum.
        ' Pending, at index 12, keeps its plain "default 0" clause in both CREATE and ADD.
        sParts(6) = " Quantity int NOT NULL CONSTRAINT Quantity DEFAULT (0)"

        If GetDatabaseSchema Then
            nrf = sParts(0)
            For cnt100 = 2 To FinalPartLocation
                nrf = nrf & vbCr & sParts(cnt100)
            Next

            Return nrf
        End If

        Try
            ' Only the error number decides the path; the rows loaded into dsOrders are not read
            ' afterwards.
            daOrders.Fill(dsOrders, TblName)
        Catch E As Exception
            If TypeOf E Is SqlException Then cnt100 = CType(E, SqlException).Number
            If cnt100 <> 208 Then Return E.Message
        End Try

        If cnt100 = 208 Then
            'Table does not exist must CREATE TABLE
            Try
                dbOrders.Open()
            Catch E As Exception
                Return E.Message
            End Try
            Try
                SQLfieldCmd.ExecuteNonQuery()
            Catch E As Exception
                dbOrders.Close()
                Return E.Message
            End Try
            Try
                dbOrders.Close()
            Catch E As Exception

            End Try
            Return TblName & " Table = Created"
        End If

        Try
            dbOrders.Open()
        Catch E As Exception
            Return E.Message
        End Try

        Dim RetStr As String = TblName & " Table"
        For PartCtr = 2 To FinalPartLocation
            ' For an existing table that lacks, say, SalesOrderNum, only that ADD succeeds, and
            ' RetStr gains one " SalesOrderNum nvarchar(25) NULL Field  Added " line.
            SQLTblCmd.CommandText = "ALTER TABLE " & TblName & " ADD " & sParts(PartCtr)
            Try
                SQLTblCmd.ExecuteNonQuery()
                adds = False
            Catch E As Exception
                adds = True
            End Try
            If adds = False Then
                RetStr = RetStr & vbCr & sParts(PartCtr) & " Field  Added "
            End If
            If adds = True Then
                SQLTblCmd.CommandText = "ALTER TABLE " & TblName & " ALTER COLUMN " & AlterColumnText(sParts(PartCtr))
                Try
                    SQLTblCmd.ExecuteNonQuery()
                    adds = False
                Catch E As Exception
                    adds = True
                End Try

            End If
            DropConstraint(sParts(PartCtr), TblName, SQLTblCmd, RetStr)
        Next

        Try
            dbOrders.Close()
        Catch E As Exception

        End Try

        If RetStr = TblName & " Table" Then RetStr = TblName & " Table = NO Changes"
        ' Returns the created message, the added-field listing, "NO Changes", or an error text,
        ' depending on the path taken.
        Return RetStr
    End Function
#End Region

#Region "StockLabels Table"
    ''' <summary>
    ''' Checks StockLabels, which has six columns after AutoNumber and no defaults, so no segment is
    ''' rewritten and sParts is used exactly as split.
    ''' </summary>
    Public Function CheckStockLabelsTable() As String
        Dim SQLConnectionstring As New ConnectionStrings
        Dim Results() As String
        Dim SQLTblCmd, SQLfieldCmd As SqlCommand
        Dim cnt100 As Long
        Dim adds As Boolean

        Results = New String(10) {}

        Results = SQLConnectionstring.ReadSQLDBOwnerConnectionStrings


        Dim TblName As String = "StockLabels"
        Dim daOrders As New System.Data.SqlClient.SqlDataAdapter
        Dim dsOrders As New DataSet


        Dim dbOrders As New SqlConnection(Results(2)) 'WholeSaleRequisitions  CyraTra  

        SQLTblCmd = New SqlCommand(TblName, dbOrders)
        SQLfieldCmd = New SqlCommand(TblName, dbOrders)

        SQLTblCmd.Connection = dbOrders
        SQLfieldCmd.Connection = dbOrders

        SQLTblCmd.CommandText = "SELECT * FROM " & TblName

        daOrders.SelectCommand = SQLTblCmd

        dsOrders.Clear()


        cnt100 = 0
        SQLfieldCmd.CommandText = "CREATE TABLE WholeSaleRequisitions_Sql.dbo.StockLabels (" & _
        "AutoNumber int IDENTITY(1,1) NOT NULL PRIMARY KEY  , " & _
        "StockNum nvarchar(25) NULL , " & _
        "ManfPartNum nvarchar(40) NULL , " & _
        "PartDescription nvarchar(100) NULL , " & _
        "PicturePath ntext NULL , " & _
        "BarcodePath ntext NULL , " & _
        "UserName nvarchar(25) NULL " & _
        ") "


        Dim sTemp As String = SQLfieldCmd.CommandText
        Dim sParts() As String
        Dim delimStr As String = ","
        Dim delimiter As Char() = delimStr.ToCharArray
        Dim FinalPartLocation As Integer
        Dim PartCtr As Integer
        Dim nrf As String
        sParts = sTemp.Split(delimiter)
        FinalPartLocation = sParts.GetUpperBound(0)
        ' " UserName nvarchar(25) NULL ) " trims to 28 characters, so the first 27 of the
        ' untrimmed text, " UserName nvarchar(25) NULL", are kept.
        sParts(FinalPartLocation) = Mid(sParts(FinalPartLocation), 1, Len(Trim(sParts(FinalPartLocation))) - 1)
        sParts(0) = sParts(0) & "," & sParts(1)


        ' The listing here is index 0 followed by indexes 2 to 7, one line per column.
        If GetDatabaseSchema Then
            nrf = sParts(0)
            For cnt100 = 2 To FinalPartLocation
                nrf = nrf & vbCr & sParts(cnt100)
            Next

            Return nrf
        End If

        Try
            daOrders.Fill(dsOrders, TblName)
        Catch E As Exception
            If TypeOf E Is SqlException Then cnt100 = CType(E, SqlException).Number
            If cnt100 <> 208 Then Return E.Message
        End Try

        If cnt100 = 208 Then
            'Table does not exist must CREATE TABLE
            Try
                dbOrders.Open()
            Catch E As Exception
                Return E.Message
            End Try
            Try
                SQLfieldCmd.ExecuteNonQuery()
            Catch E As Exception
                dbOrders.Close()
                Return E.Message
            End Try
            Try
                dbOrders.Close()
            Catch E As Exception

            End Try
            Return TblName & " Table = Created"
        End If

        Try
            dbOrders.Open()
        Catch E As Exception
            Return E.Message
        End Try

        Dim RetStr As String = TblName & " Table"
        ' With indexes 2 to 7, a table that already has every column gets six failed ADDs, six
        ' ALTER COLUMN attempts and six DropConstraint calls, and reports "NO Changes" unless
        ' RetStr has been changed.
        For PartCtr = 2 To FinalPartLocation
            SQLTblCmd.CommandText = "ALTER TABLE " & TblName & " ADD " & sParts(PartCtr)
            Try
                SQLTblCmd.ExecuteNonQuery()
                adds = False
            Catch E As Exception
                adds = True
            End Try
            If adds = False Then
                RetStr = RetStr & vbCr & sParts(PartCtr) & " Field  Added "
            End If
            If adds = True Then
                SQLTblCmd.CommandText = "ALTER TABLE " & TblName & " ALTER COLUMN " & AlterColumnText(sParts(PartCtr))
                Try
                    SQLTblCmd.ExecuteNonQuery()
                    adds = False
                Catch E As Exception
                    adds = True
                End Try

            End If
            DropConstraint(sParts(PartCtr), TblName, SQLTblCmd, RetStr)
        Next

        Try
            ' Close errors are ignored so the status text below is still returned.
            dbOrders.Close()
        Catch E As Exception

        End Try

        If RetStr = TblName & " Table" Then RetStr = TblName & " Table = NO Changes"
        Return RetStr
    End Function
#End Region

End Class
End Namespace
