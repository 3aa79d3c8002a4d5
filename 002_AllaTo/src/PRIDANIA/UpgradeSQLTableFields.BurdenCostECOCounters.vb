Namespace PRIDANIA
Partial Public Class UpgradeSQLTableFields

    ''' <summary>
    ''' Returns status text instead of throwing for SQL failures: the layout text, "&lt;name&gt;
    ''' Table = Created", the list of added fields, "&lt;name&gt; Table = NO Changes", or an
    ''' exception message.
    ''' </summary>
    Public Function CheckBurdenCostTable() As String
        'Purpose to check for BurdenCost table (or create table if table not found)
        'alter table if AutoNumber field not found
        'Add a field if not exist
        'Set Default value on any field as per values in SQL Schema

        Dim SQLCmd As System.Data.SqlClient.SqlCommand
        Dim SQLCmd2 As System.Data.SqlClient.SqlCommand
        Dim res As ConnectionStrings = New ConnectionStrings 'calling the read the MISMod.ini file
        Dim sqlcons(10) As String 'Array to hold Connections Strings from MISMod.ini – if any more connections strings are added to the file, change this value to the maximum possible number.
        Dim TableName As String = "BurdenCost"
        ' The array declared above is replaced by the returned one. Only element 3 is read, so the
        ' returned array needs at least four elements.
        sqlcons = res.ReadSQLDBOwnerConnectionStrings 'Read the connections strings in
        Dim da As New System.Data.SqlClient.SqlDataAdapter
        Dim ds As New System.Data.DataSet
        Dim sqlCon As System.Data.SqlClient.SqlConnection
        Dim Errnum As Long
        ' Element 3 must point at the Assembly_Sql database. The probe and the ALTER statements
        ' use the bare table name, while the CREATE names Assembly_Sql.dbo explicitly.
        sqlCon = New System.Data.SqlClient.SqlConnection(sqlcons(3))
        ' The table name given here as command text is overwritten before use. SQLCmd serves first
        ' as the adapter's SELECT and later for every ALTER; SQLCmd2 only runs the CREATE.
        SQLCmd = New System.Data.SqlClient.SqlCommand(TableName, sqlCon)
        SQLCmd2 = New System.Data.SqlClient.SqlCommand(TableName, sqlCon)
        SQLCmd.Connection = sqlCon 'Setup the Connection
        SQLCmd2.Connection = sqlCon
        SQLCmd.CommandText = "SELECT * FROM " & TableName
        da.SelectCommand = SQLCmd 'Setup the dataadapter
        ds.Clear()
        Errnum = 0
        'Create the Table with Primary Key
        SQLCmd2.CommandText = "CREATE TABLE Assembly_Sql.dbo.BurdenCost (AutoNumber int IDENTITY(1,1) NOT NULL PRIMARY KEY  , BurdenCost float NOT NULL default 0 )"
        ' Splitting on commas also splits inside IDENTITY(1,1), so element 0 ends at "IDENTITY(1"
        ' and element 1 starts with "1)". Column definitions therefore begin at element 2. A comma
        ' inside any other type, such as decimal(18,2), would shift every index used below.
        Dim vbstr() As String = SQLCmd2.CommandText.Split(","c)
        Dim vbstrHi As Integer = vbstr.GetUpperBound(0)
        ' This keeps Len(Trim(s)) - 1 characters from the start of the untrimmed text, so the cut
        ' depends on the surrounding spaces. " BurdenCost float NOT NULL default 0 )" is 38
        ' characters, trims to 37 and keeps 36, which drops the final " )".
        vbstr(vbstrHi) = Mid(vbstr(vbstrHi), 1, Len(Trim(vbstr(vbstrHi))) - 1) 'remove last ')'
        ' Element 1 is folded into element 0 and then skipped, because every loop below starts at
        ' 2.
        vbstr(0) = vbstr(0) & "," & vbstr(1)   'Fix Create parameters
        'Change SQL Create Schema string to match conversions applied in Visual Basic code
        vbstr(2) = " BurdenCost float NOT NULL CONSTRAINT DF_BurdenCost DEFAULT (0)"
        ' When GetDatabaseSchema is set, the database is not touched. The layout is element 0,
        ' then elements 2 upward, joined by Chr(13) only, with no line feed.
        If GlobalS.GetDatabaseSchema Then
            Dim vbCode As String = vbstr(0)
            For i As Integer = 2 To vbstrHi
                vbCode = vbCode & Chr(13) & vbstr(i)
            Next i
            Return vbCode
        Else
            'Check connection with database
            Try 'to read the table
                ' Fill reads every row only to learn whether the table exists. It opens and closes
                ' the connection itself, so the connection is closed again afterwards.
                da.Fill(ds, TableName)
            Catch ex As Exception
                If TypeOf ex Is System.Data.SqlClient.SqlException Then Errnum = CType(ex, System.Data.SqlClient.SqlException).Number
                If Errnum <> 208 Then Return ex.Message
            End Try
            ' SQL Server error 208 is "invalid object name", taken here to mean the table is
            ' missing. Any other error number has returned its message; a successful read that
            ' leaves Errnum at 0 takes the existing-table path.
            If Errnum = 208 Then
                Try 'to open connection
                    sqlCon.Open()
                Catch ex As Exception
                    Return ex.Message
                End Try

                Try 'to create the Table
                    ' This runs the unmodified CREATE text, so defaults added to the vbstr
                    ' elements do not apply to a newly created table.
                    SQLCmd2.ExecuteNonQuery()
                Catch ex As Exception
                    ' The connection is closed before returning so it is not left open after a
                    ' failed CREATE.
                    sqlCon.Close()
                    Return ex.Message
                End Try

                Try 'to close the connection
                    sqlCon.Close()
                Catch ex As Exception

                End Try
                ' Only a fixed string is returned here; the column list is not reported for a new
                ' table.
                Return TableName & " Table = Created"
            Else
                Try 'to open connection
                    ' An explicit Open is needed because ExecuteNonQuery requires an open
                    ' connection and Fill left it closed. A connection failure that the probe
                    ' turned into a non-208 number surfaces here.
                    sqlCon.Open()
                Catch ex As Exception
                    Return ex.Message
                End Try
                'Table exists
                Dim AddDelField As Boolean
                Dim vbCode As String = TableName & " Table"
                For i As Integer = 2 To vbstrHi
                    ' Every column from element 2 is first tried as an ADD. NOT NULL columns carry
                    ' DEFAULT (0) so SQL Server can fill rows that already exist.
                    SQLCmd.CommandText = "ALTER TABLE " + TableName + " ADD " + vbstr(i)
                    Try 'to modify the Table
                        SQLCmd.ExecuteNonQuery()
                        AddDelField = False
                    Catch ex As Exception
                        ' Any failure, not only an existing column, is read as "column exists" and
                        ' sends the definition on to ALTER COLUMN.
                        AddDelField = True
                    End Try
                    ' Only a successful ADD is appended here; ALTER COLUMN outcomes are not
                    ' recorded in vbCode.
                    If AddDelField = False Then vbCode = vbCode & Chr(13) & vbstr(i) & " Field  Added "
                    If AddDelField Then 'Field exist so change field
                        SQLCmd.CommandText = "ALTER TABLE " + TableName + " ALTER COLUMN " + AlterColumnText(vbstr(i))
                        Try 'to modify the Table
                            SQLCmd.ExecuteNonQuery()
                            AddDelField = False
                        Catch ex As Exception
                            AddDelField = True
                        End Try
                    End If
                    ' This runs for every column on every pass, whether the ADD, the ALTER or
                    ' neither succeeded.
                    DropConstraint(vbstr(i), TableName, SQLCmd, vbCode) 'drop the constraints (DEFAULT only) on any added field - so are on all tables
                Next i
                Try 'to close the connection
                    sqlCon.Close()
                Catch ex As Exception

                End Try
                ' This compares with the starting text, so it holds only when nothing was appended
                ' during the loop, here or by DropConstraint.
                If vbCode = TableName & " Table" Then vbCode = TableName & " Table = NO Changes"
                Return vbCode
            End If
        End If
    End Function

    ''' <summary>
    ''' Same steps as CheckBurdenCostTable; only the CREATE text and the replaced indices differ.
    ''' </summary>
    Public Function CheckECOChangeItemsTable() As String
        'Purpose to check for ECOChangeItems table (or create table if table not found)
        'alter table if AutoNumber field not found
        'Add a field if not exist
        'Set Default value on any field as per values in SQL Schema

        Dim SQLCmd As System.Data.SqlClient.SqlCommand
        Dim SQLCmd2 As System.Data.SqlClient.SqlCommand
        Dim res As ConnectionStrings = New ConnectionStrings 'calling the read the MISMod.ini file
        Dim sqlcons(10) As String 'Array to hold Connections Strings from MISMod.ini – if any more connections strings are added to the file, change this value to the maximum possible number.
        Dim TableName As String = "ECOChangeItems"
        sqlcons = res.ReadSQLDBOwnerConnectionStrings 'Read the connections strings in
        Dim da As New System.Data.SqlClient.SqlDataAdapter
        Dim ds As New System.Data.DataSet
        Dim sqlCon As System.Data.SqlClient.SqlConnection
        Dim Errnum As Long
        sqlCon = New System.Data.SqlClient.SqlConnection(sqlcons(3))
        SQLCmd = New System.Data.SqlClient.SqlCommand(TableName, sqlCon)
        SQLCmd2 = New System.Data.SqlClient.SqlCommand(TableName, sqlCon)
        SQLCmd.Connection = sqlCon 'Setup the Connection
        SQLCmd2.Connection = sqlCon
        SQLCmd.CommandText = "SELECT * FROM " & TableName
        da.SelectCommand = SQLCmd 'Setup the dataadapter
        ds.Clear()
        Errnum = 0
        'Create the Table with Primary Key
        SQLCmd2.CommandText = "CREATE TABLE Assembly_Sql.dbo.ECOChangeItems (AutoNumber int IDENTITY(1,1) NOT NULL PRIMARY KEY , EcoNum nvarchar(25) NULL , ItemNum INT NOT NULL default 0 , StockNum nvarchar(25) NULL , [Function] nvarchar(15) NULL , RefDes ntext NULL , Qty INT NOT NULL default 0 , Units  nvarchar(20) NULL , PartName nvarchar(100) NULL , AssemblyNum nvarchar(25) NULL , ItemRev nvarchar(15) NULL , LaborHrs Float NOT NULL default 0 , AssemblyType nvarchar(15) NULL , OffsetDays INT NOT NULL , DropShip BIT NOT NULL default 0 , ItemReason ntext NULL )"
        Dim vbstr() As String = SQLCmd2.CommandText.Split(","c)
        Dim vbstrHi As Integer = vbstr.GetUpperBound(0)
        ' " ItemReason ntext NULL )" has one leading space and no trailing one, so Trim removes
        ' one character and the cut drops " )".
        vbstr(vbstrHi) = Mid(vbstr(vbstrHi), 1, Len(Trim(vbstr(vbstrHi))) - 1) 'remove last ')'
        vbstr(0) = vbstr(0) & "," & vbstr(1)   'Fix Create parameters
        'Change SQL Create Schema string to match conversions applied in Visual Basic code
        vbstr(3) = " ItemNum int NOT NULL CONSTRAINT ItemNum DEFAULT (0)"
        vbstr(7) = " Qty int NOT NULL CONSTRAINT Qty DEFAULT (0)"
        vbstr(12) = " LaborHrs float NOT NULL CONSTRAINT LaborHrs DEFAULT (0)"
        vbstr(14) = " OffsetDays int NOT NULL CONSTRAINT OffsetDays DEFAULT (0)"
        If GlobalS.GetDatabaseSchema Then
            Dim vbCode As String = vbstr(0)
            For i As Integer = 2 To vbstrHi
                vbCode = vbCode & Chr(13) & vbstr(i)
            Next i
            Return vbCode
        Else
            'Check connection with database
            Try 'to read the table
                da.Fill(ds, TableName)
            Catch ex As Exception
                If TypeOf ex Is System.Data.SqlClient.SqlException Then Errnum = CType(ex, System.Data.SqlClient.SqlException).Number
                If Errnum <> 208 Then Return ex.Message
            End Try
            If Errnum = 208 Then
                Try 'to open connection
                    sqlCon.Open()
                Catch ex As Exception
                    Return ex.Message
                End Try

                Try 'to create the Table
                    SQLCmd2.ExecuteNonQuery()
                Catch ex As Exception
                    sqlCon.Close()
                    Return ex.Message
                End Try

                Try 'to close the connection
                    sqlCon.Close()
                Catch ex As Exception

                End Try
                Return TableName & " Table = Created"
            Else
                Try 'to open connection
                    sqlCon.Open()
                Catch ex As Exception
                    Return ex.Message
                End Try
                'Table exists
                Dim AddDelField As Boolean
                Dim vbCode As String = TableName & " Table"
                For i As Integer = 2 To vbstrHi
                    SQLCmd.CommandText = "ALTER TABLE " + TableName + " ADD " + vbstr(i)
                    Try 'to modify the Table
                        SQLCmd.ExecuteNonQuery()
                        AddDelField = False
                    Catch ex As Exception
                        AddDelField = True
                    End Try
                    If AddDelField = False Then vbCode = vbCode & Chr(13) & vbstr(i) & " Field  Added "
                    If AddDelField Then 'Field exist so change field
                        SQLCmd.CommandText = "ALTER TABLE " + TableName + " ALTER COLUMN " + AlterColumnText(vbstr(i))
                        Try 'to modify the Table
                            SQLCmd.ExecuteNonQuery()
                            AddDelField = False
                        Catch ex As Exception
                            AddDelField = True
                        End Try
                    End If
                    DropConstraint(vbstr(i), TableName, SQLCmd, vbCode) 'drop the constraints (DEFAULT only) on any added field - so are on all tables
                Next i
                Try 'to close the connection
                    sqlCon.Close()
                Catch ex As Exception

                End Try
                If vbCode = TableName & " Table" Then vbCode = TableName & " Table = NO Changes"
                Return vbCode
            End If
        End If
    End Function

    ''' <summary>
    ''' Same steps as CheckBurdenCostTable; only the CREATE text and the replaced indices differ.
    ''' </summary>
    Public Function CheckECOControlTable() As String
        'Purpose to check for ECOControl table (or create table if table not found)
        'alter table if AutoNumber field not found
        'Add a field if not exist
        'Set Default value on any field as per values in SQL Schema

        Dim SQLCmd As System.Data.SqlClient.SqlCommand
        Dim SQLCmd2 As System.Data.SqlClient.SqlCommand
        Dim res As ConnectionStrings = New ConnectionStrings 'calling the read the MISMod.ini file
        Dim sqlcons(10) As String 'Array to hold Connections Strings from MISMod.ini – if any more connections strings are added to the file, change this value to the maximum possible number.
        Dim TableName As String = "ECOControl"
        sqlcons = res.ReadSQLDBOwnerConnectionStrings 'Read the connections strings in
        Dim da As New System.Data.SqlClient.SqlDataAdapter
        Dim ds As New System.Data.DataSet
        Dim sqlCon As System.Data.SqlClient.SqlConnection
        Dim Errnum As Long
        sqlCon = New System.Data.SqlClient.SqlConnection(sqlcons(3))
        SQLCmd = New System.Data.SqlClient.SqlCommand(TableName, sqlCon)
        SQLCmd2 = New System.Data.SqlClient.SqlCommand(TableName, sqlCon)
        SQLCmd.Connection = sqlCon 'Setup the Connection
        SQLCmd2.Connection = sqlCon
        SQLCmd.CommandText = "SELECT * FROM " & TableName
        da.SelectCommand = SQLCmd 'Setup the dataadapter
        ds.Clear()
        Errnum = 0
        'Create the Table with Primary Key
        SQLCmd2.CommandText = "CREATE TABLE Assembly_Sql.dbo.ECOControl (AutoNumber int IDENTITY(1,1) NOT NULL PRIMARY KEY  , EcoNum nvarchar(25) NULL , AssemblyNum nvarchar(25) NULL , PrevRevLevel nvarchar(15) NULL , NewRevLevel nvarchar(15) NULL , DateCreated smalldatetime NULL , DateClosed smalldatetime NULL , EcoClosed  BIT NOT NULL default 0 , ChangeReason ntext NULL , EffectitvityDate smalldatetime NULL , StopProduction BIT NOT NULL default 0 , WhatToDo INT NOT NULL default 0 , PreparedBy nvarchar(25) NULL , ProjectMgr nvarchar(25) NULL , DrawingNums ntext NULL , NewLastItemNum INT NOT NULL default 0 , LaborHrs float NOT NULL default 0 , AssemblyType nvarchar(15) NULL , OffsetDays INT NOT NULL , DropShip BIT NOT NULL default 0 ) "
        Dim vbstr() As String = SQLCmd2.CommandText.Split(","c)
        Dim vbstrHi As Integer = vbstr.GetUpperBound(0)
        ' The last element ends in ") " and Trim removes one leading and one trailing space, so
        ' the cut drops " ) " (three characters).
        vbstr(vbstrHi) = Mid(vbstr(vbstrHi), 1, Len(Trim(vbstr(vbstrHi))) - 1) 'remove last ')'
        vbstr(0) = vbstr(0) & "," & vbstr(1)   'Fix Create parameters
        'Change SQL Create Schema string to match conversions applied in Visual Basic code
        vbstr(12) = " WhatToDo int NOT NULL CONSTRAINT WhatToDo DEFAULT (0)"
        vbstr(16) = " NewLastItemNum int NOT NULL CONSTRAINT NewLastItemNum DEFAULT (0)"
        vbstr(17) = " LaborHrs float NOT NULL CONSTRAINT LaborHrs DEFAULT (0)"
        vbstr(19) = " OffsetDays INT NOT NULL CONSTRAINT OffsetDays DEFAULT (0)"
        If GlobalS.GetDatabaseSchema Then
            Dim vbCode As String = vbstr(0)
            For i As Integer = 2 To vbstrHi
                vbCode = vbCode & Chr(13) & vbstr(i)
            Next i
            Return vbCode
        Else
            'Check connection with database
            Try 'to read the table
                da.Fill(ds, TableName)
            Catch ex As Exception
                If TypeOf ex Is System.Data.SqlClient.SqlException Then Errnum = CType(ex, System.Data.SqlClient.SqlException).Number
                If Errnum <> 208 Then Return ex.Message
            End Try
            If Errnum = 208 Then
                Try 'to open connection
                    sqlCon.Open()
                Catch ex As Exception
                    Return ex.Message
                End Try

                Try 'to create the Table
                    SQLCmd2.ExecuteNonQuery()
                Catch ex As Exception
                    sqlCon.Close()
                    Return ex.Message
                End Try

                Try 'to close the connection
                    sqlCon.Close()
                Catch ex As Exception

                End Try
                Return TableName & " Table = Created"
            Else
                Try 'to open connection
                    sqlCon.Open()
                Catch ex As Exception
                    Return ex.Message
                End Try
                'Table exists
                Dim AddDelField As Boolean
                Dim vbCode As String = TableName & " Table"
                For i As Integer = 2 To vbstrHi
                    SQLCmd.CommandText = "ALTER TABLE " + TableName + " ADD " + vbstr(i)
                    Try 'to modify the Table
                        SQLCmd.ExecuteNonQuery()
                        AddDelField = False
                    Catch ex As Exception
                        AddDelField = True
                    End Try
                    If AddDelField = False Then vbCode = vbCode & Chr(13) & vbstr(i) & " Field  Added "
                    If AddDelField Then 'Field exist so change field
                        SQLCmd.CommandText = "ALTER TABLE " + TableName + " ALTER COLUMN " + AlterColumnText(vbstr(i))
                        Try 'to modify the Table
                            SQLCmd.ExecuteNonQuery()
                            AddDelField = False
                        Catch ex As Exception
                            AddDelField = True
                        End Try
                    End If
                    DropConstraint(vbstr(i), TableName, SQLCmd, vbCode) 'drop the constraints (DEFAULT only) on any added field - so are on all tables
                Next i
                Try 'to close the connection
                    sqlCon.Close()
                Catch ex As Exception

                End Try
                If vbCode = TableName & " Table" Then vbCode = TableName & " Table = NO Changes"
                Return vbCode
            End If
        End If
    End Function

    ''' <summary>
    ''' Same steps as CheckBurdenCostTable for a single counter column.
    ''' </summary>
    Public Function CheckLastECONumTable() As String
        'Purpose to check for LastECONum table (or create table if table not found)
        'alter table if AutoNumber field not found
        'Add a field if not exist
        'Set Default value on any field as per values in SQL Schema

        Dim SQLCmd As System.Data.SqlClient.SqlCommand
        Dim SQLCmd2 As System.Data.SqlClient.SqlCommand
        Dim res As ConnectionStrings = New ConnectionStrings 'calling the read the MISMod.ini file
        Dim sqlcons(10) As String 'Array to hold Connections Strings from MISMod.ini – if any more connections strings are added to the file, change this value to the maximum possible number.
        Dim TableName As String = "LastECONum"
        sqlcons = res.ReadSQLDBOwnerConnectionStrings 'Read the connections strings in
        Dim da As New System.Data.SqlClient.SqlDataAdapter
        Dim ds As New System.Data.DataSet
        Dim sqlCon As System.Data.SqlClient.SqlConnection
        Dim Errnum As Long
        sqlCon = New System.Data.SqlClient.SqlConnection(sqlcons(3))
        SQLCmd = New System.Data.SqlClient.SqlCommand(TableName, sqlCon)
        SQLCmd2 = New System.Data.SqlClient.SqlCommand(TableName, sqlCon)
        SQLCmd.Connection = sqlCon 'Setup the Connection
        SQLCmd2.Connection = sqlCon
        SQLCmd.CommandText = "SELECT * FROM " & TableName
        da.SelectCommand = SQLCmd 'Setup the dataadapter
        ds.Clear()
        Errnum = 0
        'Create the Table with Primary Key
        SQLCmd2.CommandText = "CREATE TABLE Assembly_Sql.dbo.LastECONum (AutoNumber int IDENTITY(1,1) NOT NULL PRIMARY KEY  , LastECONum INT NOT NULL default 0 ) "
        Dim vbstr() As String = SQLCmd2.CommandText.Split(","c)
        Dim vbstrHi As Integer = vbstr.GetUpperBound(0)
        ' The last element is index 2, which is overwritten below, so the result of this cut is
        ' not used.
        vbstr(vbstrHi) = Mid(vbstr(vbstrHi), 1, Len(Trim(vbstr(vbstrHi))) - 1) 'remove last ')'
        vbstr(0) = vbstr(0) & "," & vbstr(1)   'Fix Create parameters
        'Change SQL Create Schema string to match conversions applied in Visual Basic code
        vbstr(2) = " LastECONum int NOT NULL CONSTRAINT DF_LastECONum DEFAULT (0)"
        If GlobalS.GetDatabaseSchema Then
            Dim vbCode As String = vbstr(0)
            For i As Integer = 2 To vbstrHi
                vbCode = vbCode & Chr(13) & vbstr(i)
            Next i
            Return vbCode
        Else
            'Check connection with database
            Try 'to read the table
                da.Fill(ds, TableName)
            Catch ex As Exception
                If TypeOf ex Is System.Data.SqlClient.SqlException Then Errnum = CType(ex, System.Data.SqlClient.SqlException).Number
                If Errnum <> 208 Then Return ex.Message
            End Try
            If Errnum = 208 Then
                Try 'to open connection
                    sqlCon.Open()
                Catch ex As Exception
                    Return ex.Message
                End Try

                Try 'to create the Table
                    SQLCmd2.ExecuteNonQuery()
                Catch ex As Exception
                    sqlCon.Close()
                    Return ex.Message
                End Try

                Try 'to close the connection
                    sqlCon.Close()
                Catch ex As Exception

                End Try
                Return TableName & " Table = Created"
            Else
                Try 'to open connection
                    sqlCon.Open()
                Catch ex As Exception
                    Return ex.Message
                End Try
                'Table exists
                Dim AddDelField As Boolean
                Dim vbCode As String = TableName & " Table"
                For i As Integer = 2 To vbstrHi
                    SQLCmd.CommandText = "ALTER TABLE " + TableName + " ADD " + vbstr(i)
                    Try 'to modify the Table
                        SQLCmd.ExecuteNonQuery()
                        AddDelField = False
                    Catch ex As Exception
                        AddDelField = True
                    End Try
                    If AddDelField = False Then vbCode = vbCode & Chr(13) & vbstr(i) & " Field  Added "
                    If AddDelField Then 'Field exist so change field
                        SQLCmd.CommandText = "ALTER TABLE " + TableName + " ALTER COLUMN " + AlterColumnText(vbstr(i))
                        Try 'to modify the Table
                            SQLCmd.ExecuteNonQuery()
                            AddDelField = False
                        Catch ex As Exception
                            AddDelField = True
                        End Try
                    End If
                    DropConstraint(vbstr(i), TableName, SQLCmd, vbCode) 'drop the constraints (DEFAULT only) on any added field - so are on all tables
                Next i
                Try 'to close the connection
                    sqlCon.Close()
                Catch ex As Exception

                End Try
                If vbCode = TableName & " Table" Then vbCode = TableName & " Table = NO Changes"
                Return vbCode
            End If
        End If
    End Function

    ''' <summary>
    ''' Same steps as CheckBurdenCostTable for a single counter column; the column is LastWONumber,
    ''' not the table name.
    ''' </summary>
    Public Function CheckLastWONumTable() As String
        'Purpose to check for LastWONum table (or create table if table not found)
        'alter table if AutoNumber field not found
        'Add a field if not exist
        'Set Default value on any field as per values in SQL Schema

        Dim SQLCmd As System.Data.SqlClient.SqlCommand
        Dim SQLCmd2 As System.Data.SqlClient.SqlCommand
        Dim res As ConnectionStrings = New ConnectionStrings 'calling the read the MISMod.ini file
        Dim sqlcons(10) As String 'Array to hold Connections Strings from MISMod.ini – if any more connections strings are added to the file, change this value to the maximum possible number.
        Dim TableName As String = "LastWONum"
        sqlcons = res.ReadSQLDBOwnerConnectionStrings 'Read the connections strings in
        Dim da As New System.Data.SqlClient.SqlDataAdapter
        Dim ds As New System.Data.DataSet
        Dim sqlCon As System.Data.SqlClient.SqlConnection
        Dim Errnum As Long
        sqlCon = New System.Data.SqlClient.SqlConnection(sqlcons(3))
        SQLCmd = New System.Data.SqlClient.SqlCommand(TableName, sqlCon)
        SQLCmd2 = New System.Data.SqlClient.SqlCommand(TableName, sqlCon)
        SQLCmd.Connection = sqlCon 'Setup the Connection
        SQLCmd2.Connection = sqlCon
        SQLCmd.CommandText = "SELECT * FROM " & TableName
        da.SelectCommand = SQLCmd 'Setup the dataadapter
        ds.Clear()
        Errnum = 0
        'Create the Table with Primary Key
        SQLCmd2.CommandText = "CREATE TABLE Assembly_Sql.dbo.LastWONum (AutoNumber int IDENTITY(1,1) NOT NULL PRIMARY KEY  , LastWONumber INT NOT NULL default 0 ) "
        Dim vbstr() As String = SQLCmd2.CommandText.Split(","c)
        Dim vbstrHi As Integer = vbstr.GetUpperBound(0)
        ' The last element is index 2, which is overwritten below, so the result of this cut is
        ' not used.
        vbstr(vbstrHi) = Mid(vbstr(vbstrHi), 1, Len(Trim(vbstr(vbstrHi))) - 1) 'remove last ')'
        vbstr(0) = vbstr(0) & "," & vbstr(1)   'Fix Create parameters
        'Change SQL Create Schema string to match conversions applied in Visual Basic code
        vbstr(2) = " LastWONumber int NOT NULL CONSTRAINT LastWONumber DEFAULT (0)"
        If GlobalS.GetDatabaseSchema Then
            Dim vbCode As String = vbstr(0)
            For i As Integer = 2 To vbstrHi
                vbCode = vbCode & Chr(13) & vbstr(i)
            Next i
            Return vbCode
        Else
            'Check connection with database
            Try 'to read the table
                da.Fill(ds, TableName)
            Catch ex As Exception
                If TypeOf ex Is System.Data.SqlClient.SqlException Then Errnum = CType(ex, System.Data.SqlClient.SqlException).Number
                If Errnum <> 208 Then Return ex.Message
            End Try
            If Errnum = 208 Then
                Try 'to open connection
                    sqlCon.Open()
                Catch ex As Exception
                    Return ex.Message
                End Try

                Try 'to create the Table
                    SQLCmd2.ExecuteNonQuery()
                Catch ex As Exception
                    sqlCon.Close()
                    Return ex.Message
                End Try

                Try 'to close the connection
                    sqlCon.Close()
                Catch ex As Exception

                End Try
                Return TableName & " Table = Created"
            Else
                Try 'to open connection
                    sqlCon.Open()
                Catch ex As Exception
                    Return ex.Message
                End Try
                'Table exists
                Dim AddDelField As Boolean
                Dim vbCode As String = TableName & " Table"
                For i As Integer = 2 To vbstrHi
                    SQLCmd.CommandText = "ALTER TABLE " + TableName + " ADD " + vbstr(i)
                    Try 'to modify the Table
                        SQLCmd.ExecuteNonQuery()
                        AddDelField = False
                    Catch ex As Exception
                        AddDelField = True
                    End Try
                    If AddDelField = False Then vbCode = vbCode & Chr(13) & vbstr(i) & " Field  Added "
                    If AddDelField Then 'Field exist so change field
                        SQLCmd.CommandText = "ALTER TABLE " + TableName + " ALTER COLUMN " + AlterColumnText(vbstr(i))
                        Try 'to modify the Table
                            SQLCmd.ExecuteNonQuery()
                            AddDelField = False
                        Catch ex As Exception
                            AddDelField = True
                        End Try
                    End If
                    DropConstraint(vbstr(i), TableName, SQLCmd, vbCode) 'drop the constraints (DEFAULT only) on any added field - so are on all tables
                Next i
                Try 'to close the connection
                    sqlCon.Close()
                Catch ex As Exception

                End Try
                If vbCode = TableName & " Table" Then vbCode = TableName & " Table = NO Changes"
                Return vbCode
            End If
        End If
    End Function

End Class
End Namespace
