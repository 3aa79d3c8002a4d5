Imports QBFC6Lib
Imports System.Data.OleDb
Imports System.Data.SqlClient
Namespace PRIDANIA
Partial Public Class UpgradeSQLTableFields


    ''' <summary>
    ''' Brings CompanyInfo in line with the definition below. A missing table is created with one
    ''' sample row; otherwise each column is added or altered. When GetDatabaseSchema is set it only
    ''' returns the definitions. Returns a status text or an error message.
    ''' </summary>
    Public Function CheckCompanyInfoTable() As String
        Dim ConStrings As ConnectionStrings = New ConnectionStrings
        Dim ConStrArray(10) As String
        Dim ADOcon As SqlConnection
        Dim ADOcom As SqlCommand
        Dim ADOcomCreate As SqlCommand
        Dim SqlDAP As SqlDataAdapter
        Dim DS As DataSet
        Dim DRow As DataRow
        Dim Myrows As DataRowCollection


        Dim DCSDBName As String = "CompanyInfo"
        Dim MyStrArray() As String
        Dim MyUpperBound As Integer
        Dim MyTempString As String
        Dim MyResult As String
        Dim x As Integer
        Dim CreatingTable As Boolean
        Dim SqlExceptionErrorNumber As Long

        ConStrArray = ConStrings.ReadSQLDBOwnerConnectionStrings
        SqlDAP = New SqlDataAdapter
        DS = New DataSet

        'Create Connection
        ADOcon = New SqlConnection(ConStrArray(1))

        ADOcom = New SqlCommand(DCSDBName, ADOcon)
        ADOcomCreate = New SqlCommand(DCSDBName, ADOcon)


        ADOcom.Connection = ADOcon
        ADOcomCreate.Connection = ADOcon

        ' CREATE names WholeSale_Sql.dbo explicitly, while SELECT and ALTER use the bare table
        ' name. The connection string must therefore open WholeSale_Sql for both to reach the same
        ' table.
        ADOcom.CommandText = "SELECT * FROM " & DCSDBName
        SqlDAP.SelectCommand = ADOcom
        DS.Clear()

        SqlExceptionErrorNumber = 0
        'Create Table SyntaxExample
        ADOcomCreate.CommandText = "CREATE TABLE WholeSale_Sql.dbo.CompanyInfo " & _
        "(AutoNumber int IDENTITY(1,1) NOT NULL PRIMARY KEY  , " & _
        "CompanyName nvarchar(50) NULL , " & _
        "StreetAddress nvarchar(50) NULL , " & _
        "City nvarchar(50) NULL , " & _
        "State nvarchar(50) NULL , " & _
        "Zip nvarchar(50) NULL , " & _
        "Phone nvarchar(20) NULL , " & _
        "Fax nvarchar(20) NULL , " & _
        "Logo nvarchar(20) NULL , " & _
        "POFooterMemo ntext NULL , " & _
        "DateLoaded  smalldatetime NULL , " & _
        "AddressMemo ntext NULL , " & _
        "QuoteFooterMemo ntext NULL , " & _
        "EmailServer nvarchar(100) NULL , " & _
        "EmailSubject nvarchar(255) NULL , " & _
        "EmailBody ntext NULL , " & _
        "UseAuthentication BIT NOT NULL default 0 , " & _
        "UserAuthentication BIT NOT NULL default 0 , " & _
        "SystemAuthentication BIT NOT NULL default 0 , " & _
        "AuthenticationName nvarchar(50) NULL , " & _
        "AuthenticationPassword nvarchar(50) NULL , " & _
        "WorkOrderFooterMemo ntext NULL , " & _
        "SalesFooterMemo ntext NULL )"
        'Split The Create Syntax Into An Array
        MyStrArray = Split(ADOcomCreate.CommandText, ",")
        'Get The Length Of The Array
        MyUpperBound = MyStrArray.GetUpperBound(0)
        'String AutoNumber Int IDENTITY(1,1) NOT NULL PRIMARY KEY 
        MyStrArray(0) = MyStrArray(0) & "," & MyStrArray(1)
        'Remove The " )" From The Last Syntax Array
        MyStrArray(MyUpperBound) = Mid(MyStrArray(MyUpperBound), 1, Len(Trim(MyStrArray(MyUpperBound))) - 1)
        'Used To Just Get MySQL Code
        If GetDatabaseSchema = True Then
            ' Piece 1 is skipped because it was merged into piece 0. The output therefore starts
            ' with the CREATE TABLE header and key column, then one definition per line joined
            ' with vbCr. The database is not touched on this path.
            MyTempString = MyStrArray(0)
            For x = 2 To MyUpperBound
                MyTempString = MyTempString & vbCr & MyStrArray(x)
            Next
            Return MyTempString
        End If
        'Fill The DataSet
        Try
            ' Fill opens and closes the connection itself when it is closed. Only SQL error 208
            ' (invalid object name) sends the method down the create path. A successful fill is
            ' treated as an existing table and goes on to the ALTER loop; any other error returns
            ' its message.
            SqlDAP.Fill(DS, DCSDBName)

        Catch ex As Exception
            'Get The Sql Exception Number
            If TypeOf ex Is SqlException Then SqlExceptionErrorNumber = CType(ex, SqlException).Number
            If SqlExceptionErrorNumber <> 208 Then Return ex.Message
        End Try
        'Check To See If Sql 208 Error ( Table Define Not Found ) = True, Meaning The Table Does Not Exist
        If SqlExceptionErrorNumber = 208 Then
            'Open Connection
            Try
                ADOcon.Open()
            Catch ex As Exception
                ' On every path a failure is returned as the exception message in place of a
                ' status string, so the caller gets text rather than an exception for existence
                ' check, connection or CREATE errors.
                Return ex.Message
            End Try
            'Run Create Query
            Try
                ADOcomCreate.ExecuteNonQuery()
            Catch ex As Exception
                ' Closed before returning so a failed CREATE does not leave the connection open.
                ADOcon.Close()
                Return ex.Message
            End Try
            'Close Connection
            Try
                ADOcon.Close()
            Catch ex As Exception
            End Try

            'Set The Select Query CommandText & Run It To Get The Datatable Created
            ADOcom.Connection = ADOcon
            ADOcom.CommandText = "SELECT * FROM CompanyInfo "
            SqlDAP.SelectCommand = ADOcom
            DS.Clear()
            ' The new table is read back so the DataSet carries its columns before the seed row is
            ' built. This row is added only on creation, so an existing CompanyInfo table is never
            ' given a default row.
            SqlDAP.Fill(DS, "CompanyInfo")
            Myrows = DS.Tables("CompanyInfo").Rows
            DRow = DS.Tables("CompanyInfo").NewRow()

            'Fill Table With Data
            DRow("CompanyName") = "Sample Company"
            DRow("StreetAddress") = "100 Main Street"
            DRow("City") = "Springfield"
            DRow("State") = "IL"
            DRow("Zip") = "62701"
            DRow("Phone") = "(555) 555-0100"
            DRow("Fax") = "(555) 555-0100"
            DRow("Logo") = "RalnezoLogo3"
            ' POFooterMemo gets a single space, while the memo columns not set here are stored as
            ' NULL.
            DRow("POFooterMemo") = " "
            DRow("DateLoaded") = Format(Now(), ComputerDateFormat)
            DRow("AddressMemo") = "Sample Company" & vbCr & "100 Main Street" & vbCr & "Springfield, IL 62701"
            DRow("UseAuthentication") = CBool(0)
            DRow("UserAuthentication") = CBool(0)
            DRow("SystemAuthentication") = CBool(0)
            Myrows.Add(DRow)
            'When Using Sql You Must Build The CommandBuilder After The Above & Before The Update
            Dim SqlBulder As New SqlCommandBuilder(SqlDAP)
            'Update DB With Dataset
            SqlDAP.Update(DS, "CompanyInfo")
            'Create DB With Dataset
            Return DCSDBName & " Table = Created"
        End If
        'Open Connection
        Try
            ADOcon.Open()
        Catch ex As Exception
            Return ex.Message
        End Try

        'Database Exists So Create The Select Statement To The Database
        MyResult = DCSDBName & " Table"
        'Loop And Alter Table Adding The Database Field
        For x = 2 To MyUpperBound
            ' Each definition is first tried as ADD. A failure, for instance when the column
            ' already exists, falls through to ALTER COLUMN with the same text. A failing ALTER is
            ' ignored, and only successful ADDs are written into MyResult, so type changes never
            ' show in the report.
            ADOcom.CommandText = "ALTER TABLE " & DCSDBName & " ADD " & MyStrArray(x)
            Try
                ADOcom.ExecuteNonQuery()
                CreatingTable = False
            Catch ex As Exception
                CreatingTable = True
            End Try
            If CreatingTable = False Then MyResult += vbCr & MyStrArray(x) & " Field  Added "

            'Alter Field Type If Nessesary
            If CreatingTable = True Then
                ADOcom.CommandText = "ALTER TABLE " & DCSDBName & " ALTER COLUMN " & AlterColumnText(MyStrArray(x))
                Try
                    ADOcom.ExecuteNonQuery()
                    CreatingTable = False
                Catch ex As Exception
                    CreatingTable = True
                End Try

            End If
            'Drop Contstraint. If It Needs To Be Dropped Then It Drops It, If Not It Just Moves To The Next One
            DropConstraint(MyStrArray(x), DCSDBName, ADOcom, MyResult)
        Next
        'Close Connection
        Try
            ADOcon.Close()
        Catch ex As Exception
        End Try
        'If Databases Are The Same Then Myresult Will Not Have Changed
        If MyResult = DCSDBName & " Table" Then
            ' "NO Changes" is reported only when no ADD succeeded and nothing else was appended to
            ' MyResult during the loop.
            MyResult = DCSDBName & " Table = NO Changes"
        End If

        Return MyResult
    End Function

    ''' <summary>
    ''' Same steps for CountryCodes, except that a newly created table is filled by
    ''' LoadSQLCountryCodesFromTextFile rather than by a seed row.
    ''' </summary>
    Public Function CheckCountryCodesTable() As String
        Dim CCI As New CountryCodesInfo
        Dim ConStrings As ConnectionStrings = New ConnectionStrings
        Dim ConStrArray(10) As String
        Dim ADOcon As SqlConnection
        Dim ADOcom As SqlCommand
        Dim ADOcomCreate As SqlCommand
        Dim SqlDAP As SqlDataAdapter
        Dim DS As DataSet

        Dim DCSDBName As String = "CountryCodes"
        Dim MyStrArray() As String
        Dim MyUpperBound As Integer
        Dim MyTempString As String
        Dim MyResult As String
        Dim x As Integer
        Dim CreatingTable As Boolean
        Dim SqlExceptionErrorNumber As Long

        ConStrArray = ConStrings.ReadSQLDBOwnerConnectionStrings
        SqlDAP = New SqlDataAdapter()
        DS = New DataSet

        'Create Connection
        ADOcon = New SqlConnection(ConStrArray(1))
        ADOcom = New SqlCommand(DCSDBName, ADOcon)
        ADOcomCreate = New SqlCommand(DCSDBName, ADOcon)

        ADOcom.Connection = ADOcon
        ADOcomCreate.Connection = ADOcon

        ADOcom.CommandText = "SELECT * FROM " & DCSDBName
        SqlDAP.SelectCommand = ADOcom
        DS.Clear()

        SqlExceptionErrorNumber = 0

        'Create Table 
        ADOcomCreate.CommandText = "CREATE TABLE WholeSale_Sql.dbo.CountryCodes " & _
        "(AutoNumber int IDENTITY(1,1) NOT NULL PRIMARY KEY  , " & _
        "CountryName nvarchar(45) NULL , " & _
        "CountryCode1 nvarchar(2) NULL , " & _
        "CountryCode2 nvarchar(3) NULL , " & _
        "CountryCodeNum INT NOT NULL default 0 ) "

        'Split The Create Syntax Into An Array
        MyStrArray = Split(ADOcomCreate.CommandText, ",")
        'Get The Length Of The Array
        MyUpperBound = MyStrArray.GetUpperBound(0)
        'Remove The " )" From The Last Syntax Array
        MyStrArray(MyUpperBound) = Mid(MyStrArray(MyUpperBound), 1, Len(Trim(MyStrArray(MyUpperBound))) - 1)
        'String AutoNumber Int IDENTITY(1,1) NOT NULL PRIMARY KEY 
        MyStrArray(0) = MyStrArray(0) & "," & MyStrArray(1)

        ' Splitting on "," gives one column definition per piece only because no definition except
        ' the key contains a comma. IDENTITY(1,1) splits into "...AutoNumber int IDENTITY(1" and
        ' "1) NOT NULL PRIMARY KEY", which were rejoined into piece 0, so every loop starts at 2.
        ' A type such as decimal(10,2) would land in two pieces. The last piece here is "
        ' CountryCodeNum INT NOT NULL default 0 ) ". Trim drops both edge spaces, so Mid keeps one
        ' character fewer than the trimmed length of the untrimmed text, which cuts off ") " and
        ' leaves " CountryCodeNum INT NOT NULL default 0".
        If GetDatabaseSchema = True Then
            MyTempString = MyStrArray(0)
            For x = 2 To MyUpperBound
                MyTempString = MyTempString & vbCr & MyStrArray(x)
            Next
            Return MyTempString
        End If

        'Fill The DataSet
        Try
            SqlDAP.Fill(DS, DCSDBName)
        Catch ex As Exception
            If TypeOf ex Is SqlException Then SqlExceptionErrorNumber = CType(ex, SqlException).Number
            If SqlExceptionErrorNumber <> 208 Then Return ex.Message
        End Try

        'Check To See If Sql 208 Error ( Table Define Not Found ) = True, Meaning The Table Does Not Exist
        If SqlExceptionErrorNumber = 208 Then

            'Open Connection
            Try
                ADOcon.Open()
            Catch ex As Exception
                Return ex.Message
            End Try
            'Run Create Query
            Try
                ADOcomCreate.ExecuteNonQuery()
            Catch ex As Exception
                ADOcon.Close()
                Return ex.Message
            End Try
            'Close Connection

            Try
                ADOcon.Close()
            Catch ex As Exception
            End Try
            ' Country codes are loaded only right after creation, with the same connection string,
            ' once this method's connection is closed. An existing table is never reloaded here.
            CCI.LoadSQLCountryCodesFromTextFile(ConStrArray(1))

            Return DCSDBName & " Table = Created"
        End If
        'Open Connection
        Try
            ADOcon.Open()
        Catch ex As Exception
            Return ex.Message
        End Try
        'Database Exists So Create The Select Statement To The Database
        MyResult = DCSDBName & " Table"
        'Loop And Alter Table Adding The Database Field
        For x = 2 To MyUpperBound
            ADOcom.CommandText = "ALTER TABLE " & DCSDBName & " ADD " & MyStrArray(x)
            Try
                ADOcom.ExecuteNonQuery()
                CreatingTable = False
            Catch ex As Exception
                CreatingTable = True
            End Try
            If CreatingTable = False Then MyResult += vbCr & MyStrArray(x) & " Field  Added "
            'Alter Field Type If Nessesary
            If CreatingTable = True Then
                ADOcom.CommandText = "ALTER TABLE " & DCSDBName & " ALTER COLUMN " & AlterColumnText(MyStrArray(x))
                Try
                    ADOcom.ExecuteNonQuery()
                    CreatingTable = False
                Catch ex As Exception
                    CreatingTable = True
                End Try
            End If
            'Drop Contstraint. If It Needs To Be Dropped Then It Drops It, If Not It Just Moves To The Next One
            DropConstraint(MyStrArray(x), DCSDBName, ADOcom, MyResult)
        Next
        'Close Connection
        Try
            ADOcon.Close()
        Catch ex As Exception
        End Try
        'If Databases Are The Same Then Myresult Will Not Have Changed
        If MyResult = DCSDBName & " Table" Then
            MyResult = DCSDBName & " Table = NO Changes"
        End If

        Return MyResult

    End Function
    ''' <summary>
    ''' Same steps for Customer with no seed data. The SalesTaxPercent definition is swapped for one
    ''' with a named default before the schema output and the ALTER loop.
    ''' </summary>
    Public Function CheckCustomerTable() As String
        Dim ConStrings As ConnectionStrings = New ConnectionStrings
        Dim ConStrArray(10) As String
        Dim ADOcon As SqlConnection
        Dim ADOcom As SqlCommand
        Dim ADOcomCreate As SqlCommand
        Dim SqlDAP As SqlDataAdapter
        Dim DS As DataSet

        Dim DCSDBName As String = "Customer"
        Dim MyStrArray() As String
        Dim MyUpperBound As Integer
        Dim MyTempString As String
        Dim MyResult As String
        Dim x As Integer
        Dim CreatingTable As Boolean
        Dim SqlExceptionErrorNumber As Long

        ConStrArray = ConStrings.ReadSQLDBOwnerConnectionStrings
        SqlDAP = New SqlDataAdapter()
        DS = New DataSet

        'Create Connection
        ADOcon = New SqlConnection(ConStrArray(1))
        ADOcom = New SqlCommand(DCSDBName, ADOcon)
        ADOcomCreate = New SqlCommand(DCSDBName, ADOcon)

        ADOcom.Connection = ADOcon
        ADOcomCreate.Connection = ADOcon

        ADOcom.CommandText = "SELECT * FROM " & DCSDBName
        SqlDAP.SelectCommand = ADOcom
        DS.Clear()

        SqlExceptionErrorNumber = 0

        'Create Table SyntaxExample
        ADOcomCreate.CommandText = "CREATE TABLE WholeSale_Sql.dbo.Customer " & _
        "(AutoNumber int IDENTITY(1,1) NOT NULL PRIMARY KEY  , " & _
        "CustomerName nvarchar(60) NULL , " & _
        "Phone nvarchar(20) NULL , " & _
        "Fax nvarchar(20) NULL , " & _
        "ContactName nvarchar(25) NULL , " & _
        "Comment ntext NULL , " & _
        "BillingAddressMemo ntext NULL , " & _
        "ShippingAddressMemo  ntext NULL , " & _
        "EmailAddress nvarchar(50) NULL , " & _
        "UserPassword  nvarchar(25) NULL , " & _
        "AccountNum nvarchar(20) NULL , " & _
        "CardType nvarchar(20) NULL , " & _
        "CardHolderName nvarchar(25) NULL , " & _
        "CreditCardNum nvarchar(30) NULL , " & _
        "CreditCardExpMonth nvarchar(10) NULL , " & _
        "CreditCardExpYear nvarchar(4) NULL , " & _
        "CIDNum  nvarchar(5) NULL , " & _
        "WebGenerated BIT NOT NULL default 0 , " & _
        "SalesTaxPercent float NOT NULL default 0  , " & _
        "SalesTaxState nvarchar(25) NULL , " & _
        "Terms nvarchar(20) NULL , " & _
        "FobPoint nvarchar(20) NULL , " & _
        "ShipVia nvarchar(15) NULL , " & _
        "Service nvarchar(40) NULL , " & _
        "ShippingCompany nvarchar(40) NULL , " & _
        "WareHouseNum nvarchar(25) NULL )"
        'Split The Create Syntax Into An Array
        MyStrArray = Split(ADOcomCreate.CommandText, ",")
        'Get The Length Of The Array
        MyUpperBound = MyStrArray.GetUpperBound(0)
        'Remove The " )" From The Last Syntax Array
        MyStrArray(MyUpperBound) = Mid(MyStrArray(MyUpperBound), 1, Len(Trim(MyStrArray(MyUpperBound))) - 1)
        'String AutoNumber Int IDENTITY(1,1) NOT NULL PRIMARY KEY 
        MyStrArray(0) = MyStrArray(0) & "," & MyStrArray(1)
        ' Index 19 is the SalesTaxPercent piece only while it stays the eighteenth column after
        ' AutoNumber, because pieces 0 and 1 both hold the split key column. Adding or removing an
        ' earlier column shifts it. The replacement names the default constraint, but only the
        ' ADD, ALTER COLUMN and schema output use it. The CREATE command text is left as written,
        ' so a freshly created table gets the unnamed default.
        MyStrArray(19) = " SalesTaxPercent float NOT NULL CONSTRAINT SalesTaxPercent DEFAULT (0)"
        'Used To Just Get MySQL Code
        If GetDatabaseSchema = True Then
            MyTempString = MyStrArray(0)
            For x = 2 To MyUpperBound
                MyTempString = MyTempString & vbCr & MyStrArray(x)
            Next
            Return MyTempString
        End If
        'Fill The DataSet
        Try
            SqlDAP.Fill(DS, DCSDBName)

        Catch ex As Exception
            'Get The Sql Exception Number
            If TypeOf ex Is SqlException Then SqlExceptionErrorNumber = CType(ex, SqlException).Number
            If SqlExceptionErrorNumber <> 208 Then Return ex.Message
        End Try

        'Check To See If Sql 208 Error ( Table Define Not Found ) = True, Meaning The Table Does Not Exist
        If SqlExceptionErrorNumber = 208 Then

            'Open Connection
            Try
                ADOcon.Open()
            Catch ex As Exception
                Return ex.Message
            End Try
            'Run Create Query
            Try
                ADOcomCreate.ExecuteNonQuery()
            Catch ex As Exception
                ADOcon.Close()
                Return ex.Message
            End Try
            'Close Connection
            Try
                ADOcon.Close()
            Catch ex As Exception
            End Try
            Return DCSDBName & " Table = Created"
        End If
        'Open Connection
        Try
            ADOcon.Open()
        Catch ex As Exception
            Return ex.Message
        End Try
        'Database Exists So Create The Select Statement To The Database
        MyResult = DCSDBName & " Table"
        'Loop And Alter Table Adding The Database Field
        For x = 2 To MyUpperBound
            ADOcom.CommandText = "ALTER TABLE " & DCSDBName & " ADD " & MyStrArray(x)
            Try
                ADOcom.ExecuteNonQuery()
                CreatingTable = False
            Catch ex As Exception
                CreatingTable = True
            End Try
            If CreatingTable = False Then MyResult += vbCr & MyStrArray(x) & " Field  Added "
            'Alter Field Type If Nessesary
            If CreatingTable = True Then
                ADOcom.CommandText = "ALTER TABLE " & DCSDBName & " ALTER COLUMN " & AlterColumnText(MyStrArray(x))
                Try
                    ADOcom.ExecuteNonQuery()
                    CreatingTable = False
                Catch ex As Exception
                    CreatingTable = True
                End Try
            End If
            'Drop Contstraint. If It Needs To Be Dropped Then It Drops It, If Not It Just Moves To The Next One
            DropConstraint(MyStrArray(x), DCSDBName, ADOcom, MyResult)
        Next
        'Close Connection
        Try
            ADOcon.Close()
        Catch ex As Exception
        End Try
        'If Databases Are The Same Then Myresult Will Not Have Changed
        If MyResult = DCSDBName & " Table" Then
            MyResult = DCSDBName & " Table = NO Changes"
        End If

        Return MyResult

    End Function

    ''' <summary>
    ''' Same steps for Employee with no seed data.
    ''' </summary>
    Public Function CheckEmployeeTable() As String
        Dim ConStrings As ConnectionStrings = New ConnectionStrings
        Dim ConStrArray(10) As String
        Dim ADOcon As SqlConnection
        Dim ADOcom As SqlCommand
        Dim ADOcomCreate As SqlCommand
        Dim SqlDAP As SqlDataAdapter
        Dim DS As DataSet

        Dim DCSDBName As String = "Employee"
        Dim MyStrArray() As String
        Dim MyUpperBound As Integer
        Dim MyTempString As String
        Dim MyResult As String
        Dim x As Integer
        Dim CreatingTable As Boolean
        Dim SqlExceptionErrorNumber As Long

        ConStrArray = ConStrings.ReadSQLDBOwnerConnectionStrings
        SqlDAP = New SqlDataAdapter
        DS = New DataSet

        'Create Connection
        ADOcon = New SqlConnection(ConStrArray(1))
        ADOcom = New SqlCommand(DCSDBName, ADOcon)
        ADOcomCreate = New SqlCommand(DCSDBName, ADOcon)

        ADOcom.Connection = ADOcon
        ADOcomCreate.Connection = ADOcon

        ADOcom.CommandText = "SELECT * FROM " & DCSDBName
        SqlDAP.SelectCommand = ADOcom
        DS.Clear()

        SqlExceptionErrorNumber = 0

        'Create Table SyntaxExample
        ADOcomCreate.CommandText = "CREATE TABLE WholeSale_Sql.dbo.Employee " & _
        "(AutoNumber int IDENTITY(1,1) NOT NULL PRIMARY KEY  , " & _
        "Name nvarchar(25) NULL , " & _
        "BarcodeName nvarchar(8) NULL , " & _
        "EmailAddress nvarchar(50) NULL , " & _
        "BarcodeImage image NULL , " & _
        "PictureImage image NULL , " & _
        "BlankImage  image NULL , " & _
        "Title nvarchar(25) NULL , " & _
        "ID nvarchar(20) NULL , " & _
        "Location  nvarchar(20) NULL , " & _
        "ContactNumber  nvarchar(20) NULL , " & _
        "HireDate smalldatetime NULL , " & _
        "Clearance  nvarchar(20) NULL , " & _
        "DateCleared  smalldatetime , " & _
        "ReviewDate  smalldatetime  ) "

        'Split The Create Syntax Into An Array
        MyStrArray = Split(ADOcomCreate.CommandText, ",")
        'Get The Length Of The Array
        MyUpperBound = MyStrArray.GetUpperBound(0)
        'Remove The " )" From The Last Syntax Array
        MyStrArray(MyUpperBound) = Mid(MyStrArray(MyUpperBound), 1, Len(Trim(MyStrArray(MyUpperBound))) - 1)
        'String AutoNumber Int IDENTITY(1,1) NOT NULL PRIMARY KEY 
        MyStrArray(0) = MyStrArray(0) & "," & MyStrArray(1)
        'Used To Just Get MySQL Code
        If GetDatabaseSchema = True Then
            MyTempString = MyStrArray(0)
            For x = 2 To MyUpperBound
                MyTempString = MyTempString & vbCr & MyStrArray(x)
            Next
            Return MyTempString
        End If

        'Fill The DataSet
        Try
            SqlDAP.Fill(DS, DCSDBName)
        Catch ex As Exception
            'Get The Sql Exception Number
            If TypeOf ex Is SqlException Then SqlExceptionErrorNumber = CType(ex, SqlException).Number
            If SqlExceptionErrorNumber <> 208 Then Return ex.Message
        End Try

        'Check To See If Sql 208 Error ( Table Define Not Found ) = True, Meaning The Table Does Not Exist
        If SqlExceptionErrorNumber = 208 Then

            'Open Connection
            Try
                ADOcon.Open()
            Catch ex As Exception

                Return ex.Message
            End Try
            'Run Create Query
            Try
                ADOcomCreate.ExecuteNonQuery()
            Catch ex As Exception
                ADOcon.Close()
                Return ex.Message
            End Try

            Try
                ADOcon.Close()
            Catch ex As Exception
            End Try

            Return DCSDBName & " Table = Created"
        End If
        'Open Connection
        Try
            ADOcon.Open()
        Catch ex As Exception
            Return ex.Message
        End Try
        'Database Exists So Create The Select Statement To The Database
        MyResult = DCSDBName & " Table"
        'Loop And Alter Table Adding The Database Field
        For x = 2 To MyUpperBound
            ADOcom.CommandText = "ALTER TABLE " & DCSDBName & " ADD " & MyStrArray(x)
            Try
                ADOcom.ExecuteNonQuery()
                CreatingTable = False
            Catch ex As Exception
                CreatingTable = True
            End Try
            If CreatingTable = False Then MyResult += vbCr & MyStrArray(x) & " Field  Added "

            'Alter Field Type If Nessesary
            If CreatingTable = True Then

                ADOcom.CommandText = "ALTER TABLE " & DCSDBName & " ALTER COLUMN " & AlterColumnText(MyStrArray(x))
                Try
                    ADOcom.ExecuteNonQuery()
                    CreatingTable = False
                Catch ex As Exception
                    CreatingTable = True
                End Try

            End If
            ' Runs for every column whatever the ADD or ALTER outcome. It must stay before the
            ' close because it is handed the open command.
            DropConstraint(MyStrArray(x), DCSDBName, ADOcom, MyResult)
        Next
        'Close Connection
        Try
            ADOcon.Close()
        Catch ex As Exception
        End Try
        'If Databases Are The Same Then Myresult Will Not Have Changed
        If MyResult = DCSDBName & " Table" Then
            MyResult = DCSDBName & " Table = NO Changes"
        End If

        Return MyResult

    End Function

End Class
End Namespace
