' Five functions each make sure that one SQL Server table exists with the expected columns, and
' return a text report. Each builds a CREATE TABLE statement and splits it on commas into a
' leading fragment plus one definition per column. It then swaps the numeric column definitions
' for ones that carry a named DEFAULT (0) constraint. When GlobalS.GetDatabaseSchema is set, a
' function only returns those definitions; otherwise it probes the table with a SELECT and creates
' the table when SQL Server reports error 208. If the table already exists, it walks every column,
' trying ALTER TABLE ADD first and ALTER COLUMN after that, then hands the column to
' DropConstraint.
Option Strict Off
Option Explicit On
Imports System.Data.SqlClient
Namespace PRIDANIA
Partial Public Class UpgradeSQLTableFields

    ''' <summary>
    ''' Returns one of four things: the schema text, an error message, "TempInventory Table =
    ''' Created", or a report of added fields, which becomes "TempInventory Table = NO Changes" when
    ''' nothing was appended.
    ''' </summary>
    Public Function CheckTempInventoryTable() As String

        Dim ConStrings As New ConnectionStrings
        Dim sqlStr(10) As String
        ' The 11-element declaration is replaced by whatever array ReadSQLDBOwnerConnectionStrings
        ' returns; only element 2 is read here.
        sqlStr = ConStrings.ReadSQLDBOwnerConnectionStrings
        Dim tableName As String = "TempInventory"
        Dim tableDA As New SqlClient.SqlDataAdapter
        Dim ds As New DataSet
        Dim con As SqlConnection
        Dim cmdGetTempInventory, cmdCreateTempInventory As SqlCommand
        Dim number As Long
        Dim result As String


        ' SELECT and ALTER below use the bare table name, so they act on whatever database this
        ' connection string selects, while CREATE names WholeSaleRequisitions_Sql explicitly.
        con = New SqlConnection(sqlStr(2))

        cmdGetTempInventory = New SqlCommand(tableName, con)
        cmdCreateTempInventory = New SqlCommand(tableName, con)
        cmdGetTempInventory.Connection = con
        cmdCreateTempInventory.Connection = con
        ' The rows are never used; this query only shows whether the table can be read, and its
        ' failure decides between creating the table and checking its columns.
        cmdGetTempInventory.CommandText = "SELECT * FROM " & tableName

        tableDA.SelectCommand = cmdGetTempInventory
        ds.Clear()
        ' number keeps the SQL Server error code from the probe; it stays 0 when Fill succeeds.
        number = 0

        ' size of AutoNumber datatype is int  bytes = 4
        cmdCreateTempInventory.CommandText = "CREATE TABLE WholeSaleRequisitions_Sql.dbo.TempInventory " & _
                                        "(AutoNumber int IDENTITY(1,1) NOT NULL PRIMARY KEY  , " & _
                                        "AssemblyNumber nvarchar(25) NULL , " & _
                                        "ChildPartNum nvarchar(25) NULL , " & _
                                        "QtyInStock INT NOT NULL default 0 , " & _
                                        "QtyRequired INT NOT NULL default 0 ) "
        'Split the create table command on the commas and add back to the array 
        'with additions or changes
        Dim arrStr() As String
        ' IDENTITY(1,1) holds a comma, so the pieces are 0 "CREATE ... (AutoNumber int
        ' IDENTITY(1", 1 "1) NOT NULL PRIMARY KEY  ", 2 AssemblyNumber, 3 ChildPartNum, 4
        ' QtyInStock and 5 QtyRequired, giving idx = 5.
        arrStr = cmdCreateTempInventory.CommandText.Split(New Char() {","c})
        Dim idx As Integer = arrStr.GetUpperBound(0)
        ' The last piece has one leading and one trailing space around its closing ")", so keeping
        ' Len(Trim) - 1 characters from the start drops the " )" and the trailing space, leaving "
        ' QtyRequired INT NOT NULL default 0".
        arrStr(idx) = Mid(arrStr(idx), 1, Len(Trim(arrStr(idx))) - 1)
        ' Joins the two halves of the IDENTITY(1,1) clause back into element 0, so element 1 is
        ' spent and column definitions run from index 2 to idx.
        arrStr(0) = arrStr(0) & "," & arrStr(1)

        ' make sure empty cell in db that is integer uses the number zero in other wise sql server will try convert empty cell to number type & this will throw error

        arrStr(4) = " QtyInStock int NOT NULL CONSTRAINT QtyInStock DEFAULT (0)"
        ' Index 5 is also the last piece, so the trimming done above is overwritten here for this
        ' table.
        arrStr(5) = " QtyRequired int NOT NULL CONSTRAINT QtyRequired DEFAULT (0)"

        ' return database schema
        If GlobalS.GetDatabaseSchema = True Then
            ' Schema mode returns before any database access: the table header, then each column
            ' definition from index 2 on, separated by vbCr, with no closing parenthesis.
            Dim d As String = arrStr(0)
            For ii = 2 To idx
                d = d & vbCr & arrStr(ii)
            Next
            Return d
        End If

        Try
            ' Fill opens and closes the closed connection by itself, so con is still closed after
            ' the probe whatever the outcome.
            tableDA.Fill(ds, tableName)

        Catch ex As Exception
            ' An exception that is not a SqlException leaves number at 0, which the next line
            ' treats as a real error and returns its message.
            If TypeOf ex Is SqlException Then number = CType(ex, SqlException).Number
            If number <> 208 Then Return ex.Message

        End Try

        ' SQL Server error 208 is "invalid object name", meaning the table does not exist. Any
        ' other error has returned its message; success goes on to the column pass.
        If number = 208 Then
            Try
                con.Open()
            Catch ex As Exception
                Return ex.Message
            End Try
            Try
                ' CommandText still holds the full original statement, because Split did not
                ' change it; a new table therefore gets the plain "default 0" clauses, not the
                ' named constraints built in arrStr.
                cmdCreateTempInventory.ExecuteNonQuery()
            Catch ex As Exception
                ' The open succeeded before this call, so the connection is closed before the
                ' error message is returned.
                con.Close()
                Return ex.Message
            End Try
            Try
                ' A failure to close is ignored, because the table was already created.
                con.Close()
            Catch ex As Exception
            End Try
            Return tableName & " Table = Created"
        End If
        Try
            con.Open()
        Catch ex As Exception
            Return ex.Message
        End Try

        result = tableName & " Table"
        ' Starts at 2 so that the merged header and key fragment is never sent as an ALTER.
        For x As Integer = 2 To idx
            Dim Changed As Boolean
            ' The probe command is reused for every ALTER statement; it shares the open
            ' connection.
            cmdGetTempInventory.CommandText = "ALTER TABLE " & tableName & " ADD " & arrStr(x)
            Try
                cmdGetTempInventory.ExecuteNonQuery()
                Changed = False

            Catch ex As Exception
                ' Any failure, whether the column already exists or something else went wrong,
                ' sends the column to the ALTER COLUMN attempt.
                Changed = True
            End Try
            If Changed = False Then
                ' Only successful ADD statements append text to result, one line per field,
                ' separated by vbCr.
                result = result & vbCr & arrStr(x) & " Field  Added "
            End If


            If Changed = True Then
                ' The column definition first goes through AlterColumnText; whether this ALTER
                ' COLUMN succeeds or fails, nothing is added to result.
                cmdGetTempInventory.CommandText = "ALTER TABLE " & tableName & " ALTER COLUMN " & AlterColumnText(arrStr(x))
                Try
                    cmdGetTempInventory.ExecuteNonQuery()
                    Changed = False

                Catch ex As Exception
                    Changed = True
                End Try

            End If
            ' Called for every column, whatever happened above, with the definition, table name,
            ' the open command and the running result text.
            DropConstraint(arrStr(x), tableName, cmdGetTempInventory, result)

        Next

        Try
            con.Close()
        Catch ex As Exception
        End Try
        ' If no ADD succeeded, the report still equals the bare prefix, so it is replaced with the
        ' "NO Changes" form.
        If result = tableName & " Table" Then
            result = tableName & " Table = NO Changes"
        End If
        Return result
    End Function
    ''' <summary>
    ''' Follows the same steps as CheckTempInventoryTable, for the two-column WipUsed table in the
    ''' database named by connection element 2.
    ''' </summary>
    Public Function CheckWipUsedTable() As String

        Dim ConStrings As New ConnectionStrings
        Dim sqlStr(10) As String
        sqlStr = ConStrings.ReadSQLDBOwnerConnectionStrings
        Dim tableName As String = "WipUsed"
        Dim tableDA As New SqlClient.SqlDataAdapter
        Dim ds As New DataSet
        Dim con As SqlConnection
        Dim cmdGetWipUsed, cmdCreateWipUsed As SqlCommand
        Dim number As Long
        Dim result As String


        con = New SqlConnection(sqlStr(2))

        cmdGetWipUsed = New SqlCommand(tableName, con)
        cmdCreateWipUsed = New SqlCommand(tableName, con)
        cmdGetWipUsed.Connection = con
        cmdCreateWipUsed.Connection = con
        cmdGetWipUsed.CommandText = "SELECT * FROM " & tableName

        tableDA.SelectCommand = cmdGetWipUsed
        ds.Clear()
        ' Reset before the probe so that a successful Fill leaves 0 and the 208 branch is skipped.
        number = 0
        ' size of AutoNumber datatype is int  bytes = 4
        cmdCreateWipUsed.CommandText = "CREATE TABLE WholeSaleRequisitions_Sql.dbo.WipUsed " & _
                                        "(AutoNumber int IDENTITY(1,1) NOT NULL PRIMARY KEY  , " & _
                                        "ChildPartNum nvarchar(25) NULL , " & _
                                        "QtyUsedInWip INT NOT NULL default 0 ) "
        'Split the create table command on the commas and add back to the array 
        'with additions or changes
        Dim arrStr() As String
        ' Pieces are 0 and 1 for the split IDENTITY clause, 2 ChildPartNum and 3 QtyUsedInWip, so
        ' idx = 3.
        arrStr = cmdCreateWipUsed.CommandText.Split(New Char() {","c})
        Dim idx As Integer = arrStr.GetUpperBound(0)
        arrStr(idx) = Mid(arrStr(idx), 1, Len(Trim(arrStr(idx))) - 1)
        arrStr(0) = arrStr(0) & "," & arrStr(1)

        ' make sure empty cell in db that is integer uses the number zero in other wise sql server will try convert empty cell to number type & this will throw error

        arrStr(3) = " QtyUsedInWip int NOT NULL CONSTRAINT QtyUsedInWip DEFAULT (0)"

        ' return database schema
        If GlobalS.GetDatabaseSchema = True Then
            Dim d As String = arrStr(0)
            ' For this table the schema text is arrStr(0), arrStr(2) and arrStr(3), joined by
            ' vbCr.
            For ii = 2 To idx
                d = d & vbCr & arrStr(ii)
            Next
            Return d
        End If

        Try
            tableDA.Fill(ds, tableName)

        Catch ex As Exception
            If TypeOf ex Is SqlException Then number = CType(ex, SqlException).Number
            ' Error 208 means the table is missing; every other failure ends the check with its
            ' message.
            If number <> 208 Then Return ex.Message

        End Try

        If number = 208 Then
            Try
                con.Open()
            Catch ex As Exception
                Return ex.Message
            End Try
            Try
                ' Runs the untouched CREATE text, which names
                ' WholeSaleRequisitions_Sql.dbo.WipUsed explicitly.
                cmdCreateWipUsed.ExecuteNonQuery()
            Catch ex As Exception
                con.Close()
                Return ex.Message
            End Try
            Try
                con.Close()
            Catch ex As Exception
            End Try
            Return tableName & " Table = Created"
        End If
        Try
            con.Open()
        Catch ex As Exception
            Return ex.Message
        End Try

        result = tableName & " Table"
        ' Visits ChildPartNum and then QtyUsedInWip; ADD succeeds only when the column does not
        ' exist yet.
        For x As Integer = 2 To idx
            Dim Changed As Boolean
            cmdGetWipUsed.CommandText = "ALTER TABLE " & tableName & " ADD " & arrStr(x)
            Try
                cmdGetWipUsed.ExecuteNonQuery()
                Changed = False

            Catch ex As Exception
                Changed = True
            End Try
            If Changed = False Then
                result = result & vbCr & arrStr(x) & " Field  Added "
            End If


            If Changed = True Then
                cmdGetWipUsed.CommandText = "ALTER TABLE " & tableName & " ALTER COLUMN " & AlterColumnText(arrStr(x))
                Try
                    cmdGetWipUsed.ExecuteNonQuery()
                    Changed = False

                Catch ex As Exception
                    Changed = True
                End Try

            End If
            ' Runs once per column, after either the ADD or the ALTER COLUMN attempt.
            DropConstraint(arrStr(x), tableName, cmdGetWipUsed, result)

        Next

        Try
            con.Close()
        Catch ex As Exception
        End Try
        ' With the table present and both columns already there, no ADD succeeds and the report
        ' becomes "WipUsed Table = NO Changes".
        If result = tableName & " Table" Then
            result = tableName & " Table = NO Changes"
        End If
        Return result
    End Function
    ''' <summary>
    ''' Checks the fourteen-column WorkOrderParts table through connection element 2, in the same
    ''' way as the other checks.
    ''' </summary>
    Public Function CheckWorkOrderPartsTable() As String

        Dim ConStrings As New ConnectionStrings
        Dim sqlStr(10) As String
        sqlStr = ConStrings.ReadSQLDBOwnerConnectionStrings
        Dim tableName As String = "WorkOrderParts"
        Dim tableDA As New SqlClient.SqlDataAdapter
        Dim ds As New DataSet
        Dim con As SqlConnection
        Dim cmdGetWorkOrderParts, cmdCreateWorkOrderParts As SqlCommand
        Dim number As Long
        Dim result As String


        con = New SqlConnection(sqlStr(2))

        cmdGetWorkOrderParts = New SqlCommand(tableName, con)
        cmdCreateWorkOrderParts = New SqlCommand(tableName, con)
        cmdGetWorkOrderParts.Connection = con
        cmdCreateWorkOrderParts.Connection = con
        cmdGetWorkOrderParts.CommandText = "SELECT * FROM " & tableName

        tableDA.SelectCommand = cmdGetWorkOrderParts
        ds.Clear()
        ' Left at 0 unless the probe throws a SqlException.
        number = 0

        ' size of AutoNumber datatype is int  bytes = 4, boolean = 4, ntext = 16
        cmdCreateWorkOrderParts.CommandText = "CREATE TABLE WholeSaleRequisitions_Sql.dbo.WorkOrderParts " & _
                                        "(AutoNumber int IDENTITY(1,1) NOT NULL PRIMARY KEY  , " & _
                                        "WorkOrderNum nvarchar(20) NULL , " & _
                                        "AssemblyNumber nvarchar(25) NULL , " & _
                                        "ChildPartNum nvarchar(25) NULL , " & _
                                        "QtyRequired INT NOT NULL default 0 , " & _
                                        "AssyQty INT NOT NULL default 0 , " & _
                                        "QtyInWIP INT NOT NULL default 0 , " & _
                                        "RevNum  nvarchar(15) NULL , " & _
                                        "ItemNumber INT NOT NULL default 0 , " & _
                                        "RefDes ntext NULL , " & _
                                        "Units nvarchar(10) NULL , " & _
                                        "PartUnitCost float NOT NULL default 0 , " & _
                                        "SerialNumber ntext NULL , " & _
                                        "ItemsIndex INT NOT NULL default 0 ) "
        'Split the create table command on the commas and add back to the array 
        'with additions or changes
        Dim arrStr() As String
        arrStr = cmdCreateWorkOrderParts.CommandText.Split(New Char() {","c})
        ' Fifteen pieces: 0 and 1 from the IDENTITY split, then WorkOrderNum at 2 through
        ' ItemsIndex at 14, so idx = 14.
        Dim idx As Integer = arrStr.GetUpperBound(0)
        ' Trims the ItemsIndex piece, but index 14 is replaced a few lines below.
        arrStr(idx) = Mid(arrStr(idx), 1, Len(Trim(arrStr(idx))) - 1)
        arrStr(0) = arrStr(0) & "," & arrStr(1)

        ' make sure empty cell in db that is integer uses the number zero in other wise sql server will try convert empty cell to number type & this will throw error

        arrStr(5) = " QtyRequired int NOT NULL CONSTRAINT QtyRequired DEFAULT (0)"
        arrStr(6) = " AssyQty int NOT NULL CONSTRAINT AssyQty DEFAULT (0)"
        arrStr(7) = " QtyInWIP int NOT NULL CONSTRAINT QtyInWIP DEFAULT (0)"
        arrStr(9) = " ItemNumber int NOT NULL CONSTRAINT ItemNumber DEFAULT (0)"
        ' PartUnitCost stays float; only its default becomes a named constraint.
        arrStr(12) = " PartUnitCost float NOT NULL CONSTRAINT PartUnitCost DEFAULT (0)"
        arrStr(14) = " ItemsIndex Int NOT NULL CONSTRAINT ItemsIndex DEFAULT (0)"

        ' return database schema
        If GlobalS.GetDatabaseSchema = True Then
            Dim d As String = arrStr(0)
            ' Fourteen definition lines follow the header fragment in the schema text.
            For ii = 2 To idx
                d = d & vbCr & arrStr(ii)
            Next
            Return d
        End If

        Try
            tableDA.Fill(ds, tableName)

        Catch ex As Exception
            If TypeOf ex Is SqlException Then number = CType(ex, SqlException).Number
            If number <> 208 Then Return ex.Message

        End Try

        ' Only a SqlException numbered 208 leads to creation; success of the probe falls through
        ' to the column pass.
        If number = 208 Then
            Try
                con.Open()
            Catch ex As Exception
                Return ex.Message
            End Try
            Try
                ' Creates WholeSaleRequisitions_Sql.dbo.WorkOrderParts from the original
                ' statement, including the ntext RefDes and SerialNumber columns.
                cmdCreateWorkOrderParts.ExecuteNonQuery()
            Catch ex As Exception
                con.Close()
                Return ex.Message
            End Try
            Try
                con.Close()
            Catch ex As Exception
            End Try
            Return tableName & " Table = Created"
        End If
        Try
            con.Open()
        Catch ex As Exception
            Return ex.Message
        End Try

        result = tableName & " Table"
        ' Each of the fourteen columns gets an ADD attempt; on failure it gets an ALTER COLUMN
        ' attempt.
        For x As Integer = 2 To idx
            Dim Changed As Boolean
            cmdGetWorkOrderParts.CommandText = "ALTER TABLE " & tableName & " ADD " & arrStr(x)
            Try
                cmdGetWorkOrderParts.ExecuteNonQuery()
                Changed = False

            Catch ex As Exception
                Changed = True
            End Try
            If Changed = False Then
                result = result & vbCr & arrStr(x) & " Field  Added "
            End If


            If Changed = True Then
                ' AlterColumnText is applied to each definition here, including the ntext ones at
                ' indexes 10 and 13.
                cmdGetWorkOrderParts.CommandText = "ALTER TABLE " & tableName & " ALTER COLUMN " & AlterColumnText(arrStr(x))
                Try
                    cmdGetWorkOrderParts.ExecuteNonQuery()
                    Changed = False

                Catch ex As Exception
                    Changed = True
                End Try

            End If
            ' The running report is passed along with the reused command.
            DropConstraint(arrStr(x), tableName, cmdGetWorkOrderParts, result)

        Next

        Try
            con.Close()
        Catch ex As Exception
        End Try
        If result = tableName & " Table" Then
            result = tableName & " Table = NO Changes"
        End If
        Return result
    End Function
    ''' <summary>
    ''' Checks the AssemblyMaster table, using connection element 3 instead of 2; the CREATE names
    ''' Assembly_Sql explicitly.
    ''' </summary>
    Public Function CheckAssemblyMasterTable() As String

        Dim ConStrings As New ConnectionStrings
        Dim sqlStr(10) As String
        sqlStr = ConStrings.ReadSQLDBOwnerConnectionStrings
        Dim tableName As String = "AssemblyMaster"
        Dim tableDA As New SqlClient.SqlDataAdapter
        Dim ds As New DataSet
        Dim con As SqlConnection
        Dim cmdGetAssemblyMaster, cmdCreateAssemblyMaster As SqlCommand
        Dim number As Long
        Dim result As String


        ' Element 3 of the returned array; the bare table name in the SELECT and ALTER statements
        ' resolves in the database this connection selects.
        con = New SqlConnection(sqlStr(3))


        cmdGetAssemblyMaster = New SqlCommand(tableName, con)
        cmdCreateAssemblyMaster = New SqlCommand(tableName, con)
        cmdGetAssemblyMaster.Connection = con
        cmdCreateAssemblyMaster.Connection = con
        cmdGetAssemblyMaster.CommandText = "SELECT * FROM " & tableName

        tableDA.SelectCommand = cmdGetAssemblyMaster
        ds.Clear()
        number = 0

        ' size of AutoNumber datatype is int  bytes = 4, boolean = 4, smallDateTime = 4
        cmdCreateAssemblyMaster.CommandText = "CREATE TABLE Assembly_Sql.dbo.AssemblyMaster " & _
                                        "(AutoNumber int IDENTITY(1,1) NOT NULL PRIMARY KEY  , " & _
                                        "ParentAssemblyNumber nvarchar(25) NULL , " & _
                                        "ChildPartNum nvarchar(25) NULL , " & _
                                        "Units nvarchar(20) NULL , " & _
                                        "Quantity INT NOT NULL default 0 , " & _
                                        "RefDes ntext NULL , " & _
                                        "PartIsAnAssembly BIT NOT NULL default 0 , " & _
                                        "ItemNumber  INT NOT NULL default 0 , " & _
                                        "InDate smalldatetime NULL , " & _
                                        "OutDate smalldatetime NULL , " & _
                                        "RevLevel nvarchar(15) NULL ) "
        'Split the create table command on the commas and add back to the array 
        'with additions or changes
        Dim arrStr() As String
        arrStr = cmdCreateAssemblyMaster.CommandText.Split(New Char() {","c})
        ' Pieces run from ParentAssemblyNumber at 2 to RevLevel at 11, so idx = 11.
        Dim idx As Integer = arrStr.GetUpperBound(0)
        ' RevLevel is not replaced later, so the trimmed " RevLevel nvarchar(15) NULL" is the
        ' definition used for ADD and in the schema text.
        arrStr(idx) = Mid(arrStr(idx), 1, Len(Trim(arrStr(idx))) - 1)
        arrStr(0) = arrStr(0) & "," & arrStr(1)

        ' make sure empty cell in db that is integer uses the number zero in other wise sql server will try convert empty cell to number type & this will throw error

        arrStr(5) = " Quantity int NOT NULL CONSTRAINT Quantity DEFAULT (0)"
        ' Only Quantity (5) and ItemNumber (8) get named constraints; PartIsAnAssembly at 7 keeps
        ' its split text "BIT NOT NULL default 0" with an unnamed default.
        arrStr(8) = " ItemNumber int NOT NULL CONSTRAINT ItemNumber DEFAULT (0)"

        ' return database schema
        If GlobalS.GetDatabaseSchema = True Then
            ' The schema text lists the eleven definitions from index 2 to index 11 after the
            ' header fragment.
            Dim d As String = arrStr(0)
            For ii = 2 To idx
                d = d & vbCr & arrStr(ii)
            Next
            Return d
        End If

        Try
            tableDA.Fill(ds, tableName)

        Catch ex As Exception
            If TypeOf ex Is SqlException Then number = CType(ex, SqlException).Number
            ' A non-SQL exception leaves number at 0 and also returns here.
            If number <> 208 Then Return ex.Message

        End Try

        If number = 208 Then
            Try
                con.Open()
            Catch ex As Exception
                Return ex.Message
            End Try
            Try
                ' Creates Assembly_Sql.dbo.AssemblyMaster from the original statement text.
                cmdCreateAssemblyMaster.ExecuteNonQuery()
            Catch ex As Exception
                con.Close()
                Return ex.Message
            End Try
            Try
                con.Close()
            Catch ex As Exception
            End Try
            Return tableName & " Table = Created"
        End If
        Try
            con.Open()
        Catch ex As Exception
            Return ex.Message
        End Try

        result = tableName & " Table"
        ' The column pass runs only when the probe succeeded; the create branch has already
        ' returned.
        For x As Integer = 2 To idx
            Dim Changed As Boolean
            cmdGetAssemblyMaster.CommandText = "ALTER TABLE " & tableName & " ADD " & arrStr(x)
            Try
                cmdGetAssemblyMaster.ExecuteNonQuery()
                Changed = False

            Catch ex As Exception
                Changed = True
            End Try
            If Changed = False Then
                result = result & vbCr & arrStr(x) & " Field  Added "
            End If


            If Changed = True Then
                ' The ALTER COLUMN result is kept only in Changed, which nothing reads afterwards.
                cmdGetAssemblyMaster.CommandText = "ALTER TABLE " & tableName & " ALTER COLUMN " & AlterColumnText(arrStr(x))
                Try
                    cmdGetAssemblyMaster.ExecuteNonQuery()
                    Changed = False

                Catch ex As Exception
                    Changed = True
                End Try

            End If
            DropConstraint(arrStr(x), tableName, cmdGetAssemblyMaster, result)

        Next

        Try
            ' A close failure is swallowed so that the report is still returned.
            con.Close()
        Catch ex As Exception
        End Try
        If result = tableName & " Table" Then
            result = tableName & " Table = NO Changes"
        End If
        Return result
    End Function
    ''' <summary>
    ''' Checks the AssemblyName table through connection element 3; it has the largest mix of column
    ''' types among these tables.
    ''' </summary>
    Public Function CheckAssemblyNameTable() As String

        Dim ConStrings As New ConnectionStrings
        Dim sqlStr(10) As String
        sqlStr = ConStrings.ReadSQLDBOwnerConnectionStrings
        Dim tableName As String = "AssemblyName"
        Dim tableDA As New SqlClient.SqlDataAdapter
        Dim ds As New DataSet
        Dim con As SqlConnection
        Dim cmdGetAssemblyName, cmdCreateAssemblyName As SqlCommand
        Dim number As Long
        Dim result As String


        ' Same connection element as AssemblyMaster, so both Assembly tables are probed and
        ' altered in the same database.
        con = New SqlConnection(sqlStr(3))
        cmdGetAssemblyName = New SqlCommand(tableName, con)
        cmdCreateAssemblyName = New SqlCommand(tableName, con)

        cmdGetAssemblyName.Connection = con
        cmdCreateAssemblyName.Connection = con
        cmdGetAssemblyName.CommandText = "SELECT * FROM " & tableName

        tableDA.SelectCommand = cmdGetAssemblyName
        ds.Clear()
        number = 0

        ' size of AutoNumber datatype is int  bytes = 4, boolean = 4, smallDateTime = 4
        cmdCreateAssemblyName.CommandText = "CREATE TABLE Assembly_Sql.dbo.AssemblyName " & _
                                        "(AutoNumber int IDENTITY(1,1) NOT NULL PRIMARY KEY  , " & _
                                        "AssemblyNumber nvarchar(25) NULL , " & _
                                        "AssemblyName nvarchar(100) NULL , " & _
                                        "LastItemNum INT NOT NULL default 0 , " & _
                                        "LaborHrs float NOT NULL default 0 , " & _
                                        "RevNum nvarchar(15) NULL , " & _
                                        "AssemblyType nvarchar(15) NULL , " & _
                                        "LastChangeDate smalldatetime NULL , " & _
                                        "PersonChanged nvarchar(30) NULL , " & _
                                        "Released BIT NOT NULL default 0 , " & _
                                        "ReleasedDate smalldatetime NULL , " & _
                                        "OffsetDays INT NOT NULL default 0 , " & _
                                        "DropShip BIT NOT NULL default 0 , " & _
                                        "OpenForEdit BIT NOT NULL default 0 ) "

        'Split the create table command on the commas and add back to the array 
        'with additions or changes
        Dim arrStr() As String
        arrStr = cmdCreateAssemblyName.CommandText.Split(New Char() {","c})
        ' Pieces run from AssemblyNumber at 2 to OpenForEdit at 14, so idx = 14.
        Dim idx As Integer = arrStr.GetUpperBound(0)
        ' OpenForEdit is not replaced later, so its trimmed form " OpenForEdit BIT NOT NULL
        ' default 0" is kept.
        arrStr(idx) = Mid(arrStr(idx), 1, Len(Trim(arrStr(idx))) - 1)
        arrStr(0) = arrStr(0) & "," & arrStr(1)

        ' make sure empty cell in db that is integer uses the number zero in other wise sql server will try convert empty cell to number type & this will throw error

        arrStr(4) = " LastItemNum int NOT NULL CONSTRAINT LastItemNum DEFAULT (0)"
        arrStr(5) = " LaborHrs float NOT NULL CONSTRAINT LaborHrs DEFAULT (0)"
        ' LastItemNum (4), LaborHrs (5) and OffsetDays (12) get named constraints; the BIT columns
        ' Released (10), DropShip (13) and OpenForEdit (14) keep unnamed defaults.
        arrStr(12) = " OffsetDays int NOT NULL CONSTRAINT OffsetDays DEFAULT (0)"

        ' return database schema
        If GlobalS.GetDatabaseSchema = True Then
            ' In schema mode the thirteen definitions are returned without touching the database.
            Dim d As String = arrStr(0)
            For ii = 2 To idx
                d = d & vbCr & arrStr(ii)
            Next
            Return d
        End If

        Try
            tableDA.Fill(ds, tableName)

        Catch ex As Exception
            If TypeOf ex Is SqlException Then number = CType(ex, SqlException).Number
            ' Anything except "invalid object name" ends the check with its message.
            If number <> 208 Then Return ex.Message

        End Try

        If number = 208 Then
            Try
                con.Open()
            Catch ex As Exception
                Return ex.Message
            End Try
            Try
                ' Creates Assembly_Sql.dbo.AssemblyName, including the smalldatetime columns
                ' LastChangeDate and ReleasedDate.
                cmdCreateAssemblyName.ExecuteNonQuery()
            Catch ex As Exception
                con.Close()
                Return ex.Message
            End Try
            Try
                con.Close()
            Catch ex As Exception
            End Try
            Return tableName & " Table = Created"
        End If
        Try
            con.Open()
        Catch ex As Exception
            Return ex.Message
        End Try

        result = tableName & " Table"
        ' Columns are handled in declaration order, so the report lists added fields in that
        ' order.
        For x As Integer = 2 To idx
            Dim Changed As Boolean
            cmdGetAssemblyName.CommandText = "ALTER TABLE " & tableName & " ADD " & arrStr(x)
            Try
                cmdGetAssemblyName.ExecuteNonQuery()
                Changed = False

            Catch ex As Exception
                Changed = True
            End Try
            If Changed = False Then
                result = result & vbCr & arrStr(x) & " Field  Added "
            End If


            If Changed = True Then
                cmdGetAssemblyName.CommandText = "ALTER TABLE " & tableName & " ALTER COLUMN " & AlterColumnText(arrStr(x))
                Try
                    cmdGetAssemblyName.ExecuteNonQuery()
                    Changed = False

                Catch ex As Exception
                    Changed = True
                End Try

            End If
            ' Called after each column's ADD or ALTER attempt, with the report built so far.
            DropConstraint(arrStr(x), tableName, cmdGetAssemblyName, result)

        Next

        Try
            con.Close()
        Catch ex As Exception
        End Try
        ' The bare prefix means no column was added during this run.
        If result = tableName & " Table" Then
            result = tableName & " Table = NO Changes"
        End If
        Return result
    End Function

End Class
End Namespace
