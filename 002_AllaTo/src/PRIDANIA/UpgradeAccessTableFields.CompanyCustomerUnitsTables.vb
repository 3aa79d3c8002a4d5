Imports System.Data.OleDb

Namespace PRIDANIA
Partial Public Class UpgradeAccessTableFields


    ''' <summary>
    ''' Makes sure Units exists with every column in the CREATE statement below. Returns
    ''' "&lt;Table&gt; Table = Created", the header with one added item per line, "&lt;Table&gt;
    ''' Table = NO Changes", or an exception message. When GetDatabaseSchema is True, it returns
    ''' only the definitions.
    ''' </summary>
    Public Function CheckUnitsTable() As String
        Dim Col As Integer
        Dim ConnectStrings As New ConnectionStrings
        Dim Connection As System.Data.OleDb.OleDbConnection
        Dim Command1 As System.Data.OleDb.OleDbCommand
        Dim Command2 As System.Data.OleDb.OleDbCommand
        Dim ErrNum As Long
        Dim AccessDbOwnerConnectionString(10) As String
        Dim DataAdapter As OleDbDataAdapter
        Dim Fields() As String
        Dim MaxField As Integer
        Dim FieldAdded As Boolean
        Dim DsOutput As DataSet
        Dim MessageOutput As String
        Dim Table As String
        AccessDbOwnerConnectionString = ConnectStrings.ReadAccessDBOwnerConnectionStrings()
        Table = "Units"
        DataAdapter = New OleDbDataAdapter
        DsOutput = New DataSet
        ' Every step uses element 1 of the owner connection strings. The 11-slot array declared
        ' above is replaced by the returned one.
        Connection = New OleDbConnection(AccessDbOwnerConnectionString(1))
        ' The table name given as command text is overwritten before any command runs.
        Command1 = New OleDbCommand(Table, Connection)
        Command2 = New OleDbCommand(Table, Connection)
        Command1.Connection = Connection
        Command2.Connection = Connection
        'Grab Data and check if table is Present
        Command1.CommandText = "SELECT * FROM " & Table
        DataAdapter.SelectCommand = Command1
        DsOutput.Clear()
        ErrNum = 0
        ' create new table
        Command2.CommandText = "CREATE TABLE Units (AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  " & _
                                    ", Unit TEXT(20) " & _
                                    ") "
        'split the command2.text into fields to check for existing;
        Fields = Command2.CommandText.Split(",")
        'dont incldue the ")" as the last field;
        MaxField = Fields.GetUpperBound(0)
        ' This keeps Len(Trim(x)) - 1 characters from the untrimmed start. With one leading space,
        ' that drops the last two characters of the trimmed text. So the final definition needs
        ' exactly one leading space and must end in a space and ")". For " Unit TEXT(20) ) " the
        ' trimmed length is 15, and the first 14 characters, " Unit TEXT(20)", are kept.
        Fields(MaxField) = Mid(Fields(MaxField), 1, Len(Trim(Fields(MaxField))) - 1)
        'check if we are doing the database schema (building a database schema file to send to Ralnezo)
        If GetDatabaseSchema = True Then
            ' Split(",") puts "CREATE TABLE Units (AutoNumber ..." in Fields(0), so the list
            ' starts at 1. Because of the split, no column definition may contain a comma. In this
            ' mode the database is never touched. The output is the table name, then one
            ' definition per line, e.g. "Units" & vbCr & " Unit TEXT(20)".
            MessageOutput = Table
            'build schema file to send to Ralnezo;
            For Col = 1 To MaxField
                MessageOutput = MessageOutput & vbCr & Fields(Col)
            Next Col
            Return (MessageOutput)
        End If
        'Use Try/Catch to open the Access
        Try
            ' Fill opens the closed connection itself and closes it again. So the connection is
            ' still closed afterwards and has to be opened explicitly in both paths.
            DataAdapter.Fill(DsOutput, Table)
        Catch ex As Exception
            'if we get this error, the table is not to be found or isnt proper and can be created
            If TypeOf ex Is OleDbException Then ErrNum = CType(ex, OleDbException).ErrorCode
            If ErrNum <> -2147217865 Then Return ex.Message
        End Try
        ' Only this error code leads to CREATE TABLE. A successful Fill leaves ErrNum at 0 and
        ' goes on to the column checks below; any other error has returned its message.
        If ErrNum = -2147217865 Then


            '' Table is not accessible and will be created
            'Open the connection

            Try
                ' Fill left the connection closed, so it must be opened for the CREATE.
                Connection.Open()
            Catch ex As Exception
                CheckUnitsTable = ex.Message
                Exit Function
            End Try


            Try
                Command2.ExecuteNonQuery()

            Catch ex As Exception
                ' The connection is closed before the error text is returned, so it is not left
                ' open.
                Connection.Close()
                CheckUnitsTable = ex.Message
                Exit Function
            End Try


            Try
                Connection.Close()
            Catch ex As Exception
            End Try

            ' A new table skips the column checks, because CREATE already built every definition.
            CheckUnitsTable = Table & " Table = Created"
            Exit Function
        End If
        'open connection
        Try
            ' This path runs for an existing table and for any error code other than the one
            ' above.
            Connection.Open()
        Catch ex As Exception
            CheckUnitsTable = ex.Message
            Exit Function
        End Try
        MessageOutput = Table & " Table"
        ' add autonumber field
        Command1.CommandText = "ALTER TABLE " & Table & " ADD AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  "
        Try
            ' Success means AutoNumber was missing and has now been added. FieldAdded is set True
            ' when the statement fails, so here and below True means the statement failed. That
            ' failure is read as the column already being there.
            Command1.ExecuteNonQuery()
            FieldAdded = False
        Catch ex As Exception
            FieldAdded = True
        End Try
        If FieldAdded = False Then MessageOutput = MessageOutput & vbCr & "AutoNumber Field  Added "
        If FieldAdded = True Then
            ' The column already exists, so this adds only the primary key. It fails when a key is
            ' already present, and then nothing is reported.
            Command1.CommandText = "ALTER TABLE " & Table & " ADD constraint AutoNumber PRIMARY KEY (AutoNumber) "
            Try
                Command1.ExecuteNonQuery()
                FieldAdded = False
            Catch ex As Exception
                FieldAdded = True
            End Try
            If FieldAdded = False Then MessageOutput = MessageOutput & vbCr & "AutoNumber Field PRIMARY KEY Added "
        End If

        '' proceed through list of fields and check each one
        For Col = 1 To MaxField
            'add the field
            Command1.CommandText = "ALTER TABLE " & Table & " ADD " & Fields(Col)
            Try
                ' Each definition is sent as written after ADD. Any error, including an existing
                ' column, only leaves FieldAdded True and adds nothing to the report.
                Command1.ExecuteNonQuery()
                FieldAdded = False
            Catch ex As Exception
                FieldAdded = True
            End Try
            If FieldAdded = False Then
                MessageOutput = MessageOutput & vbCr & Fields(Col) & " Field  Added "
            End If


            'check if it is not a LongText Field ;since we add it to make sure its there and then do a update command
            'to make sure all Nulls(if there) are Zero
            If InStr(Fields(Col), "LONGTEXT") = False Then

                'Check Field type;
                If FieldAdded = True Then
                    ' InStr returns 0 when LONGTEXT is absent, which equals False, so memo columns
                    ' are never altered. For other columns that already exist, the type and size
                    ' from the CREATE definition are applied again. A changed TEXT length
                    ' therefore reaches existing databases. Failures here are ignored and never
                    ' reported.
                    Command1.CommandText = "ALTER TABLE " & Table & " ALTER COLUMN " & Fields(Col)
                    Try
                        Command1.ExecuteNonQuery()
                        FieldAdded = False
                    Catch ex As Exception
                        FieldAdded = True
                    End Try
                End If

            End If ' for check --- InStr(Fields(Col), "LONGTEXT") = False 

        Next Col

        Try
            Connection.Close()
        Catch ex As Exception

        End Try


        ' The message only grows when a statement succeeds, so an unchanged header means nothing
        ' was added.
        If MessageOutput = Table & " Table" Then MessageOutput = Table & " Table = NO Changes"
        Return (MessageOutput)
Error_Out:

    End Function


    ''' <summary>
    ''' Same check as CheckUnitsTable for CompanyInfo. A newly created table also gets one default
    ''' company row.
    ''' </summary>
    Public Function CheckCompanyInfoTable() As String
        Dim Col As Integer
        Dim ConnectStrings As New ConnectionStrings
        Dim Connection As System.Data.OleDb.OleDbConnection
        Dim Command1 As System.Data.OleDb.OleDbCommand
        Dim Command2 As System.Data.OleDb.OleDbCommand
        Dim ErrNum As Long
        Dim AccessDbOwnerConnectionString(10) As String
        Dim DataAdapter As OleDbDataAdapter
        Dim DsOutput As DataSet
        Dim Table As String
        Dim MessageOutput As String
        Dim Fields() As String
        Dim MaxField As Integer
        Dim FieldAdded As Boolean
        Dim CompanyInfoReaderRows As DataRowCollection
        Dim CompanyInfoReaderRow As DataRow
        Dim StringOutput As String
        AccessDbOwnerConnectionString = ConnectStrings.ReadAccessDBOwnerConnectionStrings()
        Table = "CompanyInfo"
        DataAdapter = New OleDbDataAdapter
        DsOutput = New DataSet
        Connection = New OleDbConnection(AccessDbOwnerConnectionString(1))
        Command1 = New OleDbCommand(Table, Connection)
        Command2 = New OleDbCommand(Table, Connection)
        Command1.Connection = Connection
        Command2.Connection = Connection
        'Grab Data and check if table is Present
        Command1.CommandText = "SELECT * FROM " & Table
        DataAdapter.SelectCommand = Command1
        DsOutput.Clear()
        ErrNum = 0
        ' create new table
        Command2.CommandText = "CREATE TABLE CompanyInfo (AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  " & _
                                    ", CompanyName TEXT(50) " & _
                                    ", StreetAddress TEXT(50)" & _
                                    ", City TEXT(50) " & _
                                    ", State TEXT(50)" & _
                                    ", Zip TEXT(50) " & _
                                    ", Phone TEXT(20) " & _
                                    ", Fax TEXT(20) " & _
                                    ", Logo TEXT(20) " & _
                                    ", POFooterMemo LONGTEXT " & _
                                    ", DateLoaded  DATETIME " & _
                                    ", AddressMemo LONGTEXT " & _
                                    ", QuoteFooterMemo LONGTEXT " & _
                                    ", EmailServer TEXT(100) " & _
                                    ", EmailSubject TEXT(255) " & _
                                    ", EmailBody LONGTEXT " & _
                                    ", UseAuthentication LOGICAL NOT NULL " & _
                                    ", UserAuthentication LOGICAL NOT NULL " & _
                                    ", SystemAuthentication LOGICAL NOT NULL " & _
                                    ", AuthenticationName TEXT(50) " & _
                                    ", AuthenticationPassword TEXT(50) " & _
                                    ", WorkOrderFooterMemo LONGTEXT " & _
                                    ", SalesFooterMemo LONGTEXT " & _
                                    ")"
        'split the command2.text into fields to check for existing;
        Fields = Command2.CommandText.Split(",")
        'dont incldue the ")" as the last field;
        MaxField = Fields.GetUpperBound(0)
        ' The last definition here is " SalesFooterMemo LONGTEXT )", with no trailing space. The
        ' same cut still drops only " )" and keeps " SalesFooterMemo LONGTEXT".
        Fields(MaxField) = Mid(Fields(MaxField), 1, Len(Trim(Fields(MaxField))) - 1)
        'check if we are doing the database schema (building a database schema file to send to Ralnezo)
        If GetDatabaseSchema = True Then
            MessageOutput = Table
            'build schema file to send to Ralnezo;
            For Col = 1 To MaxField
                MessageOutput = MessageOutput & vbCr & Fields(Col)
            Next Col
            Return (MessageOutput)
        End If
        'Use Try/Catch to open the Access
        Try
            DataAdapter.Fill(DsOutput, Table)
        Catch ex As Exception
            'if we get this error, the table is not to be found or isnt proper and can be created
            If TypeOf ex Is OleDbException Then ErrNum = CType(ex, OleDbException).ErrorCode
            If ErrNum <> -2147217865 Then Return ex.Message
        End Try
        ' Only this code leads to creation and seeding. Otherwise the existing rows stay untouched
        ' and only columns are checked.
        If ErrNum = -2147217865 Then


            '' Table is not accessible and will be created
            'Open the connection

            Try
                Connection.Open()
            Catch ex As Exception
                CheckCompanyInfoTable = ex.Message
                Exit Function
            End Try

            Try
                Command2.ExecuteNonQuery()

            Catch ex As Exception
                Connection.Close()
                CheckCompanyInfoTable = ex.Message
                Exit Function
            End Try


            Try
                Connection.Close()
            Catch ex As Exception
            End Try
            ' Load this one row of data;
            Command1.Connection = Connection
            ' Seeding happens only right after CREATE. An existing CompanyInfo table that is empty
            ' never gets a default row.
            Command1.CommandText = "SELECT * FROM CompanyInfo "
            DataAdapter.SelectCommand = Command1
            DsOutput.Clear()
            ' The connection was closed just above, and Fill opens it again on its own. The new
            ' table is empty, so this only loads the column layout that NewRow uses.
            DataAdapter.Fill(DsOutput, "CompanyInfo")
            CompanyInfoReaderRows = DsOutput.Tables("CompanyInfo").Rows
            CompanyInfoReaderRow = DsOutput.Tables("CompanyInfo").NewRow()
            'load fields;
            CompanyInfoReaderRow("CompanyName") = "Example Systems Inc"
            CompanyInfoReaderRow("StreetAddress") = "100 Example Street"
            CompanyInfoReaderRow("City") = "Anytown"
            CompanyInfoReaderRow("State") = "ST"
            CompanyInfoReaderRow("Zip") = "00000"
            CompanyInfoReaderRow("Phone") = "(555) 555-0100"
            CompanyInfoReaderRow("Fax") = "(555) 555-0100"
            CompanyInfoReaderRow("Logo") = "RalnezoLogo3"
            CompanyInfoReaderRow("POFooterMemo") = " "
            ' DateLoaded is a DATETIME column but receives a string in ComputerDateFormat. That
            ' format must be one Jet can read back as a date.
            CompanyInfoReaderRow("DateLoaded") = Format(Now, ComputerDateFormat)
            CompanyInfoReaderRow("AddressMemo") = "Example Systems Inc" & vbCr & _
                                                  "100 Example Street" & vbCr & _
                                                  "Anytown, ST 00000"
            'add this row to my tabled
            CompanyInfoReaderRows.Add(CompanyInfoReaderRow)
            'put data back into table
            Dim CommandBuilder As New OleDbCommandBuilder(DataAdapter)
            ' The OleDbCommandBuilder created just above derives the INSERT from the adapter's
            ' SELECT. Without it, Update has no insert command for the added row. This step is
            ' outside any Try, so a failure here reaches the caller instead of coming back as
            ' text.
            DataAdapter.Update(DsOutput, "CompanyInfo")

            ' The result is "Created" even though a row was also inserted. Callers can't tell
            ' seeding from plain creation.
            CheckCompanyInfoTable = Table & " Table = Created"
            Exit Function
        End If
        'open connection
        Try
            Connection.Open()
        Catch ex As Exception
            CheckCompanyInfoTable = ex.Message
            Exit Function
        End Try
        StringOutput = Table & " Table"
        ' add autonumber field
        Command1.CommandText = "ALTER TABLE " & Table & " ADD AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  "
        Try
            Command1.ExecuteNonQuery()
            FieldAdded = False
        Catch ex As Exception
            FieldAdded = True
        End Try
        If FieldAdded = False Then StringOutput = StringOutput & vbCr & "AutoNumber Field  Added "
        If FieldAdded = True Then
            Command1.CommandText = "ALTER TABLE " & Table & " ADD constraint AutoNumber PRIMARY KEY (AutoNumber) "
            Try
                Command1.ExecuteNonQuery()
                FieldAdded = False
            Catch ex As Exception
                FieldAdded = True
            End Try
            If FieldAdded = False Then StringOutput = StringOutput & vbCr & "AutoNumber Field PRIMARY KEY Added "
        End If


        '' proceed through list of fields and check each one
        For Col = 1 To MaxField
            'add the field
            Command1.CommandText = "ALTER TABLE " & Table & " ADD " & Fields(Col)
            Try
                Command1.ExecuteNonQuery()
                FieldAdded = False
            Catch ex As Exception
                FieldAdded = True
            End Try
            If FieldAdded = False Then
                StringOutput = StringOutput & vbCr & Fields(Col) & " Field  Added "
            End If


            'check if it is not a LongText Field ;since we add it to make sure its there and then do a update command
            'to make sure all Nulls(if there) are Zero
            If InStr(Fields(Col), "LONGTEXT") = False Then

                'Check Field type;
                If FieldAdded = True Then
                    Command1.CommandText = "ALTER TABLE " & Table & " ALTER COLUMN " & Fields(Col)
                    Try
                        Command1.ExecuteNonQuery()
                        FieldAdded = False
                    Catch ex As Exception
                        FieldAdded = True
                    End Try
                End If

            End If ' for check --- InStr(Fields(Col), "LONGTEXT") = False 

        Next Col

        Try
            Connection.Close()
        Catch ex As Exception

        End Try


        If StringOutput = Table & " Table" Then StringOutput = Table & " Table = NO Changes"
        Return (StringOutput)
Error_Out:

    End Function


    ''' <summary>
    ''' Same check for CountryCodes. A new table is filled from a text file through
    ''' CountryCodesInfo. For an existing table, nulls in CountryCodeNum go through FixNulls after
    ''' the column checks.
    ''' </summary>
    Public Function CheckCountryCodesTable() As String
        Dim CountryCodesInfoDotNet As New CountryCodesInfo
        Dim Col As Integer
        Dim ConnectStrings As New ConnectionStrings
        Dim Connection As OleDbConnection
        Dim Command1 As OleDbCommand
        Dim Command2 As OleDbCommand
        Dim ErrNum As Long
        Dim AccessDbOwnerConnectionString(10) As String
        Dim DataAdapter As OleDbDataAdapter
        Dim Fields() As String
        Dim MaxField As Integer
        Dim FieldAdded As Boolean
        Dim DsOutput As DataSet
        Dim MessageOutput As String
        Dim Table As String
        AccessDbOwnerConnectionString = ConnectStrings.ReadAccessDBOwnerConnectionStrings()
        Table = "CountryCodes"
        DataAdapter = New OleDbDataAdapter
        DsOutput = New DataSet
        Connection = New OleDbConnection(AccessDbOwnerConnectionString(1))
        Command1 = New OleDbCommand(Table, Connection)
        Command2 = New OleDbCommand(Table, Connection)
        Command1.Connection = Connection
        Command2.Connection = Connection
        'Grab Data and check if table is Present
        Command1.CommandText = "SELECT * FROM " & Table
        DataAdapter.SelectCommand = Command1
        DsOutput.Clear()
        ErrNum = 0
        ' create new table
        Command2.CommandText = "CREATE TABLE CountryCodes (AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  " & _
                                    ", CountryName TEXT(45) " & _
                                    ", CountryCode1 TEXT(2) " & _
                                    ", CountryCode2 TEXT(3) " & _
                                    ", CountryCodeNum LONG NOT NULL default 0 " & _
                                    ") "
        'split the command2.text into fields to check for existing;
        Fields = Command2.CommandText.Split(",")
        'dont incldue the ")" as the last field;
        MaxField = Fields.GetUpperBound(0)
        ' For " CountryCodeNum LONG NOT NULL default 0 ) " the kept text is " CountryCodeNum LONG
        ' NOT NULL default 0". The default stays part of the ADD and ALTER COLUMN statements.
        Fields(MaxField) = Mid(Fields(MaxField), 1, Len(Trim(Fields(MaxField))) - 1)
        'check if we are doing the database schema (building a database schema file to send to Ralnezo)
        If GetDatabaseSchema = True Then
            MessageOutput = Table
            'build schema file to send to Ralnezo;
            For Col = 1 To MaxField
                MessageOutput = MessageOutput & vbCr & Fields(Col)
            Next Col
            Return (MessageOutput)
        End If
        'Use Try/Catch to open the Access
        Try
            DataAdapter.Fill(DsOutput, Table)
        Catch ex As Exception
            'if we get this error, the table is not to be found or isnt proper and can be created
            If TypeOf ex Is OleDbException Then ErrNum = CType(ex, OleDbException).ErrorCode
            If ErrNum <> -2147217865 Then Return ex.Message
        End Try
        ' Only on creation is the country list loaded. An existing empty table is not refilled
        ' here.
        If ErrNum = -2147217865 Then


            '' Table is not accessible and will be created
            'Open the connection

            Try
                Connection.Open()
            Catch ex As Exception
                CheckCountryCodesTable = ex.Message
                Exit Function
            End Try


            Try
                Command2.ExecuteNonQuery()

            Catch ex As Exception
                Connection.Close()
                CheckCountryCodesTable = ex.Message
                Exit Function
            End Try


            Try
                Connection.Close()
            Catch ex As Exception
            End Try

            'write my new table with data to the database;
            CountryCodesInfoDotNet.LoadCountryCodesFromTextFile(AccessDbOwnerConnectionString(1))

            ' The loader gets the connection string rather than this connection. That is why the
            ' connection was closed before loading.
            CheckCountryCodesTable = Table & " Table = Created"
            Exit Function
        End If
        'open connection
        Try
            Connection.Open()
        Catch ex As Exception
            CheckCountryCodesTable = ex.Message
            Exit Function
        End Try
        MessageOutput = Table & " Table"
        ' add autonumber field
        Command1.CommandText = "ALTER TABLE " & Table & " ADD AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  "
        Try
            Command1.ExecuteNonQuery()
            FieldAdded = False
        Catch ex As Exception
            FieldAdded = True
        End Try
        If FieldAdded = False Then MessageOutput = MessageOutput & vbCr & "AutoNumber Field  Added "
        If FieldAdded = True Then
            Command1.CommandText = "ALTER TABLE " & Table & " ADD constraint AutoNumber PRIMARY KEY (AutoNumber) "
            Try
                Command1.ExecuteNonQuery()
                FieldAdded = False
            Catch ex As Exception
                FieldAdded = True
            End Try
            If FieldAdded = False Then MessageOutput = MessageOutput & vbCr & "AutoNumber Field PRIMARY KEY Added "
        End If

        '' proceed through list of fields and check each one
        For Col = 1 To MaxField
            'add the field
            Command1.CommandText = "ALTER TABLE " & Table & " ADD " & Fields(Col)
            Try
                Command1.ExecuteNonQuery()
                FieldAdded = False
            Catch ex As Exception
                FieldAdded = True
            End Try
            If FieldAdded = False Then
                MessageOutput = MessageOutput & vbCr & Fields(Col) & " Field  Added "
            End If


            'check if it is not a LongText Field ;since we add it to make sure its there and then do a update command
            'to make sure all Nulls(if there) are Zero
            If InStr(Fields(Col), "LONGTEXT") = False Then

                'Check Field type;
                If FieldAdded = True Then
                    Command1.CommandText = "ALTER TABLE " & Table & " ALTER COLUMN " & Fields(Col)
                    Try
                        Command1.ExecuteNonQuery()
                        FieldAdded = False
                    Catch ex As Exception
                        FieldAdded = True
                    End Try
                End If

            End If ' for check --- InStr(Fields(Col), "LONGTEXT") = False 

        Next Col

        Try
            Connection.Close()
        Catch ex As Exception

        End Try

        'chekc and fix Null to Zero for the 5th Field (a long data type);
        MessageOutput = MessageOutput & FixNulls(Command1, DataAdapter, DsOutput, Table, "CountryCodeNum")

        ' FixNulls has already run and its text was appended. Any non-empty text it returns counts
        ' as a change here.
        If MessageOutput = Table & " Table" Then MessageOutput = Table & " Table = NO Changes"
        Return (MessageOutput)
Error_Out:

    End Function


    ''' <summary>
    ''' Same check for Customer. For an existing table, nulls in SalesTaxPercent go through FixNulls
    ''' after the column checks. This does not happen on creation or in schema mode, because both
    ''' return earlier.
    ''' </summary>
    Public Function CheckCustomerTable() As String
        Dim Col As Integer
        Dim ConnectStrings As New ConnectionStrings
        Dim Connection As OleDbConnection
        Dim Command1 As OleDbCommand
        Dim Command2 As OleDbCommand
        Dim ErrNum As Long
        Dim AccessDbOwnerConnectionString(10) As String
        Dim DataAdapter As OleDbDataAdapter
        Dim Fields() As String
        Dim MaxField As Integer
        Dim FieldAdded As Boolean
        Dim DsOutput As DataSet
        Dim MessageOutput As String
        Dim Table As String
        AccessDbOwnerConnectionString = ConnectStrings.ReadAccessDBOwnerConnectionStrings()
        Table = "Customer"
        DataAdapter = New OleDbDataAdapter
        DsOutput = New DataSet
        Connection = New OleDbConnection(AccessDbOwnerConnectionString(1))
        Command1 = New OleDbCommand(Table, Connection)
        Command2 = New OleDbCommand(Table, Connection)
        Command1.Connection = Connection
        Command2.Connection = Connection
        'Grab Data and check if table is Present
        Command1.CommandText = "SELECT * FROM " & Table
        DataAdapter.SelectCommand = Command1
        DsOutput.Clear()
        ErrNum = 0
        ' create new table
        Command2.CommandText = "CREATE TABLE Customer (AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  " & _
                                    ", CustomerName TEXT(60)" & _
                                    ", Phone TEXT(20) " & _
                                    ", Fax TEXT(20) " & _
                                    ", ContactName TEXT(25) " & _
                                    ", Comment LONGTEXT " & _
                                    ", BillingAddressMemo LONGTEXT " & _
                                    ", ShippingAddressMemo  LONGTEXT " & _
                                    ", EmailAddress TEXT(50) " & _
                                    ", UserPassword  TEXT(25) " & _
                                    ", AccountNum TEXT(20) " & _
                                    ", CardType TEXT(20) " & _
                                    ", CardHolderName TEXT(25) " & _
                                    ", CreditCardNum TEXT(30) " & _
                                    ", CreditCardExpMonth TEXT(10) " & _
                                    ", CreditCardExpYear TEXT(4) " & _
                                    ", CIDNum  TEXT(5) " & _
                                    ", WebGenerated LOGICAL NOT NULL " & _
                                    ", SalesTaxPercent DOUBLE NOT NULL default 0 " & _
                                    ", SalesTaxState TEXT(25) " & _
                                    ", Terms TEXT(20) " & _
                                    ", FobPoint TEXT(20) " & _
                                    ", ShipVia TEXT(15) " & _
                                    ", Service TEXT(40) " & _
                                    ", ShippingCompany TEXT(40) " & _
                                    ", WareHouseNum TEXT(25) " & _
                                    ") "
        'split the command2.text into fields to check for existing;
        Fields = Command2.CommandText.Split(",")
        'dont incldue the ")" as the last field;
        MaxField = Fields.GetUpperBound(0)
        ' The last definition here is " WareHouseNum TEXT(25) ) ", which fits the trimming rule:
        ' the first 22 characters, " WareHouseNum TEXT(25)", are kept.
        Fields(MaxField) = Mid(Fields(MaxField), 1, Len(Trim(Fields(MaxField))) - 1)
        'check if we are doing the database schema (building a database schema file to send to Ralnezo)
        If GetDatabaseSchema = True Then
            MessageOutput = Table
            'build schema file to send to Ralnezo;
            For Col = 1 To MaxField
                MessageOutput = MessageOutput & vbCr & Fields(Col)
            Next Col
            Return (MessageOutput)
        End If
        'Use Try/Catch to open the Access
        Try
            DataAdapter.Fill(DsOutput, Table)
        Catch ex As Exception
            'if we get this error, the table is not to be found or isnt proper and can be created
            If TypeOf ex Is OleDbException Then ErrNum = CType(ex, OleDbException).ErrorCode
            If ErrNum <> -2147217865 Then Return ex.Message
        End Try
        ' Only this code creates the table. No rows are added, so a new Customer table starts
        ' empty.
        If ErrNum = -2147217865 Then


            '' Table is not accessible and will be created
            'Open the connection

            Try
                Connection.Open()
            Catch ex As Exception
                CheckCustomerTable = ex.Message
                Exit Function
            End Try


            Try
                Command2.ExecuteNonQuery()

            Catch ex As Exception
                Connection.Close()
                CheckCustomerTable = ex.Message
                Exit Function
            End Try


            Try
                Connection.Close()
            Catch ex As Exception
            End Try

            CheckCustomerTable = Table & " Table = Created"
            Exit Function
        End If
        'open connection
        Try
            Connection.Open()
        Catch ex As Exception
            CheckCustomerTable = ex.Message
            Exit Function
        End Try
        MessageOutput = Table & " Table"
        ' add autonumber field
        Command1.CommandText = "ALTER TABLE " & Table & " ADD AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  "
        Try
            Command1.ExecuteNonQuery()
            FieldAdded = False
        Catch ex As Exception
            FieldAdded = True
        End Try
        If FieldAdded = False Then MessageOutput = MessageOutput & vbCr & "AutoNumber Field  Added "
        If FieldAdded = True Then
            Command1.CommandText = "ALTER TABLE " & Table & " ADD constraint AutoNumber PRIMARY KEY (AutoNumber) "
            Try
                Command1.ExecuteNonQuery()
                FieldAdded = False
            Catch ex As Exception
                FieldAdded = True
            End Try
            If FieldAdded = False Then MessageOutput = MessageOutput & vbCr & "AutoNumber Field PRIMARY KEY Added "
        End If

        '' proceed through list of fields and check each one
        For Col = 1 To MaxField
            'add the field
            Command1.CommandText = "ALTER TABLE " & Table & " ADD " & Fields(Col)
            Try
                Command1.ExecuteNonQuery()
                FieldAdded = False
            Catch ex As Exception
                FieldAdded = True
            End Try
            If FieldAdded = False Then
                MessageOutput = MessageOutput & vbCr & Fields(Col) & " Field  Added "
            End If


            'check if it is not a LongText Field ;since we add it to make sure its there and then do a update command
            'to make sure all Nulls(if there) are Zero
            If InStr(Fields(Col), "LONGTEXT") = False Then

                'Check Field type;
                If FieldAdded = True Then
                    Command1.CommandText = "ALTER TABLE " & Table & " ALTER COLUMN " & Fields(Col)
                    Try
                        Command1.ExecuteNonQuery()
                        FieldAdded = False
                    Catch ex As Exception
                        FieldAdded = True
                    End Try
                End If

            End If ' for check --- InStr(Fields(Col), "LONGTEXT") = False 

        Next Col

        Try
            Connection.Close()
        Catch ex As Exception

        End Try

        'chekc and fix Null to Zero for the 18th Field (a double Number);
        MessageOutput = MessageOutput & FixNulls(Command1, DataAdapter, DsOutput, Table, "SalesTaxPercent")

        ' FixNulls output has been appended before this test. If it returns any text, the table is
        ' not reported as unchanged.
        If MessageOutput = Table & " Table" Then MessageOutput = Table & " Table = NO Changes"
        Return (MessageOutput)
Error_Out:

    End Function


End Class
End Namespace
