' Brings five SQL Server tables (BackOrder, Category, PackingListPackagingType,
' PackingListItemType and Units) up to a fixed column layout, with one function per table that
' follows the same sequence. Each function builds a CREATE TABLE statement and splits it on commas
' into one column definition per array element. When GlobalS.GetDatabaseSchema is True it returns
' that list as text. Otherwise it probes the table with a SELECT: a missing table (SQL error 208)
' is created whole, and an existing one is walked column by column with ALTER TABLE ADD, then
' ALTER COLUMN through AlterColumnText, then DropConstraint. Each function returns a
' vbCr-separated status string, or the message of the first connection or probe error.
Imports System.Data.SqlClient

Namespace PRIDANIA
Partial Public Class UpgradeSQLTableFields
    ''' <summary>
    ''' Returns "BackOrder Table = Created", the label followed by the added fields, "BackOrder
    ''' Table = NO Changes", the schema text, or an exception message. Database failures inside its
    ''' Try blocks come back as that message rather than being thrown.
    ''' </summary>
    Function CheckBackOrderTable() As String

        Dim UD As New ConnectionStrings
        Dim DBOwner(10) As String
        ' The array allocated on the line above is replaced by the returned array, and only
        ' element 1 is used, as the connection string.
        DBOwner = UD.ReadSQLDBOwnerConnectionStrings


        Dim Sqlstatement As New SqlClient.SqlDataAdapter()
        Dim ds As New DataSet()
        Dim Cn As SqlConnection
        Cn = New SqlConnection(DBOwner(1))
        Dim CheckTable As String
        CheckTable = "BackOrder"
        ' Both commands start with the table name as their text, which is overwritten below.
        ' SqlCmd serves the SELECT probe and then every ALTER statement, while SqlCmd2 only ever
        ' runs the CREATE.
        Dim SqlCmd As New SqlCommand(CheckTable, Cn)
        Dim SqlCmd2 As New SqlCommand(CheckTable, Cn)


        SqlCmd.Connection = Cn
        SqlCmd2.Connection = Cn

        ' Here and in the ALTER statements the table name is unqualified, so it resolves against
        ' the connection's default database and schema, while the CREATE below names
        ' WholeSale_Sql.dbo explicitly.
        SqlCmd.CommandText = "SELECT * FROM " & CheckTable
        Sqlstatement.SelectCommand = SqlCmd
        ds.Clear()
        Dim CheckTableNum As Long

        CheckTableNum = 0

        Dim SqlMessage2 As String
        Dim ChangesMade As Boolean
        ' The commas in this string are the field separators used below. A column definition may
        ' therefore contain no comma except the one inside IDENTITY(1,1), which the merge of
        ' elements 0 and 1 repairs.
        SqlCmd2.CommandText = "CREATE TABLE WholeSale_Sql.dbo." & CheckTable & " (" & "AutoNumber int IDENTITY(1,1) NOT NULL PRIMARY KEY , " & "StockNum nvarchar (25) NULL , " & "ManfPartNum nvarchar (40) NULL , " & "PartDescription nvarchar (100) NULL , " & "UserName nvarchar (25) NULL , " & "AccountNum nvarchar (20) NULL , " & "QtyBackOrder int NOT NULL DEFAULT 0 , " & "DateBackOrder smalldatetime NULL , " & "PONum nvarchar (20) NULL )"

        Dim TableSQLMessage As String()
        Dim UpPER As Integer
        ' Split gives 10 elements here: 0 is "CREATE TABLE ... (AutoNumber int IDENTITY(1", 1 is
        ' "1) NOT NULL PRIMARY KEY ", and 2 through 9 are the eight columns from StockNum to
        ' PONum, so UpPER is 9.
        TableSQLMessage = Split(SqlCmd2.CommandText(), ",")
        UpPER = TableSQLMessage.GetUpperBound(0)
        ' Cuts the closing parenthesis off the last element. The length comes from the trimmed
        ' text but the cut starts at position 1 of the untrimmed text, so the spaces around it
        ' matter: "PONum nvarchar (20) NULL )" trims to 26 characters, and Mid keeps 25 characters
        ' of " PONum nvarchar (20) NULL )", dropping " )".
        TableSQLMessage(UpPER) = Mid(TableSQLMessage(UpPER), 1, Len(Trim(TableSQLMessage(UpPER))) - 1)

        ' Rejoins the IDENTITY(1,1) pieces so element 0 holds the CREATE prefix plus the
        ' AutoNumber key column. Element 1 stays in the array, and every loop below starts at 2 so
        ' it is never treated as a field.
        TableSQLMessage(0) += "," & TableSQLMessage(1)
        ' Gives the QtyBackOrder default the constraint name QtyBackOrder; index 7 holds only
        ' while the column order in the CREATE string is unchanged. Split produced separate
        ' strings, so this change reaches the schema text and the ALTER statements, while SqlCmd2
        ' still creates the table with the unnamed DEFAULT 0.
        TableSQLMessage(7) = " QtyBackOrder int NOT NULL CONSTRAINT QtyBackOrder DEFAULT (0)"
        ' In schema mode no connection is opened. The result is element 0 followed by elements 2
        ' to UpPER, so the last field appears without its closing parenthesis.
        If GlobalS.GetDatabaseSchema = True Then
            'make sure all of the fields are shown in the output.
            SqlMessage2 = TableSQLMessage(0)
            For FieldIndex = 2 To UpPER
                SqlMessage2 = SqlMessage2 & vbCr & TableSQLMessage(FieldIndex)
            Next
            Return SqlMessage2
        End If

        Try
            ' Fill opens and closes the connection itself when it starts closed, so Cn is closed
            ' again after this probe whichever way it ends. Only whether the SELECT throws
            ' matters; the rows read into ds are not used.
            Sqlstatement.Fill(ds, CheckTable)
        Catch myerror As Exception
            ' A non-SQL exception leaves CheckTableNum at 0 and so also returns its message.
            If TypeOf myerror Is SqlException Then CheckTableNum = CType(myerror, SqlException).Number
            If CheckTableNum <> 208 Then Return myerror.Message
        End Try
        ' SQL Server error 208 is an invalid object name, taken here to mean the table does not
        ' exist. A successful read goes on to the column checks; any other error has returned
        ' its message.
        If CheckTableNum = 208 Then
            ' The connection is opened explicitly because ExecuteNonQuery, unlike Fill, needs an
            ' open connection.
            Try
                Cn.Open()
            Catch myerror As Exception
                Return (myerror.Message)
            End Try
            Try
                SqlCmd2.ExecuteNonQuery()
            Catch myerror As Exception
                ' Closes before returning the CREATE error so the connection is not left open.
                Cn.Close()
                Return (myerror.Message)
            End Try
            Try
                ' An error from Close is swallowed because the table already exists, so the status
                ' still reports creation.
                Cn.Close()
            Catch myerror As Exception
            End Try

            ' A freshly created table skips the column loop, since it was built from the same
            ' definitions.
            Return (CheckTable & " Table = Created")
        End If


        Try
            ' Reopened because the Fill probe left it closed; all the ALTER statements in the loop
            ' share this one open connection.
            Cn.Open()
        Catch myerror As Exception
            Return (myerror.Message)
        End Try

        ' The running message starts as the bare label, and the check after the loop compares
        ' against it to tell whether anything was appended.
        SqlMessage2 = CheckTable & " Table"

        For FieldIndex = 2 To UpPER
            ' Each element keeps its leading space, giving, for example, "ALTER TABLE BackOrder
            ' ADD  StockNum nvarchar (25) NULL ".
            SqlCmd.CommandText = "ALTER TABLE " & CheckTable & " ADD " & TableSQLMessage(FieldIndex)
            Try
                ' ChangesMade is False after an ADD that succeeded and True after one that threw,
                ' for instance because the column already exists.
                SqlCmd.ExecuteNonQuery()
                ChangesMade = False
            Catch myerror As Exception
                ChangesMade = True
            End Try

            If ChangesMade = False Then
                ' Only successful ADDs are listed, and the double space before "Added" is part of
                ' the output text.
                SqlMessage2 = SqlMessage2 & vbCr & TableSQLMessage(FieldIndex) & " Field  Added "
            End If
            If ChangesMade = True Then
                'alter the field to confirm change.
                SqlCmd.CommandText = "ALTER TABLE " & CheckTable & " ALTER COLUMN " & AlterColumnText(TableSQLMessage(FieldIndex))
                ' The ALTER COLUMN outcome sets ChangesMade but appends nothing to the message, so
                ' an in-place alteration is not reported either way.
                Try
                    SqlCmd.ExecuteNonQuery()
                    ChangesMade = False
                Catch myerror As Exception
                    ChangesMade = True
                End Try
            End If
            ' Called for every field whichever branch ran, using the same open SqlCmd and the
            ' running message.
            Call DropConstraint(TableSQLMessage(FieldIndex), CheckTable, SqlCmd, SqlMessage2)
        Next

        Try
            ' Close failures are ignored so the collected message is still returned.
            Cn.Close()
        Catch myerror As Exception
        End Try


        ' Equality holds when no ADD succeeded and DropConstraint left the message as it was.
        If SqlMessage2 = CheckTable & " Table" Then
            SqlMessage2 = CheckTable & " Table = NO Changes"
        End If

        Return (SqlMessage2)
    End Function

    ''' <summary>
    ''' Follows the same sequence as CheckBackOrderTable for the Category table, whose only column
    ''' besides the AutoNumber key is CategoryName.
    ''' </summary>
    Function CheckCategoryTable() As String

        Dim UD As New ConnectionStrings
        Dim DBOwner(10) As String
        DBOwner = UD.ReadSQLDBOwnerConnectionStrings


        Dim Sqlstatement As New SqlClient.SqlDataAdapter()
        Dim ds As New DataSet()
        Dim Cn As SqlConnection
        Cn = New SqlConnection(DBOwner(1))
        Dim CheckTable As String
        CheckTable = "Category"

        Dim SqlCmd As New SqlCommand(CheckTable, Cn)
        Dim SqlCmd2 As New SqlCommand(CheckTable, Cn)


        SqlCmd.Connection = Cn
        SqlCmd2.Connection = Cn

        SqlCmd.CommandText = "SELECT * FROM " & CheckTable
        Sqlstatement.SelectCommand = SqlCmd
        ds.Clear()
        Dim CheckTableNum As Long

        CheckTableNum = 0

        Dim SqlMessage2 As String
        Dim ChangesMade As Boolean
        SqlCmd2.CommandText = "CREATE TABLE WholeSale_Sql.dbo." & CheckTable & " (" & "AutoNumber int IDENTITY(1,1) NOT NULL PRIMARY KEY  , " & "CategoryName nvarchar(30) NULL ) "

        Dim TableSQLMessage As String()
        Dim UpPER As Integer
        ' Split yields three elements: the CREATE prefix up to "IDENTITY(1", then "1) NOT NULL
        ' PRIMARY KEY  ", then " CategoryName nvarchar(30) NULL ) ". UpPER is 2, so every loop
        ' below runs exactly once.
        TableSQLMessage = Split(SqlCmd2.CommandText(), ",")
        UpPER = TableSQLMessage.GetUpperBound(0)
        ' The merge comes before the trim here, unlike in CheckBackOrderTable. With UpPER at 2 the
        ' two steps touch different elements, so the order makes no difference.
        TableSQLMessage(0) += "," & TableSQLMessage(1)
        ' " CategoryName nvarchar(30) NULL ) " has a space at each end and trims to 32 characters,
        ' so Mid keeps 31 characters, " CategoryName nvarchar(30) NULL", and drops " ) ".
        TableSQLMessage(UpPER) = Mid(TableSQLMessage(UpPER), 1, Len(Trim(TableSQLMessage(UpPER))) - 1)

        ' No constraint rewrite happens for this table, so the schema text is element 0 plus the
        ' single CategoryName line.
        If GlobalS.GetDatabaseSchema = True Then
            'make sure all of the fields are shown in the output.
            SqlMessage2 = TableSQLMessage(0)
            For FieldIndex = 2 To UpPER
                SqlMessage2 = SqlMessage2 & vbCr & TableSQLMessage(FieldIndex)
            Next
            Return SqlMessage2
        End If


        Try
            Sqlstatement.Fill(ds, CheckTable)
        Catch myerror As Exception
            If TypeOf myerror Is SqlException Then CheckTableNum = CType(myerror, SqlException).Number
            ' Only error 208 falls through to creation; a successful read goes on to the column
            ' check.
            If CheckTableNum <> 208 Then Return myerror.Message
        End Try
        If CheckTableNum = 208 Then
            Try
                Cn.Open()
            Catch myerror As Exception
                Return (myerror.Message)
            End Try
            Try
                SqlCmd2.ExecuteNonQuery()
            Catch myerror As Exception
                Cn.Close()
                Return (myerror.Message)
            End Try
            Try
                Cn.Close()
            Catch myerror As Exception
            End Try

            Return (CheckTable & " Table = Created")
        End If


        Try
            ' Reopened after the Fill probe closed it, so the single ALTER below has an open
            ' connection.
            Cn.Open()
        Catch myerror As Exception
            Return (myerror.Message)
        End Try

        SqlMessage2 = CheckTable & " Table"

        For FieldIndex = 2 To UpPER
            ' Produces "ALTER TABLE Category ADD  CategoryName nvarchar(30) NULL".
            SqlCmd.CommandText = "ALTER TABLE " & CheckTable & " ADD " & TableSQLMessage(FieldIndex)
            Try
                SqlCmd.ExecuteNonQuery()
                ChangesMade = False
            Catch myerror As Exception
                ChangesMade = True
            End Try

            If ChangesMade = False Then
                SqlMessage2 = SqlMessage2 & vbCr & TableSQLMessage(FieldIndex) & " Field  Added "
            End If
            If ChangesMade = True Then
                'alter the field to confirm change.
                SqlCmd.CommandText = "ALTER TABLE " & CheckTable & " ALTER COLUMN " & AlterColumnText(TableSQLMessage(FieldIndex))
                Try
                    SqlCmd.ExecuteNonQuery()
                    ChangesMade = False
                Catch myerror As Exception
                    ChangesMade = True
                End Try
            End If
            Call DropConstraint(TableSQLMessage(FieldIndex), CheckTable, SqlCmd, SqlMessage2)
        Next

        Try
            Cn.Close()
        Catch myerror As Exception
        End Try


        ' Returns "Category Table = NO Changes" when CategoryName already existed and nothing was
        ' appended.
        If SqlMessage2 = CheckTable & " Table" Then
            SqlMessage2 = CheckTable & " Table = NO Changes"
        End If

        Return (SqlMessage2)
    End Function

    ''' <summary>
    ''' Follows the same sequence for PackingListPackagingType, whose only column besides AutoNumber
    ''' is PackagingType nvarchar(30).
    ''' </summary>
    Function CheckPackagingTypeTable() As String

        Dim UD As New ConnectionStrings
        Dim DBOwner(10) As String
        DBOwner = UD.ReadSQLDBOwnerConnectionStrings


        Dim Sqlstatement As New SqlClient.SqlDataAdapter()
        Dim ds As New DataSet()
        Dim Cn As SqlConnection
        Cn = New SqlConnection(DBOwner(1))
        Dim CheckTable As String
        CheckTable = "PackingListPackagingType"

        Dim SqlCmd As New SqlCommand(CheckTable, Cn)
        Dim SqlCmd2 As New SqlCommand(CheckTable, Cn)


        SqlCmd.Connection = Cn
        SqlCmd2.Connection = Cn

        SqlCmd.CommandText = "SELECT * FROM " & CheckTable
        Sqlstatement.SelectCommand = SqlCmd
        ds.Clear()
        Dim CheckTableNum As Long

        CheckTableNum = 0

        Dim SqlMessage2 As String
        Dim ChangesMade As Boolean
        SqlCmd2.CommandText = "CREATE TABLE WholeSale_Sql.dbo." & CheckTable & " (" & "AutoNumber int IDENTITY(1,1) NOT NULL PRIMARY KEY  , " & "PackagingType nvarchar(30) NULL ) "

        Dim TableSQLMessage As String()
        Dim UpPER As Integer
        TableSQLMessage = Split(SqlCmd2.CommandText(), ",")
        UpPER = TableSQLMessage.GetUpperBound(0)
        TableSQLMessage(0) += "," & TableSQLMessage(1)
        ' " PackagingType nvarchar(30) NULL ) " trims to 33 characters, so Mid keeps 32, "
        ' PackagingType nvarchar(30) NULL".
        TableSQLMessage(UpPER) = Mid(TableSQLMessage(UpPER), 1, Len(Trim(TableSQLMessage(UpPER))) - 1)

        If GlobalS.GetDatabaseSchema = True Then
            'make sure all of the fields are shown in the output.
            SqlMessage2 = TableSQLMessage(0)
            For FieldIndex = 2 To UpPER
                SqlMessage2 = SqlMessage2 & vbCr & TableSQLMessage(FieldIndex)
            Next
            Return SqlMessage2
        End If


        Try
            Sqlstatement.Fill(ds, CheckTable)
        Catch myerror As Exception
            If TypeOf myerror Is SqlException Then CheckTableNum = CType(myerror, SqlException).Number
            ' Error 208 is the only SQL error that leads to creation; any other error ends the
            ' function with its message.
            If CheckTableNum <> 208 Then Return myerror.Message
        End Try
        If CheckTableNum = 208 Then
            Try
                Cn.Open()
            Catch myerror As Exception
                Return (myerror.Message)
            End Try
            Try
                SqlCmd2.ExecuteNonQuery()
            Catch myerror As Exception
                Cn.Close()
                Return (myerror.Message)
            End Try
            Try
                Cn.Close()
            Catch myerror As Exception
            End Try

            Return (CheckTable & " Table = Created")
        End If


        Try
            Cn.Open()
        Catch myerror As Exception
            Return (myerror.Message)
        End Try

        SqlMessage2 = CheckTable & " Table"

        ' UpPER is 2, so only PackagingType is added or altered.
        For FieldIndex = 2 To UpPER
            SqlCmd.CommandText = "ALTER TABLE " & CheckTable & " ADD " & TableSQLMessage(FieldIndex)
            Try
                SqlCmd.ExecuteNonQuery()
                ChangesMade = False
            Catch myerror As Exception
                ChangesMade = True
            End Try

            If ChangesMade = False Then
                SqlMessage2 = SqlMessage2 & vbCr & TableSQLMessage(FieldIndex) & " Field  Added "
            End If
            If ChangesMade = True Then
                'alter the field to confirm change.
                SqlCmd.CommandText = "ALTER TABLE " & CheckTable & " ALTER COLUMN " & AlterColumnText(TableSQLMessage(FieldIndex))
                Try
                    SqlCmd.ExecuteNonQuery()
                    ChangesMade = False
                Catch myerror As Exception
                    ChangesMade = True
                End Try
            End If
            Call DropConstraint(TableSQLMessage(FieldIndex), CheckTable, SqlCmd, SqlMessage2)
        Next

        Try
            Cn.Close()
        Catch myerror As Exception
        End Try


        ' Unchanged label means the ADD failed and nothing else was appended.
        If SqlMessage2 = CheckTable & " Table" Then
            SqlMessage2 = CheckTable & " Table = NO Changes"
        End If

        Return (SqlMessage2)
    End Function

    ''' <summary>
    ''' Follows the same sequence for PackingListItemType, whose only column besides AutoNumber is
    ''' ItemType nvarchar(30).
    ''' </summary>
    Function CheckItemTypeTable() As String

        Dim UD As New ConnectionStrings
        Dim DBOwner(10) As String
        DBOwner = UD.ReadSQLDBOwnerConnectionStrings


        Dim Sqlstatement As New SqlClient.SqlDataAdapter()
        Dim ds As New DataSet()
        Dim Cn As SqlConnection
        Cn = New SqlConnection(DBOwner(1))
        Dim CheckTable As String
        CheckTable = "PackingListItemType"

        Dim SqlCmd As New SqlCommand(CheckTable, Cn)
        Dim SqlCmd2 As New SqlCommand(CheckTable, Cn)


        SqlCmd.Connection = Cn
        SqlCmd2.Connection = Cn

        SqlCmd.CommandText = "SELECT * FROM " & CheckTable
        Sqlstatement.SelectCommand = SqlCmd
        ds.Clear()
        Dim CheckTableNum As Long

        CheckTableNum = 0

        Dim SqlMessage2 As String
        Dim ChangesMade As Boolean
        SqlCmd2.CommandText = "CREATE TABLE WholeSale_Sql.dbo." & CheckTable & " (" & "AutoNumber int IDENTITY(1,1) NOT NULL PRIMARY KEY  , " & "ItemType nvarchar(30) NULL ) "

        Dim TableSQLMessage As String()
        Dim UpPER As Integer
        TableSQLMessage = Split(SqlCmd2.CommandText(), ",")
        UpPER = TableSQLMessage.GetUpperBound(0)
        TableSQLMessage(0) += "," & TableSQLMessage(1)
        ' " ItemType nvarchar(30) NULL ) " trims to 28 characters, so Mid keeps 27, " ItemType
        ' nvarchar(30) NULL".
        TableSQLMessage(UpPER) = Mid(TableSQLMessage(UpPER), 1, Len(Trim(TableSQLMessage(UpPER))) - 1)

        If GlobalS.GetDatabaseSchema = True Then
            'make sure all of the fields are shown in the output.
            SqlMessage2 = TableSQLMessage(0)
            For FieldIndex = 2 To UpPER
                SqlMessage2 = SqlMessage2 & vbCr & TableSQLMessage(FieldIndex)
            Next
            Return SqlMessage2
        End If


        Try
            Sqlstatement.Fill(ds, CheckTable)
        Catch myerror As Exception
            If TypeOf myerror Is SqlException Then CheckTableNum = CType(myerror, SqlException).Number
            If CheckTableNum <> 208 Then Return myerror.Message
        End Try
        If CheckTableNum = 208 Then
            Try
                Cn.Open()
            Catch myerror As Exception
                Return (myerror.Message)
            End Try
            Try
                ' On failure the connection is closed before the error text is returned.
                SqlCmd2.ExecuteNonQuery()
            Catch myerror As Exception
                Cn.Close()
                Return (myerror.Message)
            End Try
            Try
                Cn.Close()
            Catch myerror As Exception
            End Try

            Return (CheckTable & " Table = Created")
        End If


        Try
            Cn.Open()
        Catch myerror As Exception
            Return (myerror.Message)
        End Try

        SqlMessage2 = CheckTable & " Table"

        ' UpPER is 2, so only ItemType is added or altered.
        For FieldIndex = 2 To UpPER
            SqlCmd.CommandText = "ALTER TABLE " & CheckTable & " ADD " & TableSQLMessage(FieldIndex)
            Try
                SqlCmd.ExecuteNonQuery()
                ChangesMade = False
            Catch myerror As Exception
                ChangesMade = True
            End Try

            If ChangesMade = False Then
                SqlMessage2 = SqlMessage2 & vbCr & TableSQLMessage(FieldIndex) & " Field  Added "
            End If
            If ChangesMade = True Then
                'alter the field to confirm change.
                SqlCmd.CommandText = "ALTER TABLE " & CheckTable & " ALTER COLUMN " & AlterColumnText(TableSQLMessage(FieldIndex))
                Try
                    SqlCmd.ExecuteNonQuery()
                    ChangesMade = False
                Catch myerror As Exception
                    ChangesMade = True
                End Try
            End If
            ' Runs after ItemType's ADD or ALTER, with the same open command.
            Call DropConstraint(TableSQLMessage(FieldIndex), CheckTable, SqlCmd, SqlMessage2)
        Next

        Try
            Cn.Close()
        Catch myerror As Exception
        End Try


        If SqlMessage2 = CheckTable & " Table" Then
            SqlMessage2 = CheckTable & " Table = NO Changes"
        End If

        Return (SqlMessage2)
    End Function

    ''' <summary>
    ''' Follows the same sequence for the Units table, whose only column besides AutoNumber is Unit
    ''' nvarchar(20).
    ''' </summary>
    Function CheckUnitsTable() As String

        Dim UD As New ConnectionStrings
        Dim DBOwner(10) As String
        DBOwner = UD.ReadSQLDBOwnerConnectionStrings


        Dim Sqlstatement As New SqlClient.SqlDataAdapter()
        Dim ds As New DataSet()
        Dim Cn As SqlConnection
        Cn = New SqlConnection(DBOwner(1))
        Dim CheckTable As String
        CheckTable = "Units"

        Dim SqlCmd As New SqlCommand(CheckTable, Cn)
        Dim SqlCmd2 As New SqlCommand(CheckTable, Cn)


        SqlCmd.Connection = Cn
        SqlCmd2.Connection = Cn

        SqlCmd.CommandText = "SELECT * FROM " & CheckTable
        Sqlstatement.SelectCommand = SqlCmd
        ds.Clear()
        Dim CheckTableNum As Long

        CheckTableNum = 0

        Dim SqlMessage2 As String
        Dim ChangesMade As Boolean
        SqlCmd2.CommandText = "CREATE TABLE WholeSale_Sql.dbo." & CheckTable & " (" & "AutoNumber int IDENTITY(1,1) NOT NULL PRIMARY KEY  , " & "Unit nvarchar(20) NULL ) "

        Dim TableSQLMessage As String()
        Dim UpPER As Integer
        TableSQLMessage = Split(SqlCmd2.CommandText(), ",")
        UpPER = TableSQLMessage.GetUpperBound(0)
        TableSQLMessage(0) += "," & TableSQLMessage(1)
        ' " Unit nvarchar(20) NULL ) " trims to 24 characters, so Mid keeps 23, " Unit
        ' nvarchar(20) NULL".
        TableSQLMessage(UpPER) = Mid(TableSQLMessage(UpPER), 1, Len(Trim(TableSQLMessage(UpPER))) - 1)

        If GlobalS.GetDatabaseSchema = True Then
            'make sure all of the fields are shown in the output.
            SqlMessage2 = TableSQLMessage(0)
            For FieldIndex = 2 To UpPER
                SqlMessage2 = SqlMessage2 & vbCr & TableSQLMessage(FieldIndex)
            Next
            Return SqlMessage2
        End If


        Try
            Sqlstatement.Fill(ds, CheckTable)
        Catch myerror As Exception
            If TypeOf myerror Is SqlException Then CheckTableNum = CType(myerror, SqlException).Number
            ' Error 208 leads to creating Units; every other failure returns its message.
            If CheckTableNum <> 208 Then Return myerror.Message
        End Try
        If CheckTableNum = 208 Then
            Try
                Cn.Open()
            Catch myerror As Exception
                Return (myerror.Message)
            End Try
            Try
                SqlCmd2.ExecuteNonQuery()
            Catch myerror As Exception
                Cn.Close()
                Return (myerror.Message)
            End Try
            Try
                Cn.Close()
            Catch myerror As Exception
            End Try

            ' Creation returns immediately, so the Unit column is not revisited.
            Return (CheckTable & " Table = Created")
        End If


        Try
            Cn.Open()
        Catch myerror As Exception
            Return (myerror.Message)
        End Try

        SqlMessage2 = CheckTable & " Table"

        ' UpPER is 2, so only the Unit column is added or altered.
        For FieldIndex = 2 To UpPER
            SqlCmd.CommandText = "ALTER TABLE " & CheckTable & " ADD " & TableSQLMessage(FieldIndex)
            Try
                SqlCmd.ExecuteNonQuery()
                ChangesMade = False
            Catch myerror As Exception
                ChangesMade = True
            End Try

            If ChangesMade = False Then
                SqlMessage2 = SqlMessage2 & vbCr & TableSQLMessage(FieldIndex) & " Field  Added "
            End If
            If ChangesMade = True Then
                'alter the field to confirm change.
                SqlCmd.CommandText = "ALTER TABLE " & CheckTable & " ALTER COLUMN " & AlterColumnText(TableSQLMessage(FieldIndex))
                Try
                    SqlCmd.ExecuteNonQuery()
                    ChangesMade = False
                Catch myerror As Exception
                    ChangesMade = True
                End Try
            End If
            Call DropConstraint(TableSQLMessage(FieldIndex), CheckTable, SqlCmd, SqlMessage2)
        Next

        Try
            Cn.Close()
        Catch myerror As Exception
        End Try


        ' Returns "Units Table = NO Changes" when the ADD threw and nothing else was appended.
        If SqlMessage2 = CheckTable & " Table" Then
            SqlMessage2 = CheckTable & " Table = NO Changes"
        End If

        Return (SqlMessage2)
    End Function

End Class
End Namespace
