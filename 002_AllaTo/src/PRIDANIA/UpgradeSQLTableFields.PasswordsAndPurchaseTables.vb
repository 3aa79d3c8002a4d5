' Checks three SQL Server tables and either creates each one or brings its columns up to date: the
' Passwords table, the PoLastItemNum table and the Purchase table. Each function keeps one CREATE
' TABLE statement, splits it at its commas into a header and single column definitions, and then
' takes one of three paths. In schema mode it only returns the definition text. Otherwise a SELECT
' probe decides whether to create the whole table or to add each column with ALTER TABLE, falling
' back to AlterColumnText and DropConstraint. Each function opens and closes its own connection
' and reports progress or the first error as a string.
Namespace PRIDANIA
Partial Public Class UpgradeSQLTableFields

    ''' <summary>
    ''' Returns one of these: the schema text; "Passwords Table = Created"; a list of added fields;
    ''' "Passwords Table = NO Changes"; or the message of the first probe, open or CREATE failure.
    ''' </summary>
    Public Function CheckPasswordsTable() As String
        Dim StoredProcedureResult As String
        Dim SqlCommand As System.Data.SqlClient.SqlCommand
        Dim SqlCommand2 As System.Data.SqlClient.SqlCommand
        ' The 11-slot array is replaced by whatever ReadSQLDBOwnerConnectionStrings returns. Only
        ' element 1 is used below, so that array must have at least two entries.
        Dim ConnectionString() As String = New String(10) {}
        Dim MyConnects As New AllaTo.PRIDANIA.ConnectionStrings
        ConnectionString = MyConnects.ReadSQLDBOwnerConnectionStrings
        'get connect info from datalayer

        Dim Successful As Boolean
        Dim TSCode As Long
        Dim SplitArray() As String

        Dim TableName As String = "Passwords"

        Dim SqlDataAdapter As New System.Data.SqlClient.SqlDataAdapter
        Dim DataSet As New System.Data.DataSet
        Dim SqlConnection As System.Data.SqlClient.SqlConnection
        Dim Index As Integer
        Dim MyResult As String
        Dim i As Integer

        SqlConnection = New System.Data.SqlClient.SqlConnection(ConnectionString(1))

        ' Both commands share one connection, and their constructor text is overwritten below.
        ' SqlCommand is first the probe SELECT and is later reused for every ALTER statement.
        SqlCommand = New System.Data.SqlClient.SqlCommand(TableName, SqlConnection)
        SqlCommand2 = New System.Data.SqlClient.SqlCommand(TableName, SqlConnection)

        SqlCommand.Connection = SqlConnection
        SqlCommand2.Connection = SqlConnection


        ' The SELECT and the ALTER statements use the bare table name, which resolves against the
        ' connection's database. The CREATE statement names its database and schema explicitly.
        SqlCommand.CommandText = "SELECT * FROM " & TableName
        SqlDataAdapter.SelectCommand = SqlCommand
        DataSet.Clear()
        TSCode = 0
        ' This text is both the statement run on a new database and the source of the per-column
        ' definitions. Each column must therefore be separated by a comma, and no definition may
        ' contain its own comma. A type such as decimal(10,2) would be split into two pieces.
        SqlCommand2.CommandText = "CREATE TABLE WholeSale_Sql.dbo.Passwords (AutoNumber int IDENTITY(1,1) NOT NULL PRIMARY KEY  , EmployeeName nvarchar(25) NULL , PasswordW nvarchar(30) NULL , SalesNew BIT NOT NULL default 0 , SalesAddLineItem  BIT NOT NULL default 0 , SalesEditLineItem BIT NOT NULL default 0 , SalesDeleteLineItem  BIT NOT NULL default 0 , SalesCancelSalesOrder BIT NOT NULL default 0 , SalesReportGrossProfit BIT NOT NULL default 0 , PurchaseNew BIT NOT NULL default 0 , PurchaseAddLineItem BIT NOT NULL default 0  , PurchaseEditLineItem BIT NOT NULL default 0 , PurchaseDeleteLineItem BIT NOT NULL default 0 , PurchaseReceiveLineItem BIT NOT NULL default 0 , PurchaseAddOldPo  BIT NOT NULL default 0 , PurchaseCancelPo  BIT NOT NULL default 0 , PurchaseReport BIT NOT NULL default 0 , CustomerAdd BIT NOT NULL default 0 , CustomerEdit BIT NOT NULL default 0 , CustomerDelete BIT NOT NULL default 0 , VendorAdd BIT NOT NULL default 0 , VendorEdit BIT NOT NULL default 0 , VendorDelete BIT NOT NULL default 0 , EmployeeAdd BIT NOT NULL default 0 , EmployeeEdit BIT NOT NULL default 0 , EmployeeDelete BIT NOT NULL default 0 , EmployeeLabels BIT NOT NULL default 0 , InvAdd BIT NOT NULL default 0 , InvEdit BIT NOT NULL default 0 , InvDelete BIT NOT NULL default 0 , InvCalcValue BIT NOT NULL default 0 , InvReport BIT NOT NULL default 0 , InvTakePicture BIT NOT NULL default 0 , InvPrintLabels BIT NOT NULL default 0 , UtilityConfig BIT NOT NULL default 0 , UtilityChangeLastPoNum BIT NOT NULL default 0 , UtilityChangeLastSONum BIT NOT NULL default 0 , UtilityChangeLastInv BIT NOT NULL default 0 , UtilityChangeLastWO BIT NOT NULL default 0 , AssyNew BIT NOT NULL default 0 , AssyEdit BIT NOT NULL default 0 , AssyDelete BIT NOT NULL default 0 , WONew BIT NOT NULL default 0 , WOEdit BIT NOT NULL default 0 , WODelete  BIT NOT NULL default 0 , WOTransfer  BIT NOT NULL default 0 , WOPrintLabels BIT NOT NULL default 0 , WOPrintShort BIT NOT NULL default 0 , PlanNew BIT NOT NULL default 0 , PlanDelete  BIT NOT NULL default 0 , PlanShort BIT NOT NULL default 0 , BONew BIT NOT NULL default 0 , BOEdit BIT NOT NULL default 0 , BODelete BIT NOT NULL default 0 , BOCreatePurchase BIT NOT NULL default 0 , BODeletePurchase BIT NOT NULL default 0 , BOEmailPurchase BIT NOT NULL default 0 , ECOCreateNew BIT NOT NULL default 0 , ECOEdit BIT NOT NULL default 0 , ECODelete BIT NOT NULL default 0 , ECOSignOff BIT NOT NULL default 0 , ECOSignOffPasswordW nvarchar(30) NULL , BarcodeRequisition BIT NOT NULL default 0 , ManualRequisition BIT NOT NULL default 0 , UploadRemoteData BIT NOT NULL default 0 ) "


        ' The comma inside IDENTITY(1,1) also splits. Element 0 ends at "IDENTITY(1", element 1 is
        ' "1) NOT NULL PRIMARY KEY", and elements 2 through Index are one column definition each.
        SplitArray = SqlCommand2.CommandText.Split(CChar(","))
        Index = SplitArray.GetUpperBound(0)
        ' Removes the closing parenthesis from the last column. Take " UploadRemoteData BIT NOT
        ' NULL default 0 ) ". Trimmed, it has length n. Because of the single leading space, its
        ' first n-1 characters are " UploadRemoteData BIT NOT NULL default 0", which drops " )".
        SplitArray(Index) = Mid$(SplitArray(Index), 1, Len(Trim$(SplitArray(Index))) - 1)
        ' Rejoins the IDENTITY(1,1) header so that element 0 holds the full table header and
        ' primary key. For this reason every loop starts at 2.
        SplitArray(0) = SplitArray(0) & "," & SplitArray(1)


        ' In schema mode the database is never touched. The header and each column definition are
        ' joined with vbCr and returned.
        If GlobalS.GetDatabaseSchema Then
            MyResult = SplitArray(0)
            For i = 2 To Index
                MyResult = MyResult & vbCr & SplitArray(i)
            Next
            Return MyResult
        Else
            Try
                ' Fill serves only as an existence probe. It opens and closes the connection
                ' itself, so the connection is closed afterwards. SQL Server error 208 is "invalid
                ' object name". Any other failure returns its message.
                SqlDataAdapter.Fill(DataSet, TableName)
            Catch SQLex As Exception
                ' Any exception that is not a SqlException leaves TSCode at 0, so the next line
                ' returns its message.
                If TypeOf SQLex Is SqlClient.SqlException Then TSCode = CType(SQLex, SqlClient.SqlException).Number
                ' A successful Fill also leaves TSCode at 0. Execution then falls through to the
                ' column-upgrade path below.
                If TSCode <> 208 Then Return SQLex.Message
            End Try

        End If


        If TSCode = 208 Then
            '208 = new sql database 
            Try
                SqlConnection.Open()
            Catch MyBug As Exception
                StoredProcedureResult = MyBug.Message
                GoTo UpgradeResultReturn
            End Try

            Try
                ' Runs the CREATE text unchanged. On failure the connection is closed before the
                ' message is returned.
                SqlCommand2.ExecuteNonQuery()
            Catch MyBug As Exception
                SqlConnection.Close()
                StoredProcedureResult = MyBug.Message
                GoTo UpgradeResultReturn
            End Try
            Try
                SqlConnection.Close()
            Catch
            End Try
            ' The create path returns at once, so the ALTER loop never runs against a table that
            ' was just created.
            CheckPasswordsTable = TableName & " Table = Created"
            Exit Function
        End If
        Try
            ' This is the upgrade path, reached when the probe found the table. An open failure
            ' returns its message through the label.
            SqlConnection.Open()
        Catch MyBug As Exception
            StoredProcedureResult = MyBug.Message
            GoTo UpgradeResultReturn
        End Try

        ' Serves as the baseline string. If no column is reported as added, MyResult still equals
        ' it after the loop, and the check below turns it into "NO Changes".
        MyResult = TableName & " Table"
        For i = 2 To Index
            ' Tries to add every defined column in turn. SQL Server fills existing rows with the
            ' column's default, so NOT NULL columns with a default can be added to a populated
            ' table.
            SqlCommand.CommandText = "ALTER TABLE " & TableName & " ADD " & SplitArray(i)
            Try
                SqlCommand.ExecuteNonQuery()
                ' The flag is inverted. It is False when the ADD worked and True when it failed,
                ' for example because the column already exists.
                Successful = False
            Catch MyBug As Exception
                Successful = True
            End Try

            If Not Successful Then
                ' Only successful ADDs are listed. Each one appears on its own vbCr line as the
                ' full column definition.
                MyResult = MyResult & vbCr & SplitArray(i) & " Field  Added "

            End If

            If Successful Then
                ' Runs only after a failed ADD. It asks AlterColumnText for the ALTER COLUMN form
                ' of the same definition.
                SqlCommand.CommandText = "ALTER TABLE " & TableName & " ALTER COLUMN " & AlterColumnText(SplitArray(i))
                Try
                    SqlCommand.ExecuteNonQuery()
                    Successful = False
                Catch MyBug As Exception
                    ' The outcome of ALTER COLUMN is not added to MyResult, so a failure here does
                    ' not show in the returned text.
                    Successful = True
                End Try
            End If
            ' DropConstraint is called for every column, whichever branch ran before. It receives
            ' the definition, the table name, the open shared command and the running result.
            DropConstraint(SplitArray(i), TableName, SqlCommand, MyResult)
        Next

        Try
            ' Close errors are ignored so that the accumulated result is still returned.
            SqlConnection.Close()
        Catch
        End Try
        If MyResult = TableName & " Table" Then
            MyResult = TableName & " Table = NO Changes"
        End If
        CheckPasswordsTable = MyResult
        Exit Function
' Every failed open and every failed CREATE jumps here with the exception message in
' StoredProcedureResult.
UpgradeResultReturn:
        Return StoredProcedureResult
    End Function

    ''' <summary>
    ''' Follows the same schema, create and upgrade paths as CheckPasswordsTable, for the
    ''' PoLastItemNum table. Some column definitions are replaced before use.
    ''' </summary>
    Public Function CheckPoLastItemNumTable() As String
        Dim StoredProcedureResult As String
        Dim SqlCommand As System.Data.SqlClient.SqlCommand
        Dim SqlCommand2 As System.Data.SqlClient.SqlCommand
        Dim ConnectionString() As String = New String(10) {}
        Dim MyConnects As New AllaTo.PRIDANIA.ConnectionStrings
        ConnectionString = MyConnects.ReadSQLDBOwnerConnectionStrings
        'get connect info from datalayer

        Dim Successful As Boolean
        Dim TSCode As Long
        Dim SplitArray() As String

        Dim TableName As String = "PoLastItemNum"

        Dim SqlDataAdapter As New System.Data.SqlClient.SqlDataAdapter
        Dim DataSet As New System.Data.DataSet
        Dim SqlConnection As System.Data.SqlClient.SqlConnection
        Dim Index As Integer
        Dim MyResult As String
        Dim i As Integer

        SqlConnection = New System.Data.SqlClient.SqlConnection(ConnectionString(1))

        SqlCommand = New System.Data.SqlClient.SqlCommand(TableName, SqlConnection)
        SqlCommand2 = New System.Data.SqlClient.SqlCommand(TableName, SqlConnection)

        SqlCommand.Connection = SqlConnection
        SqlCommand2.Connection = SqlConnection


        SqlCommand.CommandText = "SELECT * FROM " & TableName
        SqlDataAdapter.SelectCommand = SqlCommand
        DataSet.Clear()
        TSCode = 0
        ' Counting from 0, the comma split puts LastItemNum at index 3, PoTotalCost at 4,
        ' CurrentLotBidPrice at 5, TotalSalesTax at 6 and QBImportFlag1 at 10. The fixed
        ' replacements below depend on this order.
        SqlCommand2.CommandText = "CREATE TABLE WholeSale_Sql.dbo.PoLastItemNum (AutoNumber int IDENTITY(1,1) NOT NULL PRIMARY KEY  , PoNum nvarchar(20) NULL , LastItemNum INT NOT NULL default 0 , PoTotalCost float NOT NULL default 0 , CurrentLotBidPrice float NOT NULL default 0 , TotalSalesTax float NOT NULL default 0 , InvoiceNum nvarchar(25) NULL , PaidInFull  BIT NOT NULL default 0 , Emailed BIT NOT NULL default 0 , QBImportFlag1 INT NOT NULL default 0 , TxnID nvarchar(31) NULL , EditSequence nvarchar(16) NULL ) "


        SplitArray = SqlCommand2.CommandText.Split(CChar(","))
        Index = SplitArray.GetUpperBound(0)
        SplitArray(Index) = Mid$(SplitArray(Index), 1, Len(Trim$(SplitArray(Index))) - 1)
        SplitArray(0) = SplitArray(0) & "," & SplitArray(1)
        ' These replacements change only SplitArray, not SqlCommand2.CommandText. The upgrade loop
        ' and the schema text use a default constraint named after the column, while a newly
        ' created table gets the unnamed "default 0" form.
        SplitArray(3) = " LastItemNum" & " int NOT NULL CONSTRAINT LastItemNum" & " DEFAULT (0)"
        SplitArray(4) = " PoTotalCost" & " float NOT NULL CONSTRAINT PoTotalCost" & " DEFAULT (0)"
        SplitArray(5) = " CurrentLotBidPrice" & " float NOT NULL CONSTRAINT CurrentLotBidPrice" & " DEFAULT (0)"
        SplitArray(6) = " TotalSalesTax" & " float NOT NULL CONSTRAINT TotalSalesTax" & " DEFAULT (0)"
        ' Inserting or removing a column before this position in the CREATE text shifts every
        ' hard-coded index. Those indexes must then be updated, or the wrong definition is
        ' overwritten.
        SplitArray(10) = " QBImportFlag1" & " int NOT NULL CONSTRAINT QBImportFlag1" & " DEFAULT (0)"


        If GlobalS.GetDatabaseSchema Then
            MyResult = SplitArray(0)
            For i = 2 To Index
                MyResult = MyResult & vbCr & SplitArray(i)
            Next
            Return MyResult
        Else
            Try
                ' This is the same existence probe as in CheckPasswordsTable. Error 208 leads to
                ' creation, other errors are returned, and success leads to the upgrade loop.
                SqlDataAdapter.Fill(DataSet, TableName)
            Catch SQLex As Exception
                If TypeOf SQLex Is SqlClient.SqlException Then TSCode = CType(SQLex, SqlClient.SqlException).Number
                If TSCode <> 208 Then Return SQLex.Message
            End Try


        End If

        If TSCode = 208 Then
            '208 = new sql database 
            Try
                SqlConnection.Open()
            Catch MyBug As Exception
                StoredProcedureResult = MyBug.Message
                GoTo UpgradeResultReturn
            End Try

            Try
                SqlCommand2.ExecuteNonQuery()
            Catch MyBug As Exception
                SqlConnection.Close()
                StoredProcedureResult = MyBug.Message
                GoTo UpgradeResultReturn
            End Try
            Try
                SqlConnection.Close()
            Catch
            End Try
            ' The named-constraint overrides do not apply on this path, because SqlCommand2 still
            ' holds the original text.
            CheckPoLastItemNumTable = TableName & " Table = Created"
            Exit Function
        End If
        Try
            SqlConnection.Open()
        Catch MyBug As Exception
            StoredProcedureResult = MyBug.Message
            GoTo UpgradeResultReturn
        End Try

        MyResult = TableName & " Table"
        For i = 2 To Index
            ' For indexes 3, 4, 5, 6 and 10, the ADD statement carries the named DEFAULT
            ' constraint built above.
            SqlCommand.CommandText = "ALTER TABLE " & TableName & " ADD " & SplitArray(i)
            Try
                SqlCommand.ExecuteNonQuery()
                Successful = False
            Catch MyBug As Exception
                Successful = True
            End Try

            If Not Successful Then
                MyResult = MyResult & vbCr & SplitArray(i) & " Field  Added "

            End If

            If Successful Then
                SqlCommand.CommandText = "ALTER TABLE " & TableName & " ALTER COLUMN " & AlterColumnText(SplitArray(i))
                Try
                    SqlCommand.ExecuteNonQuery()
                    Successful = False
                Catch MyBug As Exception
                    Successful = True
                End Try
            End If
            ' The overridden definition text is what DropConstraint receives for those five
            ' columns.
            DropConstraint(SplitArray(i), TableName, SqlCommand, MyResult)
        Next

        Try
            SqlConnection.Close()
        Catch
        End Try
        ' A table that already has every column returns "PoLastItemNum Table = NO Changes".
        If MyResult = TableName & " Table" Then
            MyResult = TableName & " Table = NO Changes"
        End If
        CheckPoLastItemNumTable = MyResult
        Exit Function
UpgradeResultReturn:
        Return StoredProcedureResult
    End Function

    ''' <summary>
    ''' Follows the same paths as the other two functions, for the Purchase table. It has thirteen
    ''' fixed-index overrides, and FixPurchase_InventoryUnits runs after a successful upgrade.
    ''' </summary>
    Public Function CheckPurchaseTable() As String
        Dim StoredProcedureResult As String
        Dim SqlCommand As System.Data.SqlClient.SqlCommand
        Dim SqlCommand2 As System.Data.SqlClient.SqlCommand
        Dim WareHouseInfo As New WareHouseInfo
        Dim ConnectionString() As String = New String(10) {}
        Dim MyConnects As New AllaTo.PRIDANIA.ConnectionStrings
        ConnectionString = MyConnects.ReadSQLDBOwnerConnectionStrings
        'get connect info from datalayer

        Dim Successful As Boolean
        Dim TSCode As Long
        Dim SplitArray() As String

        Dim TableName As String = "Purchase"

        Dim SqlDataAdapter As New System.Data.SqlClient.SqlDataAdapter
        Dim DataSet As New System.Data.DataSet
        Dim SqlConnection As System.Data.SqlClient.SqlConnection
        Dim Index As Integer
        Dim MyResult As String
        Dim i As Integer

        SqlConnection = New System.Data.SqlClient.SqlConnection(ConnectionString(1))

        SqlCommand = New System.Data.SqlClient.SqlCommand(TableName, SqlConnection)
        SqlCommand2 = New System.Data.SqlClient.SqlCommand(TableName, SqlConnection)

        SqlCommand.Connection = SqlConnection
        SqlCommand2.Connection = SqlConnection


        SqlCommand.CommandText = "SELECT * FROM " & TableName
        SqlDataAdapter.SelectCommand = SqlCommand
        DataSet.Clear()
        TSCode = 0
        ' Counting from 0 after the split, element 2 is PONum and element 64 is
        ' PurchaseLineTextField4, which is the last element and loses its ")". The overrides below
        ' address columns by these positions.
        SqlCommand2.CommandText = "CREATE TABLE WholeSale_Sql.dbo.Purchase (AutoNumber int IDENTITY(1,1) NOT NULL PRIMARY KEY  , PONum nvarchar(20) NULL , SupplierName nvarchar(60) NULL , PoDate smalldatetime NULL , SingleLotBid BIT NOT NULL default 0 , StockNum nvarchar(25) NULL , ManfName nvarchar(20) NULL , PartDescription nvarchar(100) NULL , ManfPartNum  nvarchar(40) NULL , PartDateCode nvarchar(25) NULL , Buyer nvarchar(25) NULL , Qty INT NOT NULL default 0 , UnitCost float NOT NULL default 0 , ShippingCost float NOT NULL default 0 , Comment ntext NULL , TotalCost float NOT NULL default 0 , DateShip smalldatetime NULL , Terms nvarchar(20) NULL , ShipVia nvarchar(15) NULL , Service nvarchar(40) NULL , ShippingCompany nvarchar(40) NULL , TrackingNum  nvarchar(40) NULL , FobPoint nvarchar(20) NULL , QtyRecv1 INT NOT NULL default 0 , QtyRecv2 INT NOT NULL default 0 , QtyRecv3 INT NOT NULL default 0 , DateRecv1 smalldatetime NULL , DateRecv2 smalldatetime NULL , DateRecv3 smalldatetime NULL , DateRecvMemo ntext NULL , LineItemClosed BIT NOT NULL default 0 , POCanceled BIT NOT NULL default 0 , DropShipItem BIT NOT NULL default 0 , DropShipAddress ntext NULL , CreditCardNum nvarchar(30) NULL , CreditCardExp  nvarchar(10) NULL , BuyForWhich nvarchar(15) NULL , BuyForWho nvarchar(60) NULL , ShipOnOurAccount BIT NOT NULL default 0 , ShippingAccountNum nvarchar(20) NULL , VendorInternalPartNum nvarchar(30) NULL , CheckNum nvarchar(30) NULL , SalesOrderNum ntext NULL , Weight float NOT NULL default 0 , WePayShipping BIT NOT NULL default 0 , GPShippingPaid BIT NOT NULL default 0 , LeadTime float NOT NULL default 0 , OnTime BIT NOT NULL default 0 , ReceivedComplete BIT NOT NULL default 0 , Taxable BIT NOT NULL default 0 , MarkedUpSellingPrice float NOT NULL default 0 , CostCode nvarchar(20) NULL , RetailDiscountSellingPrice float NOT NULL default 0 , Purchase_InventoryUnits INT NOT NULL default 0 , QBImportFlag INT NOT NULL default 0 , TxnLineID nvarchar(31) NULL , PurchaseTextField1 nvarchar(30) NULL , PurchaseTextField2 nvarchar(30) NULL , PurchaseTextField3 nvarchar(30) NULL , PurchaseTextField4 nvarchar(30) NULL , PurchaseLineTextField1 nvarchar(30) NULL , PurchaseLineTextField2 nvarchar(30) NULL , PurchaseLineTextField3 nvarchar(30) NULL , PurchaseLineTextField4 nvarchar(30) NULL ) "


        SplitArray = SqlCommand2.CommandText.Split(CChar(","))
        Index = SplitArray.GetUpperBound(0)
        SplitArray(Index) = Mid$(SplitArray(Index), 1, Len(Trim$(SplitArray(Index))) - 1)
        SplitArray(0) = SplitArray(0) & "," & SplitArray(1)
        ' Checked by counting, these indexes are 12 Qty, 13 UnitCost, 14 ShippingCost, 16
        ' TotalCost, 24 to 26 QtyRecv1 to QtyRecv3, 44 Weight, 47 LeadTime, 51
        ' MarkedUpSellingPrice, 53 RetailDiscountSellingPrice, 54 Purchase_InventoryUnits and 55
        ' QBImportFlag.
        SplitArray(12) = " Qty" & " int NOT NULL CONSTRAINT Qty" & " DEFAULT (0)"
        SplitArray(13) = " UnitCost" & " float NOT NULL CONSTRAINT UnitCost" & " DEFAULT (0)"
        SplitArray(14) = " ShippingCost" & " float NOT NULL CONSTRAINT ShippingCost" & " DEFAULT (0)"
        SplitArray(16) = " TotalCost" & " float NOT NULL CONSTRAINT TotalCost" & " DEFAULT (0)"
        SplitArray(24) = " QtyRecv1" & " int NOT NULL CONSTRAINT QtyRecv1" & " DEFAULT (0)"
        SplitArray(25) = " QtyRecv2" & " int NOT NULL CONSTRAINT QtyRecv2" & " DEFAULT (0)"
        SplitArray(26) = " QtyRecv3" & " int NOT NULL CONSTRAINT QtyRecv3" & " DEFAULT (0)"
        SplitArray(44) = " Weight" & " float NOT NULL CONSTRAINT Weight" & " DEFAULT (0)"
        SplitArray(47) = " LeadTime" & " float NOT NULL CONSTRAINT LeadTime" & " DEFAULT (0)"
        SplitArray(51) = " MarkedUpSellingPrice" & " float NOT NULL CONSTRAINT MarkedUpSellingPrice" & " DEFAULT (0)"
        SplitArray(53) = " RetailDiscountSellingPrice" & " float NOT NULL CONSTRAINT RetailDiscountSellingPrice" & " DEFAULT (0)"
        ' This override gives the added Purchase_InventoryUnits column a named default of 1.
        ' Existing rows therefore receive 1 when the column is added by the upgrade loop.
        SplitArray(54) = " Purchase_InventoryUnits" & " int NOT NULL CONSTRAINT Purchase_InventoryUnits" & " DEFAULT (1)"
        SplitArray(55) = " QBImportFlag" & " int NOT NULL CONSTRAINT QBImportFlag" & " DEFAULT (0)"

        If GlobalS.GetDatabaseSchema Then
            MyResult = SplitArray(0)
            For i = 2 To Index
                MyResult = MyResult & vbCr & SplitArray(i)
            Next
            Return MyResult
        Else
            Try
                SqlDataAdapter.Fill(DataSet, TableName)
            Catch SQLex As Exception
                If TypeOf SQLex Is SqlClient.SqlException Then TSCode = CType(SQLex, SqlClient.SqlException).Number
                ' Only SqlException 208 continues to the CREATE path. Every other probe failure
                ' returns its message immediately.
                If TSCode <> 208 Then Return SQLex.Message
            End Try
        End If

        If TSCode = 208 Then
            '208 = new sql database 
            Try
                SqlConnection.Open()
            Catch MyBug As Exception
                StoredProcedureResult = MyBug.Message
                GoTo UpgradeResultReturn
            End Try

            Try
                ' A new Purchase table is built from the original CREATE text, so none of the
                ' thirteen overrides take part here.
                SqlCommand2.ExecuteNonQuery()
            Catch MyBug As Exception
                SqlConnection.Close()
                StoredProcedureResult = MyBug.Message
                GoTo UpgradeResultReturn
            End Try
            Try
                SqlConnection.Close()
            Catch
            End Try
            CheckPurchaseTable = TableName & " Table = Created"
            Exit Function
        End If
        Try
            SqlConnection.Open()
        Catch MyBug As Exception
            StoredProcedureResult = MyBug.Message
            GoTo UpgradeResultReturn
        End Try

        MyResult = TableName & " Table"
        For i = 2 To Index
            ' Each of the 63 column definitions, from index 2 through 64, is tried as an ADD
            ' against the existing table.
            SqlCommand.CommandText = "ALTER TABLE " & TableName & " ADD " & SplitArray(i)
            Try
                SqlCommand.ExecuteNonQuery()
                Successful = False
            Catch MyBug As Exception
                Successful = True
            End Try

            If Not Successful Then
                MyResult = MyResult & vbCr & SplitArray(i) & " Field  Added "

            End If

            If Successful Then
                SqlCommand.CommandText = "ALTER TABLE " & TableName & " ALTER COLUMN " & AlterColumnText(SplitArray(i))
                Try
                    SqlCommand.ExecuteNonQuery()
                    Successful = False
                Catch MyBug As Exception
                    Successful = True
                End Try
            End If
            ' As in the other functions, DropConstraint runs once per column on the shared open
            ' command.
            DropConstraint(SplitArray(i), TableName, SqlCommand, MyResult)
        Next

        Try
            SqlConnection.Close()
        Catch
        End Try
        If MyResult = TableName & " Table" Then
            MyResult = TableName & " Table = NO Changes"
        End If

        ' The text returned by FixPurchase_InventoryUnits is appended even after the "NO Changes"
        ' replacement. It runs only on the upgrade path, never after creation, in schema mode or
        ' on an error return.
        MyResult = MyResult & FixPurchase_InventoryUnits()
        CheckPurchaseTable = MyResult
        Exit Function
UpgradeResultReturn:
        Return StoredProcedureResult
    End Function

End Class
End Namespace
