' Checks five SQL Server tables (Voice, WarehouseNames, CostCodes, Operations,
' WOTravelerItemInfoBox) against a column list written into a CREATE TABLE statement and returns a
' status text. Each Check function takes the same path: probe the table with a SELECT through a
' data adapter, create the whole table when SQL Server reports error 208, or otherwise open the
' connection and try to ADD each column, falling back to ALTER COLUMN through AlterColumnText,
' then calling DropConstraint for that column. When GlobalS.GetDatabaseSchema is set, no database
' work happens and the column definitions come back as text. The column list comes from splitting
' the CREATE text on commas, so every definition may contain commas only between columns and
' inside IDENTITY(1,1).
Imports System.Data.SqlClient
Imports System
Imports VB = Microsoft.VisualBasic

Namespace PRIDANIA
Partial Public Class UpgradeSQLTableFields


    ''' <summary>
    ''' Returns one of these: the schema text, an exception message, "Voice Table = Created", "Voice
    ''' Table = NO Changes", or a report that starts with "Voice Table" and lists each column whose
    ''' ADD succeeded on its own vbCr line.
    ''' </summary>
    Public Function CheckVoiceTable() As String
        Dim ConnectionStrings As New AllaTo.PRIDANIA.ConnectionStrings
        Dim SQLConnectionStrings(10) As String
        Dim FieldAdded As Boolean
        ' Only element 1 of the returned array is used. It supplies the single connection for the
        ' probe, the create and every ALTER.
        SQLConnectionStrings = ConnectionStrings.ReadSQLDBOwnerConnectionStrings()
        Dim FieldName As String = "Voice"
        Dim SQLAdapter As New SqlDataAdapter()
        Dim SQLData As New DataSet()
        Dim SQLDB As New SqlConnection(SQLConnectionStrings(1))
        ' Both commands share SQLDB. The first starts as the SELECT probe and is later reused for
        ' every ALTER statement. The second keeps the full CREATE text.
        Dim SQLCmd As New SqlCommand(FieldName, SQLDB)
        Dim SQLCreateCmd As New SqlCommand(FieldName, SQLDB)
        Dim ErrNum As Long
        Dim Words() As String
        Dim intUBound As Integer
        Dim msg As String


        SQLCmd.Connection = SQLDB
        SQLCreateCmd.Connection = SQLDB
        SQLCmd.CommandText = "SELECT * FROM " + FieldName
        SQLAdapter.SelectCommand = SQLCmd
        SQLData.Clear()
        ErrNum = 0
        ' These definitions drive both table creation and the upgrade loop. No definition may
        ' contain a comma of its own, because the text is split on commas to get one definition
        ' per element.
        SQLCreateCmd.CommandText = "CREATE TABLE WholeSale_Sql.dbo.Voice (" + _
            "AutoNumber int IDENTITY(1,1) NOT NULL PRIMARY KEY " + _
              " , VoiceName nvarchar(30) NULL" + _
              " , NamePrompt nvarchar(20) NULL" + _
              " , AccountNumPrompt nvarchar(20) NULL" + _
              " , StockNumPrompt nvarchar(20) NULL" + _
              " , QtyPrompt nvarchar(20) NULL" + _
              " , RequisitionPrompt nvarchar(20) NULL" + _
              " , CheckIfOnOrderPrompt  nvarchar(20) NULL" + _
              " , PlaceOnOrderPrompt nvarchar(20) NULL" + _
              " , UpdateInventoryPrompt nvarchar(20) NULL" + _
              " , NamePromptVoiceNum INT NOT NULL default 0" + _
              " , AccountNumPromptVoiceNum INT NOT NULL default 0" + _
              " , StockNumPromptVoiceNum INT NOT NULL default 0" + _
              " , QtyPromptVoiceNum INT NOT NULL default 0" + _
              " , RequisitionPromptVoiceNum INT NOT NULL default 0" + _
              " , CheckIfOnOrderPromptVoiceNum INT NOT NULL default 0" + _
              " , PlaceOnOrderPromptVoiceNum INT NOT NULL default 0" + _
              " , UpdateInventoryPromptVoiceNum INT NOT NULL default 0" + _
              " , LockOutUpdate BIT NOT NULL default 0" + _
              " ) "

        ' The split also cuts IDENTITY(1,1). Words(0) becomes "CREATE TABLE ... (AutoNumber int
        ' IDENTITY(1" and Words(1) becomes "1) NOT NULL PRIMARY KEY  ", so column definitions
        ' start at index 2. Here they run from 2 (VoiceName) to 19 (LockOutUpdate).
        Words = SQLCreateCmd.CommandText.Split(",")
        intUBound = Words.GetUpperBound(0)
        ' Strips the closing " ) " from the last element. If " LockOutUpdate BIT NOT NULL default
        ' 0 ) " has length n, its trimmed form has n-2 characters, so Mid keeps the first n-3 and
        ' leaves " LockOutUpdate BIT NOT NULL default 0". This depends on the element having
        ' exactly one leading space.
        Words(intUBound) = VB.Mid$(Words(intUBound), 1, VB.Len(VB.Trim(Words(intUBound))) - 1)
        ' Rejoins the two halves of the IDENTITY header so Words(0) holds the full table header.
        ' Words(1) is not used after this.
        Words(0) = Words(0) + "," + Words(1)

        ' Indices 11 to 18 are the eight PromptVoiceNum columns, in the order of the CREATE text.
        ' They are replaced by forms with a named DEFAULT constraint, which the schema text and
        ' the ADD statements then use. Index 19, LockOutUpdate, keeps its unnamed default.
        ' Inserting a column before index 19 shifts these positions. The CREATE command still runs
        ' the unmodified text.
        Words(11) = " NamePromptVoiceNum int NOT NULL CONSTRAINT NamePromptVoiceNum DEFAULT (0)"
        Words(12) = " AccountNumPromptVoiceNum int NOT NULL CONSTRAINT AccountNumPromptVoiceNum DEFAULT (0)"
        Words(13) = " StockNumPromptVoiceNum int NOT NULL CONSTRAINT StockNumPromptVoiceNum DEFAULT (0)"
        Words(14) = " QtyPromptVoiceNum int NOT NULL CONSTRAINT QtyPromptVoiceNum DEFAULT (0)"
        Words(15) = " RequisitionPromptVoiceNum int NOT NULL CONSTRAINT RequisitionPromptVoiceNum DEFAULT (0)"
        Words(16) = " CheckIfOnOrderPromptVoiceNum int NOT NULL CONSTRAINT CheckIfOnOrderPromptVoiceNum DEFAULT (0)"
        Words(17) = " PlaceOnOrderPromptVoiceNum int NOT NULL CONSTRAINT PlaceOnOrderPromptVoiceNum DEFAULT (0)"
        Words(18) = " UpdateInventoryPromptVoiceNum int NOT NULL CONSTRAINT UpdateInventoryPromptVoiceNum DEFAULT (0)"

        ' Schema mode touches no database. It returns the header and then each column definition
        ' on its own vbCr-separated line, with the trailing " ) " already removed from the last
        ' one.
        If GlobalS.GetDatabaseSchema = True Then
            msg = Words(0)
            For intCount = 2 To intUBound
                msg = msg + vbCr + Words(intCount)
            Next
            Return msg
        End If

        ' Fill opens and closes the connection itself, so the connection is closed again
        ' afterwards. On success ErrNum stays 0 and control falls through to the upgrade loop.
        Try
            SQLAdapter.Fill(SQLData, FieldName)
        Catch ex As Exception
            ' An exception that is not a SqlException leaves ErrNum at 0, so its message is
            ' returned too.
            If TypeOf ex Is SqlException Then ErrNum = DirectCast(ex, SqlException).Number
            If ErrNum <> 208 Then Return ex.Message
        End Try

        ' SQL Server error 208 is "Invalid object name", meaning the table is missing. Any other
        ' error has returned its message.
        If ErrNum = 208 Then
            Try
                SQLDB.Open()
            Catch ex As Exception
                Return ex.Message
            End Try
            Try
                ' Runs the full CREATE text, so a new table gets every column at once and the
                ' per-column loop is skipped.
                SQLCreateCmd.ExecuteNonQuery()
            Catch ex As Exception
                SQLDB.Close()
                Return ex.Message
            End Try
            ' A failure on close is ignored because the table already exists at this point.
            Try
                SQLDB.Close()
            Catch ex As Exception
            End Try
            Return FieldName + " Table = Created"
        End If


        ' The table exists. The connection is opened here and stays open across every ALTER in the
        ' loop.
        Try
            SQLDB.Open()
        Catch ex As Exception
            Return ex.Message
        End Try


        msg = FieldName + " Table"
        ' Starts at 2 to skip the split header. Each pass first tries ADD. FieldAdded is False
        ' when ADD succeeded and True when it failed, for example because the column already
        ' exists.
        For intCount = 2 To intUBound
            SQLCmd.CommandText = "ALTER TABLE " + FieldName + " ADD " + Words(intCount)
            Try
                SQLCmd.ExecuteNonQuery()
                FieldAdded = False
            Catch ex As Exception
                FieldAdded = True
            End Try
            If FieldAdded = False Then
                msg = msg + vbCr + Words(intCount) + " Field  Added "
            End If

            If FieldAdded = True Then
                ' When ADD failed, the column is altered instead with the text AlterColumnText
                ' builds from the same definition. A failure here is swallowed and adds nothing to
                ' the report.
                SQLCmd.CommandText = "ALTER TABLE " + FieldName + " ALTER COLUMN " + AlterColumnText(Words(intCount))
                Try
                    SQLCmd.ExecuteNonQuery()
                    FieldAdded = False
                Catch ex As Exception
                    FieldAdded = True
                End Try
            End If

            ' Runs for every column, whatever the outcome of ADD and ALTER, and receives the
            ' definition, the table name, the open command and the running report.
            DropConstraint(Words(intCount), FieldName, SQLCmd, msg)

        Next

        Try
            ' Close errors are ignored, since the report is already complete.
            SQLDB.Close()
        Catch ex As Exception
        End Try

        ' If nothing was appended after the header text, the report becomes "Voice Table = NO
        ' Changes".
        If msg = FieldName + " Table" Then
            msg = FieldName + " Table = NO Changes"
        End If
        Return msg

    End Function


    ''' <summary>
    ''' Runs the same probe, create and upgrade sequence as CheckVoiceTable on WarehouseNames, which
    ''' has two text columns. No definitions are rewritten.
    ''' </summary>
    Public Function CheckWarehouseNamesTable() As String
        Dim ConnectionStrings As New AllaTo.PRIDANIA.ConnectionStrings
        Dim SQLConnectionStrings(10) As String
        Dim FieldAdded As Boolean
        SQLConnectionStrings = ConnectionStrings.ReadSQLDBOwnerConnectionStrings()
        Dim FieldName As String = "WarehouseNames"
        Dim SQLAdapter As New SqlDataAdapter()
        Dim SQLData As New DataSet()
        Dim SQLDB As New SqlConnection(SQLConnectionStrings(1))
        Dim SQLCmd As New SqlCommand(FieldName, SQLDB)
        Dim SQLCreateCmd As New SqlCommand(FieldName, SQLDB)
        Dim ErrNum As Long
        Dim Words() As String
        Dim intUBound As Integer
        Dim msg As String


        SQLCmd.Connection = SQLDB
        SQLCreateCmd.Connection = SQLDB
        SQLCmd.CommandText = "SELECT * FROM " + FieldName
        SQLAdapter.SelectCommand = SQLCmd
        SQLData.Clear()
        ErrNum = 0
        SQLCreateCmd.CommandText = "CREATE TABLE WholeSale_Sql.dbo.WarehouseNames (" + _
            "AutoNumber int IDENTITY(1,1) NOT NULL PRIMARY KEY " + _
              " , WareHouseNum nvarchar(25) NULL" + _
              " , WareHouseName nvarchar(50) NULL" + _
              " ) "

        ' Words(0) and Words(1) hold the split IDENTITY header, Words(2) is WareHouseNum, and
        ' Words(3) is WareHouseName with its " ) ", so intUBound is 3.
        Words = SQLCreateCmd.CommandText.Split(",")
        intUBound = Words.GetUpperBound(0)
        ' Cuts " WareHouseName nvarchar(50) NULL ) " down to " WareHouseName nvarchar(50) NULL"
        ' before it is used in the schema text or in ALTER TABLE ... ADD.
        Words(intUBound) = VB.Mid$(Words(intUBound), 1, VB.Len(VB.Trim(Words(intUBound))) - 1)
        Words(0) = Words(0) + "," + Words(1)

        If GlobalS.GetDatabaseSchema = True Then
            msg = Words(0)
            For intCount = 2 To intUBound
                msg = msg + vbCr + Words(intCount)
            Next
            Return msg
        End If

        Try
            SQLAdapter.Fill(SQLData, FieldName)
        Catch ex As Exception
            If TypeOf ex Is SqlException Then ErrNum = DirectCast(ex, SqlException).Number
            ' Only a missing table (208) goes on. Any other failure, including a non-SQL exception
            ' with ErrNum left at 0, returns its message.
            If ErrNum <> 208 Then Return ex.Message
        End Try

        If ErrNum = 208 Then
            Try
                SQLDB.Open()
            Catch ex As Exception
                Return ex.Message
            End Try
            Try
                SQLCreateCmd.ExecuteNonQuery()
            Catch ex As Exception
                SQLDB.Close()
                Return ex.Message
            End Try
            Try
                SQLDB.Close()
            Catch ex As Exception
            End Try
            Return FieldName + " Table = Created"
        End If


        ' Reached only when Fill succeeded, so the table already exists and only its columns are
        ' checked.
        Try
            SQLDB.Open()
        Catch ex As Exception
            Return ex.Message
        End Try


        msg = FieldName + " Table"
        ' Covers indices 2 and 3: two ADD attempts, each with an ALTER COLUMN fallback and a
        ' DropConstraint call.
        For intCount = 2 To intUBound
            SQLCmd.CommandText = "ALTER TABLE " + FieldName + " ADD " + Words(intCount)
            Try
                SQLCmd.ExecuteNonQuery()
                FieldAdded = False
            Catch ex As Exception
                FieldAdded = True
            End Try
            If FieldAdded = False Then
                msg = msg + vbCr + Words(intCount) + " Field  Added "
            End If

            If FieldAdded = True Then
                SQLCmd.CommandText = "ALTER TABLE " + FieldName + " ALTER COLUMN " + AlterColumnText(Words(intCount))
                Try
                    SQLCmd.ExecuteNonQuery()
                    FieldAdded = False
                Catch ex As Exception
                    FieldAdded = True
                End Try
            End If

            DropConstraint(Words(intCount), FieldName, SQLCmd, msg)

        Next

        Try
            SQLDB.Close()
        Catch ex As Exception
        End Try

        ' The report stays at the bare header only when neither column produced an "Added" line.
        If msg = FieldName + " Table" Then
            msg = FieldName + " Table = NO Changes"
        End If
        Return msg

    End Function


    ''' <summary>
    ''' Runs the same sequence on CostCodes, which has a single text column besides the identity
    ''' key.
    ''' </summary>
    Public Function CheckCostCodeTable() As String
        Dim ConnectionStrings As New AllaTo.PRIDANIA.ConnectionStrings
        Dim SQLConnectionStrings(10) As String
        Dim FieldAdded As Boolean
        SQLConnectionStrings = ConnectionStrings.ReadSQLDBOwnerConnectionStrings()
        Dim FieldName As String = "CostCodes"
        Dim SQLAdapter As New SqlDataAdapter()
        Dim SQLData As New DataSet()
        Dim SQLDB As New SqlConnection(SQLConnectionStrings(1))
        Dim SQLCmd As New SqlCommand(FieldName, SQLDB)
        Dim SQLCreateCmd As New SqlCommand(FieldName, SQLDB)
        Dim ErrNum As Long
        Dim Words() As String
        Dim intUBound As Integer
        Dim msg As String


        SQLCmd.Connection = SQLDB
        SQLCreateCmd.Connection = SQLDB
        SQLCmd.CommandText = "SELECT * FROM " + FieldName
        SQLAdapter.SelectCommand = SQLCmd
        SQLData.Clear()
        ErrNum = 0
        SQLCreateCmd.CommandText = "CREATE TABLE WholeSale_Sql.dbo.CostCodes (" + _
            "AutoNumber int IDENTITY(1,1) NOT NULL PRIMARY KEY " + _
              " , CostCode nvarchar(20) NULL" + _
              " ) "

        ' With one column, intUBound is 2, so Words(2) is both the only column and the element
        ' whose " ) " is trimmed. The loop below therefore runs once.
        Words = SQLCreateCmd.CommandText.Split(",")
        intUBound = Words.GetUpperBound(0)
        Words(intUBound) = VB.Mid$(Words(intUBound), 1, VB.Len(VB.Trim(Words(intUBound))) - 1)
        Words(0) = Words(0) + "," + Words(1)

        If GlobalS.GetDatabaseSchema = True Then
            msg = Words(0)
            For intCount = 2 To intUBound
                msg = msg + vbCr + Words(intCount)
            Next
            Return msg
        End If


        Try
            ' A missing table raises SqlException 208 here, which routes to the create branch
            ' below.
            SQLAdapter.Fill(SQLData, FieldName)
        Catch ex As Exception
            If TypeOf ex Is SqlException Then ErrNum = DirectCast(ex, SqlException).Number
            If ErrNum <> 208 Then Return ex.Message
        End Try

        If ErrNum = 208 Then
            Try
                SQLDB.Open()
            Catch ex As Exception
                Return ex.Message
            End Try
            Try
                ' Creates the table from the untouched CREATE text, including the identity primary
                ' key.
                SQLCreateCmd.ExecuteNonQuery()
            Catch ex As Exception
                SQLDB.Close()
                Return ex.Message
            End Try
            Try
                SQLDB.Close()
            Catch ex As Exception
            End Try
            Return FieldName + " Table = Created"
        End If


        Try
            SQLDB.Open()
        Catch ex As Exception
            Return ex.Message
        End Try


        msg = FieldName + " Table"
        ' Runs once, for " CostCode nvarchar(20) NULL".
        For intCount = 2 To intUBound
            SQLCmd.CommandText = "ALTER TABLE " + FieldName + " ADD " + Words(intCount)
            Try
                SQLCmd.ExecuteNonQuery()
                FieldAdded = False
            Catch ex As Exception
                FieldAdded = True
            End Try
            If FieldAdded = False Then
                msg = msg + vbCr + Words(intCount) + " Field  Added "
            End If

            If FieldAdded = True Then
                SQLCmd.CommandText = "ALTER TABLE " + FieldName + " ALTER COLUMN " + AlterColumnText(Words(intCount))
                Try
                    SQLCmd.ExecuteNonQuery()
                    FieldAdded = False
                Catch ex As Exception
                    FieldAdded = True
                End Try
            End If

            DropConstraint(Words(intCount), FieldName, SQLCmd, msg)

        Next

        Try
            SQLDB.Close()
        Catch ex As Exception
        End Try

        ' "CostCodes Table = NO Changes" is returned when the single ADD failed.
        If msg = FieldName + " Table" Then
            msg = FieldName + " Table = NO Changes"
        End If
        Return msg

    End Function


    ''' <summary>
    ''' Runs the same sequence on Operations, which has one column, OperationName, so the upgrade
    ''' loop runs once for index 2.
    ''' </summary>
    Public Function CheckOperationsTable() As String
        Dim ConnectionStrings As New AllaTo.PRIDANIA.ConnectionStrings
        Dim SQLConnectionStrings(10) As String
        Dim FieldAdded As Boolean
        SQLConnectionStrings = ConnectionStrings.ReadSQLDBOwnerConnectionStrings()
        Dim FieldName As String = "Operations"
        Dim SQLAdapter As New SqlDataAdapter()
        Dim SQLData As New DataSet()
        Dim SQLDB As New SqlConnection(SQLConnectionStrings(1))
        Dim SQLCmd As New SqlCommand(FieldName, SQLDB)
        Dim SQLCreateCmd As New SqlCommand(FieldName, SQLDB)
        Dim ErrNum As Long
        Dim Words() As String
        Dim intUBound As Integer
        Dim msg As String


        SQLCmd.Connection = SQLDB
        SQLCreateCmd.Connection = SQLDB
        SQLCmd.CommandText = "SELECT * FROM " + FieldName
        SQLAdapter.SelectCommand = SQLCmd
        SQLData.Clear()
        ErrNum = 0
        SQLCreateCmd.CommandText = "CREATE TABLE WholeSale_Sql.dbo.Operations (" + _
            "AutoNumber int IDENTITY(1,1) NOT NULL PRIMARY KEY " + _
              " , OperationName nvarchar(50) NULL" + _
              " ) "

        Words = SQLCreateCmd.CommandText.Split(",")
        intUBound = Words.GetUpperBound(0)
        ' Turns " OperationName nvarchar(50) NULL ) " into " OperationName nvarchar(50) NULL".
        Words(intUBound) = VB.Mid$(Words(intUBound), 1, VB.Len(VB.Trim(Words(intUBound))) - 1)
        Words(0) = Words(0) + "," + Words(1)

        ' Schema mode returns the rejoined header and the one column line.
        If GlobalS.GetDatabaseSchema = True Then
            msg = Words(0)
            For intCount = 2 To intUBound
                msg = msg + vbCr + Words(intCount)
            Next
            Return msg
        End If

        Try
            SQLAdapter.Fill(SQLData, FieldName)
        Catch ex As Exception
            If TypeOf ex Is SqlException Then ErrNum = DirectCast(ex, SqlException).Number
            If ErrNum <> 208 Then Return ex.Message
        End Try

        ' Create path. The SELECT failed because the table is missing, so the connection is opened
        ' explicitly for the CREATE.
        If ErrNum = 208 Then
            Try
                SQLDB.Open()
            Catch ex As Exception
                Return ex.Message
            End Try
            Try
                SQLCreateCmd.ExecuteNonQuery()
            Catch ex As Exception
                SQLDB.Close()
                Return ex.Message
            End Try
            Try
                SQLDB.Close()
            Catch ex As Exception
            End Try
            Return FieldName + " Table = Created"
        End If


        Try
            SQLDB.Open()
        Catch ex As Exception
            Return ex.Message
        End Try


        msg = FieldName + " Table"
        ' Single pass: ADD OperationName, or ALTER it when it is already present, then
        ' DropConstraint.
        For intCount = 2 To intUBound
            SQLCmd.CommandText = "ALTER TABLE " + FieldName + " ADD " + Words(intCount)
            Try
                SQLCmd.ExecuteNonQuery()
                FieldAdded = False
            Catch ex As Exception
                FieldAdded = True
            End Try
            If FieldAdded = False Then
                msg = msg + vbCr + Words(intCount) + " Field  Added "
            End If

            If FieldAdded = True Then
                SQLCmd.CommandText = "ALTER TABLE " + FieldName + " ALTER COLUMN " + AlterColumnText(Words(intCount))
                Try
                    SQLCmd.ExecuteNonQuery()
                    FieldAdded = False
                Catch ex As Exception
                    FieldAdded = True
                End Try
            End If

            DropConstraint(Words(intCount), FieldName, SQLCmd, msg)

        Next

        Try
            SQLDB.Close()
        Catch ex As Exception
        End Try

        ' No appended line means the one ADD failed, so the report says "Operations Table = NO
        ' Changes".
        If msg = FieldName + " Table" Then
            msg = FieldName + " Table = NO Changes"
        End If
        Return msg

    End Function


    ''' <summary>
    ''' Runs the same sequence on WOTravelerItemInfoBox: eight BIT include flags defaulting to 0,
    ''' four UserDef text columns and four UserDef LinkTo columns.
    ''' </summary>
    Public Function CheckWorkOrderTravelerItemInformationBoxTable() As String
        Dim ConnectionStrings As New AllaTo.PRIDANIA.ConnectionStrings
        Dim SQLConnectionStrings(10) As String
        Dim FieldAdded As Boolean
        SQLConnectionStrings = ConnectionStrings.ReadSQLDBOwnerConnectionStrings()
        Dim FieldName As String = "WOTravelerItemInfoBox"
        Dim SQLAdapter As New SqlDataAdapter()
        Dim SQLData As New DataSet()
        Dim SQLDB As New SqlConnection(SQLConnectionStrings(1))
        Dim SQLCmd As New SqlCommand(FieldName, SQLDB)
        Dim SQLCreateCmd As New SqlCommand(FieldName, SQLDB)
        Dim ErrNum As Long
        Dim Words() As String
        Dim intUBound As Integer
        Dim msg As String


        SQLCmd.Connection = SQLDB
        SQLCreateCmd.Connection = SQLDB
        SQLCmd.CommandText = "SELECT * FROM " + FieldName
        SQLAdapter.SelectCommand = SQLCmd
        SQLData.Clear()
        ErrNum = 0
        ' The BIT columns keep unnamed defaults in both the CREATE text and the ADD statements,
        ' because no Words entries are replaced in this function.
        SQLCreateCmd.CommandText = "CREATE TABLE WholeSale_Sql.dbo.WOTravelerItemInfoBox (" + _
            "AutoNumber int IDENTITY(1,1) NOT NULL PRIMARY KEY " + _
              " , IncludePartNum BIT NOT NULL default 0" + _
              " , IncludePartDescription BIT NOT NULL default 0" + _
              " , IncludeManfName BIT NOT NULL default 0" + _
              " , IncludeSerialNum BIT NOT NULL default 0" + _
              " , IncludeUserDef1 BIT NOT NULL default 0" + _
              " , IncludeUserDef2 BIT NOT NULL default 0" + _
              " , IncludeUserDef3 BIT NOT NULL default 0" + _
              " , IncludeUserDef4 BIT NOT NULL default 0" + _
              " , UserDef1 nvarchar(30) NULL" + _
              " , UserDef2 nvarchar(30) NULL" + _
              " , UserDef3 nvarchar(30) NULL" + _
              " , UserDef4 nvarchar(30) NULL" + _
              " , UserDef1LinkTo nvarchar(31) NULL" + _
              " , UserDef2LinkTo nvarchar(31) NULL" + _
              " , UserDef3LinkTo nvarchar(31) NULL" + _
              " , UserDef4LinkTo nvarchar(31) NULL" + _
              " ) "

        ' Columns occupy indices 2 to 17, so intUBound is 17 and Words(17) is UserDef4LinkTo, the
        ' element trimmed below.
        Words = SQLCreateCmd.CommandText.Split(",")
        intUBound = Words.GetUpperBound(0)
        Words(intUBound) = VB.Mid$(Words(intUBound), 1, VB.Len(VB.Trim(Words(intUBound))) - 1)
        Words(0) = Words(0) + "," + Words(1)

        If GlobalS.GetDatabaseSchema = True Then
            msg = Words(0)
            For intCount = 2 To intUBound
                msg = msg + vbCr + Words(intCount)
            Next
            Return msg
        End If

        Try
            SQLAdapter.Fill(SQLData, FieldName)
        Catch ex As Exception
            If TypeOf ex Is SqlException Then ErrNum = DirectCast(ex, SqlException).Number
            ' Any error other than 208 is returned before the connection is ever opened
            ' explicitly.
            If ErrNum <> 208 Then Return ex.Message
        End Try

        If ErrNum = 208 Then
            Try
                SQLDB.Open()
            Catch ex As Exception
                Return ex.Message
            End Try
            Try
                SQLCreateCmd.ExecuteNonQuery()
            Catch ex As Exception
                SQLDB.Close()
                Return ex.Message
            End Try
            Try
                SQLDB.Close()
            Catch ex As Exception
            End Try
            ' A newly created table skips the loop, so the report is only this line.
            Return FieldName + " Table = Created"
        End If


        Try
            SQLDB.Open()
        Catch ex As Exception
            Return ex.Message
        End Try


        msg = FieldName + " Table"
        For intCount = 2 To intUBound
            ' SQL Server accepts adding a BIT NOT NULL column to a table that already has rows
            ' because the definition carries a default, which fills the existing rows.
            SQLCmd.CommandText = "ALTER TABLE " + FieldName + " ADD " + Words(intCount)
            Try
                SQLCmd.ExecuteNonQuery()
                FieldAdded = False
            Catch ex As Exception
                FieldAdded = True
            End Try
            If FieldAdded = False Then
                msg = msg + vbCr + Words(intCount) + " Field  Added "
            End If

            If FieldAdded = True Then
                SQLCmd.CommandText = "ALTER TABLE " + FieldName + " ALTER COLUMN " + AlterColumnText(Words(intCount))
                Try
                    SQLCmd.ExecuteNonQuery()
                    FieldAdded = False
                Catch ex As Exception
                    FieldAdded = True
                End Try
            End If

            ' Runs for each of the sixteen column definitions, whether its ADD or ALTER succeeded.
            DropConstraint(Words(intCount), FieldName, SQLCmd, msg)

        Next

        Try
            SQLDB.Close()
        Catch ex As Exception
        End Try

        ' No column was added, so the report becomes "WOTravelerItemInfoBox Table = NO Changes".
        If msg = FieldName + " Table" Then
            msg = FieldName + " Table = NO Changes"
        End If
        Return msg

    End Function


End Class
End Namespace
