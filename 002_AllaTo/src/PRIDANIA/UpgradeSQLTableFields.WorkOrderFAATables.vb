Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System.Data.Sql
Imports System.Data
Imports System.Data.SqlClient
Imports System.Security

Namespace PRIDANIA
Partial Public Class UpgradeSQLTableFields

    ''' <summary>
    ''' Brings the WorkOrder table in line with the column list below. When GetDatabaseSchema is
    ''' set, it returns the schema text and never touches the database. Otherwise it returns one of
    ''' these: "WorkOrder Table = Created", a header followed by one vbCr-separated line per added
    ''' field, "WorkOrder Table = NO Changes", or the message of the first existence check,
    ''' connection or create error.
    ''' </summary>
    Public Function CheckWorkOrderTable() As String

        Dim gblConnectionStrings As New ConnectionStrings
        Dim SQLDBConnectionString(10) As String
        ' The 11-element array declared above is replaced by the returned array. Index 3 is the
        ' connection string used for every statement in this function.
        SQLDBConnectionString = gblConnectionStrings.ReadSQLDBOwnerConnectionStrings

        Dim SQLTable As String
        SQLTable = "WorkOrder"
        Dim blnRtn As Boolean
        Dim Cmd As SqlCommand
        Dim cmd2 As SqlCommand
        Dim Conn As SqlConnection


        Dim amsDataAdapter As New SqlDataAdapter()
        Dim amsDataSet As New DataSet()
        'Next, we need to configure the Select command for the adapter. Basically, you just create a SqlCommand that has a Connection to the database and CommandText which is the actual SQL string to read data. Then you tell amsDataAdapter that its SelectCommand is the amsSQLCommand:
        Conn = New SqlConnection(SQLDBConnectionString(3))
        Cmd = New SqlCommand(SQLTable, Conn)
        cmd2 = New SqlCommand(SQLTable, Conn)
        Cmd.Connection = Conn
        cmd2.Connection = Conn
        'Define the SQL and parameters
        Cmd.CommandText = "SELECT * FROM " & SQLTable
        amsDataAdapter.SelectCommand = Cmd
        amsDataSet.Clear()

        Dim CheckError As Long
        CheckError = 0

        ' The create names the Assembly_Sql database explicitly, but the SELECT and ALTER
        ' statements use the bare table name in whatever database the connection opens. The
        ' existence check only matches the create when those are the same database.
        cmd2.CommandText = "CREATE TABLE Assembly_Sql.dbo.WorkOrder (AutoNumber int IDENTITY(1,1) NOT NULL PRIMARY KEY  , WorkOrderNum nvarchar(20) NULL , WorkOrderName nvarchar(100) NULL , WOTotalHours float NOT NULL default 0 , WOTotalCost float NOT NULL default 0 , WOClosed BIT NOT NULL default 0 , WOComment ntext NULL , WODateCreated  smalldatetime NULL , WODateClosed smalldatetime NULL , WarehouseNum nvarchar(25) NULL , CostCode nvarchar(20) NULL , AccountNum nvarchar(20) NULL , OpenForEdit BIT NOT NULL default 0 )"

        ' Create the response string.
        Dim arrDatabaseSchema() As String
        Dim findCharacter() As Char = {","c}
        ' Splitting on commas gives one element per column only while no column definition holds a
        ' comma of its own. A type such as decimal(18,2) would be cut in two. The comma inside
        ' IDENTITY(1,1) is the one exception and is handled below.
        arrDatabaseSchema = cmd2.CommandText.Split(findCharacter)
        Dim lngArraySize As Integer

        lngArraySize = arrDatabaseSchema.GetUpperBound(0)
        ' Cuts the closing parenthesis off the last column. The kept length is the trimmed length
        ' minus one, so the leading space that Trim removes pays for one of the cut characters.
        ' For example, " X )" is 4 characters, trims to 3, keeps 2 and gives " X". A trailing
        ' space is absorbed the same way: " X ) " also trims to 3 and gives " X".
        arrDatabaseSchema(lngArraySize) = Mid(arrDatabaseSchema(lngArraySize), 1, Len(Trim(arrDatabaseSchema(lngArraySize))) - 1)

        ' Elements 0 and 1 are the two halves of the AutoNumber definition, split at the comma
        ' inside IDENTITY(1,1). They are joined here so element 0 carries the table header and key
        ' column, and every loop below starts at 2.
        arrDatabaseSchema(0) = arrDatabaseSchema(0) + "," + arrDatabaseSchema(1)
        ' These indexes are positions in the split array, counted from 2 for WorkOrderNum. Adding
        ' or removing a column earlier in the CREATE text shifts them. The replacements only
        ' affect the schema output and the ALTER statements, because cmd2 still creates the table
        ' with unnamed defaults.
        arrDatabaseSchema(4) = " WOTotalHours float NOT NULL CONSTRAINT WOTotalHours DEFAULT (0)"
        arrDatabaseSchema(5) = " WOTotalCost float NOT NULL CONSTRAINT WOTotalCost DEFAULT (0)"

        Dim lngCounter As Integer

        ' Return the database schema for creating tables or adding fields to a table.
        If GetDatabaseSchema = True Then
            Dim response As String
            response = arrDatabaseSchema(0)
            ' Do not return 
            For lngCounter = 2 To lngArraySize
                ' Element 1 is skipped because it was merged into element 0. Lines are separated
                ' by vbCr alone.
                response = response & vbCr & arrDatabaseSchema(lngCounter)
            Next lngCounter
            Return response
        End If

        Try
            ' This read only serves to learn whether the table exists, and the rows are discarded.
            ' Error 208 is SQL Server's invalid object name.
            amsDataAdapter.Fill(amsDataSet, SQLTable)
        Catch sExp As Exception
            ' 208 - Invalid object name 'tblAssemblyMaster'. 
            If TypeOf sExp Is SqlClient.SqlException Then CheckError = CType(sExp, SqlClient.SqlException).Number
            If CheckError <> 208 Then Return sExp.Message
        End Try

        ' A successful read takes the alter path; a different error has returned its message.
        If CheckError = 208 Then
            ' Make SURE the Table exists in the Database. If the table does not exist then
            ' Add the database schema and create it. 
            Try
                ' Fill opens and closes a closed connection on its own, so the connection is
                ' closed again by now and must be opened for the create.
                Conn.Open()
            Catch sExp As Exception
                ' The error message becomes the return value.
                CheckWorkOrderTable = sExp.Message
                GoTo PROC_EXIT
            End Try
            Try
                cmd2.ExecuteNonQuery()
            Catch sExp As Exception
                ' Closed before returning so a failed create does not leave the connection open.
                Conn.Close()
                CheckWorkOrderTable = sExp.Message
                GoTo PROC_EXIT
            End Try

            Try
                Conn.Close()
            Catch sExp As Exception
            End Try
            Return SQLTable & " Table = Created"
        Else
            Try
                ' Fill has closed the connection, so it is opened once here for all the ALTER
                ' statements.
                Conn.Open()
            Catch sExp As Exception
                CheckWorkOrderTable = sExp.Message
                GoTo PROC_EXIT
            End Try
            CheckWorkOrderTable = SQLTable & " Table"
            For lngCounter = 2 To lngArraySize
                ' Cmd is also the adapter's SelectCommand, and its text is only overwritten here,
                ' after Fill has finished. ADD fails when the column already exists, and that
                ' failure is the signal to try ALTER COLUMN with the same definition instead.
                Cmd.CommandText = "ALTER TABLE " & SQLTable & " ADD " & arrDatabaseSchema(lngCounter)
                Try
                    Cmd.ExecuteNonQuery()
                    blnRtn = False
                Catch sExp As Exception
                    blnRtn = True
                End Try
                If blnRtn = False Then
                    ' Only newly added columns are reported. A successful ALTER COLUMN leaves the
                    ' report unchanged, so "NO Changes" can still follow altered columns.
                    CheckWorkOrderTable = CheckWorkOrderTable & vbCr & arrDatabaseSchema(lngCounter) & " Field  Added "
                End If
                If blnRtn = True Then
                    Cmd.CommandText = "ALTER TABLE " & SQLTable & " ALTER COLUMN " & AlterColumnText(arrDatabaseSchema(lngCounter))
                    Try
                        Cmd.ExecuteNonQuery()
                        blnRtn = False
                    Catch sExp As Exception
                        blnRtn = True
                    End Try
                End If
                ' Called for every column whichever branch ran, with the running report passed
                ' along.
                Call DropConstraint(arrDatabaseSchema(lngCounter), SQLTable, Cmd, CheckWorkOrderTable)
            Next lngCounter

            Try
                Conn.Close()
            Catch sExp As Exception
            End Try
            ' The report still holds only its header, so no column was added.
            If CheckWorkOrderTable = SQLTable & " Table" Then CheckWorkOrderTable = SQLTable & " Table = NO Changes"
            Exit Function
        End If

PROC_EXIT:
        Exit Function

    End Function

    ''' <summary>
    ''' Same steps as CheckWorkOrderTable, applied to the WorkOrderItems table, with its name in
    ''' every returned string.
    ''' </summary>
    Public Function CheckWorkOrderItemsTable() As String

        Dim gblConnectionStrings As New ConnectionStrings
        Dim SQLDBConnectionString(10) As String
        SQLDBConnectionString = gblConnectionStrings.ReadSQLDBOwnerConnectionStrings

        Dim SQLTable As String
        SQLTable = "WorkOrderItems"
        Dim blnRtn As Boolean
        Dim Cmd As SqlCommand
        Dim cmd2 As SqlCommand
        Dim Conn As SqlConnection


        Dim amsDataAdapter As New SqlDataAdapter()
        Dim amsDataSet As New DataSet()
        'Next, we need to configure the Select command for the adapter. Basically, you just create a SqlCommand that has a Connection to the database and CommandText which is the actual SQL string to read data. Then you tell amsDataAdapter that its SelectCommand is the amsSQLCommand:
        Conn = New SqlConnection(SQLDBConnectionString(3))
        Cmd = New SqlCommand(SQLTable, Conn)
        cmd2 = New SqlCommand(SQLTable, Conn)
        Cmd.Connection = Conn
        cmd2.Connection = Conn
        'Define the SQL and parameters
        Cmd.CommandText = "SELECT * FROM " & SQLTable
        amsDataAdapter.SelectCommand = Cmd
        amsDataSet.Clear()

        Dim CheckError As Long
        CheckError = 0

        cmd2.CommandText = "CREATE TABLE Assembly_Sql.dbo.WorkOrderItems (AutoNumber int IDENTITY(1,1) NOT NULL PRIMARY KEY , WorkOrderNum nvarchar(20) NULL , AssemblyNum nvarchar(25) NULL , AssemblyName nvarchar(100) NULL , RevNum nvarchar(15) NULL , ItemQty INT NOT NULL default 0 , DateItemIssuedToWIP smalldatetime NULL , ItemClosed  BIT NOT NULL default 0 , ItemDateClosed smalldatetime NULL , ItemComment ntext NULL , ItemWorkStation nvarchar(30) NULL , NumAssyReturnedToStock INT NOT NULL default 0 , ItemLaborHrs float NOT NULL default 0 , ItemUnitCost float NOT NULL default 0 , SubLevel BIT NOT NULL default 0 , IsPiecePart BIT NOT NULL default 0 , CostCode nvarchar(20) NULL , AccountNum nvarchar(20) NULL , ItemsIndex INT NOT NULL default 0 , SerialNumber ntext NULL )"

        ' Create the response string.
        Dim arrDatabaseSchema() As String
        Dim findCharacter() As Char = {","c}
        ' One element per column, as long as no definition other than IDENTITY(1,1) contains a
        ' comma.
        arrDatabaseSchema = cmd2.CommandText.Split(findCharacter)
        Dim lngArraySize As Integer

        lngArraySize = arrDatabaseSchema.GetUpperBound(0)
        ' Drops the closing " )" from the last column, SerialNumber, leaving " SerialNumber ntext
        ' NULL".
        arrDatabaseSchema(lngArraySize) = Mid(arrDatabaseSchema(lngArraySize), 1, Len(Trim(arrDatabaseSchema(lngArraySize))) - 1)

        ' Rejoins the AutoNumber halves split at the IDENTITY comma. The ALTER loop starts at
        ' element 2.
        arrDatabaseSchema(0) = arrDatabaseSchema(0) + "," + arrDatabaseSchema(1)
        arrDatabaseSchema(6) = " ItemQty int NOT NULL CONSTRAINT ItemQty DEFAULT (0)"
        arrDatabaseSchema(12) = " NumAssyReturnedToStock int NOT NULL CONSTRAINT NumAssyReturnedToStock DEFAULT (0)"
        arrDatabaseSchema(13) = " ItemLaborHrs float NOT NULL CONSTRAINT ItemLaborHrs DEFAULT (0)"
        arrDatabaseSchema(14) = " ItemUnitCost float NOT NULL CONSTRAINT ItemUnitCost DEFAULT (0)"
        arrDatabaseSchema(19) = " ItemsIndex int NOT NULL CONSTRAINT ItemsIndex DEFAULT (0)"

        Dim lngCounter As Integer

        ' Return the database schema for creating tables or adding fields to a table.
        If GetDatabaseSchema = True Then
            Dim response As String
            response = arrDatabaseSchema(0)
            ' Do not return 
            For lngCounter = 2 To lngArraySize
                response = response & vbCr & arrDatabaseSchema(lngCounter)
            Next lngCounter
            Return response
        End If

        Try
            amsDataAdapter.Fill(amsDataSet, SQLTable)
        Catch sExp As Exception
            ' 208 - Invalid object name 'tblAssemblyMaster'. 
            If TypeOf sExp Is SqlClient.SqlException Then CheckError = CType(sExp, SqlClient.SqlException).Number
            If CheckError <> 208 Then Return sExp.Message
        End Try

        If CheckError = 208 Then
            ' Make SURE the Table exists in the Database. If the table does not exist then
            ' Add the database schema and create it. 
            Try
                ' Fill has closed the connection again, so it must be reopened for the create.
                Conn.Open()
            Catch sExp As Exception
                CheckWorkOrderItemsTable = sExp.Message
                GoTo PROC_EXIT
            End Try
            Try
                cmd2.ExecuteNonQuery()
            Catch sExp As Exception
                Conn.Close()
                CheckWorkOrderItemsTable = sExp.Message
                GoTo PROC_EXIT
            End Try

            Try
                Conn.Close()
            Catch sExp As Exception
            End Try
            Return SQLTable & " Table = Created"
        Else
            Try
                Conn.Open()
            Catch sExp As Exception
                CheckWorkOrderItemsTable = sExp.Message
                GoTo PROC_EXIT
            End Try
            CheckWorkOrderItemsTable = SQLTable & " Table"
            For lngCounter = 2 To lngArraySize
                ' A failed ADD falls through to ALTER COLUMN. Only adds are reported.
                Cmd.CommandText = "ALTER TABLE " & SQLTable & " ADD " & arrDatabaseSchema(lngCounter)
                Try
                    Cmd.ExecuteNonQuery()
                    blnRtn = False
                Catch sExp As Exception
                    blnRtn = True
                End Try
                If blnRtn = False Then
                    CheckWorkOrderItemsTable = CheckWorkOrderItemsTable & vbCr & arrDatabaseSchema(lngCounter) & " Field  Added "
                End If
                If blnRtn = True Then
                    Cmd.CommandText = "ALTER TABLE " & SQLTable & " ALTER COLUMN " & AlterColumnText(arrDatabaseSchema(lngCounter))
                    Try
                        Cmd.ExecuteNonQuery()
                        blnRtn = False
                    Catch sExp As Exception
                        blnRtn = True
                    End Try
                End If
                Call DropConstraint(arrDatabaseSchema(lngCounter), SQLTable, Cmd, CheckWorkOrderItemsTable)
            Next lngCounter

            Try
                Conn.Close()
            Catch sExp As Exception
            End Try
            If CheckWorkOrderItemsTable = SQLTable & " Table" Then CheckWorkOrderItemsTable = SQLTable & " Table = NO Changes"
            Exit Function
        End If

PROC_EXIT:
        Exit Function
    End Function

    ''' <summary>
    ''' Same steps as CheckWorkOrderTable, applied to the WorkOrderShortParts table.
    ''' </summary>
    Public Function CheckWorkOrderShortPartsTable() As String

        Dim gblConnectionStrings As New ConnectionStrings
        Dim SQLDBConnectionString(10) As String
        SQLDBConnectionString = gblConnectionStrings.ReadSQLDBOwnerConnectionStrings

        Dim SQLTable As String
        SQLTable = "WorkOrderShortParts"
        Dim blnRtn As Boolean
        Dim Cmd As SqlCommand
        Dim cmd2 As SqlCommand
        Dim Conn As SqlConnection


        Dim amsDataAdapter As New SqlDataAdapter()
        Dim amsDataSet As New DataSet()
        'Next, we need to configure the Select command for the adapter. Basically, you just create a SqlCommand that has a Connection to the database and CommandText which is the actual SQL string to read data. Then you tell amsDataAdapter that its SelectCommand is the amsSQLCommand:
        Conn = New SqlConnection(SQLDBConnectionString(3))
        Cmd = New SqlCommand(SQLTable, Conn)
        cmd2 = New SqlCommand(SQLTable, Conn)
        Cmd.Connection = Conn
        cmd2.Connection = Conn
        'Define the SQL and parameters
        Cmd.CommandText = "SELECT * FROM " & SQLTable
        amsDataAdapter.SelectCommand = Cmd
        amsDataSet.Clear()

        Dim CheckError As Long
        CheckError = 0

        cmd2.CommandText = "CREATE TABLE Assembly_Sql.dbo.WorkOrderShortParts (AutoNumber int IDENTITY(1,1) NOT NULL PRIMARY KEY  , WorkOrderNum nvarchar(20) NULL , AssemblyNumber nvarchar(25) NULL , ChildPartNum nvarchar(25) NULL , QtyShort INT NOT NULL default 0 , ItemNumber INT NOT NULL default 0 ) "

        ' Create the response string.
        Dim arrDatabaseSchema() As String
        Dim findCharacter() As Char = {","c}
        arrDatabaseSchema = cmd2.CommandText.Split(findCharacter)
        Dim lngArraySize As Integer

        lngArraySize = arrDatabaseSchema.GetUpperBound(0)
        ' This CREATE text ends in ") " with a trailing space. Trim absorbs it, so the last
        ' element still becomes " ItemNumber INT NOT NULL default 0".
        arrDatabaseSchema(lngArraySize) = Mid(arrDatabaseSchema(lngArraySize), 1, Len(Trim(arrDatabaseSchema(lngArraySize))) - 1)

        arrDatabaseSchema(0) = arrDatabaseSchema(0) + "," + arrDatabaseSchema(1)
        ' Counting from 2 for WorkOrderNum, QtyShort is element 5 and ItemNumber is element 6.
        ' Moving a column in the CREATE text shifts these.
        arrDatabaseSchema(5) = " QtyShort int NOT NULL CONSTRAINT QtyShort DEFAULT (0)"
        arrDatabaseSchema(6) = " ItemNumber int NOT NULL CONSTRAINT ItemNumber DEFAULT (0)"

        Dim lngCounter As Integer

        ' Return the database schema for creating tables or adding fields to a table.
        If GetDatabaseSchema = True Then
            Dim response As String
            response = arrDatabaseSchema(0)
            ' Do not return 
            For lngCounter = 2 To lngArraySize
                response = response & vbCr & arrDatabaseSchema(lngCounter)
            Next lngCounter
            Return response
        End If

        Try
            amsDataAdapter.Fill(amsDataSet, SQLTable)
        Catch sExp As Exception
            ' 208 - Invalid object name 'tblAssemblyMaster'. 
            If TypeOf sExp Is SqlClient.SqlException Then CheckError = CType(sExp, SqlClient.SqlException).Number
            If CheckError <> 208 Then Return sExp.Message
        End Try

        If CheckError = 208 Then
            ' Make SURE the Table exists in the Database. If the table does not exist then
            ' Add the database schema and create it. 
            Try
                ' Fill has closed the connection again, so it must be reopened for the create.
                Conn.Open()
            Catch sExp As Exception
                CheckWorkOrderShortPartsTable = sExp.Message
                GoTo PROC_EXIT
            End Try
            Try
                cmd2.ExecuteNonQuery()
            Catch sExp As Exception
                Conn.Close()
                CheckWorkOrderShortPartsTable = sExp.Message
                GoTo PROC_EXIT
            End Try

            Try
                Conn.Close()
            Catch sExp As Exception
            End Try
            Return SQLTable & " Table = Created"
        Else
            Try
                Conn.Open()
            Catch sExp As Exception
                CheckWorkOrderShortPartsTable = sExp.Message
                GoTo PROC_EXIT
            End Try
            CheckWorkOrderShortPartsTable = SQLTable & " Table"
            For lngCounter = 2 To lngArraySize
                ' A failed ADD falls through to ALTER COLUMN. Only adds are reported.
                Cmd.CommandText = "ALTER TABLE " & SQLTable & " ADD " & arrDatabaseSchema(lngCounter)
                Try
                    Cmd.ExecuteNonQuery()
                    blnRtn = False
                Catch sExp As Exception
                    blnRtn = True
                End Try
                If blnRtn = False Then
                    CheckWorkOrderShortPartsTable = CheckWorkOrderShortPartsTable & vbCr & arrDatabaseSchema(lngCounter) & " Field  Added "
                End If
                If blnRtn = True Then
                    Cmd.CommandText = "ALTER TABLE " & SQLTable & " ALTER COLUMN " & AlterColumnText(arrDatabaseSchema(lngCounter))
                    Try
                        Cmd.ExecuteNonQuery()
                        blnRtn = False
                    Catch sExp As Exception
                        blnRtn = True
                    End Try
                End If
                Call DropConstraint(arrDatabaseSchema(lngCounter), SQLTable, Cmd, CheckWorkOrderShortPartsTable)
            Next lngCounter

            Try
                Conn.Close()
            Catch sExp As Exception
            End Try
            If CheckWorkOrderShortPartsTable = SQLTable & " Table" Then CheckWorkOrderShortPartsTable = SQLTable & " Table = NO Changes"
            Exit Function
        End If

PROC_EXIT:
        Exit Function
    End Function

    ''' <summary>
    ''' Same steps as CheckWorkOrderTable, applied to the WorkOrderTraveler table.
    ''' </summary>
    Public Function CheckWorkOrderTravelerTable() As String

        Dim gblConnectionStrings As New ConnectionStrings
        Dim SQLDBConnectionString(10) As String
        SQLDBConnectionString = gblConnectionStrings.ReadSQLDBOwnerConnectionStrings

        Dim SQLTable As String
        SQLTable = "WorkOrderTraveler"
        Dim blnRtn As Boolean
        Dim Cmd As SqlCommand
        Dim cmd2 As SqlCommand
        Dim Conn As SqlConnection


        Dim amsDataAdapter As New SqlDataAdapter()
        Dim amsDataSet As New DataSet()
        'Next, we need to configure the Select command for the adapter. Basically, you just create a SqlCommand that has a Connection to the database and CommandText which is the actual SQL string to read data. Then you tell amsDataAdapter that its SelectCommand is the amsSQLCommand:
        Conn = New SqlConnection(SQLDBConnectionString(3))
        Cmd = New SqlCommand(SQLTable, Conn)
        cmd2 = New SqlCommand(SQLTable, Conn)
        Cmd.Connection = Conn
        cmd2.Connection = Conn
        'Define the SQL and parameters
        Cmd.CommandText = "SELECT * FROM " & SQLTable
        amsDataAdapter.SelectCommand = Cmd
        amsDataSet.Clear()

        Dim CheckError As Long
        CheckError = 0

        cmd2.CommandText = "CREATE TABLE Assembly_Sql.dbo.WorkOrderTraveler (AutoNumber int IDENTITY(1,1) NOT NULL PRIMARY KEY  , WorkOrderTravelerNum nvarchar(55) NULL , WorkOrderTravelerName nvarchar(100) NULL , WOTotalHours float NOT NULL default 0 , WOTotalCost float NOT NULL default 0 , WOClosed BIT NOT NULL default 0 , WOComment ntext NULL , WODateCreated  smalldatetime NULL , WODateClosed smalldatetime NULL , CustomerName nvarchar(60) NULL , DueDate smalldatetime NULL , UserDef1 nvarchar(40) NULL , UserDef2 nvarchar(40) NULL , UserDef3 nvarchar(40) NULL , UserDef4 nvarchar(40) NULL , SerialNum ntext NULL , LogoImage image NULL , CustomerOrderNum  nvarchar(20) NULL , WorkStatus nvarchar(20) NULL , CompletionSignOff nvarchar(25) NULL , TechnicianSignOff nvarchar(25) NULL , InspectionSignOff nvarchar(25) NULL , CompletionSignOffSig image NULL , TechnicianSignOffSig image NULL , InspectionSignOffSig image NULL , ReturnToService  nvarchar(50) NULL , SalesOrderNum nvarchar(20) NULL ) "

        ' Create the response string.
        Dim arrDatabaseSchema() As String
        Dim findCharacter() As Char = {","c}
        ' The image and ntext columns hold no commas, so the one-element-per-column split still
        ' holds.
        arrDatabaseSchema = cmd2.CommandText.Split(findCharacter)
        Dim lngArraySize As Integer

        lngArraySize = arrDatabaseSchema.GetUpperBound(0)
        ' The trailing space after ")" is absorbed by Trim, so only the closing parenthesis and
        ' its surrounding spaces are cut.
        arrDatabaseSchema(lngArraySize) = Mid(arrDatabaseSchema(lngArraySize), 1, Len(Trim(arrDatabaseSchema(lngArraySize))) - 1)

        arrDatabaseSchema(0) = arrDatabaseSchema(0) + "," + arrDatabaseSchema(1)
        ' The first columns mirror WorkOrder, so WOTotalHours and WOTotalCost sit at elements 4
        ' and 5 here too.
        arrDatabaseSchema(4) = " WOTotalHours float NOT NULL CONSTRAINT WOTotalHours DEFAULT (0)"
        arrDatabaseSchema(5) = " WOTotalCost float NOT NULL CONSTRAINT WOTotalCost DEFAULT (0)"

        Dim lngCounter As Integer

        ' Return the database schema for creating tables or adding fields to a table.
        If GetDatabaseSchema = True Then
            Dim response As String
            response = arrDatabaseSchema(0)
            ' Do not return 
            For lngCounter = 2 To lngArraySize
                response = response & vbCr & arrDatabaseSchema(lngCounter)
            Next lngCounter
            Return response
        End If

        Try
            amsDataAdapter.Fill(amsDataSet, SQLTable)
        Catch sExp As Exception
            ' 208 - Invalid object name 'tblAssemblyMaster'. 
            If TypeOf sExp Is SqlClient.SqlException Then CheckError = CType(sExp, SqlClient.SqlException).Number
            If CheckError <> 208 Then Return sExp.Message
        End Try

        If CheckError = 208 Then
            ' Make SURE the Table exists in the Database. If the table does not exist then
            ' Add the database schema and create it. 
            Try
                ' Fill has closed the connection again, so it must be reopened for the create.
                Conn.Open()
            Catch sExp As Exception
                CheckWorkOrderTravelerTable = sExp.Message
                GoTo PROC_EXIT
            End Try
            Try
                cmd2.ExecuteNonQuery()
            Catch sExp As Exception
                Conn.Close()
                CheckWorkOrderTravelerTable = sExp.Message
                GoTo PROC_EXIT
            End Try

            Try
                Conn.Close()
            Catch sExp As Exception
            End Try
            Return SQLTable & " Table = Created"
        Else
            Try
                Conn.Open()
            Catch sExp As Exception
                CheckWorkOrderTravelerTable = sExp.Message
                GoTo PROC_EXIT
            End Try
            CheckWorkOrderTravelerTable = SQLTable & " Table"
            For lngCounter = 2 To lngArraySize
                ' A failed ADD falls through to ALTER COLUMN. Only adds are reported.
                Cmd.CommandText = "ALTER TABLE " & SQLTable & " ADD " & arrDatabaseSchema(lngCounter)
                Try
                    Cmd.ExecuteNonQuery()
                    blnRtn = False
                Catch sExp As Exception
                    blnRtn = True
                End Try
                If blnRtn = False Then
                    CheckWorkOrderTravelerTable = CheckWorkOrderTravelerTable & vbCr & arrDatabaseSchema(lngCounter) & " Field  Added "
                End If
                If blnRtn = True Then
                    Cmd.CommandText = "ALTER TABLE " & SQLTable & " ALTER COLUMN " & AlterColumnText(arrDatabaseSchema(lngCounter))
                    Try
                        Cmd.ExecuteNonQuery()
                        blnRtn = False
                    Catch sExp As Exception
                        blnRtn = True
                    End Try
                End If
                Call DropConstraint(arrDatabaseSchema(lngCounter), SQLTable, Cmd, CheckWorkOrderTravelerTable)
            Next lngCounter

            Try
                Conn.Close()
            Catch sExp As Exception
            End Try
            If CheckWorkOrderTravelerTable = SQLTable & " Table" Then CheckWorkOrderTravelerTable = SQLTable & " Table = NO Changes"
            Exit Function
        End If

PROC_EXIT:
        Exit Function
    End Function

    ''' <summary>
    ''' Same steps as CheckWorkOrderTable, applied to the FAA8130 table.
    ''' </summary>
    Public Function CheckFAA8130Table() As String

        Dim gblConnectionStrings As New ConnectionStrings
        Dim SQLDBConnectionString(10) As String
        SQLDBConnectionString = gblConnectionStrings.ReadSQLDBOwnerConnectionStrings

        Dim SQLTable As String
        SQLTable = "FAA8130"
        Dim blnRtn As Boolean
        Dim Cmd As SqlCommand
        Dim cmd2 As SqlCommand
        Dim Conn As SqlConnection


        Dim amsDataAdapter As New SqlDataAdapter()
        Dim amsDataSet As New DataSet()
        'Next, we need to configure the Select command for the adapter. Basically, you just create a SqlCommand that has a Connection to the database and CommandText which is the actual SQL string to read data. Then you tell amsDataAdapter that its SelectCommand is the amsSQLCommand:
        Conn = New SqlConnection(SQLDBConnectionString(3))
        Cmd = New SqlCommand(SQLTable, Conn)
        cmd2 = New SqlCommand(SQLTable, Conn)
        Cmd.Connection = Conn
        cmd2.Connection = Conn
        'Define the SQL and parameters
        Cmd.CommandText = "SELECT * FROM " & SQLTable
        amsDataAdapter.SelectCommand = Cmd
        amsDataSet.Clear()

        Dim CheckError As Long
        CheckError = 0

        ' Column names follow field numbers, but there is no Field2 and Field4 takes two columns.
        ' Element positions therefore do not match the field numbers.
        cmd2.CommandText = "CREATE TABLE Assembly_Sql.dbo.FAA8130 (AutoNumber int IDENTITY(1,1) NOT NULL PRIMARY KEY  , WorkOrderTravelerNum nvarchar(55) NULL , StockNum nvarchar(25) NULL , Field1 nvarchar(30) NULL , Field3 nvarchar(20) NULL , Field4A  ntext NULL , Field4B  ntext NULL , Field5  nvarchar(20) NULL , Field6 INT NOT NULL default 0 , Field7 nvarchar(100) NULL , Field8 nvarchar(40) NULL , Field9 nvarchar(30) NULL , Field10 INT NOT NULL default 0 , Field11 ntext NULL , Field12 nvarchar(20) NULL , Field13 ntext NULL , Field14A BIT NOT NULL default 0 , Field14B BIT NOT NULL default 0 , Field15 image NULL , Field16 nvarchar(30) NULL , Field17 nvarchar(25) NULL ,  Field18  nvarchar(10) NULL , Field19A BIT NOT NULL default 0 , Field19B BIT NOT NULL default 0 , Field20 image NULL , Field21 nvarchar(30) NULL , Field22 nvarchar(30) NULL , Field23 nvarchar(10) NULL ) "

        ' Create the response string.
        Dim arrDatabaseSchema() As String
        Dim findCharacter() As Char = {","c}
        arrDatabaseSchema = cmd2.CommandText.Split(findCharacter)
        Dim lngArraySize As Integer

        lngArraySize = arrDatabaseSchema.GetUpperBound(0)
        arrDatabaseSchema(lngArraySize) = Mid(arrDatabaseSchema(lngArraySize), 1, Len(Trim(arrDatabaseSchema(lngArraySize))) - 1)

        arrDatabaseSchema(0) = arrDatabaseSchema(0) + "," + arrDatabaseSchema(1)
        ' Counting from 2 for WorkOrderTravelerNum, Field6 is element 9 and Field10 is element 13.
        ' Moving a column in the CREATE text shifts these.
        arrDatabaseSchema(9) = " Field6 INT NOT NULL CONSTRAINT Field6 DEFAULT (0)"
        arrDatabaseSchema(13) = " Field10 INT NOT NULL CONSTRAINT Field10 DEFAULT (0)"

        Dim lngCounter As Integer

        ' Return the database schema for creating tables or adding fields to a table.
        If GetDatabaseSchema = True Then
            Dim response As String
            response = arrDatabaseSchema(0)
            ' Do not return 
            For lngCounter = 2 To lngArraySize
                response = response & vbCr & arrDatabaseSchema(lngCounter)
            Next lngCounter
            Return response
        End If

        Try
            amsDataAdapter.Fill(amsDataSet, SQLTable)
        Catch sExp As Exception
            ' 208 - Invalid object name 'tblAssemblyMaster'. 
            If TypeOf sExp Is SqlClient.SqlException Then CheckError = CType(sExp, SqlClient.SqlException).Number
            If CheckError <> 208 Then Return sExp.Message
        End Try

        If CheckError = 208 Then
            ' Make SURE the Table exists in the Database. If the table does not exist then
            ' Add the database schema and create it. 
            Try
                ' Fill has closed the connection again, so it must be reopened for the create.
                Conn.Open()
            Catch sExp As Exception
                CheckFAA8130Table = sExp.Message
                GoTo PROC_EXIT
            End Try
            Try
                cmd2.ExecuteNonQuery()
            Catch sExp As Exception
                Conn.Close()
                CheckFAA8130Table = sExp.Message
                GoTo PROC_EXIT
            End Try

            Try
                Conn.Close()
            Catch sExp As Exception
            End Try
            Return SQLTable & " Table = Created"
        Else
            Try
                Conn.Open()
            Catch sExp As Exception
                CheckFAA8130Table = sExp.Message
                GoTo PROC_EXIT
            End Try
            CheckFAA8130Table = SQLTable & " Table"
            For lngCounter = 2 To lngArraySize
                ' A failed ADD falls through to ALTER COLUMN. Only adds are reported.
                Cmd.CommandText = "ALTER TABLE " & SQLTable & " ADD " & arrDatabaseSchema(lngCounter)
                Try
                    Cmd.ExecuteNonQuery()
                    blnRtn = False
                Catch sExp As Exception
                    blnRtn = True
                End Try
                If blnRtn = False Then
                    CheckFAA8130Table = CheckFAA8130Table & vbCr & arrDatabaseSchema(lngCounter) & " Field  Added "
                End If
                If blnRtn = True Then
                    Cmd.CommandText = "ALTER TABLE " & SQLTable & " ALTER COLUMN " & AlterColumnText(arrDatabaseSchema(lngCounter))
                    Try
                        Cmd.ExecuteNonQuery()
                        blnRtn = False
                    Catch sExp As Exception
                        blnRtn = True
                    End Try
                End If
                Call DropConstraint(arrDatabaseSchema(lngCounter), SQLTable, Cmd, CheckFAA8130Table)
            Next lngCounter

            Try
                Conn.Close()
            Catch sExp As Exception
            End Try
            ' The report still holds only its header, so no column was added.
            If CheckFAA8130Table = SQLTable & " Table" Then CheckFAA8130Table = SQLTable & " Table = NO Changes"
            Exit Function
        End If

PROC_EXIT:
        Exit Function
    End Function
End Class
End Namespace
