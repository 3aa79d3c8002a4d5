Option Strict Off
Option Explicit On
Imports System
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports VB = Microsoft.VisualBasic
Imports VB6 = Microsoft.VisualBasic.Compatibility
Namespace PRIDANIA
Partial Public Class UpgradeSQLTableFields
    '
    'This Class checks the Level Master table to see that all of the fields exist
    'If they do then the don't get changed
    Public Function CheckLevelMasterTable() As String

        ' Returns a vbCr-separated report: the table name line, then one line per added column, or
        ' else a single status or error message. When GetDatabaseSchema is True it returns the
        ' column definitions instead and never touches the database.
        Dim SQLConnection As SqlConnection
        'New ADO Code
        Dim sa As SqlClient.SqlCommand
        Dim saC As SqlClient.SqlCommand

        Dim lErrNum As Long
        Dim DS As DataSet
        Dim DA As SqlClient.SqlDataAdapter
        'Get the database connection string
        Dim cConnect As ConnectionStrings = New ConnectionStrings
        Dim cConnection(10) As String
        ' The array declared above is replaced by the returned one, and only element 3 is used as
        ' the connection string.
        cConnection = cConnect.ReadSQLDBOwnerConnectionStrings
        Dim GoodResult As Boolean
        ' Open the Recordsource with a Select Statment
        Dim TableName As String = "LevelMaster"
        DA = New SqlClient.SqlDataAdapter

        Dim ColMaxRows As Integer

        ' Fill the dataset
        DS = New DataSet
        SQLConnection = New System.Data.SqlClient.SqlConnection(cConnection(3))
        ' One connection serves both commands. sa first runs the SELECT probe and is later reused
        ' for every ALTER statement.
        sa = New SqlClient.SqlCommand(TableName, SQLConnection)
        saC = New SqlClient.SqlCommand(TableName, SQLConnection)
        sa.Connection = SQLConnection
        saC.Connection = SQLConnection

        sa.CommandText = "SELECT * FROM " & TableName
        DA.SelectCommand = sa
        DS.Clear()
        lErrNum = 0

        ' This text is the only source of the column list. It is split on commas below, so a
        ' column definition must not contain a comma, or it would be cut in two. IDENTITY(1,1) is
        ' the one place that does, and it is handled after the split.
        saC.CommandText = "CREATE TABLE Assembly_Sql.dbo.LevelMaster (AutoNumber int IDENTITY(1,1) NOT NULL PRIMARY KEY  " &
            ", L0 nvarchar(25) NULL " &
            ", L1 nvarchar(25) NULL " &
            ", L2 nvarchar(25) NULL " &
            ", L3 nvarchar(25) NULL " &
            ", L4 nvarchar(25) NULL " &
            ", L5 nvarchar(25) NULL " &
            ", L6 nvarchar(25) NULL " &
            ", L7 nvarchar(25) NULL " &
            ", L8 nvarchar(25) NULL " &
            ", L9 nvarchar(25) NULL " &
            ", L10 nvarchar(25) NULL " &
            ", L11 nvarchar(25) NULL " &
            ", L12 nvarchar(25) NULL " &
            ", L13 nvarchar(25) NULL " &
            ", L14 nvarchar(25) NULL " &
            ", L15 nvarchar(25) NULL " &
            ", L16 nvarchar(25) NULL " &
            ", L17 nvarchar(25) NULL " &
            ", L18 nvarchar(25) NULL " &
            ", L19 nvarchar(25) NULL " &
            ", L20 nvarchar(25) NULL " &
            ") "

        Dim sSQL As String = saC.CommandText
        Dim ColumnLine() As String
        Dim I As Integer
        ' For this table the split gives 23 pieces. Piece 0 ends in "IDENTITY(1", piece 1 is "1)
        ' NOT NULL PRIMARY KEY", and pieces 2 to 22 are L0 to L20, each with a leading space.
        ColumnLine = sSQL.Split(New Char() {","c})
        ColMaxRows = ColumnLine.GetUpperBound(0)
        ' Strips the closing parenthesis from the last piece. Example: " L20 nvarchar(25) NULL ) "
        ' trims to 23 characters, so the first 22 characters of the untrimmed text are kept,
        ' giving " L20 nvarchar(25) NULL". This relies on exactly one leading space and a closing
        ' ") ".
        ColumnLine(ColMaxRows) = VB.Mid(ColumnLine(ColMaxRows), 1, VB.Len(VB.Trim(ColumnLine(ColMaxRows))) - 1)
        ' Pieces 0 and 1 are joined so the key column shows as one line in the schema listing.
        ' They are never sent as ALTER statements, which is why every loop starts at 2.
        ColumnLine(0) = ColumnLine(0) & "," & ColumnLine(1)
        'See if we just need to get the names
        If GetDatabaseSchema = True Then
            CheckLevelMasterTable = ColumnLine(0)
            For I = 2 To ColMaxRows
                CheckLevelMasterTable = CheckLevelMasterTable & vbCr & ColumnLine(I)
            Next I
            Exit Function
        End If
        Try
            ' Fill opens and closes the connection itself. Here it only probes whether the table
            ' exists, and the rows it loads are not used.
            DA.Fill(DS, TableName)
        Catch ex As Exception
            ' 208 is the SQL Server "invalid object name" error, meaning the table does not exist.
            ' Any other error returns its message.
            If TypeOf ex Is System.Data.SqlClient.SqlException Then lErrNum = CType(ex, System.Data.SqlClient.SqlException).Number
            If lErrNum <> 208 Then Return ex.Message
        End Try
        'If we have an error then it is not created
        If lErrNum = 208 Then
            Try
                SQLConnection.Open()
            Catch ex As Exception
                CheckLevelMasterTable = ex.Message
                Exit Function
            End Try
            Try
                ' The new table is built from the full CREATE TABLE text, so the function returns
                ' right after without running the column pass. The CREATE names Assembly_Sql.dbo
                ' explicitly, while the SELECT and ALTER statements resolve the name in the
                ' connection's own database.
                saC.ExecuteNonQuery()
            Catch ex As Exception
                ' The connection is closed before the error is returned so it is not left open.
                SQLConnection.Close()
                CheckLevelMasterTable = ex.Message
                Exit Function
            End Try
            Try
                SQLConnection.Close()
            Catch ex As Exception
            End Try
            CheckLevelMasterTable = TableName & " Table = Created"
            Exit Function
        End If
        Try
            ' Column pass: each definition is first tried as ADD, then as ALTER COLUMN.
            SQLConnection.Open()
        Catch ex As Exception
            CheckLevelMasterTable = ex.Message
            Exit Function
        End Try

        CheckLevelMasterTable = TableName & " Table"
        For I = 2 To ColMaxRows
            sa.CommandText = "ALTER TABLE " & TableName & " ADD " & ColumnLine(I)
            Try
                sa.ExecuteNonQuery()
                ' GoodResult is True when the statement failed, not when it succeeded.
                GoodResult = False
            Catch ex As Exception
                GoodResult = True
            End Try
            ' Only a successful ADD writes a report line. An ALTER leaves no line, whether it
            ' succeeds or fails.
            If GoodResult = False Then
                CheckLevelMasterTable = CheckLevelMasterTable & vbCr & ColumnLine(I) & " Field  Added "
            End If
            If GoodResult = True Then
                'If We Couldn't add the Row then Alter it (if we could not add it it probably exists)
                sa.CommandText = "ALTER TABLE " & TableName & " ALTER COLUMN " & AlterColumnText(ColumnLine(I))
                Try
                    sa.ExecuteNonQuery()
                    GoodResult = False
                Catch ex As Exception
                    GoodResult = True
                End Try
            End If

            ' Runs for every column, whether it was added, altered or neither. The report variable
            ' is passed along with the command.
            DropConstraint(ColumnLine(I), TableName, sa, CheckLevelMasterTable)
        Next I
        Try
            SQLConnection.Close()
        Catch ex As Exception
        End Try
        ' The report still equals its starting text only if nothing was appended during the loop.
        If CheckLevelMasterTable = TableName & " Table" Then
            CheckLevelMasterTable = TableName & " Table = NO Changes"
        End If
    End Function

    'This Class checks the Plan table to see that all of the fields exist
    'If they do then the don't get changed
    Public Function CheckPlanTable() As String
        ' Same steps as CheckLevelMasterTable. The bracketed name "[Plan]" appears in the SELECT,
        ' in each ALTER and in the report text, for example "[Plan] Table = NO Changes".
        Dim SQLConnection As SqlConnection
        'New ADO Code
        Dim sa As SqlClient.SqlCommand
        Dim saC As SqlClient.SqlCommand

        Dim lErrNum As Long
        Dim DS As DataSet
        Dim DA As SqlClient.SqlDataAdapter
        'Get the database connection string
        Dim cConnect As ConnectionStrings = New ConnectionStrings
        Dim cConnection(10) As String
        cConnection = cConnect.ReadSQLDBOwnerConnectionStrings
        Dim GoodResult As Boolean
        ' Open the Recordsource with a Select Statment
        ' 08/24/12 changed most of the table names to bracket table so SQL would not get confused with Python table
        Dim TableName As String = "[Plan]"
        DA = New SqlClient.SqlDataAdapter

        Dim ColMaxRows As Integer

        ' Fill the dataset
        DS = New DataSet
        SQLConnection = New System.Data.SqlClient.SqlConnection(cConnection(3))
        sa = New SqlClient.SqlCommand(TableName, SQLConnection)
        saC = New SqlClient.SqlCommand(TableName, SQLConnection)
        sa.Connection = SQLConnection
        saC.Connection = SQLConnection

        sa.CommandText = "SELECT * FROM " & TableName
        DA.SelectCommand = sa
        DS.Clear()
        lErrNum = 0

        ' After the split, pieces 0 and 1 hold the key column and pieces 2 to 15 hold PlanOrderNum
        ' to StartDate.
        saC.CommandText = "CREATE TABLE Assembly_Sql.dbo.[Plan] (AutoNumber int IDENTITY(1,1) NOT NULL PRIMARY KEY  " &
            ", PlanOrderNum nvarchar(25) NULL " &
            ", DateCreated smalldatetime NULL " &
            ", DueDate smalldatetime NULL " &
            ", PlanDescription nvarchar(100) NULL " &
            ", IncludePastPlans BIT NOT NULL default 0 " &
            ", PastPlansDate smalldatetime NULL " &
            ", IncludeWIP  BIT NOT NULL default 0 " &
            ", SubtractQtyOnOrder BIT NOT NULL default 0 " &
            ", ShortageDateCalc smalldatetime NULL " &
            ", SubtractQtyIssued BIT NOT NULL default 0 " &
            ", AddQtyShort BIT NOT NULL default 0 " &
            ", SubtractWholeAssembly BIT NOT NULL default 0 " &
            ", WarehouseNum nvarchar(25) NULL " &
            ", StartDate smalldatetime NULL " &
            ") "

        Dim sSQL As String = saC.CommandText
        Dim ColumnLine() As String
        Dim I As Integer
        ColumnLine = sSQL.Split(New Char() {","c})
        ColMaxRows = ColumnLine.GetUpperBound(0)
        ColumnLine(ColMaxRows) = VB.Mid(ColumnLine(ColMaxRows), 1, VB.Len(VB.Trim(ColumnLine(ColMaxRows))) - 1)
        ColumnLine(0) = ColumnLine(0) & "," & ColumnLine(1)
        'See if we just need to get the names
        If GetDatabaseSchema = True Then
            CheckPlanTable = ColumnLine(0)
            For I = 2 To ColMaxRows
                CheckPlanTable = CheckPlanTable & vbCr & ColumnLine(I)
            Next I
            Exit Function
        End If
        Try
            DA.Fill(DS, TableName)
        Catch ex As Exception
            ' Error 208 means the table is missing. Any other error returns its message.
            If TypeOf ex Is System.Data.SqlClient.SqlException Then lErrNum = CType(ex, System.Data.SqlClient.SqlException).Number
            If lErrNum <> 208 Then Return ex.Message
        End Try
        'If we have an error then it is not created
        If lErrNum = 208 Then
            Try
                SQLConnection.Open()
            Catch ex As Exception
                CheckPlanTable = ex.Message
                Exit Function
            End Try
            Try
                saC.ExecuteNonQuery()
            Catch ex As Exception
                SQLConnection.Close()
                CheckPlanTable = ex.Message
                Exit Function
            End Try
            Try
                SQLConnection.Close()
            Catch ex As Exception
            End Try
            CheckPlanTable = TableName & " Table = Created"
            Exit Function
        End If
        Try
            SQLConnection.Open()
        Catch ex As Exception
            CheckPlanTable = ex.Message
            Exit Function
        End Try

        CheckPlanTable = TableName & " Table"
        For I = 2 To ColMaxRows
            sa.CommandText = "ALTER TABLE " & TableName & " ADD " & ColumnLine(I)
            Try
                sa.ExecuteNonQuery()
                ' GoodResult is True when the ADD failed.
                GoodResult = False
            Catch ex As Exception
                GoodResult = True
            End Try
            If GoodResult = False Then
                CheckPlanTable = CheckPlanTable & vbCr & ColumnLine(I) & " Field  Added "
            End If
            If GoodResult = True Then
                'If We Couldn't add the Row then Alter it (if we could not add it it probably exists)
                sa.CommandText = "ALTER TABLE " & TableName & " ALTER COLUMN " & AlterColumnText(ColumnLine(I))
                Try
                    sa.ExecuteNonQuery()
                    GoodResult = False
                Catch ex As Exception
                    GoodResult = True
                End Try
            End If

            DropConstraint(ColumnLine(I), TableName, sa, CheckPlanTable)
        Next I
        Try
            SQLConnection.Close()
        Catch ex As Exception
        End Try
        If CheckPlanTable = TableName & " Table" Then
            CheckPlanTable = TableName & " Table = NO Changes"
        End If
    End Function
    'This Class checks the PlanItems table to see that all of the fields exist
    'If they do then the don't get changed
    Public Function CheckPlanItemsTable() As String
        ' Same steps as CheckLevelMasterTable, except one definition is replaced after the split.
        Dim SQLConnection As SqlConnection
        'New ADO Code
        Dim sa As SqlClient.SqlCommand
        Dim saC As SqlClient.SqlCommand

        Dim lErrNum As Long
        Dim DS As DataSet
        Dim DA As SqlClient.SqlDataAdapter
        'Get the database connection string
        Dim cConnect As ConnectionStrings = New ConnectionStrings
        Dim cConnection(10) As String
        cConnection = cConnect.ReadSQLDBOwnerConnectionStrings
        Dim GoodResult As Boolean
        ' Open the Recordsource with a Select Statment
        Dim TableName As String = "PlanItems"
        DA = New SqlClient.SqlDataAdapter

        Dim ColMaxRows As Integer

        ' Fill the dataset
        DS = New DataSet
        SQLConnection = New System.Data.SqlClient.SqlConnection(cConnection(3))
        sa = New SqlClient.SqlCommand(TableName, SQLConnection)
        saC = New SqlClient.SqlCommand(TableName, SQLConnection)
        sa.Connection = SQLConnection
        saC.Connection = SQLConnection

        sa.CommandText = "SELECT * FROM " & TableName
        DA.SelectCommand = sa
        DS.Clear()
        lErrNum = 0

        saC.CommandText = "CREATE TABLE Assembly_Sql.dbo.PlanItems (AutoNumber int IDENTITY(1,1) NOT NULL PRIMARY KEY  " &
            ", PlanOrderNum nvarchar(25) NULL " &
            ", AssemblyNum nvarchar(25) NULL " &
            ", AssemblyName nvarchar(100) NULL " &
            ", RevNum nvarchar(15) NULL " &
            ", ItemQty INT NOT NULL default 0 " &
            ", ItemComment ntext NULL " &
            ", IncludeLevels  BIT NOT NULL default 0 " &
            ") "

        Dim sSQL As String = saC.CommandText
        Dim ColumnLine() As String
        Dim I As Integer
        ColumnLine = sSQL.Split(New Char() {","c})
        ColMaxRows = ColumnLine.GetUpperBound(0)
        ColumnLine(ColMaxRows) = VB.Mid(ColumnLine(ColMaxRows), 1, VB.Len(VB.Trim(ColumnLine(ColMaxRows))) - 1)
        ' The line below overwrites piece 6, which is ItemQty (2 PlanOrderNum, 3 AssemblyNum, 4
        ' AssemblyName, 5 RevNum, 6 ItemQty), with a named default constraint. The index is
        ' positional, so inserting a column before ItemQty in the CREATE text would make it
        ' overwrite a different column. The CREATE text was captured before this change, so only
        ' ADD, ALTER and the schema listing use the named form.
        ColumnLine(0) = ColumnLine(0) & "," & ColumnLine(1)
        ' 12/10/13 Added Look Like This - ItemQty int NOT NULL CONSTRAINT ItemQty DEFAULT (0)
        ColumnLine(6) = " ItemQty int NOT NULL CONSTRAINT ItemQty DEFAULT (0)"
        'See if we just need to get the names
        If GetDatabaseSchema = True Then
            CheckPlanItemsTable = ColumnLine(0)
            For I = 2 To ColMaxRows
                CheckPlanItemsTable = CheckPlanItemsTable & vbCr & ColumnLine(I)
            Next I
            Exit Function
        End If
        Try
            DA.Fill(DS, TableName)
        Catch ex As Exception
            ' Error 208 means the table is missing. Any other error returns its message.
            If TypeOf ex Is System.Data.SqlClient.SqlException Then lErrNum = CType(ex, System.Data.SqlClient.SqlException).Number
            If lErrNum <> 208 Then Return ex.Message
        End Try
        'If we have an error then it is not created
        If lErrNum = 208 Then
            Try
                SQLConnection.Open()
            Catch ex As Exception
                CheckPlanItemsTable = ex.Message
                Exit Function
            End Try
            Try
                saC.ExecuteNonQuery()
            Catch ex As Exception
                SQLConnection.Close()
                CheckPlanItemsTable = ex.Message
                Exit Function
            End Try
            Try
                SQLConnection.Close()
            Catch ex As Exception
            End Try
            CheckPlanItemsTable = TableName & " Table = Created"
            Exit Function
        End If
        Try
            SQLConnection.Open()
        Catch ex As Exception
            CheckPlanItemsTable = ex.Message
            Exit Function
        End Try

        CheckPlanItemsTable = TableName & " Table"
        For I = 2 To ColMaxRows
            sa.CommandText = "ALTER TABLE " & TableName & " ADD " & ColumnLine(I)
            Try
                sa.ExecuteNonQuery()
                ' GoodResult is True when the ADD failed.
                GoodResult = False
            Catch ex As Exception
                GoodResult = True
            End Try
            If GoodResult = False Then
                CheckPlanItemsTable = CheckPlanItemsTable & vbCr & ColumnLine(I) & " Field  Added "
            End If
            If GoodResult = True Then
                'If We Couldn't add the Row then Alter it (if we could not add it it probably exists)
                sa.CommandText = "ALTER TABLE " & TableName & " ALTER COLUMN " & AlterColumnText(ColumnLine(I))
                Try
                    sa.ExecuteNonQuery()
                    GoodResult = False
                Catch ex As Exception
                    GoodResult = True
                End Try
            End If

            DropConstraint(ColumnLine(I), TableName, sa, CheckPlanItemsTable)
        Next I
        Try
            SQLConnection.Close()
        Catch ex As Exception
        End Try
        If CheckPlanItemsTable = TableName & " Table" Then
            CheckPlanItemsTable = TableName & " Table = NO Changes"
        End If
    End Function


    'Purpose: This function will check the  SQL database and 
    '         it's fields and let us know if something is either
    '         missing should be added or deleted
    Public Function CheckReleasedAssemblyMasterTable() As String

        ' Same steps as CheckLevelMasterTable, except two definitions are replaced after the
        ' split.
        Dim SQLConnection As SqlConnection
        'New ADO Code
        Dim sa As SqlClient.SqlCommand
        Dim saC As SqlClient.SqlCommand

        Dim lErrNum As Long
        Dim DS As DataSet
        Dim DA As SqlClient.SqlDataAdapter
        'Get the database connection string
        Dim cConnect As ConnectionStrings = New ConnectionStrings
        Dim cConnection(10) As String
        cConnection = cConnect.ReadSQLDBOwnerConnectionStrings
        Dim GoodResult As Boolean
        ' Open the Recordsource with a Select Statment
        Dim TableName As String = "ReleasedAssemblyMaster"
        DA = New SqlClient.SqlDataAdapter

        Dim ColMaxRows As Integer

        ' Fill the dataset
        DS = New DataSet
        SQLConnection = New System.Data.SqlClient.SqlConnection(cConnection(3))
        sa = New SqlClient.SqlCommand(TableName, SQLConnection)
        saC = New SqlClient.SqlCommand(TableName, SQLConnection)
        sa.Connection = SQLConnection
        saC.Connection = SQLConnection

        sa.CommandText = "SELECT * FROM " & TableName
        DA.SelectCommand = sa
        DS.Clear()
        lErrNum = 0

        saC.CommandText = "CREATE TABLE Assembly_Sql.dbo.ReleasedAssemblyMaster (AutoNumber int IDENTITY(1,1) NOT NULL PRIMARY KEY  " &
            ", ParentAssemblyNumber nvarchar(25) NULL " &
            ", ChildPartNum nvarchar(25) NULL " &
            ", Units nvarchar(10) NULL " &
            ", Quantity INT NOT NULL default 0 " &
            ", RefDes ntext NULL " &
            ", PartIsAnAssembly BIT NOT NULL default 0 " &
            ", ItemNumber  INT NOT NULL default 0 " &
            ", InDate smalldatetime NULL " &
            ", OutDate smalldatetime NULL " &
            ", RevLevel nvarchar(15) NULL " &
            ", ReleaseRev nvarchar(15) NULL " &
            ") "

        Dim sSQL As String = saC.CommandText
        Dim ColumnLine() As String
        Dim I As Integer
        ColumnLine = sSQL.Split(New Char() {","c})
        ColMaxRows = ColumnLine.GetUpperBound(0)
        ColumnLine(ColMaxRows) = VB.Mid(ColumnLine(ColMaxRows), 1, VB.Len(VB.Trim(ColumnLine(ColMaxRows))) - 1)
        ' The overrides below replace pieces by position: 5 is Quantity and 8 is ItemNumber (2
        ' ParentAssemblyNumber, 3 ChildPartNum, 4 Units, 6 RefDes, 7 PartIsAnAssembly). Reordering
        ' or inserting columns above them shifts these indexes. The CREATE statement keeps its own
        ' unnamed defaults, so the named constraints reach only ADD, ALTER and the schema listing.
        ColumnLine(0) = ColumnLine(0) & "," & ColumnLine(1)
        ' 12/10/13 Added Look Like This - Quantity int NOT NULL CONSTRAINT Quantity DEFAULT (0)
        ColumnLine(5) = " Quantity int NOT NULL CONSTRAINT Quantity DEFAULT (0)"
        ' 03/13/19 Added Look Like This - ItemNumber int NOT NULL CONSTRAINT ItemNumber DEFAULT (0)
        ColumnLine(8) = " ItemNumber int NOT NULL CONSTRAINT ItemNumber DEFAULT (0)"

        'See if we just need to get the names
        If GetDatabaseSchema = True Then
            CheckReleasedAssemblyMasterTable = ColumnLine(0)
            For I = 2 To ColMaxRows
                CheckReleasedAssemblyMasterTable = CheckReleasedAssemblyMasterTable & vbCr & ColumnLine(I)
            Next I
            Exit Function
        End If
        Try
            DA.Fill(DS, TableName)
        Catch ex As Exception
            ' Error 208 means the table is missing. Any other error returns its message.
            If TypeOf ex Is System.Data.SqlClient.SqlException Then lErrNum = CType(ex, System.Data.SqlClient.SqlException).Number
            If lErrNum <> 208 Then Return ex.Message
        End Try
        'If we have an error then it is not created
        If lErrNum = 208 Then
            Try
                SQLConnection.Open()
            Catch ex As Exception
                CheckReleasedAssemblyMasterTable = ex.Message
                Exit Function
            End Try
            Try
                saC.ExecuteNonQuery()
            Catch ex As Exception
                SQLConnection.Close()
                CheckReleasedAssemblyMasterTable = ex.Message
                Exit Function
            End Try
            Try
                SQLConnection.Close()
            Catch ex As Exception
            End Try
            CheckReleasedAssemblyMasterTable = TableName & " Table = Created"
            Exit Function
        End If
        Try
            SQLConnection.Open()
        Catch ex As Exception
            CheckReleasedAssemblyMasterTable = ex.Message
            Exit Function
        End Try

        CheckReleasedAssemblyMasterTable = TableName & " Table"
        For I = 2 To ColMaxRows
            sa.CommandText = "ALTER TABLE " & TableName & " ADD " & ColumnLine(I)
            Try
                sa.ExecuteNonQuery()
                ' GoodResult is True when the ADD failed.
                GoodResult = False
            Catch ex As Exception
                GoodResult = True
            End Try
            If GoodResult = False Then
                CheckReleasedAssemblyMasterTable = CheckReleasedAssemblyMasterTable & vbCr & ColumnLine(I) & " Field  Added "
            End If
            If GoodResult = True Then
                'If We Couldn't add the Row then Alter it (if we could not add it it probably exists)
                sa.CommandText = "ALTER TABLE " & TableName & " ALTER COLUMN " & AlterColumnText(ColumnLine(I))
                Try
                    sa.ExecuteNonQuery()
                    GoodResult = False
                Catch ex As Exception
                    GoodResult = True
                End Try
            End If

            DropConstraint(ColumnLine(I), TableName, sa, CheckReleasedAssemblyMasterTable)
        Next I
        Try
            SQLConnection.Close()
        Catch ex As Exception
        End Try
        If CheckReleasedAssemblyMasterTable = TableName & " Table" Then
            CheckReleasedAssemblyMasterTable = TableName & " Table = NO Changes"
        End If
    End Function
    'Purpose: This function will check the  SQL database and 
    '         it's fields and let us know if something is either
    '         missing should be added or deleted
    Public Function CheckReleasedAssemblyNameTable() As String

        ' Same steps as CheckLevelMasterTable, except three definitions are replaced after the
        ' split.
        Dim SQLConnection As SqlConnection
        'New ADO Code
        Dim sa As SqlClient.SqlCommand
        Dim saC As SqlClient.SqlCommand

        Dim lErrNum As Long
        Dim DS As DataSet
        Dim DA As SqlClient.SqlDataAdapter
        'Get the database connection string
        Dim cConnect As ConnectionStrings = New ConnectionStrings
        Dim cConnection(10) As String
        cConnection = cConnect.ReadSQLDBOwnerConnectionStrings
        Dim GoodResult As Boolean
        ' Open the Recordsource with a Select Statment
        Dim TableName As String = "ReleasedAssemblyName"
        DA = New SqlClient.SqlDataAdapter

        Dim ColMaxRows As Integer

        ' Fill the dataset
        DS = New DataSet
        SQLConnection = New System.Data.SqlClient.SqlConnection(cConnection(3))
        sa = New SqlClient.SqlCommand(TableName, SQLConnection)
        saC = New SqlClient.SqlCommand(TableName, SQLConnection)
        sa.Connection = SQLConnection
        saC.Connection = SQLConnection

        sa.CommandText = "SELECT * FROM " & TableName
        DA.SelectCommand = sa
        DS.Clear()
        lErrNum = 0

        saC.CommandText = "CREATE TABLE Assembly_Sql.dbo.ReleasedAssemblyName (AutoNumber int IDENTITY(1,1) NOT NULL PRIMARY KEY  " &
            ", AssemblyNumber nvarchar(25) NULL " &
            ", AssemblyName nvarchar(100) NULL " &
            ", LastItemNum INT NOT NULL default 0 " &
            ", LaborHrs float NOT NULL default 0 " &
            ", RevNum nvarchar(15) NULL " &
            ", AssemblyType nvarchar(15) NULL " &
            ", LastChangeDate smalldatetime NULL " &
            ", PersonChanged nvarchar(30) NULL " &
            ", Released BIT NOT NULL default 0 " &
            ", ReleasedDate smalldatetime NULL " &
            ", OffsetDays INT NOT NULL default 0 " &
            ", DropShip BIT NOT NULL default 0 " &
            ", OpenForEdit BIT NOT NULL default 0 " &
            ", ReleaseRev nvarchar(15) NULL " &
            ") "

        Dim sSQL As String = saC.CommandText
        Dim ColumnLine() As String
        Dim I As Integer
        ColumnLine = sSQL.Split(New Char() {","c})
        ColMaxRows = ColumnLine.GetUpperBound(0)
        ColumnLine(ColMaxRows) = VB.Mid(ColumnLine(ColMaxRows), 1, VB.Len(VB.Trim(ColumnLine(ColMaxRows))) - 1)
        ' The overrides that follow replace pieces by position: 4 LastItemNum, 5 LaborHrs and 12
        ' OffsetDays (2 AssemblyNumber, 3 AssemblyName, 6 RevNum to 11 ReleasedDate). Inserting a
        ' column before any of them in the CREATE text makes the override land on the wrong
        ' column.
        ColumnLine(0) = ColumnLine(0) & "," & ColumnLine(1)
        ' This and the next two overrides act only on ADD, ALTER and the schema listing. The
        ' CREATE statement keeps the text written above.
        ColumnLine(4) = " LastItemNum int NOT NULL CONSTRAINT LastItemNum DEFAULT (0)"
        ColumnLine(5) = " LaborHrs float NOT NULL CONSTRAINT LaborHrs DEFAULT (0)"
        ColumnLine(12) = " OffsetDays int NOT NULL CONSTRAINT OffsetDays DEFAULT (0)"
        'See if we just need to get the names
        If GetDatabaseSchema = True Then
            CheckReleasedAssemblyNameTable = ColumnLine(0)
            For I = 2 To ColMaxRows
                CheckReleasedAssemblyNameTable = CheckReleasedAssemblyNameTable & vbCr & ColumnLine(I)
            Next I
            Exit Function
        End If
        Try
            DA.Fill(DS, TableName)
        Catch ex As Exception
            ' Error 208 means the table is missing. Any other error returns its message.
            If TypeOf ex Is System.Data.SqlClient.SqlException Then lErrNum = CType(ex, System.Data.SqlClient.SqlException).Number
            If lErrNum <> 208 Then Return ex.Message
        End Try
        'If we have an error then it is not created
        If lErrNum = 208 Then
            Try
                SQLConnection.Open()
            Catch ex As Exception
                CheckReleasedAssemblyNameTable = ex.Message
                Exit Function
            End Try
            Try
                saC.ExecuteNonQuery()
            Catch ex As Exception
                SQLConnection.Close()
                CheckReleasedAssemblyNameTable = ex.Message
                Exit Function
            End Try
            Try
                SQLConnection.Close()
            Catch ex As Exception
            End Try
            CheckReleasedAssemblyNameTable = TableName & " Table = Created"
            Exit Function
        End If
        Try
            SQLConnection.Open()
        Catch ex As Exception
            CheckReleasedAssemblyNameTable = ex.Message
            Exit Function
        End Try

        CheckReleasedAssemblyNameTable = TableName & " Table"
        For I = 2 To ColMaxRows
            sa.CommandText = "ALTER TABLE " & TableName & " ADD " & ColumnLine(I)
            Try
                sa.ExecuteNonQuery()
                ' GoodResult is True when the ADD failed.
                GoodResult = False
            Catch ex As Exception
                GoodResult = True
            End Try
            If GoodResult = False Then
                CheckReleasedAssemblyNameTable = CheckReleasedAssemblyNameTable & vbCr & ColumnLine(I) & " Field  Added "
            End If
            If GoodResult = True Then
                'If We Couldn't add the Row then Alter it (if we could not add it it probably exists)
                sa.CommandText = "ALTER TABLE " & TableName & " ALTER COLUMN " & AlterColumnText(ColumnLine(I))
                Try
                    sa.ExecuteNonQuery()
                    GoodResult = False
                Catch ex As Exception
                    GoodResult = True
                End Try
            End If

            ' Called for every column after the ADD or ALTER attempt, with the report variable
            ' passed in.
            DropConstraint(ColumnLine(I), TableName, sa, CheckReleasedAssemblyNameTable)
        Next I
        Try
            SQLConnection.Close()
        Catch ex As Exception
        End Try
        If CheckReleasedAssemblyNameTable = TableName & " Table" Then
            CheckReleasedAssemblyNameTable = TableName & " Table = NO Changes"
        End If
    End Function
End Class
End Namespace
