' Checks that five SQL Server tables exist with the expected columns, creating each table when it
' is missing and otherwise adding or re-declaring its columns one at a time. Each function writes
' a CREATE TABLE statement and splits it on commas into per-column pieces. Those pieces are reused
' three ways: for a schema text, for the create itself, and for one ALTER statement per column.
' Control runs in a fixed order: read the connection strings, probe the table with a SELECT
' through an adapter, then create on error 208, return any other error's message, or reconcile the
' columns when the probe succeeds. The class's GetDatabaseSchema switch turns every function into
' a report that never touches the database.
Option Strict Off
Option Explicit On

Imports System.Data.Sql
Imports System.Data.SqlClient

Namespace PRIDANIA
Partial Public Class UpgradeSQLTableFields


#Region "Operations and Process Signoff Table Fields"

    ''' <summary>
    ''' Checks OperationTemplate through connection string index 1. The result is one of: the column
    ''' list in schema mode, "OperationTemplate Table = Created", a header followed by the added
    ''' fields, "OperationTemplate Table = NO Changes", or an exception message.
    ''' </summary>
    Public Function CheckOperationTemplateTable() As String
        Dim SqlConnect As SqlConnection
        Dim SqlSelect As SqlCommand
        Dim SqlSelect2 As SqlCommand

        Dim cn As New ConnectionStrings
        Dim Connections(10) As String
        ' The returned array replaces the eleven-slot array declared just above, so only indexes
        ' the returned array actually holds can be read; this function reads index 1.
        Connections = cn.ReadSQLDBOwnerConnectionStrings
        Dim DeleteWorked As Boolean
        Dim TableName As String = "OperationTemplate"
        Dim SqlAdap As New SqlDataAdapter
        Dim SqlDS As New DataSet
        Dim ErrorNum As Long

        SqlConnect = New SqlConnection(Connections(1))

        ' The command text passed to these constructors is always replaced before either command
        ' runs. SqlSelect first serves as the adapter's SELECT probe and later carries each ALTER
        ' statement, while SqlSelect2 only ever holds the CREATE TABLE text.
        SqlSelect = New SqlCommand(TableName, SqlConnect)
        SqlSelect2 = New SqlCommand(TableName, SqlConnect)

        SqlSelect.Connection = SqlConnect
        SqlSelect2.Connection = SqlConnect

        SqlSelect.CommandText = "SELECT * FROM " & TableName
        SqlAdap.SelectCommand = SqlSelect

        SqlDS.Clear()
        ErrorNum = 0
        ' The CREATE names the WholeSale_Sql database outright, while the SELECT probe and the
        ' ALTER statements use the bare table name and so resolve in the connection's default
        ' database; they reach the same table only when connection string 1 opens that database.
        SqlSelect2.CommandText = "CREATE TABLE WholeSale_Sql.dbo." & TableName & " (" _
                                & "AutoNumber int IDENTITY(1,1) NOT NULL PRIMARY KEY  , " _
                                & "TemplateName nvarchar(30) NULL , " _
                                & "OperationName nvarchar(50) NULL , " _
                                & "ItemNum INT NOT NULL default 0 " _
                                & ") "
        Dim Response As String
        ' Splitting on every comma also cuts inside IDENTITY(1,1), giving five pieces here: 0 is
        ' "CREATE TABLE ... (AutoNumber int IDENTITY(1", 1 is "1) NOT NULL PRIMARY KEY  ", and 2
        ' to 4 are TemplateName, OperationName and ItemNum, each with a leading space. A
        ' definition holding its own comma would shift every index used below.
        Dim ColSplit() As String = SqlSelect2.CommandText.Split(",")
        ' The cleanup keeps Len(Trim(s)) - 1 characters of the untrimmed last piece; " ItemNum INT
        ' NOT NULL default 0 ) " has one space at each end, so it keeps all but the last three
        ' characters and loses exactly " ) ".
        Dim UpperBound As Integer = ColSplit.GetUpperBound(0)
        'Clean up last array item that has a field for union, join, or some option after last field.
        ColSplit(UpperBound) = Mid(ColSplit(UpperBound), 1, Len(Trim(ColSplit(UpperBound))) - 1)
        ' Rejoining pieces 0 and 1 restores "IDENTITY(1,1) NOT NULL PRIMARY KEY" for the schema
        ' text. Piece 1 stays in the array, but every loop starts at 2, so the key column is never
        ' sent to ADD or ALTER.
        ColSplit(0) = ColSplit(0) & "," & ColSplit(1)

        ' ItemNum is piece 4 and also the last piece, so this overwrites the cleaned text with a
        ' definition whose default constraint has a fixed name. The CREATE statement still uses
        ' the unnamed default, so only a column added through ADD gets the named constraint.
        ColSplit(4) = " ItemNum int NOT NULL CONSTRAINT ItemNum DEFAULT (0)"

        ' Nothing is queried in this mode. The result is piece 0 and then pieces 2 to the end, one
        ' per vbCr-separated line: the key line, TemplateName, OperationName and the constrained
        ' ItemNum line.
        If GetDatabaseSchema = True Then
            Response = ColSplit(0)
            For i As Integer = 2 To UpperBound Step 1
                Response = Response & vbCr & ColSplit(i)
            Next
            Return Response
        End If

        Try
            ' The SELECT only probes whether the table exists. Fill opens the closed connection
            ' itself and closes it again, which is why each later path calls Open explicitly.
            SqlAdap.Fill(SqlDS, TableName)
        Catch ex As Exception
            ' A failure that is not an SqlException leaves ErrorNum at 0, so it also ends the
            ' method with its message.
            If TypeOf ex Is SqlException Then ErrorNum = CType(ex, SqlException).Number
            If ErrorNum <> 208 Then Return ex.Message
        End Try

        ' 208 is SQL Server's invalid object name error, read here as the table not existing yet.
        ' Any other number has returned its message; none goes on to the ADD/ALTER path.
        If ErrorNum = 208 Then
            Try
                ' Response is set only on failure here, and the GoTo carries that exception
                ' message out through OutOfHere.
                SqlConnect.Open()
            Catch ex As Exception
                Response = ex.Message
                GoTo OutOfHere
            End Try
            Try
                SqlSelect2.ExecuteNonQuery()
            Catch ex As Exception
                ' The CREATE failed after a successful Open, so the connection is closed before
                ' the message becomes the result.
                SqlConnect.Close()
                Response = ex.Message
                GoTo OutOfHere
            End Try
            Try
                ' Errors from Close are swallowed so a table that was created is still reported as
                ' created.
                SqlConnect.Close()
            Catch ex As Exception

            End Try
            Return TableName & " Table = Created"
        End If

        Try
            ' This point is reached only when Fill succeeded and the table exists. From here each
            ' column is reconciled with its own statement on this open connection.
            SqlConnect.Open()
        Catch ex As Exception
            Response = ex.Message
            GoTo OutOfHere
        End Try

        ' Response starts as a bare header so the end of the method can tell whether anything was
        ' appended.
        Response = TableName & " Table"
        For i As Integer = 2 To UpperBound Step 1
            ' ADD is tried first for each column and can succeed only when the table lacks that
            ' column; SQL Server fills existing rows from a NOT NULL column's default. Any error,
            ' including the column already being present, leads to the ALTER COLUMN branch.
            SqlSelect.CommandText = "ALTER TABLE " & TableName & " ADD " & ColSplit(i)
            Try
                SqlSelect.ExecuteNonQuery()
                ' DeleteWorked is False after a statement succeeds and True after it fails.
                DeleteWorked = False
            Catch ex As Exception
                DeleteWorked = True
            End Try

            If DeleteWorked = False Then
                ' Only successful ADDs are reported, e.g. vbCr & " TemplateName nvarchar(30) NULL"
                ' & " Field  Added ". ALTER COLUMN outcomes add nothing to Response.
                Response &= vbCr & ColSplit(i) & " Field  Added "
            End If

            If DeleteWorked = True Then
                ' The existing column is re-declared with the text AlterColumnText builds from the
                ' piece. A failure is caught, and the loop still moves on to the next column.
                SqlSelect.CommandText = "ALTER TABLE " & TableName & " ALTER COLUMN " & AlterColumnText(ColSplit(i))
                Try
                    SqlSelect.ExecuteNonQuery()
                    DeleteWorked = False
                Catch ex As Exception
                    DeleteWorked = True
                End Try
            End If
            ' DropConstraint runs for every column, whatever ADD or ALTER did, and receives the
            ' same open command and the running Response.
            DropConstraint(ColSplit(i), TableName, SqlSelect, Response)
            'Need to check to see if it is the proper type
        Next
        Try
            ' Closing is best-effort, so a failure here does not replace the collected result.
            SqlConnect.Close()
        Catch ex As Exception

        End Try
        ' If the text still equals the header, for instance because every ADD failed on existing
        ' columns, the result reads "OperationTemplate Table = NO Changes".
        If Response = TableName & " Table" Then
            Response = TableName & " Table = NO Changes"
        End If
        Return Response

' Shared exit for failures of Open and CREATE; Response here holds the exception's message.
OutOfHere:
        Return Response
    End Function


    ''' <summary>
    ''' Runs the same check for WorkOrderTemplate through connection string index 3, creating the
    ''' table in the Assembly_Sql database when the probe reports it missing.
    ''' </summary>
    Public Function CheckWorkOrderTemplateTable() As String
        Dim SqlConnect As SqlConnection
        Dim SqlSelect As SqlCommand
        Dim SqlSelect2 As SqlCommand

        Dim cn As New ConnectionStrings
        Dim Connections(10) As String
        Connections = cn.ReadSQLDBOwnerConnectionStrings
        Dim DeleteWorked As Boolean
        Dim TableName As String = "WorkOrderTemplate"
        Dim SqlAdap As New SqlDataAdapter
        Dim SqlDS As New DataSet
        Dim ErrorNum As Long

        ' Unlike the other checks, this one reads index 3, so its probe, create and ALTERs all run
        ' on that connection.
        SqlConnect = New SqlConnection(Connections(3))

        SqlSelect = New SqlCommand(TableName, SqlConnect)
        SqlSelect2 = New SqlCommand(TableName, SqlConnect)

        SqlSelect.Connection = SqlConnect
        SqlSelect2.Connection = SqlConnect

        SqlSelect.CommandText = "SELECT * FROM " & TableName
        SqlAdap.SelectCommand = SqlSelect

        SqlDS.Clear()
        ErrorNum = 0
        ' The split yields twelve pieces: 0 and 1 are the halves of the key definition, and 2 to
        ' 11 are TemplateName through AccountNum in the order written, so Qty is piece 5 and
        ' OffsetDays piece 6.
        SqlSelect2.CommandText = "CREATE TABLE Assembly_Sql.dbo." & TableName & " (" _
                                & "AutoNumber int IDENTITY(1,1) NOT NULL PRIMARY KEY  , " _
                                & "TemplateName nvarchar(30) NULL , " _
                                & "AssemblyNumber nvarchar(25) NULL , " _
                                & "AssemblyName nvarchar(100) NULL , " _
                                & "Qty INT NOT NULL default 0 , " _
                                & "OffsetDays INT NOT NULL default 0 , " _
                                & "SubLevel BIT NOT NULL default 0 , " _
                                & "IsPiecePart BIT NOT NULL default 0 , " _
                                & "DropShip BIT NOT NULL default 0 , " _
                                & "CostCode nvarchar(20) NULL , " _
                                & "AccountNum nvarchar(20) NULL " _
                                & ") "
        Dim Response As String
        Dim ColSplit() As String = SqlSelect2.CommandText.Split(",")
        Dim UpperBound As Integer = ColSplit.GetUpperBound(0)
        'Clean up last array item that has a field for union, join, or some option after last field.
        ColSplit(UpperBound) = Mid(ColSplit(UpperBound), 1, Len(Trim(ColSplit(UpperBound))) - 1)
        ' The cleanup has already cut the closing " ) " from piece 11, leaving " AccountNum
        ' nvarchar(20) NULL"; rejoining pieces 0 and 1 works as in the other checks.
        ColSplit(0) = ColSplit(0) & "," & ColSplit(1)

        ' Only the two INT columns get named default constraints. The BIT columns keep the unnamed
        ' default 0 from the CREATE text when they are added.
        ColSplit(5) = " Qty int NOT NULL CONSTRAINT Qty DEFAULT (0)"
        ColSplit(6) = " OffsetDays int NOT NULL CONSTRAINT OffsetDays DEFAULT (0)"

        ' Schema mode here yields the key line followed by ten column lines.
        If GetDatabaseSchema = True Then
            Response = ColSplit(0)
            For i As Integer = 2 To UpperBound Step 1
                Response = Response & vbCr & ColSplit(i)
            Next
            Return Response
        End If

        Try
            SqlAdap.Fill(SqlDS, TableName)
        Catch ex As Exception
            If TypeOf ex Is SqlException Then ErrorNum = CType(ex, SqlException).Number
            ' Any failure other than 208 ends the method with the raw exception message, so a
            ' caller gets either a status line or that message.
            If ErrorNum <> 208 Then Return ex.Message
        End Try

        If ErrorNum = 208 Then
            Try
                SqlConnect.Open()
            Catch ex As Exception
                Response = ex.Message
                GoTo OutOfHere
            End Try
            Try
                ' Creation runs the full original statement, not the substituted pieces, so Qty
                ' and OffsetDays in a freshly created table have unnamed defaults.
                SqlSelect2.ExecuteNonQuery()
            Catch ex As Exception
                SqlConnect.Close()
                Response = ex.Message
                GoTo OutOfHere
            End Try
            Try
                SqlConnect.Close()
            Catch ex As Exception

            End Try
            ' Returning here skips the column loop, because the new table already has every column
            ' in the statement.
            Return TableName & " Table = Created"
        End If

        Try
            SqlConnect.Open()
        Catch ex As Exception
            Response = ex.Message
            GoTo OutOfHere
        End Try

        Response = TableName & " Table"
        ' Ten rounds run here, for pieces 2 to 11; each column has its own statement, so one
        ' failing column never stops the others.
        For i As Integer = 2 To UpperBound Step 1
            SqlSelect.CommandText = "ALTER TABLE " & TableName & " ADD " & ColSplit(i)
            Try
                SqlSelect.ExecuteNonQuery()
                DeleteWorked = False
            Catch ex As Exception
                DeleteWorked = True
            End Try

            If DeleteWorked = False Then
                ' Appended lines keep each piece's leading space, so every report line begins with
                ' a space before the column name.
                Response &= vbCr & ColSplit(i) & " Field  Added "
            End If

            If DeleteWorked = True Then
                ' The ALTER COLUMN outcome is recorded in DeleteWorked, but nothing after this
                ' point reads it.
                SqlSelect.CommandText = "ALTER TABLE " & TableName & " ALTER COLUMN " & AlterColumnText(ColSplit(i))
                Try
                    SqlSelect.ExecuteNonQuery()
                    DeleteWorked = False
                Catch ex As Exception
                    DeleteWorked = True
                End Try
            End If
            ' DropConstraint is also called for columns that have no named constraint in this
            ' table, such as the BIT and nvarchar ones.
            DropConstraint(ColSplit(i), TableName, SqlSelect, Response)
            'Need to check to see if it is the proper type
        Next
        Try
            SqlConnect.Close()
        Catch ex As Exception

        End Try
        ' The header comparison is exact, so any text appended to Response, by a successful ADD or
        ' inside DropConstraint, prevents the NO Changes result.
        If Response = TableName & " Table" Then
            Response = TableName & " Table = NO Changes"
        End If
        Return Response

' Open and CREATE failures land here with Response holding the exception message.
OutOfHere:
        Return Response
    End Function


    ''' <summary>
    ''' Checks ProcessSignoffTemplate through connection string index 1, mirroring
    ''' OperationTemplate, with ProcessSignoffName in place of OperationName.
    ''' </summary>
    Public Function CheckProcessSignoffTemplateTable() As String
        Dim SqlConnect As SqlConnection
        Dim SqlSelect As SqlCommand
        Dim SqlSelect2 As SqlCommand

        Dim cn As New ConnectionStrings
        Dim Connections(10) As String
        Connections = cn.ReadSQLDBOwnerConnectionStrings
        Dim DeleteWorked As Boolean
        Dim TableName As String = "ProcessSignoffTemplate"
        Dim SqlAdap As New SqlDataAdapter
        Dim SqlDS As New DataSet
        Dim ErrorNum As Long

        ' This check shares index 1 with OperationTemplate and ProcessSignoff, and all three
        ' create their tables in WholeSale_Sql.
        SqlConnect = New SqlConnection(Connections(1))

        SqlSelect = New SqlCommand(TableName, SqlConnect)
        SqlSelect2 = New SqlCommand(TableName, SqlConnect)

        SqlSelect.Connection = SqlConnect
        SqlSelect2.Connection = SqlConnect

        SqlSelect.CommandText = "SELECT * FROM " & TableName
        SqlAdap.SelectCommand = SqlSelect

        SqlDS.Clear()
        ErrorNum = 0
        ' The split gives the same five-piece layout as OperationTemplate: two key halves,
        ' TemplateName, ProcessSignoffName, and ItemNum at index 4.
        SqlSelect2.CommandText = "CREATE TABLE WholeSale_Sql.dbo." & TableName & " (" _
                                & "AutoNumber int IDENTITY(1,1) NOT NULL PRIMARY KEY  , " _
                                & "TemplateName nvarchar(30) NULL , " _
                                & "ProcessSignoffName nvarchar(50) NULL , " _
                                & "ItemNum INT NOT NULL default 0 " _
                                & ") "
        Dim Response As String
        Dim ColSplit() As String = SqlSelect2.CommandText.Split(",")
        Dim UpperBound As Integer = ColSplit.GetUpperBound(0)
        'Clean up last array item that has a field for union, join, or some option after last field.
        ColSplit(UpperBound) = Mid(ColSplit(UpperBound), 1, Len(Trim(ColSplit(UpperBound))) - 1)
        ColSplit(0) = ColSplit(0) & "," & ColSplit(1)

        ' ItemNum is the last piece, so this replacement also discards the cleaned text produced
        ' just above.
        ColSplit(4) = " ItemNum int NOT NULL CONSTRAINT ItemNum DEFAULT (0)"

        ' The schema report lists the key line and three column lines.
        If GetDatabaseSchema = True Then
            Response = ColSplit(0)
            For i As Integer = 2 To UpperBound Step 1
                Response = Response & vbCr & ColSplit(i)
            Next
            Return Response
        End If

        Try
            SqlAdap.Fill(SqlDS, TableName)
        Catch ex As Exception
            If TypeOf ex Is SqlException Then ErrorNum = CType(ex, SqlException).Number
            ' A successful Fill leaves ErrorNum at 0, so neither the early return nor the create
            ' branch runs, and control falls through to the ALTER path.
            If ErrorNum <> 208 Then Return ex.Message
        End Try

        If ErrorNum = 208 Then
            Try
                SqlConnect.Open()
            Catch ex As Exception
                Response = ex.Message
                GoTo OutOfHere
            End Try
            Try
                ' Only this CREATE runs on the missing-table path; no ALTER follows it.
                SqlSelect2.ExecuteNonQuery()
            Catch ex As Exception
                SqlConnect.Close()
                Response = ex.Message
                GoTo OutOfHere
            End Try
            Try
                SqlConnect.Close()
            Catch ex As Exception

            End Try
            Return TableName & " Table = Created"
        End If

        Try
            SqlConnect.Open()
        Catch ex As Exception
            Response = ex.Message
            GoTo OutOfHere
        End Try

        Response = TableName & " Table"
        ' Three rounds run, for TemplateName, ProcessSignoffName and the constrained ItemNum.
        For i As Integer = 2 To UpperBound Step 1
            SqlSelect.CommandText = "ALTER TABLE " & TableName & " ADD " & ColSplit(i)
            Try
                SqlSelect.ExecuteNonQuery()
                DeleteWorked = False
            Catch ex As Exception
                DeleteWorked = True
            End Try

            If DeleteWorked = False Then
                ' A header plus one line per added field is the only form of report the loop
                ' produces.
                Response &= vbCr & ColSplit(i) & " Field  Added "
            End If

            If DeleteWorked = True Then
                SqlSelect.CommandText = "ALTER TABLE " & TableName & " ALTER COLUMN " & AlterColumnText(ColSplit(i))
                Try
                    SqlSelect.ExecuteNonQuery()
                    DeleteWorked = False
                Catch ex As Exception
                    DeleteWorked = True
                End Try
            End If
            ' The constraint step follows every column, whether its ADD succeeded or not.
            DropConstraint(ColSplit(i), TableName, SqlSelect, Response)
            'Need to check to see if it is the proper type
        Next
        Try
            SqlConnect.Close()
        Catch ex As Exception

        End Try
        ' Falls back to the NO Changes text only when the header was left untouched.
        If Response = TableName & " Table" Then
            Response = TableName & " Table = NO Changes"
        End If
        Return Response

OutOfHere:
        Return Response
    End Function


    ''' <summary>
    ''' Checks ProcessSignoff, which holds just the key and one name column, through connection
    ''' string index 1.
    ''' </summary>
    Public Function CheckProcessSignoffTable() As String
        Dim SqlConnect As SqlConnection
        Dim SqlSelect As SqlCommand
        Dim SqlSelect2 As SqlCommand

        Dim cn As New ConnectionStrings
        Dim Connections(10) As String
        Connections = cn.ReadSQLDBOwnerConnectionStrings
        Dim DeleteWorked As Boolean
        Dim TableName As String = "ProcessSignoff"
        Dim SqlAdap As New SqlDataAdapter
        Dim SqlDS As New DataSet
        Dim ErrorNum As Long

        SqlConnect = New SqlConnection(Connections(1))

        SqlSelect = New SqlCommand(TableName, SqlConnect)
        SqlSelect2 = New SqlCommand(TableName, SqlConnect)

        SqlSelect.Connection = SqlConnect
        SqlSelect2.Connection = SqlConnect

        SqlSelect.CommandText = "SELECT * FROM " & TableName
        SqlAdap.SelectCommand = SqlSelect

        SqlDS.Clear()
        ErrorNum = 0
        ' The split gives three pieces: two key halves and ProcessSignoffName. After the cleanup,
        ' piece 2 is " ProcessSignoffName nvarchar(50) NULL", so UpperBound is 2 and every loop
        ' below runs once.
        SqlSelect2.CommandText = "CREATE TABLE WholeSale_Sql.dbo." & TableName & " (" _
                                & "AutoNumber int IDENTITY(1,1) NOT NULL PRIMARY KEY  , " _
                                & "ProcessSignoffName nvarchar(50) NULL " _
                                & ") "
        Dim Response As String
        Dim ColSplit() As String = SqlSelect2.CommandText.Split(",")
        Dim UpperBound As Integer = ColSplit.GetUpperBound(0)
        'Clean up last array item that has a field for union, join, or some option after last field.
        ColSplit(UpperBound) = Mid(ColSplit(UpperBound), 1, Len(Trim(ColSplit(UpperBound))) - 1)
        ' No piece is substituted in this table, so the ADD path sends the same column definition
        ' the CREATE uses.
        ColSplit(0) = ColSplit(0) & "," & ColSplit(1)

        ' In schema mode this returns two lines: the key definition and the name column.
        If GetDatabaseSchema = True Then
            Response = ColSplit(0)
            For i As Integer = 2 To UpperBound Step 1
                Response = Response & vbCr & ColSplit(i)
            Next
            Return Response
        End If

        Try
            SqlAdap.Fill(SqlDS, TableName)
        Catch ex As Exception
            If TypeOf ex Is SqlException Then ErrorNum = CType(ex, SqlException).Number
            ' The table is created only on error 208; every other probe failure returns its
            ' message.
            If ErrorNum <> 208 Then Return ex.Message
        End Try

        If ErrorNum = 208 Then
            Try
                SqlConnect.Open()
            Catch ex As Exception
                Response = ex.Message
                GoTo OutOfHere
            End Try
            Try
                SqlSelect2.ExecuteNonQuery()
            Catch ex As Exception
                SqlConnect.Close()
                Response = ex.Message
                GoTo OutOfHere
            End Try
            Try
                SqlConnect.Close()
            Catch ex As Exception

            End Try
            ' A created table is reported at once, without the column loop.
            Return TableName & " Table = Created"
        End If

        Try
            SqlConnect.Open()
        Catch ex As Exception
            Response = ex.Message
            GoTo OutOfHere
        End Try

        Response = TableName & " Table"
        ' The single round tries to ADD ProcessSignoffName and, if that fails, re-declares it
        ' through AlterColumnText.
        For i As Integer = 2 To UpperBound Step 1
            SqlSelect.CommandText = "ALTER TABLE " & TableName & " ADD " & ColSplit(i)
            Try
                SqlSelect.ExecuteNonQuery()
                DeleteWorked = False
            Catch ex As Exception
                DeleteWorked = True
            End Try

            If DeleteWorked = False Then
                Response &= vbCr & ColSplit(i) & " Field  Added "
            End If

            If DeleteWorked = True Then
                SqlSelect.CommandText = "ALTER TABLE " & TableName & " ALTER COLUMN " & AlterColumnText(ColSplit(i))
                Try
                    SqlSelect.ExecuteNonQuery()
                    DeleteWorked = False
                Catch ex As Exception
                    DeleteWorked = True
                End Try
            End If
            ' DropConstraint still receives this column, although no named constraint is defined
            ' for it here.
            DropConstraint(ColSplit(i), TableName, SqlSelect, Response)
            'Need to check to see if it is the proper type
        Next
        Try
            SqlConnect.Close()
        Catch ex As Exception

        End Try
        ' With one column, NO Changes means its ADD failed and Response was otherwise left
        ' unchanged.
        If Response = TableName & " Table" Then
            Response = TableName & " Table = NO Changes"
        End If
        Return Response

OutOfHere:
        Return Response
    End Function

#End Region

#Region "CartConfig Table"


    ''' <summary>
    ''' Checks CartConfig through connection string index 2, creating it in the
    ''' WholeSaleRequisitions_Sql database when the probe reports it missing.
    ''' </summary>
    Public Function CheckCartConfigTable() As String
        Dim SqlConnect As SqlConnection
        Dim SqlSelect As SqlCommand
        Dim SqlSelect2 As SqlCommand

        Dim cn As New ConnectionStrings
        Dim Connections(10) As String
        Connections = cn.ReadSQLDBOwnerConnectionStrings
        Dim DeleteWorked As Boolean
        Dim TableName As String = "CartConfig"
        Dim SqlAdap As New SqlDataAdapter
        Dim SqlDS As New DataSet
        Dim ErrorNum As Long

        ' Index 2 is read only by this check.
        SqlConnect = New SqlConnection(Connections(2))

        SqlSelect = New SqlCommand(TableName, SqlConnect)
        SqlSelect2 = New SqlCommand(TableName, SqlConnect)

        SqlSelect.Connection = SqlConnect
        SqlSelect2.Connection = SqlConnect

        SqlSelect.CommandText = "SELECT * FROM " & TableName
        SqlAdap.SelectCommand = SqlSelect

        SqlDS.Clear()
        ErrorNum = 0
        ' The split gives 25 pieces: 0 and 1 are the key halves, 2 is UsePassword, 20
        ' SalesTaxPercent, 21 CartDisplays and 24 CheckBackOrderQty. The SearchByDescription line
        ' ends in "," with no space, so piece 15 begins directly with "SearchByCategory"; the ADD
        ' text already ends in a space, so that statement is still well formed.
        SqlSelect2.CommandText = "CREATE TABLE WholeSaleRequisitions_Sql.dbo." & TableName & " (" _
                                & "AutoNumber int IDENTITY(1,1) NOT NULL PRIMARY KEY  , " _
                                & "UsePassword BIT NOT NULL default 0 , " _
                                & "EmailPending BIT NOT NULL default 0 , " _
                                & "EmailAddr nvarchar(50) NULL , " _
                                & "StartAtLogin BIT NOT NULL default 0 , " _
                                & "HasSize BIT NOT NULL default 0 , " _
                                & "HasColor BIT NOT NULL default 0 , " _
                                & "HasStyle BIT NOT NULL default 0 , " _
                                & "IncludeCost BIT NOT NULL default 0 , " _
                                & "IncludePrice BIT NOT NULL default 0 , " _
                                & "IncludeExtDescription BIT NOT NULL default 0 , " _
                                & "SearchByManfPartNum BIT NOT NULL default 0 , " _
                                & "SearchByStockNum BIT NOT NULL default 0 , " _
                                & "SearchByDescription BIT NOT NULL default 0 ," _
                                & "SearchByCategory BIT NOT NULL default 0 , " _
                                & "SearchBySupplierNum BIT NOT NULL default 0 , " _
                                & "SearchBySupplierName  BIT NOT NULL default 0 , " _
                                & "SearchByProductID BIT NOT NULL default 0 , " _
                                & "UseSalesTax BIT NOT NULL default 0 , " _
                                & "SalesTaxPercent float NOT NULL default 0 , " _
                                & "CartDisplays INT NOT NULL default 0 , " _
                                & "IncludeQtyInStock  BIT NOT NULL default 0 , " _
                                & "EmailAddr2 nvarchar(50) NULL , " _
                                & "CheckBackOrderQty BIT NOT NULL default 0 " _
                                & ") "
        Dim Response As String
        Dim ColSplit() As String = SqlSelect2.CommandText.Split(",")
        Dim UpperBound As Integer = ColSplit.GetUpperBound(0)
        'Clean up last array item that has a field for union, join, or some option after last field.
        ColSplit(UpperBound) = Mid(ColSplit(UpperBound), 1, Len(Trim(ColSplit(UpperBound))) - 1)
        ' After rejoining, piece 24 has lost its closing " ) " and reads " CheckBackOrderQty BIT
        ' NOT NULL default 0".
        ColSplit(0) = ColSplit(0) & "," & ColSplit(1)
        ' SalesTaxPercent and CartDisplays are the only NOT NULL columns that are not BIT, and
        ' they are the only ones given named default constraints here.
        ColSplit(20) = " SalesTaxPercent float NOT NULL CONSTRAINT SalesTaxPercent DEFAULT (0)"
        ColSplit(21) = " CartDisplays int NOT NULL CONSTRAINT CartDisplays DEFAULT (0)"
        ' The schema report here runs to 24 lines: the key line and 23 columns.
        If GetDatabaseSchema = True Then
            Response = ColSplit(0)
            For i As Integer = 2 To UpperBound Step 1
                Response = Response & vbCr & ColSplit(i)
            Next
            Return Response
        End If

        Try
            SqlAdap.Fill(SqlDS, TableName)
        Catch ex As Exception
            If TypeOf ex Is SqlException Then ErrorNum = CType(ex, SqlException).Number
            ' A non-208 SqlException and any other exception both end here with the exception's
            ' message.
            If ErrorNum <> 208 Then Return ex.Message
        End Try

        If ErrorNum = 208 Then
            Try
                SqlConnect.Open()
            Catch ex As Exception
                Response = ex.Message
                GoTo OutOfHere
            End Try
            Try
                ' The created table gets every column from the original statement, including the
                ' unnamed defaults on SalesTaxPercent and CartDisplays.
                SqlSelect2.ExecuteNonQuery()
            Catch ex As Exception
                SqlConnect.Close()
                Response = ex.Message
                GoTo OutOfHere
            End Try
            Try
                SqlConnect.Close()
            Catch ex As Exception

            End Try
            ' Returning here skips the 23 ALTER rounds, since the table was built complete.
            Return TableName & " Table = Created"
        End If

        Try
            SqlConnect.Open()
        Catch ex As Exception
            Response = ex.Message
            GoTo OutOfHere
        End Try

        Response = TableName & " Table"
        ' The loop covers pieces 2 to 24, so a table missing several columns gets each one added
        ' and reported separately.
        For i As Integer = 2 To UpperBound Step 1
            SqlSelect.CommandText = "ALTER TABLE " & TableName & " ADD " & ColSplit(i)
            Try
                SqlSelect.ExecuteNonQuery()
                DeleteWorked = False
            Catch ex As Exception
                DeleteWorked = True
            End Try

            If DeleteWorked = False Then
                ' Each added column adds one vbCr-separated line, so adding two, e.g. EmailAddr2
                ' and CheckBackOrderQty, yields the header plus two lines.
                Response &= vbCr & ColSplit(i) & " Field  Added "
            End If

            If DeleteWorked = True Then
                SqlSelect.CommandText = "ALTER TABLE " & TableName & " ALTER COLUMN " & AlterColumnText(ColSplit(i))
                Try
                    SqlSelect.ExecuteNonQuery()
                    DeleteWorked = False
                Catch ex As Exception
                    DeleteWorked = True
                End Try
            End If
            ' DropConstraint receives every one of the 23 pieces in order, including the two with
            ' named constraints.
            DropConstraint(ColSplit(i), TableName, SqlSelect, Response)
            'Need to check to see if it is the proper type
        Next
        Try
            SqlConnect.Close()
        Catch ex As Exception

        End Try
        ' An existing CartConfig that already has all 23 columns, and whose Response is otherwise
        ' untouched, reports "CartConfig Table = NO Changes".
        If Response = TableName & " Table" Then
            Response = TableName & " Table = NO Changes"
        End If
        Return Response

OutOfHere:
        ' Reached only through the GoTo statements, after a failure of Open or CREATE.
        Return Response
    End Function


#End Region
End Class
End Namespace
