Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System.Data.SqlClient

Namespace PRIDANIA
Partial Public Class UpgradeSQLTableFields


    ''' <summary>
    ''' Makes sure SerialNumbers exists with the listed columns. Returns "Created", the title with
    ''' added fields, "NO Changes", or the message of a failed existence check, Open or CREATE.
    ''' </summary>
    Public Function CheckSerialNumbersTable() As String
        Dim cnConnectionStrings As New ConnectionStrings
        Dim ConnectionString(10) As String
        ConnectionString = cnConnectionStrings.ReadSQLDBOwnerConnectionStrings()

        Dim cmdSQL, cmdAddColumn As SqlCommand
        Dim ErrOccurred As Boolean
        Dim No4 As Long
        Dim SQLSplit() As String
        Dim Upperb As Integer
        Dim msg As String
        Dim TableName As String

        TableName = "SerialNumbers"
        Dim DataAdapter As New SqlDataAdapter
        Dim SQLTable As New DataSet
        Dim connTable As New SqlConnection(ConnectionString(1))

        ' The table name passed here as command text is replaced before either command runs.
        cmdSQL = New SqlCommand(TableName, connTable)
        cmdAddColumn = New SqlCommand(TableName, connTable)
        cmdSQL.Connection = connTable
        cmdAddColumn.Connection = connTable

        ' The check and the ALTER statements use the bare table name, while the CREATE names
        ' WholeSale_Sql.dbo. They reach the same table only when the connection's default database
        ' is WholeSale_Sql and its default schema is dbo.
        cmdSQL.CommandText = "SELECT * FROM " & TableName
        DataAdapter.SelectCommand = cmdSQL

        SQLTable.Clear()
        No4 = 0

        'this gets the table schema in the create table format
        cmdAddColumn.CommandText = ("CREATE TABLE WholeSale_Sql.dbo.SerialNumbers (AutoNumber int IDENTITY(1,1) NOT NULL PRIMARY KEY  ," & _
        " StockNum nvarchar(25) NULL ," & _
        " ManfPartNum nvarchar(40) NULL ," & _
        " SerialNumber nvarchar(30) NULL ," & _
        " LotNumber nvarchar(25) NULL ," & _
        " PoNum nvarchar(20) NULL ," & _
        " Issued BIT NOT NULL default 0 ," & _
        " Comment ntext NULL ," & _
        " DrawingPath nvarchar(255) NULL ," & _
        " DrawingNumber nvarchar(255) NULL ," & _
        " FileType nvarchar(3) NULL ," & _
        " Condition nvarchar(30) NULL " & _
         ") ")

        ' Each comma-separated fragment is used as one column definition for ALTER TABLE, so no
        ' column type in the list may contain a comma. The comma inside IDENTITY(1,1) splits the
        ' key column across elements 0 and 1.
        SQLSplit = Split(cmdAddColumn.CommandText, ",")
        Upperb = SQLSplit.GetUpperBound(0)
        ' The last fragment still holds the closing parenthesis of the CREATE text. Cutting to the
        ' trimmed length minus one drops " )" only when the fragment starts with exactly one
        ' space. For example, " Condition nvarchar(30) NULL ) " becomes " Condition nvarchar(30)
        ' NULL".
        SQLSplit(Upperb) = Mid(SQLSplit(Upperb), 1, Len(Trim(SQLSplit(Upperb))) - 1)
        ' Elements 0 and 1 hold the table header and the AutoNumber key. The schema output and the
        ' column loop both start at element 2, so the key column is never added or altered.
        SQLSplit(0) = SQLSplit(0) & "," & (SQLSplit(1))


        ' Schema mode returns the column layout, one fragment per line, before any database
        ' access. The connection is never opened on this path.
        If GetDatabaseSchema = True Then
            msg = SQLSplit(0)
            For i As Integer = 2 To UpperB
                msg = msg & vbCr & SQLSplit(i)
            Next
            Return msg
        End If

        'this loadsthe dataadapter to see if the table exists or an error occurs
        Try
            ' Fill opens and closes the connection by itself. On success it reads every row of the
            ' table only to prove the table exists.
            DataAdapter.Fill(SQLTable, TableName)
        Catch exSQL As Exception
            If TypeOf exSQL Is SqlException Then No4 = CType(exSQL, SqlException).Number
            If No4 <> 208 Then Return exSQL.Message
        End Try

        ' SQL Server error 208 is an invalid object name, meaning the table is missing. Any other
        ' error returns its message.
        If No4 = 208 Then
            'Table "SerialNumbers" does not exist
            'Create Table SerialNumbers
            Try
                connTable.Open()
            Catch ex As Exception
                Return ex.Message
            End Try
            Try
                ' The CREATE runs the full command text, which already holds every column, so the
                ' column loop is not needed on this path.
                cmdAddColumn.ExecuteNonQuery()
            Catch ex As Exception
                connTable.Close()
                Return ex.Message
            End Try
            Try
                connTable.Close()
            Catch ex As Exception

            End Try
            Return TableName & " Table = Created"
        End If

        'table exists. either is old or up to date
        'so check for new columns

        Try
            connTable.Open()
        Catch ex As Exception
            Return ex.Message
        End Try
        ' The report starts as the bare title so the comparison after the loop can tell whether
        ' any column was added.
        msg = TableName & " Table"
        'start at 3 since both 1 and 2 are the table name
        'which should never change or constraints will not be named properly
        For i As Integer = 2 To UpperB
            ' ADD is tried first for every column. Any failure, not only an existing column, leads
            ' to the ALTER COLUMN attempt below.
            cmdSQL.CommandText = "ALTER TABLE " & TableName & " ADD " & SQLSplit(i)
            Try
                cmdSQL.ExecuteNonQuery()
                ErrOccurred = False
            Catch ex As Exception
                ErrOccurred = True

            End Try

            ' Only successful ADDs are written to the report. ALTER COLUMN results, success or
            ' failure, add no line, so "NO Changes" can still be returned after a type was
            ' altered.
            If ErrOccurred = False Then
                msg = msg & vbCr & SQLSplit(i) & " Field  Added "
            End If

            If ErrOccurred = True Then
                'for some reason the field is in the table already with the wrong type so try altering it to the correct type
                cmdSQL.CommandText = "ALTER TABLE " & TableName & " ALTER COLUMN " & AlterColumnText(SQLSplit(i))
                Try
                    cmdSQL.ExecuteNonQuery()
                    ErrOccurred = False
                Catch ex As Exception
                    ErrOccurred = True
                End Try
            End If
            ' This runs for every column whatever the ADD or ALTER outcome, and it uses the open
            ' connection, so it has to stay before the Close below.
            DropConstraint(SQLSplit(i), TableName, cmdSQL, msg)
        Next


        Try
            connTable.Close()
        Catch ex As Exception

        End Try
        ' No field was added, so the bare title is replaced with the no-change wording.
        If msg = TableName & " Table" Then
            msg = TableName & " Table = NO Changes"
        End If
        Return msg

    End Function
    ''' <summary>
    ''' Same steps as CheckSerialNumbersTable for SerialNumberCondition, which has a single column
    ''' after the key.
    ''' </summary>
    Public Function CheckSerialNumberConditionTable() As String
        Dim cnConnectionStrings As New ConnectionStrings
        Dim ConnectionString(10) As String
        ConnectionString = cnConnectionStrings.ReadSQLDBOwnerConnectionStrings()

        Dim cmdSQL, cmdAddColumn As SqlCommand
        Dim ErrOccurred As Boolean
        Dim No4 As Long
        Dim SQLSplit() As String
        Dim Upperb As Integer
        Dim msg As String
        Dim TableName As String

        TableName = "SerialNumberCondition"
        Dim DataAdapter As New SqlDataAdapter
        Dim SQLTable As New DataSet
        Dim connTable As New SqlConnection(ConnectionString(1))

        cmdSQL = New SqlCommand(TableName, connTable)
        cmdAddColumn = New SqlCommand(TableName, connTable)
        cmdSQL.Connection = connTable
        cmdAddColumn.Connection = connTable

        cmdSQL.CommandText = "SELECT * FROM " & TableName
        DataAdapter.SelectCommand = cmdSQL

        SQLTable.Clear()
        No4 = 0

        'this gets the table schema in the create table format
        cmdAddColumn.CommandText = ("CREATE TABLE WholeSale_Sql.dbo.SerialNumberCondition (AutoNumber int IDENTITY(1,1) NOT NULL PRIMARY KEY  ," & _
        " Condition nvarchar(30) NULL " & _
        ") ")


        ' The split yields three elements here, so the schema output and the column loop cover
        ' element 2 only.
        SQLSplit = Split(cmdAddColumn.CommandText, ",")
        Upperb = SQLSplit.GetUpperBound(0)
        ' The same one-leading-space rule applies to the closing fragment.
        SQLSplit(Upperb) = Mid(SQLSplit(Upperb), 1, Len(Trim(SQLSplit(Upperb))) - 1)
        SQLSplit(0) = SQLSplit(0) & "," & (SQLSplit(1))


        If GetDatabaseSchema = True Then
            msg = SQLSplit(0)
            For i As Integer = 2 To UpperB
                msg = msg & vbCr & SQLSplit(i)
            Next
            Return msg
        End If

        'this loadsthe dataadapter to see if the table exists or an error occurs
        Try
            DataAdapter.Fill(SQLTable, TableName)
        Catch exSQL As Exception
            If TypeOf exSQL Is SqlException Then No4 = CType(exSQL, SqlException).Number
            If No4 <> 208 Then Return exSQL.Message
        End Try

        If No4 = 208 Then
            'Table "SerialNumberCondition" does not exist
            'Create Table SerialNumberCondition
            Try
                connTable.Open()
            Catch ex As Exception
                Return ex.Message
            End Try
            Try
                cmdAddColumn.ExecuteNonQuery()
            Catch ex As Exception
                connTable.Close()
                Return ex.Message
            End Try
            Try
                connTable.Close()
            Catch ex As Exception

            End Try

            Return TableName & " Table = Created"
        End If

        'table exists. either is old or up to date
        'so check for new columns

        Try
            connTable.Open()
        Catch ex As Exception
            Return ex.Message
        End Try
        msg = TableName & " Table"
        'start at 3 since both 1 and 2 are the table name
        'which should never change or constraints will not be named properly
        For i As Integer = 2 To UpperB
            cmdSQL.CommandText = "ALTER TABLE " & TableName & " ADD " & SQLSplit(i)
            Try
                cmdSQL.ExecuteNonQuery()
                ErrOccurred = False
            Catch ex As Exception
                ErrOccurred = True

            End Try

            If ErrOccurred = False Then
                msg = msg & vbCr & SQLSplit(i) & " Field  Added "
            End If

            If ErrOccurred = True Then
                'for some reason the field is in the table already with the wrong type so try altering it to the correct type
                cmdSQL.CommandText = "ALTER TABLE " & TableName & " ALTER COLUMN " & AlterColumnText(SQLSplit(i))
                Try
                    cmdSQL.ExecuteNonQuery()
                    ErrOccurred = False
                Catch ex As Exception
                    ErrOccurred = True
                End Try
            End If
            DropConstraint(SQLSplit(i), TableName, cmdSQL, msg)
        Next


        Try
            connTable.Close()
        Catch ex As Exception

        End Try
        If msg = TableName & " Table" Then
            msg = TableName & " Table = NO Changes"
        End If
        Return msg

    End Function

    ''' <summary>
    ''' Same steps as CheckSerialNumbersTable for ShippingAccount, which has a single column after
    ''' the key.
    ''' </summary>
    Public Function CheckShippingAccountTable() As String
        Dim cnConnectionStrings As New ConnectionStrings
        Dim ConnectionString(10) As String
        ConnectionString = cnConnectionStrings.ReadSQLDBOwnerConnectionStrings()

        Dim cmdSQL, cmdAddColumn As SqlCommand
        Dim ErrOccurred As Boolean
        Dim No4 As Long
        Dim SQLSplit() As String
        Dim Upperb As Integer
        Dim msg As String
        Dim TableName As String

        TableName = "ShippingAccount"
        Dim DataAdapter As New SqlDataAdapter
        Dim SQLTable As New DataSet
        Dim connTable As New SqlConnection(ConnectionString(1))

        cmdSQL = New SqlCommand(TableName, connTable)
        cmdAddColumn = New SqlCommand(TableName, connTable)
        cmdSQL.Connection = connTable
        cmdAddColumn.Connection = connTable

        cmdSQL.CommandText = "SELECT * FROM " & TableName
        DataAdapter.SelectCommand = cmdSQL

        SQLTable.Clear()
        No4 = 0

        'this gets the table schema in the create table format
        cmdAddColumn.CommandText = ("CREATE TABLE WholeSale_Sql.dbo.ShippingAccount (AutoNumber int IDENTITY(1,1) NOT NULL PRIMARY KEY  ," & _
        " ShippingAccountNum nvarchar(20) NULL " & _
        ") ")


        ' The split yields three elements here, so the loop handles only ShippingAccountNum.
        SQLSplit = Split(cmdAddColumn.CommandText, ",")
        Upperb = SQLSplit.GetUpperBound(0)
        SQLSplit(Upperb) = Mid(SQLSplit(Upperb), 1, Len(Trim(SQLSplit(Upperb))) - 1)
        SQLSplit(0) = SQLSplit(0) & "," & (SQLSplit(1))


        If GetDatabaseSchema = True Then
            msg = SQLSplit(0)
            For i As Integer = 2 To UpperB
                msg = msg & vbCr & SQLSplit(i)
            Next
            Return msg
        End If

        'this loadsthe dataadapter to see if the table exists or an error occurs
        Try
            DataAdapter.Fill(SQLTable, TableName)
        Catch exSQL As Exception
            If TypeOf exSQL Is SqlException Then No4 = CType(exSQL, SqlException).Number
            If No4 <> 208 Then Return exSQL.Message
        End Try

        If No4 = 208 Then
            'Table "ShippingAccount" does not exist
            'Create Table ShippingAccount
            Try
                connTable.Open()
            Catch ex As Exception
                Return ex.Message
            End Try
            Try
                cmdAddColumn.ExecuteNonQuery()
            Catch ex As Exception
                connTable.Close()
                Return ex.Message
            End Try
            Try
                connTable.Close()
            Catch ex As Exception

            End Try

            Return TableName & " Table = Created"
        End If

        'table exists. either is old or up to date
        'so check for new columns

        Try
            connTable.Open()
        Catch ex As Exception
            Return ex.Message
        End Try
        msg = TableName & " Table"
        'start at 3 since both 1 and 2 are the table name
        'which should never change or constraints will not be named properly
        For i As Integer = 2 To UpperB
            cmdSQL.CommandText = "ALTER TABLE " & TableName & " ADD " & SQLSplit(i)
            Try
                cmdSQL.ExecuteNonQuery()
                ErrOccurred = False
            Catch ex As Exception
                ErrOccurred = True

            End Try

            If ErrOccurred = False Then
                msg = msg & vbCr & SQLSplit(i) & " Field  Added "
            End If

            If ErrOccurred = True Then
                'for some reason the field is in the table already with the wrong type so try altering it to the correct type
                cmdSQL.CommandText = "ALTER TABLE " & TableName & " ALTER COLUMN " & AlterColumnText(SQLSplit(i))
                Try
                    cmdSQL.ExecuteNonQuery()
                    ErrOccurred = False
                Catch ex As Exception
                    ErrOccurred = True
                End Try
            End If
            DropConstraint(SQLSplit(i), TableName, cmdSQL, msg)
        Next


        Try
            connTable.Close()
        Catch ex As Exception

        End Try
        If msg = TableName & " Table" Then
            msg = TableName & " Table = NO Changes"
        End If
        Return msg

    End Function

    ''' <summary>
    ''' Same steps as CheckSerialNumbersTable for SubCategory, with two columns after the key.
    ''' </summary>
    Public Function CheckSubCategoryTable() As String
        Dim cnConnectionStrings As New ConnectionStrings
        Dim ConnectionString(10) As String
        ConnectionString = cnConnectionStrings.ReadSQLDBOwnerConnectionStrings()

        Dim cmdSQL, cmdAddColumn As SqlCommand
        Dim ErrOccurred As Boolean
        Dim No4 As Long
        Dim SQLSplit() As String
        Dim Upperb As Integer
        Dim msg As String
        Dim TableName As String

        TableName = "SubCategory"
        Dim DataAdapter As New SqlDataAdapter
        Dim SQLTable As New DataSet
        Dim connTable As New SqlConnection(ConnectionString(1))

        cmdSQL = New SqlCommand(TableName, connTable)
        cmdAddColumn = New SqlCommand(TableName, connTable)
        cmdSQL.Connection = connTable
        cmdAddColumn.Connection = connTable

        cmdSQL.CommandText = "SELECT * FROM " & TableName
        DataAdapter.SelectCommand = cmdSQL

        SQLTable.Clear()
        No4 = 0

        'this gets the table schema in the create table format
        cmdAddColumn.CommandText = ("CREATE TABLE WholeSale_Sql.dbo.SubCategory (AutoNumber int IDENTITY(1,1) NOT NULL PRIMARY KEY  ," & _
        " CategoryName nvarchar(30) NULL ," & _
        " SubCategoryName nvarchar(30) NULL " & _
        ") ")


        ' The split yields four elements here, so the loop covers elements 2 and 3.
        SQLSplit = Split(cmdAddColumn.CommandText, ",")
        Upperb = SQLSplit.GetUpperBound(0)
        SQLSplit(Upperb) = Mid(SQLSplit(Upperb), 1, Len(Trim(SQLSplit(Upperb))) - 1)
        SQLSplit(0) = SQLSplit(0) & "," & (SQLSplit(1))


        If GetDatabaseSchema = True Then
            msg = SQLSplit(0)
            For i As Integer = 2 To UpperB
                msg = msg & vbCr & SQLSplit(i)
            Next
            Return msg
        End If

        'this loadsthe dataadapter to see if the table exists or an error occurs
        Try
            DataAdapter.Fill(SQLTable, TableName)
        Catch exSQL As Exception
            If TypeOf exSQL Is SqlException Then No4 = CType(exSQL, SqlException).Number
            If No4 <> 208 Then Return exSQL.Message
        End Try

        If No4 = 208 Then
            'Table "SubCategory" does not exist
            'Create Table SubCategory
            Try
                connTable.Open()
            Catch ex As Exception
                Return ex.Message
            End Try
            Try
                cmdAddColumn.ExecuteNonQuery()
            Catch ex As Exception
                connTable.Close()
                Return ex.Message
            End Try
            Try
                connTable.Close()
            Catch ex As Exception

            End Try

            Return TableName & " Table = Created"
        End If

        'table exists. either is old or up to date
        'so check for new columns

        Try
            connTable.Open()
        Catch ex As Exception
            Return ex.Message
        End Try
        msg = TableName & " Table"
        'start at 3 since both 1 and 2 are the table name
        'which should never change or constraints will not be named properly
        For i As Integer = 2 To UpperB
            cmdSQL.CommandText = "ALTER TABLE " & TableName & " ADD " & SQLSplit(i)
            Try
                cmdSQL.ExecuteNonQuery()
                ErrOccurred = False
            Catch ex As Exception
                ErrOccurred = True

            End Try

            If ErrOccurred = False Then
                msg = msg & vbCr & SQLSplit(i) & " Field  Added "
            End If

            If ErrOccurred = True Then
                'for some reason the field is in the table already with the wrong type so try altering it to the correct type
                cmdSQL.CommandText = "ALTER TABLE " & TableName & " ALTER COLUMN " & AlterColumnText(SQLSplit(i))
                Try
                    cmdSQL.ExecuteNonQuery()
                    ErrOccurred = False
                Catch ex As Exception
                    ErrOccurred = True
                End Try
            End If
            DropConstraint(SQLSplit(i), TableName, cmdSQL, msg)
        Next


        Try
            connTable.Close()
        Catch ex As Exception

        End Try
        If msg = TableName & " Table" Then
            msg = TableName & " Table = NO Changes"
        End If
        Return msg

    End Function

    ''' <summary>
    ''' Same steps as CheckSerialNumbersTable for Supplier, except that two defaults are replaced
    ''' with named constraint forms before use.
    ''' </summary>
    Public Function CheckSupplierTable() As String
        Dim cnConnectionStrings As New ConnectionStrings
        Dim ConnectionString(10) As String
        ConnectionString = cnConnectionStrings.ReadSQLDBOwnerConnectionStrings()

        Dim cmdSQL, cmdAddColumn As SqlCommand
        Dim ErrOccurred As Boolean
        Dim No4 As Long
        Dim SQLSplit() As String
        Dim Upperb As Integer
        Dim msg As String
        Dim TableName As String

        TableName = "Supplier"
        Dim DataAdapter As New SqlDataAdapter
        Dim SQLTable As New DataSet
        Dim connTable As New SqlConnection(ConnectionString(1))

        cmdSQL = New SqlCommand(TableName, connTable)
        cmdAddColumn = New SqlCommand(TableName, connTable)
        cmdSQL.Connection = connTable
        cmdAddColumn.Connection = connTable

        cmdSQL.CommandText = "SELECT * FROM " & TableName
        DataAdapter.SelectCommand = cmdSQL

        SQLTable.Clear()
        No4 = 0

        'this gets the table schema in the create table format
        cmdAddColumn.CommandText = ("CREATE TABLE WholeSale_Sql.dbo.Supplier (AutoNumber int IDENTITY(1,1) NOT NULL PRIMARY KEY  ," & _
        " SupplierName nvarchar(60) NULL ," & _
        " Phone nvarchar(20) NULL ," & _
        " Fax nvarchar(20) NULL ," & _
        " ContactName nvarchar(25) NULL ," & _
        " Comment ntext NULL ," & _
        " AddressMemo ntext NULL ," & _
        " EmailAddress nvarchar(50) NULL ," & _
        " Grade INT NOT NULL default 0 ," & _
        " SalesTaxPercent float NOT NULL default 0 ," & _
        " Terms nvarchar(20) NULL ," & _
        " FobPoint nvarchar(20) NULL ," & _
        " ShipVia nvarchar(15) NULL ," & _
        " Service nvarchar(40) NULL ," & _
        " ShippingCompany nvarchar(40) NULL " & _
         ") ")


        ' Grade and SalesTaxPercent are located by position in this split, so reordering the
        ' column list above changes which fragments get replaced.
        SQLSplit = Split(cmdAddColumn.CommandText, ",")
        Upperb = SQLSplit.GetUpperBound(0)
        SQLSplit(Upperb) = Mid(SQLSplit(Upperb), 1, Len(Trim(SQLSplit(Upperb))) - 1)
        SQLSplit(0) = SQLSplit(0) & "," & (SQLSplit(1))
        ' Indexes 9 and 10 are Grade and SalesTaxPercent only while the column order stays as
        ' written: 0 header, 1 key, 2 SupplierName through 8 EmailAddress. A column inserted above
        ' them shifts both. Only the ADD and ALTER statements use these named forms. The CREATE
        ' path runs the unchanged command text with its unnamed defaults. Adding a NOT NULL column
        ' to a table that has rows needs the default, which fills existing rows with 0.
        SQLSplit(9) = " Grade int NOT NULL CONSTRAINT Grade DEFAULT (0)"
        SQLSplit(10) = " SalesTaxPercent float NOT NULL CONSTRAINT SalesTaxPercent DEFAULT (0)"

        If GetDatabaseSchema = True Then
            msg = SQLSplit(0)
            For i As Integer = 2 To UpperB
                msg = msg & vbCr & SQLSplit(i)
            Next
            Return msg
        End If

        'this loadsthe dataadapter to see if the table exists or an error occurs
        Try
            DataAdapter.Fill(SQLTable, TableName)
        Catch exSQL As Exception
            If TypeOf exSQL Is SqlException Then No4 = CType(exSQL, SqlException).Number
            If No4 <> 208 Then Return exSQL.Message
        End Try

        ' Error 208 means the table is missing; the CREATE then runs with the unnamed defaults,
        ' not the replacements above.
        If No4 = 208 Then
            'Table "Supplier" does not exist
            'Create Table Supplier
            Try
                connTable.Open()
            Catch ex As Exception
                Return ex.Message
            End Try
            Try
                cmdAddColumn.ExecuteNonQuery()
            Catch ex As Exception
                connTable.Close()
                Return ex.Message
            End Try
            Try
                connTable.Close()
            Catch ex As Exception

            End Try

            Return TableName & " Table = Created"
        End If

        'table exists. either is old or up to date
        'so check for new columns

        Try
            connTable.Open()
        Catch ex As Exception
            Return ex.Message
        End Try
        msg = TableName & " Table"
        'start at 3 since both 1 and 2 are the table name
        'which should never change or constraints will not be named properly
        For i As Integer = 2 To UpperB
            cmdSQL.CommandText = "ALTER TABLE " & TableName & " ADD " & SQLSplit(i)
            Try
                cmdSQL.ExecuteNonQuery()
                ErrOccurred = False
            Catch ex As Exception
                ErrOccurred = True

            End Try

            If ErrOccurred = False Then
                msg = msg & vbCr & SQLSplit(i) & " Field  Added "
            End If

            If ErrOccurred = True Then
                'for some reason the field is in the table already with the wrong type so try altering it to the correct type
                cmdSQL.CommandText = "ALTER TABLE " & TableName & " ALTER COLUMN " & AlterColumnText(SQLSplit(i))
                Try
                    cmdSQL.ExecuteNonQuery()
                    ErrOccurred = False
                Catch ex As Exception
                    ErrOccurred = True
                End Try
            End If
            DropConstraint(SQLSplit(i), TableName, cmdSQL, msg)
        Next


        Try
            connTable.Close()
        Catch ex As Exception

        End Try
        If msg = TableName & " Table" Then
            msg = TableName & " Table = NO Changes"
        End If
        Return msg

    End Function

End Class
End Namespace
