Option Strict Off
Option Explicit On
Namespace PRIDANIA
Partial Public Class UpgradeSQLTableFields

    ''' <summary>
    ''' Brings the SalesLastItemNum table up to the column list below. It returns one of these
    ''' status texts: "SalesLastItemNum Table = Created", "SalesLastItemNum Table = NO Changes", the
    ''' table name followed by one vbCr-separated "Field  Added" line per new column, or the message
    ''' of a failed existence check, open or create. When GetDatabaseSchema is True it returns the
    ''' column definitions instead and runs no statement.
    ''' </summary>
    Public Function CheckSalesLastItemNumTable() As String
        'This function check to see if all of the required fields exist in
        'this table in the MySQL DB.  Fields can only be ADDED.

        'Set up and open Database Tables.
        Dim myTable As String
        Dim myCommand As SqlClient.SqlCommand
        Dim mySQLCommand As SqlClient.SqlCommand
        Dim myDataSet As DataSet
        '***************************************************
        Dim myConnectionStrings As New ConnectionStrings
        Dim myConn(10) As String
        ' Only element 1 of the returned connection strings is used, and every statement below
        ' runs on that one connection.
        myConn = myConnectionStrings.ReadSQLDBOwnerConnectionStrings
        '***************************************************
        'This class contains the statements used to update the schema in the program
        '***************************************************
        myTable = "SalesLastItemNum"
        Dim myDataAdapter As New SqlClient.SqlDataAdapter
        myDataSet = New DataSet

        'Set up the VicTracker Database Connection and table Adapter.
        Dim myVicConnection As New SqlClient.SqlConnection(myConn(1))

        myCommand = New SqlClient.SqlCommand(myTable, myVicConnection)
        mySQLCommand = New SqlClient.SqlCommand(myTable, myVicConnection)

        myCommand.Connection = myVicConnection
        mySQLCommand.Connection = myVicConnection

        ' This SELECT only probes whether the table exists; the rows it loads are not used.
        myCommand.CommandText = "SELECT * FROM " & myTable
        myDataAdapter.SelectCommand = myCommand
        myDataSet.Clear()
        Dim myErrNum As Long = 0

        ' This text is executed unchanged when the table is missing, so a new table gets
        ' server-named defaults. The rewrites of myLineArray below affect only the schema text and
        ' the ALTER path. The WholeSale_Sql.dbo prefix applies only here; SELECT and ALTER use the
        ' bare name against the connection's database.
        mySQLCommand.CommandText = "CREATE TABLE WholeSale_Sql.dbo.SalesLastItemNum " & _
        "(AutoNumber int IDENTITY(1,1) NOT NULL PRIMARY KEY  ," & _
        " SalesOrderNum nvarchar(20) NULL ," & _
        " LastItemNum INT NOT NULL default 0 ," & _
        " SalesOrderTotalCost float NOT NULL default 0 ," & _
        " TotalGrossProfit float NOT NULL default 0 ," & _
        " TotalSalesTax float NOT NULL default 0 ," & _
        " AllItemsIssued BIT NOT NULL default 0 ," & _
        " QBImportFlag1 INT NOT NULL default 0 ," & _
        " TxnID nvarchar(31) NULL ," & _
        " EditSequence nvarchar(16) NULL ," & _
        " PaidInFull BIT NOT NULL default 0 ," & _
        " InvoiceNum nvarchar(30) NULL ," & _
        " SalesFooter ntext NULL " & _
        ") "

        'The line below will take the text below and create an array of DB field names.
        'The split function is built into .NET.
        Dim myLineArray() As String = mySQLCommand.CommandText.Split(CChar(",")) 'This is now a string array but I will trim the last element to remove the )
        ' Splitting on commas gives one element per column, except that the comma inside
        ' IDENTITY(1,1) cuts the key column in two. Element 1 holds its tail, which is why every
        ' column loop starts at 2.
        Dim myArrayLength As Integer = myLineArray.GetUpperBound(0)
        ' Keeps the first Len(Trim(x)) - 1 characters, which strips the closing ") " when the
        ' element has one leading blank. Example: " SalesFooter ntext NULL ) " is 26 characters
        ' and trims to 24, so 23 are kept, giving " SalesFooter ntext NULL".
        myLineArray(myArrayLength) = Mid(myLineArray(myArrayLength), 1, CInt(Len(Trim(myLineArray(myArrayLength)))) - 1)

        'The code below is used to make the routine work better when the
        'User Defined Fields are split up.
        '***********************************************************************************
        myLineArray(0) = myLineArray(0) & "," & myLineArray(1)
        '###################################################################################
        'This Step is needed because SQL does not allow the key word Integer to be used
        'in any line.   Used Interger in the First line to define the ID field type however
        'we need to elimate it everywhere else.
        '###################################################################################
        myLineArray(3) = " LastItemNum int NOT NULL CONSTRAINT LastItemNum DEFAULT (0)"
        ' Like the assignment above, these indexes are split positions (2 = SalesOrderNum, 3 =
        ' LastItemNum, 8 = QBImportFlag1). Inserting a column earlier in the CREATE text shifts
        ' them. Each default constraint is named after its column; the BIT columns keep their
        ' plain defaults.
        myLineArray(4) = " SalesOrderTotalCost float NOT NULL CONSTRAINT SalesOrderTotalCost DEFAULT (0)"
        myLineArray(5) = " TotalGrossProfit float NOT NULL CONSTRAINT TotalGrossProfit DEFAULT (0)"
        myLineArray(6) = " TotalSalesTax float NOT NULL CONSTRAINT TotalSalesTax DEFAULT (0)"
        myLineArray(8) = " QBImportFlag1 int NOT NULL CONSTRAINT QBImportFlag1 DEFAULT (0)"
        '###################################################################################

        If GetDatabaseSchema = True Then
            ' Element 1 is already folded into element 0, so the text is the key line plus columns
            ' 2 to the end, separated by vbCr.
            Dim MyDBSchema As String = myLineArray(0)
            For i As Integer = 2 To myArrayLength Step 1
                MyDBSchema = MyDBSchema & vbCr & myLineArray(i)
            Next
            Return MyDBSchema
        End If

        Try
            ' Fill opens and closes the connection itself, so the connection is closed again
            ' before the Open calls below.
            myDataAdapter.Fill(myDataSet, myTable)
        Catch myERR As Exception
            ' SQL Server error 208 means the object name is invalid, i.e. the table is missing.
            ' Any other error returns its message.
            If TypeOf myERR Is SqlClient.SqlException Then myErrNum = CType(myERR, SqlClient.SqlException).Number
            If myErrNum <> 208 Then Return myERR.Message
        End Try

        ' Creation returns at once, so a new table gets neither the ALTER pass nor any
        ' DropConstraint call.
        If myErrNum = 208 Then
            'The data table did not exist, we now create the table and 
            'add all of the fields from the SQL statment above.   This procedure will
            '''one time during initial creation of a new customer Database.
            Try
                myVicConnection.Open()
            Catch myERR As Exception
                ' A failed open is returned as the status text, not raised.
                Return myERR.Message
            End Try
            Try
                mySQLCommand.ExecuteNonQuery()
            Catch myExcept As Exception
                myVicConnection.Close()
                Return (myExcept.Message)
            End Try
            Try
                myVicConnection.Close()
            Catch myExcept As Exception
                'Do Nothing
            End Try
            Return myTable & " Table = Created"
            'Note:  ExecuteNonQuery is the same as SendSQLCommand Function used previously,
            'However now it is in-line with MS coding and will be less confusing.
        End If
        Try
            ' Reached when the table exists or the probe failed with an error other than 208.
            myVicConnection.Open()
        Catch myERR As Exception
            Return myERR.Message
        End Try
        Dim mySchemaErrorFlag As Boolean
        Dim mySchemaResult As String = myTable & " Table"
        For i As Integer = 2 To myArrayLength Step 1
            ' A NOT NULL column can be added to a table that already has rows only because each
            ' such line carries a default, which fills the existing rows.
            myCommand.CommandText = "ALTER TABLE " & myTable & " ADD " & myLineArray(i)
            Try
                myCommand.ExecuteNonQuery()
                mySchemaErrorFlag = False
            Catch myExcept As Exception
                mySchemaErrorFlag = True
            End Try
            If mySchemaErrorFlag = False Then
                mySchemaResult = mySchemaResult & vbCr & myLineArray(i) & " Field  Added "
                'No Problems added the field.
            End If
            ' ADD fails mainly when the column already exists. In that case the same definition is
            ' tried as ALTER COLUMN, and its outcome is neither reported nor raised.
            If mySchemaErrorFlag = True Then
                myCommand.CommandText = "ALTER TABLE " & myTable & " ALTER COLUMN " & AlterColumnText(myLineArray(i))
                Try
                    myCommand.ExecuteNonQuery()
                    mySchemaErrorFlag = False
                Catch myExcept As Exception
                    mySchemaErrorFlag = True
                End Try
            End If
            ' Runs for every column line, whether it was added, altered or neither.
            Call DropConstraint(myLineArray(i), myTable, myCommand, mySchemaResult)
        Next
        Try
            myVicConnection.Close()
        Catch myExcept As Exception
            'do nothing
        End Try
        ' No column line was appended, so the status collapses to "NO Changes".
        If mySchemaResult = myTable & " Table" Then
            mySchemaResult = myTable & " Table = NO Changes"
        End If
        Return mySchemaResult
    End Function

    ''' <summary>
    ''' Same flow as CheckSalesLastItemNumTable, applied to the Proposal table. The split yields
    ''' elements 0 to 46, with DateDue last.
    ''' </summary>
    Public Function CheckProposalTable() As String
        'This function check to see if all of the required fields exist in
        'this table in the MySQL DB.  Fields can only be ADDED.

        'Set up and open Database Tables.
        Dim myTable As String
        Dim myCommand As SqlClient.SqlCommand
        Dim mySQLCommand As SqlClient.SqlCommand
        Dim myDataSet As DataSet
        '***************************************************
        Dim myConnectionStrings As New ConnectionStrings
        Dim myConn(10) As String
        myConn = myConnectionStrings.ReadSQLDBOwnerConnectionStrings
        '***************************************************
        'This class contains the statements used to update the schema in the program
        '***************************************************
        myTable = "Proposal"
        Dim myDataAdapter As New SqlClient.SqlDataAdapter
        myDataSet = New DataSet

        'Set up the VicTracker Database Connection and table Adapter.
        Dim myVicConnection As New SqlClient.SqlConnection(myConn(1))

        myCommand = New SqlClient.SqlCommand(myTable, myVicConnection)
        mySQLCommand = New SqlClient.SqlCommand(myTable, myVicConnection)

        myCommand.Connection = myVicConnection
        mySQLCommand.Connection = myVicConnection

        myCommand.CommandText = "SELECT * FROM " & myTable
        myDataAdapter.SelectCommand = myCommand
        myDataSet.Clear()
        Dim myErrNum As Long = 0

        ' Only this unchanged text is run to create a missing table, so edits to the column lines
        ' further down do not reach new tables.
        mySQLCommand.CommandText = "CREATE TABLE WholeSale_Sql.dbo.Proposal " & _
        "(AutoNumber int IDENTITY(1,1) NOT NULL PRIMARY KEY , " & _
        "SalesOrderNum nvarchar(20) NULL , " & _
        "CustomerName nvarchar(60) NULL , " & _
        "CustomerOrderNum nvarchar(20) NULL , " & _
        "SODate smalldatetime NULL , " & _
        "SalesPerson nvarchar(25) NULL , " & _
        "Service nvarchar(40) NULL , " & _
        "ShipVia  nvarchar(15) NULL , " & _
        "ShippingCompany nvarchar(30) NULL , " & _
        "FobPoint nvarchar(30) NULL , " & _
        "Terms nvarchar(20) NULL , " & _
        "StockNum nvarchar(25) NULL , " & _
        "PartDescription nvarchar(100) NULL , " & _
        "ManfPartNum nvarchar(40) NULL , " & _
        "PartDateCode nvarchar(25) NULL , " & _
        "Comment ntext NULL , " & _
        "Qty INT NOT NULL default 0 , " & _
        "UnitPrice float NOT NULL default 0 , " & _
        "TotalPrice float NOT NULL default 0 , " & _
        "ShippingCost float NOT NULL default 0 , " & _
        "DateShip smalldatetime NULL , " & _
        "TrackingNum  nvarchar(30) NULL , " & _
        "PurchaseUnitCost float NOT NULL default 0 , " & _
        "GrossItemProfit float NOT NULL default 0 , " & _
        "SalesOrderCanceled BIT NOT NULL default 0 , " & _
        "DropShipItem BIT NOT NULL default 0 , " & _
        "DropShipAddress ntext NULL , " & _
        "CreditCardNum nvarchar(30) NULL , " & _
        "CreditCardExp nvarchar(10) NULL , " & _
        "ShipOnDifferentAccount BIT NOT NULL default 0 , " & _
        "ShippingAccountNum nvarchar(20) NULL , " & _
        "CustomerInternalPartNum  nvarchar(30) NULL , " & _
        "CheckNum nvarchar(30) NULL , " & _
        "WePayShipping BIT NOT NULL default 0 , " & _
        "Taxable BIT NOT NULL default 0 , " & _
        "AccountNumber nvarchar(20) NULL , " & _
        "EmailAddr nvarchar(50) NULL , " & _
        "SerialNumber ntext NULL , " & _
        "ItemIssued BIT NOT NULL default 0 , " & _
        "QtyIssued INT NOT NULL default 0 , " & _
        "BatchCode nvarchar(25) NULL , " & _
        "RevNum nvarchar(15) NULL , " & _
        "ItemNum INT NOT NULL default 0 , " & _
        "QBImportFlag INT NOT NULL default 0 , " & _
        "TxnLineID nvarchar(31) NULL , " & _
        "DateDue smalldatetime NULL " & _
        ") "

        'The line below will take the text below and create an array of DB field names.
        'The split function is built into .NET.
        Dim myLineArray() As String = mySQLCommand.CommandText.Split(CChar(",")) 'This is now a string array but I will trim the last element to remove the )
        ' Here too the IDENTITY(1,1) comma leaves the key column's tail in element 1.
        Dim myArrayLength As Integer = myLineArray.GetUpperBound(0)
        ' Example: " DateDue smalldatetime NULL ) " trims to 28 characters, so 27 are kept, giving
        ' " DateDue smalldatetime NULL".
        myLineArray(myArrayLength) = Mid(myLineArray(myArrayLength), 1, CInt(Len(Trim(myLineArray(myArrayLength)))) - 1)

        'The code below is used to make the routine work better when the
        'User Defined Fields are split up.
        '***********************************************************************************
        myLineArray(0) = myLineArray(0) & "," & myLineArray(1)
        '###################################################################################
        'This Step is needed because SQL does not allow the key word Integer to be used
        'in any line.   Used Interger in the First line to define the ID field type however
        'we need to elimate it everywhere else.
        '###################################################################################
        myLineArray(17) = " Qty int NOT NULL CONSTRAINT Qty DEFAULT (0)"
        ' Positions: 17 = Qty through 20 = ShippingCost, 23 = PurchaseUnitCost, 24 =
        ' GrossItemProfit, 40 = QtyIssued, 43 = ItemNum, 44 = QBImportFlag. Adding or removing a
        ' column before any of them means renumbering these lines.
        myLineArray(18) = " UnitPrice float NOT NULL CONSTRAINT UnitPrice DEFAULT (0)"
        myLineArray(19) = " TotalPrice float NOT NULL CONSTRAINT TotalPrice DEFAULT (0)"
        myLineArray(20) = " ShippingCost float NOT NULL CONSTRAINT ShippingCost DEFAULT (0)"
        myLineArray(23) = " PurchaseUnitCost float NOT NULL CONSTRAINT PurchaseUnitCost DEFAULT (0)"
        myLineArray(24) = " GrossItemProfit float NOT NULL CONSTRAINT GrossItemProfit DEFAULT (0)"
        myLineArray(40) = " QtyIssued INT NOT NULL CONSTRAINT QtyIssued DEFAULT (0)"
        myLineArray(43) = " ItemNum INT NOT NULL CONSTRAINT ItemNum DEFAULT (0)"
        myLineArray(44) = " QBImportFlag INT NOT NULL CONSTRAINT QBImportFlag DEFAULT (0)"
        '###################################################################################

        If GetDatabaseSchema = True Then
            Dim MyDBSchema As String = myLineArray(0)
            For i As Integer = 2 To myArrayLength Step 1
                MyDBSchema = MyDBSchema & vbCr & myLineArray(i)
            Next
            Return MyDBSchema
        End If

        Try
            myDataAdapter.Fill(myDataSet, myTable)
        Catch myERR As Exception
            ' Error 208 here, too, is the only result that leads to CREATE TABLE.
            If TypeOf myERR Is SqlClient.SqlException Then myErrNum = CType(myERR, SqlClient.SqlException).Number
            If myErrNum <> 208 Then Return myERR.Message
        End Try

        If myErrNum = 208 Then
            'The data table did not exist, we now create the table and 
            'add all of the fields from the SQL statment above.   This procedure will
            '''one time during initial creation of a new customer Database.
            Try
                myVicConnection.Open()
            Catch myERR As Exception
                Return myERR.Message
            End Try
            Try
                mySQLCommand.ExecuteNonQuery()
            Catch myExcept As Exception
                myVicConnection.Close()
                Return (myExcept.Message)
            End Try
            Try
                myVicConnection.Close()
            Catch myExcept As Exception
                'Do Nothing
            End Try
            ' A new Proposal table skips the ALTER pass and DropConstraint.
            Return myTable & " Table = Created"
            'Note:  ExecuteNonQuery is the same as SendSQLCommand Function used previously,
            'However now it is in-line with MS coding and will be less confusing.
        End If
        Try
            myVicConnection.Open()
        Catch myERR As Exception
            Return myERR.Message
        End Try
        Dim mySchemaErrorFlag As Boolean
        Dim mySchemaResult As String = myTable & " Table"
        For i As Integer = 2 To myArrayLength Step 1
            myCommand.CommandText = "ALTER TABLE " & myTable & " ADD " & myLineArray(i)
            Try
                myCommand.ExecuteNonQuery()
                mySchemaErrorFlag = False
            Catch myExcept As Exception
                mySchemaErrorFlag = True
            End Try
            If mySchemaErrorFlag = False Then
                mySchemaResult = mySchemaResult & vbCr & myLineArray(i) & " Field  Added "
                'No Problems added the field.
            End If
            If mySchemaErrorFlag = True Then
                myCommand.CommandText = "ALTER TABLE " & myTable & " ALTER COLUMN " & AlterColumnText(myLineArray(i))
                Try
                    myCommand.ExecuteNonQuery()
                    mySchemaErrorFlag = False
                Catch myExcept As Exception
                    mySchemaErrorFlag = True
                End Try
            End If
            ' Called for all 45 column lines, 2 through 46, each run.
            Call DropConstraint(myLineArray(i), myTable, myCommand, mySchemaResult)
        Next
        Try
            myVicConnection.Close()
        Catch myExcept As Exception
            'do nothing
        End Try
        If mySchemaResult = myTable & " Table" Then
            mySchemaResult = myTable & " Table = NO Changes"
        End If
        Return mySchemaResult
    End Function

    ''' <summary>
    ''' Same flow and the same columns as SalesLastItemNum through EditSequence, so the rewrites at
    ''' 3 to 8 match. SoCreated and CreatedSoNum take the place of the later columns.
    ''' </summary>
    Public Function CheckProposalLastItemNumTable() As String
        'This function check to see if all of the required fields exist in
        'this table in the MySQL DB.  Fields can only be ADDED.

        'Set up and open Database Tables.
        Dim myTable As String
        Dim myCommand As SqlClient.SqlCommand
        Dim mySQLCommand As SqlClient.SqlCommand
        Dim myDataSet As DataSet
        '***************************************************
        Dim myConnectionStrings As New ConnectionStrings
        Dim myConn(10) As String
        myConn = myConnectionStrings.ReadSQLDBOwnerConnectionStrings
        '***************************************************
        'This class contains the statements used to update the schema in the program
        '***************************************************
        myTable = "ProposalLastItemNum"
        Dim myDataAdapter As New SqlClient.SqlDataAdapter
        myDataSet = New DataSet

        'Set up the VicTracker Database Connection and table Adapter.
        Dim myVicConnection As New SqlClient.SqlConnection(myConn(1))

        myCommand = New SqlClient.SqlCommand(myTable, myVicConnection)
        mySQLCommand = New SqlClient.SqlCommand(myTable, myVicConnection)

        myCommand.Connection = myVicConnection
        mySQLCommand.Connection = myVicConnection

        myCommand.CommandText = "SELECT * FROM " & myTable
        myDataAdapter.SelectCommand = myCommand
        myDataSet.Clear()
        Dim myErrNum As Long = 0

        ' The last column here is CreatedSoNum, so the trim below acts on " CreatedSoNum
        ' nvarchar(20) NULL ) ".
        mySQLCommand.CommandText = "CREATE TABLE WholeSale_Sql.dbo.ProposalLastItemNum " & _
        "(AutoNumber int IDENTITY(1,1) NOT NULL PRIMARY KEY  ," & _
        " SalesOrderNum nvarchar(20) NULL ," & _
        " LastItemNum INT NOT NULL default 0 ," & _
        " SalesOrderTotalCost float NOT NULL default 0 ," & _
        " TotalGrossProfit float NOT NULL default 0 ," & _
        " TotalSalesTax float NOT NULL default 0 ," & _
        " AllItemsIssued BIT NOT NULL default 0 ," & _
        " QBImportFlag1 INT NOT NULL default 0 ," & _
        " TxnID nvarchar(31) NULL ," & _
        " EditSequence nvarchar(16) NULL , " & _
        "SoCreated BIT NOT NULL default 0 , " & _
        "CreatedSoNum nvarchar(20) NULL " & _
        ") "

        'The line below will take the text below and create an array of DB field names.
        'The split function is built into .NET.
        Dim myLineArray() As String = mySQLCommand.CommandText.Split(CChar(",")) 'This is now a string array but I will trim the last element to remove the )
        Dim myArrayLength As Integer = myLineArray.GetUpperBound(0)
        ' Example: " CreatedSoNum nvarchar(20) NULL ) " is 34 characters and trims to 32, so 31
        ' are kept, giving " CreatedSoNum nvarchar(20) NULL".
        myLineArray(myArrayLength) = Mid(myLineArray(myArrayLength), 1, CInt(Len(Trim(myLineArray(myArrayLength)))) - 1)

        'The code below is used to make the routine work better when the
        'User Defined Fields are split up.
        '***********************************************************************************
        myLineArray(0) = myLineArray(0) & "," & myLineArray(1)
        '###################################################################################
        'This Step is needed because SQL does not allow the key word Integer to be used
        'in any line.   Used Interger in the First line to define the ID field type however
        'we need to elimate it everywhere else.
        '###################################################################################
        myLineArray(3) = " LastItemNum int NOT NULL CONSTRAINT LastItemNum DEFAULT (0)"
        ' Positions are the same as in SalesLastItemNum: 4 to 6 are the totals and 8 is
        ' QBImportFlag1.
        myLineArray(4) = " SalesOrderTotalCost float NOT NULL CONSTRAINT SalesOrderTotalCost DEFAULT (0)"
        myLineArray(5) = " TotalGrossProfit float NOT NULL CONSTRAINT TotalGrossProfit DEFAULT (0)"
        myLineArray(6) = " TotalSalesTax float NOT NULL CONSTRAINT TotalSalesTax DEFAULT (0)"
        myLineArray(8) = " QBImportFlag1 int NOT NULL CONSTRAINT QBImportFlag1 DEFAULT (0)"
        '###################################################################################

        If GetDatabaseSchema = True Then
            Dim MyDBSchema As String = myLineArray(0)
            For i As Integer = 2 To myArrayLength Step 1
                MyDBSchema = MyDBSchema & vbCr & myLineArray(i)
            Next
            Return MyDBSchema
        End If

        Try
            ' Fill leaves the connection closed, whatever its outcome.
            myDataAdapter.Fill(myDataSet, myTable)
        Catch myERR As Exception
            If TypeOf myERR Is SqlClient.SqlException Then myErrNum = CType(myERR, SqlClient.SqlException).Number
            If myErrNum <> 208 Then Return myERR.Message
        End Try

        If myErrNum = 208 Then
            'The data table did not exist, we now create the table and 
            'add all of the fields from the SQL statment above.   This procedure will
            '''one time during initial creation of a new customer Database.
            Try
                myVicConnection.Open()
            Catch myERR As Exception
                Return myERR.Message
            End Try
            Try
                mySQLCommand.ExecuteNonQuery()
            Catch myExcept As Exception
                myVicConnection.Close()
                Return (myExcept.Message)
            End Try
            Try
                myVicConnection.Close()
            Catch myExcept As Exception
                'Do Nothing
            End Try
            Return myTable & " Table = Created"
            'Note:  ExecuteNonQuery is the same as SendSQLCommand Function used previously,
            'However now it is in-line with MS coding and will be less confusing.
        End If
        Try
            myVicConnection.Open()
        Catch myERR As Exception
            Return myERR.Message
        End Try
        Dim mySchemaErrorFlag As Boolean
        Dim mySchemaResult As String = myTable & " Table"
        For i As Integer = 2 To myArrayLength Step 1
            myCommand.CommandText = "ALTER TABLE " & myTable & " ADD " & myLineArray(i)
            Try
                myCommand.ExecuteNonQuery()
                mySchemaErrorFlag = False
            Catch myExcept As Exception
                mySchemaErrorFlag = True
            End Try
            If mySchemaErrorFlag = False Then
                mySchemaResult = mySchemaResult & vbCr & myLineArray(i) & " Field  Added "
                'No Problems added the field.
            End If
            If mySchemaErrorFlag = True Then
                myCommand.CommandText = "ALTER TABLE " & myTable & " ALTER COLUMN " & AlterColumnText(myLineArray(i))
                Try
                    myCommand.ExecuteNonQuery()
                    mySchemaErrorFlag = False
                Catch myExcept As Exception
                    mySchemaErrorFlag = True
                End Try
            End If
            ' Called for each line from 2 to 12, whether or not anything changed.
            Call DropConstraint(myLineArray(i), myTable, myCommand, mySchemaResult)
        Next
        Try
            myVicConnection.Close()
        Catch myExcept As Exception
            'do nothing
        End Try
        If mySchemaResult = myTable & " Table" Then
            mySchemaResult = myTable & " Table = NO Changes"
        End If
        Return mySchemaResult
    End Function

    ''' <summary>
    ''' Same flow for SalesOrderTemplate. The split yields elements 0 to 6: 2 = StockNum, 5 = Qty, 6
    ''' = Price.
    ''' </summary>
    Public Function CheckSalesOrderTemplateTable() As String
        'This function check to see if all of the required fields exist in
        'this table in the MySQL DB.  Fields can only be ADDED.

        'Set up and open Database Tables.
        Dim myTable As String
        Dim myCommand As SqlClient.SqlCommand
        Dim mySQLCommand As SqlClient.SqlCommand
        Dim myDataSet As DataSet
        '***************************************************
        Dim myConnectionStrings As New ConnectionStrings
        Dim myConn(10) As String
        myConn = myConnectionStrings.ReadSQLDBOwnerConnectionStrings
        '***************************************************
        'This class contains the statements used to update the schema in the program
        '***************************************************
        myTable = "SalesOrderTemplate"
        Dim myDataAdapter As New SqlClient.SqlDataAdapter
        myDataSet = New DataSet

        'Set up the VicTracker Database Connection and table Adapter.
        Dim myVicConnection As New SqlClient.SqlConnection(myConn(1))

        myCommand = New SqlClient.SqlCommand(myTable, myVicConnection)
        mySQLCommand = New SqlClient.SqlCommand(myTable, myVicConnection)

        myCommand.Connection = myVicConnection
        mySQLCommand.Connection = myVicConnection

        myCommand.CommandText = "SELECT * FROM " & myTable
        myDataAdapter.SelectCommand = myCommand
        myDataSet.Clear()
        Dim myErrNum As Long = 0

        mySQLCommand.CommandText = "CREATE TABLE WholeSale_Sql.dbo.SalesOrderTemplate " & _
        "(AutoNumber int IDENTITY(1,1) NOT NULL PRIMARY KEY  ," & _
        " StockNum nvarchar(25) NULL ," & _
        " TemplateNum nvarchar(25) NULL ," & _
        " TemplateName nvarchar(100) NULL ," & _
        " Qty INT NOT NULL default 0 ," & _
        " Price float NOT NULL default 0 " & _
        ") "

        'The line below will take the text below and create an array of DB field names.
        'The split function is built into .NET.
        Dim myLineArray() As String = mySQLCommand.CommandText.Split(CChar(",")) 'This is now a string array but I will trim the last element to remove the )
        Dim myArrayLength As Integer = myLineArray.GetUpperBound(0)
        ' The ")" trimmed here from Price is discarded, because element 6 is overwritten below.
        myLineArray(myArrayLength) = Mid(myLineArray(myArrayLength), 1, CInt(Len(Trim(myLineArray(myArrayLength)))) - 1)

        'The code below is used to make the routine work better when the
        'User Defined Fields are split up.
        '***********************************************************************************
        myLineArray(0) = myLineArray(0) & "," & myLineArray(1)
        '###################################################################################
        'This Step is needed because SQL does not allow the key word Integer to be used
        'in any line.   Used Interger in the First line to define the ID field type however
        'we need to elimate it everywhere else.
        '###################################################################################
        myLineArray(5) = " Qty int NOT NULL CONSTRAINT Qty DEFAULT (0)"
        ' Price is the last element, so this text replaces the trimmed one and must not carry the
        ' closing ")".
        myLineArray(6) = " Price float NOT NULL CONSTRAINT Price DEFAULT (0)"

        '###################################################################################

        If GetDatabaseSchema = True Then
            Dim MyDBSchema As String = myLineArray(0)
            For i As Integer = 2 To myArrayLength Step 1
                MyDBSchema = MyDBSchema & vbCr & myLineArray(i)
            Next
            Return MyDBSchema
        End If

        Try
            ' Probe only; the loaded template rows are not used.
            myDataAdapter.Fill(myDataSet, myTable)
        Catch myERR As Exception
            If TypeOf myERR Is SqlClient.SqlException Then myErrNum = CType(myERR, SqlClient.SqlException).Number
            If myErrNum <> 208 Then Return myERR.Message
        End Try

        If myErrNum = 208 Then
            'The data table did not exist, we now create the table and 
            'add all of the fields from the SQL statment above.   This procedure will
            '''one time during initial creation of a new customer Database.
            Try
                myVicConnection.Open()
            Catch myERR As Exception
                Return myERR.Message
            End Try
            Try
                mySQLCommand.ExecuteNonQuery()
            Catch myExcept As Exception
                myVicConnection.Close()
                Return (myExcept.Message)
            End Try
            Try
                myVicConnection.Close()
            Catch myExcept As Exception
                'Do Nothing
            End Try
            Return myTable & " Table = Created"
            'Note:  ExecuteNonQuery is the same as SendSQLCommand Function used previously,
            'However now it is in-line with MS coding and will be less confusing.
        End If
        Try
            myVicConnection.Open()
        Catch myERR As Exception
            Return myERR.Message
        End Try
        Dim mySchemaErrorFlag As Boolean
        Dim mySchemaResult As String = myTable & " Table"
        For i As Integer = 2 To myArrayLength Step 1
            myCommand.CommandText = "ALTER TABLE " & myTable & " ADD " & myLineArray(i)
            Try
                myCommand.ExecuteNonQuery()
                mySchemaErrorFlag = False
            Catch myExcept As Exception
                mySchemaErrorFlag = True
            End Try
            If mySchemaErrorFlag = False Then
                mySchemaResult = mySchemaResult & vbCr & myLineArray(i) & " Field  Added "
                'No Problems added the field.
            End If
            If mySchemaErrorFlag = True Then
                myCommand.CommandText = "ALTER TABLE " & myTable & " ALTER COLUMN " & AlterColumnText(myLineArray(i))
                Try
                    myCommand.ExecuteNonQuery()
                    mySchemaErrorFlag = False
                Catch myExcept As Exception
                    mySchemaErrorFlag = True
                End Try
            End If
            ' Called for each line from 2 to 6.
            Call DropConstraint(myLineArray(i), myTable, myCommand, mySchemaResult)
        Next
        Try
            myVicConnection.Close()
        Catch myExcept As Exception
            'do nothing
        End Try
        If mySchemaResult = myTable & " Table" Then
            mySchemaResult = myTable & " Table = NO Changes"
        End If
        Return mySchemaResult
    End Function

    ''' <summary>
    ''' Same flow for SecondSource. The split yields elements 0 to 7, with UnitCost at 6 and
    ''' Comments last at 7.
    ''' </summary>
    Public Function CheckSecondSourceTable() As String
        'This function check to see if all of the required fields exist in
        'this table in the MySQL DB.  Fields can only be ADDED.

        'Set up and open Database Tables.
        Dim myTable As String
        Dim myCommand As SqlClient.SqlCommand
        Dim mySQLCommand As SqlClient.SqlCommand
        Dim myDataSet As DataSet
        '***************************************************
        Dim myConnectionStrings As New ConnectionStrings
        Dim myConn(10) As String
        myConn = myConnectionStrings.ReadSQLDBOwnerConnectionStrings
        '***************************************************
        'This class contains the statements used to update the schema in the program
        '***************************************************
        myTable = "SecondSource"
        Dim myDataAdapter As New SqlClient.SqlDataAdapter
        myDataSet = New DataSet

        'Set up the VicTracker Database Connection and table Adapter.
        Dim myVicConnection As New SqlClient.SqlConnection(myConn(1))

        myCommand = New SqlClient.SqlCommand(myTable, myVicConnection)
        mySQLCommand = New SqlClient.SqlCommand(myTable, myVicConnection)

        myCommand.Connection = myVicConnection
        mySQLCommand.Connection = myVicConnection

        myCommand.CommandText = "SELECT * FROM " & myTable
        myDataAdapter.SelectCommand = myCommand
        myDataSet.Clear()
        Dim myErrNum As Long = 0

        mySQLCommand.CommandText = "CREATE TABLE WholeSale_Sql.dbo.SecondSource " & _
        "(AutoNumber int IDENTITY(1,1) NOT NULL PRIMARY KEY  ," & _
        " StockNum nvarchar(25) NULL ," & _
        " ManfPartNum nvarchar(40) NULL ," & _
        " SupplierName nvarchar(60) NULL ," & _
        " VendorInternalPartNum nvarchar(30) NULL ," & _
        " UnitCost float NOT NULL default 0 ," & _
        " Comments ntext NULL " & _
        ") "

        'The line below will take the text below and create an array of DB field names.
        'The split function is built into .NET.
        Dim myLineArray() As String = mySQLCommand.CommandText.Split(CChar(",")) 'This is now a string array but I will trim the last element to remove the )
        Dim myArrayLength As Integer = myLineArray.GetUpperBound(0)
        ' Example: " Comments ntext NULL ) " is 23 characters and trims to 21, so 20 are kept,
        ' giving " Comments ntext NULL".
        myLineArray(myArrayLength) = Mid(myLineArray(myArrayLength), 1, CInt(Len(Trim(myLineArray(myArrayLength)))) - 1)

        'The code below is used to make the routine work better when the
        'User Defined Fields are split up.
        '***********************************************************************************
        myLineArray(0) = myLineArray(0) & "," & myLineArray(1)
        '###################################################################################
        'This Step is needed because SQL does not allow the key word Integer to be used
        'in any line.   Used Interger in the First line to define the ID field type however
        'we need to eliminate it everywhere else.
        '###################################################################################
        myLineArray(6) = " UnitCost float NOT NULL CONSTRAINT UnitCost DEFAULT (0)"
        '###################################################################################

        If GetDatabaseSchema = True Then
            ' The joined text shows UnitCost with its named constraint, while a table created here
            ' gets the plain default from the CREATE text.
            Dim MyDBSchema As String = myLineArray(0)
            For i As Integer = 2 To myArrayLength Step 1
                MyDBSchema = MyDBSchema & vbCr & myLineArray(i)
            Next
            Return MyDBSchema
        End If

        Try
            myDataAdapter.Fill(myDataSet, myTable)
        Catch myERR As Exception
            ' Only error 208 leads to CREATE TABLE; any other probe error returns its message.
            If TypeOf myERR Is SqlClient.SqlException Then myErrNum = CType(myERR, SqlClient.SqlException).Number
            If myErrNum <> 208 Then Return myERR.Message
        End Try

        If myErrNum = 208 Then
            'The data table did not exist, we now create the table and 
            'add all of the fields from the SQL statment above.   This procedure will
            '''one time during initial creation of a new customer Database.
            Try
                myVicConnection.Open()
            Catch myERR As Exception
                Return myERR.Message
            End Try
            Try
                mySQLCommand.ExecuteNonQuery()
            Catch myExcept As Exception
                myVicConnection.Close()
                Return (myExcept.Message)
            End Try
            Try
                myVicConnection.Close()
            Catch myExcept As Exception
                'Do Nothing
            End Try
            Return myTable & " Table = Created"
            'Note:  ExecuteNonQuery is the same as SendSQLCommand Function used previously,
            'However now it is in-line with MS coding and will be less confusing.
        End If
        Try
            myVicConnection.Open()
        Catch myERR As Exception
            Return myERR.Message
        End Try
        Dim mySchemaErrorFlag As Boolean
        Dim mySchemaResult As String = myTable & " Table"
        For i As Integer = 2 To myArrayLength Step 1
            ' Run once for each line from 2 to 7, on the same connection.
            myCommand.CommandText = "ALTER TABLE " & myTable & " ADD " & myLineArray(i)
            Try
                myCommand.ExecuteNonQuery()
                mySchemaErrorFlag = False
            Catch myExcept As Exception
                mySchemaErrorFlag = True
            End Try
            If mySchemaErrorFlag = False Then
                mySchemaResult = mySchemaResult & vbCr & myLineArray(i) & " Field  Added "
                'No Problems added the field.
            End If
            If mySchemaErrorFlag = True Then
                myCommand.CommandText = "ALTER TABLE " & myTable & " ALTER COLUMN " & AlterColumnText(myLineArray(i))
                Try
                    myCommand.ExecuteNonQuery()
                    mySchemaErrorFlag = False
                Catch myExcept As Exception
                    mySchemaErrorFlag = True
                End Try
            End If
            ' Called whether the line was added, altered or left as it was.
            Call DropConstraint(myLineArray(i), myTable, myCommand, mySchemaResult)
        Next
        Try
            myVicConnection.Close()
        Catch myExcept As Exception
            'do nothing
        End Try
        If mySchemaResult = myTable & " Table" Then
            mySchemaResult = myTable & " Table = NO Changes"
        End If
        Return mySchemaResult
    End Function

End Class
End Namespace
