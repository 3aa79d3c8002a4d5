Imports System.Data.OleDb
Namespace PRIDANIA
Partial Public Class UpgradeAccessTableFields

    ''' <summary>
    ''' Checks the Proposal table against the column list in its CREATE TABLE text. If the table is
    ''' missing, it creates it and returns. Otherwise it adds missing columns, tries to retype
    ''' existing ones, and runs FixNulls on the numeric columns. The result is one report string
    ''' with lines separated by Chr(13). Connection and command errors come back as the exception
    ''' message, not as a thrown exception.
    ''' </summary>
    Public Function CheckProposalTable() As String


        Dim TheConnectionStrings As New ConnectionStrings

        Dim TheConnectionStringArray(10) As String

        ' The array allocated above is replaced by the returned one. Only element 1 is used as the
        ' connection string.
        TheConnectionStringArray = TheConnectionStrings.ReadAccessDBOwnerConnectionStrings


        Dim TheErrorMessage As String

        Dim ErrorOccured As Boolean

        Dim ADONETError As Long

        Dim FieldsArray() As String

        Dim TheDBConnection As OleDb.OleDbConnection

        Dim TableName As String

        Dim TheSQLCommand As OleDb.OleDbCommand

        Dim TheSQLAdapterCommand As OleDb.OleDbCommand

        Dim TheSQLAdapterObject As New OleDb.OleDbDataAdapter


        Dim TheDataSet As New DataSet


        Dim FieldCount As Integer

        Dim Xcount As Integer

        Dim TheReturnString As String


        'Creating Connection
        TableName = "Proposal"
        TheDBConnection = New OleDb.OleDbConnection(TheConnectionStringArray(1))

        'Creating Command
        TheSQLCommand = New OleDb.OleDbCommand(TableName, TheDBConnection)
        ' This command holds the CREATE TABLE text. TheSQLCommand first serves as the adapter's
        ' SELECT and is then reused for every ALTER statement.
        TheSQLAdapterCommand = New OleDb.OleDbCommand(TableName, TheDBConnection)

        'Telling Command what Connection to Use
        TheSQLCommand.Connection = TheDBConnection
        TheSQLAdapterCommand.Connection = TheDBConnection

        TheSQLCommand.CommandText = "SELECT * FROM " & TableName

        'Telling Adapter what Command to Use
        TheSQLAdapterObject.SelectCommand = TheSQLCommand
        ' ADONETError stays 0 when Fill succeeds, so only a caught failure can send the method
        ' down the create path.
        TheDataSet.Clear()
        ADONETError = 0
        'Trying to read the DataTable if we get error strings then file does not exist

        'Creating Sql For Table In case File does not exist

        TheSQLAdapterCommand.CommandText = "CREATE TABLE Proposal (AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  , SalesOrderNum TEXT(20) , CustomerName TEXT(60) , CustomerOrderNum TEXT(20) , SODate DATETIME , SalesPerson TEXT(25) , Service TEXT(40) , ShipVia  TEXT(15) , ShippingCompany TEXT(30) , FobPoint TEXT(30) , Terms TEXT(20) , StockNum TEXT(25) , PartDescription TEXT(100) , ManfPartNum TEXT(40) , PartDateCode TEXT(25) , Comment LONGTEXT , Qty LONG NOT NULL default 0 , UnitPrice DOUBLE NOT NULL default 0 , TotalPrice DOUBLE NOT NULL default 0 , ShippingCost DOUBLE NOT NULL default 0 , DateShip DATETIME , TrackingNum  TEXT(30) , PurchaseUnitCost DOUBLE NOT NULL default 0 , GrossItemProfit DOUBLE NOT NULL default 0 , SalesOrderCanceled LOGICAL NOT NULL , DropShipItem LOGICAL NOT NULL , DropShipAddress LONGTEXT , CreditCardNum TEXT(30) , CreditCardExp TEXT(10) , ShipOnDifferentAccount LOGICAL NOT NULL , ShippingAccountNum TEXT(20) , CustomerInternalPartNum  TEXT(30) , CheckNum TEXT(30) , WePayShipping LOGICAL NOT NULL , Taxable LOGICAL NOT NULL , AccountNumber TEXT(20) , EmailAddr TEXT(50) , SerialNumber LONGTEXT , ItemIssued LOGICAL NOT NULL , QtyIssued LONG NOT NULL default 0 , BatchCode TEXT(25) , RevNum TEXT(15) , ItemNum LONG NOT NULL default 0  , QBImportFlag LONG NOT NULL default 0 , TxnLineID TEXT(31) , DateDue DATETIME ) "

        'Creating FieldArray
        FieldsArray = TheSQLAdapterCommand.CommandText.Split(",")

        ' The CREATE text is the single column list for creating, upgrading and schema output.
        ' Splitting on "," puts "CREATE TABLE Proposal (AutoNumber COUNTER ..." in element 0, so
        ' the loops start at 1 and handle AutoNumber separately. A column definition must never
        ' contain a comma, or it would be cut into two invalid pieces.
        FieldCount = FieldsArray.GetUpperBound(0)
        ' This strips the closing parenthesis from the last piece. It relies on exactly one
        ' leading space and a trailing " ) ". Example: " DateDue DATETIME ) " trims to 18
        ' characters, 18 - 1 = 17, and the first 17 characters are " DateDue DATETIME".
        FieldsArray(FieldCount) = Mid(FieldsArray(FieldCount), 1, Len(Trim(FieldsArray(FieldCount))) - 1)
        'If we Request GetDatabaseSchema then Return string
        If GlobalS.GetDatabaseSchema Then

            ' Schema mode returns before any database access. Nothing is created or altered.
            Dim SchemaString As String
            SchemaString = TableName
            For Xcount = 1 To FieldCount
                SchemaString = SchemaString + Chr(13) + FieldsArray(Xcount)

            Next

            Return SchemaString
        End If

        ' When the table exists, Fill reads every row into TheDataSet. The adapter opens and
        ' closes the connection itself, so the connection is closed again afterwards.
        Try
            TheSQLAdapterObject.Fill(TheDataSet, TableName)
            '  Reading File from Database
        Catch eFill As Exception
            ' Only this error code leads to table creation. Any other caught error returns its
            ' message.
            If TypeOf eFill Is OleDbException Then ADONETError = CType(eFill, OleDbException).ErrorCode
            If ADONETError <> -2147217865 Then Return eFill.Message
        End Try


        'Checking for Table Not Found
        If ADONETError = -2147217865 Then
            'Opening Connection
            Try
                ' This path is reached only when ADONETError equals the code the method treats as
                ' "table not found".
                TheDBConnection.Open()
            Catch eConnection1 As Exception
                TheErrorMessage = eConnection1.Message

                Return TheErrorMessage
            End Try

            'Executing Sql To create File

            Try
                ' A new table already matches the full definition, so the method returns right
                ' after creating it. No column checks or FixNulls run on it.
                TheSQLAdapterCommand.ExecuteNonQuery()
            Catch eCreate As Exception
                'Some error occured during create 
                TheDBConnection.Close()
                TheErrorMessage = eCreate.Message

                Return TheErrorMessage
            End Try
            'Closing Connection
            Try
                TheDBConnection.Close()
            Catch eClose As Exception

            End Try

            Return TableName & " Table = Created"

        End If


        'Opening Connection

        Try
            ' The connection stays open for the whole sequence of ALTER statements and is closed
            ' before FixNulls runs.
            TheDBConnection.Open()
        Catch eConnection1 As Exception
            TheErrorMessage = eConnection1.Message
            Return TheErrorMessage
        End Try
        'Else file is found build string of Fields and check fields against each file


        TheReturnString = TableName & " Table"

        'Checking for AutoNumber Field
        TheSQLCommand.CommandText = "ALTER TABLE " & TableName & " ADD AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  "
        ' On an existing table this normally fails because AutoNumber is already there. The
        ' failure is not reported; it only triggers the primary-key attempt below.
        Try
            TheSQLCommand.ExecuteNonQuery()
            ErrorOccured = False
        Catch eAutoNumber As Exception
            'Some error occured during AutoNumber insertion
            ErrorOccured = True
        End Try
        If ErrorOccured = False Then
            TheReturnString = TheReturnString + Chr(13) + "AutoNumber Field  " + "Added "
        End If

        'But If Just a AutoNumber Field has been added we have to make it a primary Key
        'But If Just a AutoNumber Field has been added to a table the ErrorOccured  and we have to make it a primary Key
        If ErrorOccured = True Then

            ' This covers an AutoNumber column that exists without a key. If the key already
            ' exists this fails too and nothing is reported.
            TheSQLCommand.CommandText = "ALTER TABLE " & TableName & " ADD constraint AutoNumber PRIMARY KEY (AutoNumber) "

            Try
                TheSQLCommand.ExecuteNonQuery()
                ErrorOccured = False
            Catch eAutoNumber As Exception
                'Some error occured during AutoNumber insertion
                ErrorOccured = True
            End Try
            If ErrorOccured = False Then
                TheReturnString = TheReturnString + Chr(13) + "AutoNumber Field PRIMARY KEY Added "
            End If
        End If
        'Checking Each Field
        For Xcount = 1 To FieldCount
            ' Each piece keeps its leading space and full type text, e.g. "ALTER TABLE Proposal
            ' ADD  SalesOrderNum TEXT(20) ". A failure here is taken to mean the column already
            ' exists.
            TheSQLCommand.CommandText = "ALTER TABLE " & TableName & " ADD " & FieldsArray(Xcount)
            Try
                TheSQLCommand.ExecuteNonQuery()
                ErrorOccured = False
            Catch eAdField As Exception
                'Some error occured during Add Field
                ErrorOccured = True
            End Try
            If ErrorOccured = False Then
                ' Only additions are reported. A successful ALTER COLUMN below adds nothing to the
                ' report.
                TheReturnString = TheReturnString + Chr(13) + FieldsArray(Xcount) + " Field  " + "Added "

            End If
            ' LONGTEXT columns are never passed to ALTER COLUMN. An existing one keeps whatever
            ' type it has.
            If InStr(FieldsArray(Xcount), "LONGTEXT") = 0 Then
                If ErrorOccured = True Then
                    ' This re-applies the declared type and size, such as a wider TEXT, to an
                    ' existing column. Any failure is swallowed.
                    TheSQLCommand.CommandText = "ALTER TABLE " & TableName & " ALTER COLUMN " & FieldsArray(Xcount)

                    Try
                        TheSQLCommand.ExecuteNonQuery()
                        ErrorOccured = False
                    Catch eAutoNumber As Exception
                        ErrorOccured = True
                    End Try
                End If
            End If

        Next

        'Closing Connection
        Try
            ' Every FixNulls call below runs after this close and receives TheSQLCommand holding
            ' the last ALTER text.
            TheDBConnection.Close()
        Catch eClose As Exception

        End Try

        'Checking For Long To Add in a default of 0 

        TheReturnString = TheReturnString + FixNulls(TheSQLCommand, TheSQLAdapterObject, TheDataSet, TableName, "Qty")

        ' This list must match the NOT NULL default 0 numeric columns in the CREATE text. A new
        ' numeric column needs an entry here as well.
        TheReturnString = TheReturnString + FixNulls(TheSQLCommand, TheSQLAdapterObject, TheDataSet, TableName, "UnitPrice")

        TheReturnString = TheReturnString + FixNulls(TheSQLCommand, TheSQLAdapterObject, TheDataSet, TableName, "TotalPrice")

        TheReturnString = TheReturnString + FixNulls(TheSQLCommand, TheSQLAdapterObject, TheDataSet, TableName, "ShippingCost")

        TheReturnString = TheReturnString + FixNulls(TheSQLCommand, TheSQLAdapterObject, TheDataSet, TableName, "PurchaseUnitCost")

        TheReturnString = TheReturnString + FixNulls(TheSQLCommand, TheSQLAdapterObject, TheDataSet, TableName, "GrossItemProfit")

        TheReturnString = TheReturnString + FixNulls(TheSQLCommand, TheSQLAdapterObject, TheDataSet, TableName, "QtyIssued")

        TheReturnString = TheReturnString + FixNulls(TheSQLCommand, TheSQLAdapterObject, TheDataSet, TableName, "ItemNum")

        TheReturnString = TheReturnString + FixNulls(TheSQLCommand, TheSQLAdapterObject, TheDataSet, TableName, "QBImportFlag")


        ' "NO Changes" appears only when no addition, key or FixNulls text was appended.
        If TheReturnString = TableName & " Table" Then
            TheReturnString = TableName & " Table = NO Changes"
        End If

        Return TheReturnString

    End Function


    ''' <summary>
    ''' Applies the same steps as CheckProposalTable to ProposalLastItemNum. Only the table name,
    ''' the CREATE text and the FixNulls list differ.
    ''' </summary>
    Public Function CheckProposalLastItemNumTable() As String


        Dim TheConnectionStrings As New ConnectionStrings

        Dim TheConnectionStringArray(10) As String

        TheConnectionStringArray = TheConnectionStrings.ReadAccessDBOwnerConnectionStrings


        Dim TheErrorMessage As String

        Dim ErrorOccured As Boolean

        Dim ADONETError As Long

        Dim FieldsArray() As String

        Dim TheDBConnection As OleDb.OleDbConnection

        Dim TableName As String

        Dim TheSQLCommand As OleDb.OleDbCommand

        Dim TheSQLAdapterCommand As OleDb.OleDbCommand

        Dim TheSQLAdapterObject As New OleDb.OleDbDataAdapter


        Dim TheDataSet As New DataSet


        Dim FieldCount As Integer

        Dim Xcount As Integer

        Dim TheReturnString As String


        'Creating Connection
        TableName = "ProposalLastItemNum"
        TheDBConnection = New OleDb.OleDbConnection(TheConnectionStringArray(1))

        'Creating Command
        TheSQLCommand = New OleDb.OleDbCommand(TableName, TheDBConnection)
        TheSQLAdapterCommand = New OleDb.OleDbCommand(TableName, TheDBConnection)

        'Telling Command what Connection to Use
        TheSQLCommand.Connection = TheDBConnection
        TheSQLAdapterCommand.Connection = TheDBConnection

        TheSQLCommand.CommandText = "SELECT * FROM " & TableName

        'Telling Adapter what Command to Use
        TheSQLAdapterObject.SelectCommand = TheSQLCommand
        TheDataSet.Clear()
        ADONETError = 0
        'Trying to read the DataTable if we get error strings then file does not exist

        'Creating Sql For Table In case File does not exist

        TheSQLAdapterCommand.CommandText = "CREATE TABLE ProposalLastItemNum (AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  , SalesOrderNum TEXT(20) , LastItemNum LONG NOT NULL default 0 , SalesOrderTotalCost DOUBLE NOT NULL default 0 , TotalGrossProfit DOUBLE NOT NULL default 0 , TotalSalesTax DOUBLE NOT NULL default 0  , AllItemsIssued LOGICAL NOT NULL , QBImportFlag1 LONG NOT NULL default 0 , TxnID TEXT(31) , EditSequence TEXT(16) , SoCreated LOGICAL NOT NULL , CreatedSoNum TEXT(20) ) "

        'Creating FieldArray
        FieldsArray = TheSQLAdapterCommand.CommandText.Split(",")

        ' Element 0 holds the CREATE prefix with the AutoNumber definition, so the loops start at
        ' 1.
        FieldCount = FieldsArray.GetUpperBound(0)
        ' Example: " CreatedSoNum TEXT(20) ) " trims to 22 characters, and the first 21 are "
        ' CreatedSoNum TEXT(20)".
        FieldsArray(FieldCount) = Mid(FieldsArray(FieldCount), 1, Len(Trim(FieldsArray(FieldCount))) - 1)
        'If we Request GetDatabaseSchema then Return string
        If GlobalS.GetDatabaseSchema Then

            Dim SchemaString As String
            SchemaString = TableName
            For Xcount = 1 To FieldCount
                SchemaString = SchemaString + Chr(13) + FieldsArray(Xcount)

            Next

            Return SchemaString
        End If

        Try
            ' A successful Fill leaves ADONETError at 0, which skips creation.
            TheSQLAdapterObject.Fill(TheDataSet, TableName)
            '  Reading File from Database
        Catch eFill As Exception
            If TypeOf eFill Is OleDbException Then ADONETError = CType(eFill, OleDbException).ErrorCode
            If ADONETError <> -2147217865 Then Return eFill.Message
        End Try


        'Checking for Table Not Found
        If ADONETError = -2147217865 Then
            'Opening Connection
            Try
                TheDBConnection.Open()
            Catch eConnection1 As Exception
                TheErrorMessage = eConnection1.Message

                Return TheErrorMessage
            End Try

            'Executing Sql To create File

            Try
                TheSQLAdapterCommand.ExecuteNonQuery()
            Catch eCreate As Exception
                'Some error occured during create 
                TheDBConnection.Close()
                TheErrorMessage = eCreate.Message

                Return TheErrorMessage
            End Try
            'Closing Connection
            Try
                TheDBConnection.Close()
            Catch eClose As Exception

            End Try

            Return TableName & " Table = Created"

        End If


        'Opening Connection

        Try
            TheDBConnection.Open()
        Catch eConnection1 As Exception
            TheErrorMessage = eConnection1.Message
            Return TheErrorMessage
        End Try
        'Else file is found build string of Fields and check fields against each file


        TheReturnString = TableName & " Table"

        'Checking for AutoNumber Field
        TheSQLCommand.CommandText = "ALTER TABLE " & TableName & " ADD AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  "
        Try
            TheSQLCommand.ExecuteNonQuery()
            ErrorOccured = False
        Catch eAutoNumber As Exception
            'Some error occured during AutoNumber insertion
            ErrorOccured = True
        End Try
        If ErrorOccured = False Then
            TheReturnString = TheReturnString + Chr(13) + "AutoNumber Field  " + "Added "
        End If

        'But If Just a AutoNumber Field has been added we have to make it a primary Key
        'But If Just a AutoNumber Field has been added to a table the ErrorOccured  and we have to make it a primary Key
        If ErrorOccured = True Then

            TheSQLCommand.CommandText = "ALTER TABLE " & TableName & " ADD constraint AutoNumber PRIMARY KEY (AutoNumber) "

            Try
                TheSQLCommand.ExecuteNonQuery()
                ErrorOccured = False
            Catch eAutoNumber As Exception
                'Some error occured during AutoNumber insertion
                ErrorOccured = True
            End Try
            If ErrorOccured = False Then
                TheReturnString = TheReturnString + Chr(13) + "AutoNumber Field PRIMARY KEY Added "
            End If
        End If
        'Checking Each Field
        For Xcount = 1 To FieldCount
            ' A failed ADD is taken to mean the column exists, and leads to ALTER COLUMN for
            ' non-LONGTEXT columns.
            TheSQLCommand.CommandText = "ALTER TABLE " & TableName & " ADD " & FieldsArray(Xcount)
            Try
                TheSQLCommand.ExecuteNonQuery()
                ErrorOccured = False
            Catch eAdField As Exception
                'Some error occured during Add Field
                ErrorOccured = True
            End Try
            If ErrorOccured = False Then
                TheReturnString = TheReturnString + Chr(13) + FieldsArray(Xcount) + " Field  " + "Added "

            End If
            ' This table declares no LONGTEXT column, so every existing column gets an ALTER
            ' COLUMN attempt.
            If InStr(FieldsArray(Xcount), "LONGTEXT") = 0 Then
                If ErrorOccured = True Then
                    TheSQLCommand.CommandText = "ALTER TABLE " & TableName & " ALTER COLUMN " & FieldsArray(Xcount)

                    Try
                        TheSQLCommand.ExecuteNonQuery()
                        ErrorOccured = False
                    Catch eAutoNumber As Exception
                        ErrorOccured = True
                    End Try
                End If
            End If
        Next

        'Closing Connection
        Try
            TheDBConnection.Close()
        Catch eClose As Exception

        End Try

        'Checking For Long To Add in a default of 0 
        TheReturnString = TheReturnString + FixNulls(TheSQLCommand, TheSQLAdapterObject, TheDataSet, TableName, "LastItemNum")

        ' These match the NOT NULL default 0 numeric columns in the CREATE text, LastItemNum
        ' included above. The LOGICAL columns get no entry.
        TheReturnString = TheReturnString + FixNulls(TheSQLCommand, TheSQLAdapterObject, TheDataSet, TableName, "SalesOrderTotalCost")

        TheReturnString = TheReturnString + FixNulls(TheSQLCommand, TheSQLAdapterObject, TheDataSet, TableName, "TotalGrossProfit")

        TheReturnString = TheReturnString + FixNulls(TheSQLCommand, TheSQLAdapterObject, TheDataSet, TableName, "TotalSalesTax")

        TheReturnString = TheReturnString + FixNulls(TheSQLCommand, TheSQLAdapterObject, TheDataSet, TableName, "QBImportFlag1")

        ' The report keeps only its header when nothing was appended.
        If TheReturnString = TableName & " Table" Then
            TheReturnString = TableName & " Table = NO Changes"
        End If

        Return TheReturnString

    End Function


    ''' <summary>
    ''' Applies the same steps as CheckProposalTable to SalesOrderTemplate. Qty and Price are its
    ''' only FixNulls columns.
    ''' </summary>
    Public Function CheckSalesOrderTemplateTable() As String


        Dim TheConnectionStrings As New ConnectionStrings

        Dim TheConnectionStringArray(10) As String

        TheConnectionStringArray = TheConnectionStrings.ReadAccessDBOwnerConnectionStrings


        Dim TheErrorMessage As String

        Dim ErrorOccured As Boolean

        Dim ADONETError As Long

        Dim FieldsArray() As String

        Dim TheDBConnection As OleDb.OleDbConnection

        Dim TableName As String

        Dim TheSQLCommand As OleDb.OleDbCommand

        Dim TheSQLAdapterCommand As OleDb.OleDbCommand

        Dim TheSQLAdapterObject As New OleDb.OleDbDataAdapter


        Dim TheDataSet As New DataSet


        Dim FieldCount As Integer

        Dim Xcount As Integer

        Dim TheReturnString As String


        'Creating Connection
        TableName = "SalesOrderTemplate"
        TheDBConnection = New OleDb.OleDbConnection(TheConnectionStringArray(1))

        'Creating Command
        TheSQLCommand = New OleDb.OleDbCommand(TableName, TheDBConnection)
        TheSQLAdapterCommand = New OleDb.OleDbCommand(TableName, TheDBConnection)

        'Telling Command what Connection to Use
        TheSQLCommand.Connection = TheDBConnection
        TheSQLAdapterCommand.Connection = TheDBConnection

        TheSQLCommand.CommandText = "SELECT * FROM " & TableName

        'Telling Adapter what Command to Use
        TheSQLAdapterObject.SelectCommand = TheSQLCommand
        TheDataSet.Clear()
        ADONETError = 0
        'Trying to read the DataTable if we get error strings then file does not exist

        'Creating Sql For Table In case File does not exist

        TheSQLAdapterCommand.CommandText = "CREATE TABLE SalesOrderTemplate (AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  , StockNum TEXT(25) , TemplateNum TEXT(25) , TemplateName TEXT(100) , Qty LONG NOT NULL default 0 , Price DOUBLE NOT NULL default 0 ) "

        'Creating FieldArray
        FieldsArray = TheSQLAdapterCommand.CommandText.Split(",")

        ' The pieces from 1 onward are StockNum through Price, five in all, so FieldCount is 5.
        FieldCount = FieldsArray.GetUpperBound(0)
        ' Example: " Price DOUBLE NOT NULL default 0 ) " trims to 33 characters, and the first 32
        ' are " Price DOUBLE NOT NULL default 0".
        FieldsArray(FieldCount) = Mid(FieldsArray(FieldCount), 1, Len(Trim(FieldsArray(FieldCount))) - 1)
        'If we Request GetDatabaseSchema then Return string
        If GlobalS.GetDatabaseSchema Then

            Dim SchemaString As String
            SchemaString = TableName
            For Xcount = 1 To FieldCount
                SchemaString = SchemaString + Chr(13) + FieldsArray(Xcount)

            Next

            Return SchemaString
        End If

        Try
            ' Failure of this read is the only route to CREATE TABLE.
            TheSQLAdapterObject.Fill(TheDataSet, TableName)
            '  Reading File from Database
        Catch eFill As Exception
            If TypeOf eFill Is OleDbException Then ADONETError = CType(eFill, OleDbException).ErrorCode
            If ADONETError <> -2147217865 Then Return eFill.Message
        End Try


        'Checking for Table Not Found
        If ADONETError = -2147217865 Then
            'Opening Connection
            Try
                TheDBConnection.Open()
            Catch eConnection1 As Exception
                TheErrorMessage = eConnection1.Message

                Return TheErrorMessage
            End Try

            'Executing Sql To create File

            Try
                TheSQLAdapterCommand.ExecuteNonQuery()
            Catch eCreate As Exception
                'Some error occured during create 
                TheDBConnection.Close()
                TheErrorMessage = eCreate.Message

                Return TheErrorMessage
            End Try
            'Closing Connection
            Try
                TheDBConnection.Close()
            Catch eClose As Exception

            End Try

            Return TableName & " Table = Created"

        End If


        'Opening Connection

        Try
            TheDBConnection.Open()
        Catch eConnection1 As Exception
            TheErrorMessage = eConnection1.Message
            Return TheErrorMessage
        End Try
        'Else file is found build string of Fields and check fields against each file


        TheReturnString = TableName & " Table"

        'Checking for AutoNumber Field
        TheSQLCommand.CommandText = "ALTER TABLE " & TableName & " ADD AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  "
        Try
            TheSQLCommand.ExecuteNonQuery()
            ErrorOccured = False
        Catch eAutoNumber As Exception
            'Some error occured during AutoNumber insertion
            ErrorOccured = True
        End Try
        If ErrorOccured = False Then
            TheReturnString = TheReturnString + Chr(13) + "AutoNumber Field  " + "Added "
        End If

        'But If Just a AutoNumber Field has been added we have to make it a primary Key
        'But If Just a AutoNumber Field has been added to a table the ErrorOccured  and we have to make it a primary Key
        If ErrorOccured = True Then

            TheSQLCommand.CommandText = "ALTER TABLE " & TableName & " ADD constraint AutoNumber PRIMARY KEY (AutoNumber) "

            Try
                TheSQLCommand.ExecuteNonQuery()
                ErrorOccured = False
            Catch eAutoNumber As Exception
                'Some error occured during AutoNumber insertion
                ErrorOccured = True
            End Try
            If ErrorOccured = False Then
                TheReturnString = TheReturnString + Chr(13) + "AutoNumber Field PRIMARY KEY Added "
            End If
        End If
        'Checking Each Field
        For Xcount = 1 To FieldCount
            TheSQLCommand.CommandText = "ALTER TABLE " & TableName & " ADD " & FieldsArray(Xcount)
            Try
                TheSQLCommand.ExecuteNonQuery()
                ErrorOccured = False
            Catch eAdField As Exception
                'Some error occured during Add Field
                ErrorOccured = True
            End Try
            If ErrorOccured = False Then
                TheReturnString = TheReturnString + Chr(13) + FieldsArray(Xcount) + " Field  " + "Added "

            End If
            ' No column here is LONGTEXT, so each existing column is retyped to its declared
            ' definition.
            If InStr(FieldsArray(Xcount), "LONGTEXT") = 0 Then
                If ErrorOccured = True Then
                    TheSQLCommand.CommandText = "ALTER TABLE " & TableName & " ALTER COLUMN " & FieldsArray(Xcount)

                    Try
                        TheSQLCommand.ExecuteNonQuery()
                        ErrorOccured = False
                    Catch eAutoNumber As Exception
                        ErrorOccured = True
                    End Try
                End If
            End If
        Next

        'Closing Connection
        Try
            TheDBConnection.Close()
        Catch eClose As Exception

        End Try

        'Checking For Long To Add in a default of 0 
        TheReturnString = TheReturnString + FixNulls(TheSQLCommand, TheSQLAdapterObject, TheDataSet, TableName, "Qty")

        ' Keep this list in step with the NOT NULL default 0 numeric columns in the CREATE text.
        TheReturnString = TheReturnString + FixNulls(TheSQLCommand, TheSQLAdapterObject, TheDataSet, TableName, "Price")


        If TheReturnString = TableName & " Table" Then
            TheReturnString = TableName & " Table = NO Changes"
        End If

        Return TheReturnString

    End Function


    ''' <summary>
    ''' Applies the same steps as CheckProposalTable to SecondSource. UnitCost is its only FixNulls
    ''' column.
    ''' </summary>
    Public Function CheckSecondSourceTable() As String


        Dim TheConnectionStrings As New ConnectionStrings

        Dim TheConnectionStringArray(10) As String

        TheConnectionStringArray = TheConnectionStrings.ReadAccessDBOwnerConnectionStrings


        Dim TheErrorMessage As String

        Dim ErrorOccured As Boolean

        Dim ADONETError As Long

        Dim FieldsArray() As String

        Dim TheDBConnection As OleDb.OleDbConnection

        Dim TableName As String

        Dim TheSQLCommand As OleDb.OleDbCommand

        Dim TheSQLAdapterCommand As OleDb.OleDbCommand

        Dim TheSQLAdapterObject As New OleDb.OleDbDataAdapter


        Dim TheDataSet As New DataSet


        Dim FieldCount As Integer

        Dim Xcount As Integer

        Dim TheReturnString As String


        'Creating Connection
        TableName = "SecondSource"
        TheDBConnection = New OleDb.OleDbConnection(TheConnectionStringArray(1))

        'Creating Command
        TheSQLCommand = New OleDb.OleDbCommand(TableName, TheDBConnection)
        TheSQLAdapterCommand = New OleDb.OleDbCommand(TableName, TheDBConnection)

        'Telling Command what Connection to Use
        TheSQLCommand.Connection = TheDBConnection
        TheSQLAdapterCommand.Connection = TheDBConnection

        TheSQLCommand.CommandText = "SELECT * FROM " & TableName

        'Telling Adapter what Command to Use
        TheSQLAdapterObject.SelectCommand = TheSQLCommand
        TheDataSet.Clear()
        ADONETError = 0
        'Trying to read the DataTable if we get error strings then file does not exist

        'Creating Sql For Table In case File does not exist

        TheSQLAdapterCommand.CommandText = "CREATE TABLE SecondSource (AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  , StockNum TEXT(25) , ManfPartNum TEXT(40) , SupplierName TEXT(60) , VendorInternalPartNum TEXT(30) , UnitCost DOUBLE NOT NULL default 0 , Comments LONGTEXT ) "

        'Creating FieldArray
        FieldsArray = TheSQLAdapterCommand.CommandText.Split(",")

        ' Element 0 holds the CREATE prefix and the AutoNumber definition. The rest are the six
        ' columns StockNum through Comments.
        FieldCount = FieldsArray.GetUpperBound(0)
        ' Example: " Comments LONGTEXT ) " trims to 19 characters, and the first 18 are " Comments
        ' LONGTEXT".
        FieldsArray(FieldCount) = Mid(FieldsArray(FieldCount), 1, Len(Trim(FieldsArray(FieldCount))) - 1)
        'If we Request GetDatabaseSchema then Return string
        If GlobalS.GetDatabaseSchema Then

            Dim SchemaString As String
            SchemaString = TableName
            For Xcount = 1 To FieldCount
                SchemaString = SchemaString + Chr(13) + FieldsArray(Xcount)

            Next

            Return SchemaString
        End If

        Try
            ' A read failure with the table-not-found code creates the table and returns.
            TheSQLAdapterObject.Fill(TheDataSet, TableName)
            '  Reading File from Database
        Catch eFill As Exception
            If TypeOf eFill Is OleDbException Then ADONETError = CType(eFill, OleDbException).ErrorCode
            If ADONETError <> -2147217865 Then Return eFill.Message
        End Try


        'Checking for Table Not Found
        If ADONETError = -2147217865 Then
            'Opening Connection
            Try
                TheDBConnection.Open()
            Catch eConnection1 As Exception
                TheErrorMessage = eConnection1.Message

                Return TheErrorMessage
            End Try

            'Executing Sql To create File

            Try
                TheSQLAdapterCommand.ExecuteNonQuery()
            Catch eCreate As Exception
                'Some error occured during create 
                TheDBConnection.Close()
                TheErrorMessage = eCreate.Message

                Return TheErrorMessage
            End Try
            'Closing Connection
            Try
                TheDBConnection.Close()
            Catch eClose As Exception

            End Try

            Return TableName & " Table = Created"

        End If


        'Opening Connection

        Try
            TheDBConnection.Open()
        Catch eConnection1 As Exception
            TheErrorMessage = eConnection1.Message
            Return TheErrorMessage
        End Try
        'Else file is found build string of Fields and check fields against each file


        TheReturnString = TableName & " Table"

        'Checking for AutoNumber Field
        TheSQLCommand.CommandText = "ALTER TABLE " & TableName & " ADD AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  "
        Try
            TheSQLCommand.ExecuteNonQuery()
            ErrorOccured = False
        Catch eAutoNumber As Exception
            'Some error occured during AutoNumber insertion
            ErrorOccured = True
        End Try
        If ErrorOccured = False Then
            TheReturnString = TheReturnString + Chr(13) + "AutoNumber Field  " + "Added "
        End If

        'But If Just a AutoNumber Field has been added we have to make it a primary Key
        'But If Just a AutoNumber Field has been added to a table the ErrorOccured  and we have to make it a primary Key
        If ErrorOccured = True Then

            TheSQLCommand.CommandText = "ALTER TABLE " & TableName & " ADD constraint AutoNumber PRIMARY KEY (AutoNumber) "

            Try
                TheSQLCommand.ExecuteNonQuery()
                ErrorOccured = False
            Catch eAutoNumber As Exception
                'Some error occured during AutoNumber insertion
                ErrorOccured = True
            End Try
            If ErrorOccured = False Then
                TheReturnString = TheReturnString + Chr(13) + "AutoNumber Field PRIMARY KEY Added "
            End If
        End If
        'Checking Each Field
        For Xcount = 1 To FieldCount
            TheSQLCommand.CommandText = "ALTER TABLE " & TableName & " ADD " & FieldsArray(Xcount)
            Try
                TheSQLCommand.ExecuteNonQuery()
                ErrorOccured = False
            Catch eAdField As Exception
                'Some error occured during Add Field
                ErrorOccured = True
            End Try
            If ErrorOccured = False Then
                TheReturnString = TheReturnString + Chr(13) + FieldsArray(Xcount) + " Field  " + "Added "

            End If
            ' Comments is LONGTEXT, so an existing Comments column is never altered. Only its
            ' absence is handled, by the ADD above.
            If InStr(FieldsArray(Xcount), "LONGTEXT") = 0 Then
                If ErrorOccured = True Then
                    TheSQLCommand.CommandText = "ALTER TABLE " & TableName & " ALTER COLUMN " & FieldsArray(Xcount)

                    Try
                        TheSQLCommand.ExecuteNonQuery()
                        ErrorOccured = False
                    Catch eAutoNumber As Exception
                        ErrorOccured = True
                    End Try
                End If
            End If
        Next

        'Closing Connection
        Try
            TheDBConnection.Close()
        Catch eClose As Exception

        End Try

        'Checking For Long To Add in a default of 0 
        TheReturnString = TheReturnString + FixNulls(TheSQLCommand, TheSQLAdapterObject, TheDataSet, TableName, "UnitCost")

        ' The report keeps only its header when no column, key or FixNulls text was appended.
        If TheReturnString = TableName & " Table" Then
            TheReturnString = TableName & " Table = NO Changes"
        End If

        Return TheReturnString

    End Function

End Class
End Namespace
