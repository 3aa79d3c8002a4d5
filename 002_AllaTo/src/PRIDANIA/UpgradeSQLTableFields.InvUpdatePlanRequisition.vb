' Each public function here checks one SQL Server table against a CREATE TABLE statement written
' inside it. Depending on what it finds, it creates the table or adds and alters its columns, and
' it returns a text report. The five tables are InvUpdate, ListOfParts, PlanParts, PlanShortage
' and RequisitionInfo, and all five functions follow one path. The CREATE text is split on commas
' into one entry per column, and some entries are rewritten with named defaults. When
' GetDatabaseSchema is set, the function returns that column list; otherwise it probes the table
' with a SELECT, where SQL error 208 leads to CREATE TABLE and success leads to one ALTER TABLE
' ADD per column. A failed ADD falls back to ALTER COLUMN through AlterColumnText, and
' DropConstraint is called for every column.
Imports System.Data
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Math
Namespace PRIDANIA
Partial Public Class UpgradeSQLTableFields

    ''' <summary>
    ''' Brings InvUpdate in line with the definition below and returns a report. The result is
    ''' "InvUpdate Table = Created", or the added columns separated by Chr(13), or "InvUpdate Table
    ''' = NO Changes", or an exception message if the existence check, opening the connection or
    ''' creating the table fails. When GetDatabaseSchema is set, it returns the table script and
    ''' runs nothing.
    ''' </summary>
    Public Function CheckInvUpdateTable() As String

        Dim DB(10) As String
        Dim ConnectionString As New ConnectionStrings
        ' The array returned by ReadSQLDBOwnerConnectionStrings replaces the one sized above. Only
        ' element 2 is used, as the connection string for the probe, the CREATE and every ALTER.
        DB = ConnectionString.ReadSQLDBOwnerConnectionStrings

        ' Set to True when ALTER ADD throws for the current column, which sends that column to
        ' ALTER COLUMN.
        Dim ErrorFlag As Boolean

        ' Stays 0 unless the probe throws a SqlException, whose Number then picks the branch: 208
        ' creates the table and 0 checks the columns.
        Dim RowErrNum As Long
        Dim Msg As String

        Dim DBComm1Test As SqlCommand
        Dim DBComm1Update As SqlCommand

        Dim arrFields() As String
        Dim strTable As String = "InvUpdate"
        Dim adpPmaster1Test As New SqlDataAdapter
        Dim Pmaster1TestDs As New DataSet
        Dim DBConnectionTest As New SqlConnection(DB(2))

        Dim Count As Integer
        Dim strModTable As String
        ' Both commands share one connection. DBComm1Test first serves as the adapter's SELECT and
        ' is then reused for every ALTER, while DBComm1Update keeps the CREATE text. The table
        ' name given to each constructor is overwritten by the CommandText set below.
        DBComm1Test = New SqlCommand(strTable, DBConnectionTest)
        DBComm1Update = New SqlCommand(strTable, DBConnectionTest)

        DBComm1Test.Connection = DBConnectionTest
        DBComm1Update.Connection = DBConnectionTest
        ' The SELECT and the ALTERs use the bare table name, resolved in the connection's
        ' database. The CREATE names WholeSaleRequisitions_Sql.dbo explicitly.
        DBComm1Test.CommandText = "SELECT * FROM " & strTable
        adpPmaster1Test.SelectCommand = DBComm1Test
        Pmaster1TestDs.Clear()
        RowErrNum = 0

        ' This text is both run as the CREATE and split into the column list, so every comma must
        ' separate two column definitions. The one exception is the comma in IDENTITY(1,1), which
        ' is rejoined below. A type with a comma of its own, such as decimal(10,2), would be split
        ' in two.
        DBComm1Update.CommandText = "CREATE TABLE WholeSaleRequisitions_Sql.dbo.InvUpdate (" _
       & "AutoNumber int IDENTITY(1,1) NOT NULL PRIMARY KEY " _
       & ", StockNum nvarchar(25) NULL " _
       & ", ManfPartNum nvarchar(40) NULL " _
       & ", UserName nvarchar(25) NULL " _
       & ", LastInvQty INT NOT NULL default 0 " _
       & ", NewInvQty INT NOT NULL default 0 " _
       & ", DateOfInvUpdate smalldatetime NULL " _
       & ", WarehouseNum  nvarchar(25) NULL " _
       & ", UpdateSource nvarchar(20) NULL )"

        ' For InvUpdate, element 0 is "CREATE TABLE ... (AutoNumber int IDENTITY(1" and element 1
        ' is "1) NOT NULL PRIMARY KEY ". Elements 2 to 9 hold StockNum through UpdateSource, each
        ' with a leading space.
        arrFields = DBComm1Update.CommandText.Split(",")

        ' Count is the last index, 9 here, so the column loops cover indexes 2 to 9: every column
        ' after the identity key.
        Count = arrFields.GetUpperBound(0)
        ' Strips the closing parenthesis by taking the trimmed length minus one from the untrimmed
        ' start. "UpdateSource nvarchar(20) NULL )" trims to 32 characters, so 31 are kept, giving
        ' " UpdateSource nvarchar(20) NULL".
        arrFields(Count) = Mid(arrFields(Count), 1, Len(Trim(arrFields(Count))) - 1)
        ' Rejoins the halves of IDENTITY(1,1), so element 0 is the CREATE header plus the full key
        ' column. Element 1 is left in place and skipped by the loops.
        arrFields(0) = arrFields(0) & "," & arrFields(1)

        ' Indexes 5 and 6 are LastInvQty and NewInvQty, rewritten so that ALTER ADD creates a
        ' default constraint named after the column. The CREATE branch runs the original text, so
        ' a newly created table gets unnamed defaults instead. These indexes must shift if a
        ' column is inserted above them.
        arrFields(5) = " LastInvQty int NOT NULL CONSTRAINT LastInvQty DEFAULT (0)"
        arrFields(6) = " NewInvQty int NOT NULL CONSTRAINT NewInvQty DEFAULT (0)"

        ' Schema mode touches no database. It returns the header, then each column on its own line
        ' joined by Chr(13), with no commas and no closing parenthesis.
        If GetDatabaseSchema Then
            strModTable = arrFields(0)
            For c = 2 To Count
                strModTable &= Chr(13) & arrFields(c)
            Next
            Return strModTable
        End If

        Try
            ' Fill opens and closes the connection by itself. SQL Server error 208 is an invalid
            ' object name, taken here to mean the table is missing. Any other error returns its
            ' message; a successful read is handled as the table already existing.
            adpPmaster1Test.Fill(Pmaster1TestDs, strTable)
        Catch RowErr As Exception
            ' A non-SQL exception leaves RowErrNum at 0, so it too returns its message on the next
            ' line.
            If TypeOf RowErr Is SqlException Then RowErrNum = CType(RowErr, SqlException).Number
            If RowErrNum <> 208 Then Return RowErr.Message
        End Try

        If RowErrNum = 208 Then
            'Invalid table
            Try
                ' An open failure jumps to OpenFailureExit with the message before any statement
                ' has run.
                DBConnectionTest.Open()
            Catch DbErr As Exception
                Msg = DbErr.Message
                GoTo OpenFailureExit
            End Try
            Try
                ' Runs the unmodified CREATE text held by DBComm1Update, not the rewritten
                ' arrFields entries.
                DBComm1Update.ExecuteNonQuery()
            Catch CmdErr As Exception
                ' The connection is closed before the error message is returned, so it is not left
                ' open.
                DBConnectionTest.Close()
                Msg = CmdErr.Message
                GoTo OpenFailureExit
            End Try
            Try
                ' A close error is swallowed; the table exists by now, so the report still says
                ' Created.
                DBConnectionTest.Close()
            Catch CloseErr As Exception
            End Try
            Return strTable & " Table = Created"
        Else
            'The table is already added. Check the fields
            Try
                ' Opened once for the whole column loop and closed after it.
                DBConnectionTest.Open()
            Catch DbErr As Exception
                Msg = DbErr.Message
                GoTo OpenFailureExit
            End Try

            ' The report starts as the bare label. Each successfully added column appends a
            ' Chr(13)-separated line, so a label that is still unchanged later means no add
            ' succeeded.
            strModTable = strTable & " Table"
            For c = 2 To Count
                ' ADD is tried first for each column. Any failure, such as the column already
                ' existing, is caught and flags the column.
                DBComm1Test.CommandText = "ALTER TABLE " & strTable & " ADD " & arrFields(c)
                Try
                    DBComm1Test.ExecuteNonQuery()
                    ErrorFlag = False
                Catch CmdErr As Exception
                    ErrorFlag = True
                End Try
                ' Only successful adds are reported; a column handled by ALTER COLUMN leaves no
                ' line in the report.
                If ErrorFlag = False Then
                    strModTable = strModTable & Chr(13) & arrFields(c) & " Field  Added "
                End If
                If ErrorFlag = True Then
                    ' The entry is passed through AlterColumnText before being appended after
                    ' ALTER COLUMN. A failure here is caught and only flagged, and the loop goes
                    ' on to the DropConstraint call.
                    DBComm1Test.CommandText = "ALTER TABLE " & strTable & " ALTER COLUMN " & AlterColumnText(arrFields(c))
                    Try
                        DBComm1Test.ExecuteNonQuery()
                        ErrorFlag = False
                    Catch CmdErr As Exception
                        ErrorFlag = True
                    End Try
                End If
                'Now Drop The Constraint if it exists
                Call DropConstraint(arrFields(c), strTable, DBComm1Test, strModTable)

            Next
            Try
                DBConnectionTest.Close()
            Catch CloseErr As Exception
            End Try
            ' If no add succeeded, the label is unchanged and the report becomes "= NO Changes".
            If strModTable = strTable & " Table" Then
                strModTable = strTable & " Table = NO Changes"
            End If
            Return strModTable

        End If

' Reached only by GoTo, after a failed open or a failed CREATE; Msg holds that exception's
' message.
OpenFailureExit:

        Return Msg

    End Function

    ''' <summary>
    ''' Runs the same steps as CheckInvUpdateTable for ListOfParts, whose key column is AutoNum. It
    ''' returns the Created report, the added columns, "= NO Changes", an exception message, or the
    ''' schema text.
    ''' </summary>
    Public Function CheckListOfPartsTable() As String

        Dim DB(10) As String
        Dim ConnectionString As New ConnectionStrings
        DB = ConnectionString.ReadSQLDBOwnerConnectionStrings

        Dim ErrorFlag As Boolean

        Dim RowErrNum As Long
        Dim Msg As String

        Dim DBComm1Test As SqlCommand
        Dim DBComm1Update As SqlCommand

        Dim arrFields() As String
        Dim strTable As String = "ListOfParts"
        Dim adpPmaster1Test As New SqlDataAdapter
        Dim Pmaster1TestDs As New DataSet
        Dim DBConnectionTest As New SqlConnection(DB(2))

        Dim Count As Integer
        Dim strModTable As String
        DBComm1Test = New SqlCommand(strTable, DBConnectionTest)
        DBComm1Update = New SqlCommand(strTable, DBConnectionTest)

        DBComm1Test.Connection = DBConnectionTest
        DBComm1Update.Connection = DBConnectionTest
        DBComm1Test.CommandText = "SELECT * FROM " & strTable
        adpPmaster1Test.SelectCommand = DBComm1Test
        Pmaster1TestDs.Clear()
        RowErrNum = 0

        ' Split gives 22 elements here: the two halves of the key in 0 and 1, then StockNum at 2
        ' through CartId at 21, so Count is 21.
        DBComm1Update.CommandText = "CREATE TABLE WholeSaleRequisitions_Sql.dbo.ListOfParts (" _
        & "AutoNum int IDENTITY(1,1) NOT NULL PRIMARY KEY   " _
       & ", StockNum nvarchar(25) NULL " _
       & ", ManfPartNum nvarchar(40) NULL " _
       & ", PartDescription nvarchar(100) NULL " _
       & ", BinLocation nvarchar(20) NULL " _
       & ", Quantity INT NOT NULL default 0 " _
       & ", UsageLocation nvarchar(30) NULL " _
       & ", CompanyName  nvarchar(50) NULL " _
       & ", CompanyStreet nvarchar(50) NULL " _
       & ", CompanyCity nvarchar(50) NULL " _
       & ", CompanyState nvarchar(50) NULL " _
       & ", CompanyZip nvarchar(50) NULL " _
       & ", CompanyPhone nvarchar(20) NULL " _
           & ", CompanyFax nvarchar(20) NULL " _
               & ", CompanyLogo image NULL " _
                   & ", MMAAccountName nvarchar(40) NULL " _
                   & ", MMAAccountNum nvarchar(20) NULL " _
                       & ", MMAName nvarchar(25) NULL " _
                       & ", MMADepartmentName nvarchar(25) NULL " _
                       & ", MMAExplination nvarchar(100) NULL " _
                       & ", CartId nvarchar(25) NULL ) "

        arrFields = DBComm1Update.CommandText.Split(",")

        Count = arrFields.GetUpperBound(0)
        ' The last entry " CartId nvarchar(25) NULL ) " has a space after the parenthesis.
        ' Trimmed, it is 26 characters; keeping 25 from the untrimmed start drops " ) " and leaves
        ' " CartId nvarchar(25) NULL".
        arrFields(Count) = Mid(arrFields(Count), 1, Len(Trim(arrFields(Count))) - 1)
        arrFields(0) = arrFields(0) & "," & arrFields(1)
        ' Index 6 is Quantity, the only non-null integer column in this table. CompanyLogo and the
        ' other columns keep their text as split.
        arrFields(6) = " Quantity int NOT NULL CONSTRAINT Quantity DEFAULT (0)"

        If GetDatabaseSchema Then
            strModTable = arrFields(0)
            ' Schema mode lists 20 column lines after the header.
            For c = 2 To Count
                strModTable &= Chr(13) & arrFields(c)
            Next
            Return strModTable
        End If

        Try
            ' The rows loaded into Pmaster1TestDs are never read; the call serves only as an
            ' existence probe.
            adpPmaster1Test.Fill(Pmaster1TestDs, strTable)
        Catch RowErr As Exception
            If TypeOf RowErr Is SqlException Then RowErrNum = CType(RowErr, SqlException).Number
            If RowErrNum <> 208 Then Return RowErr.Message
        End Try

        If RowErrNum = 208 Then
            'Invalid table
            Try
                DBConnectionTest.Open()
            Catch DbErr As Exception
                Msg = DbErr.Message
                GoTo OpenFailureExit
            End Try
            Try
                ' A failed CREATE closes the connection and returns the server's message, and no
                ' column loop follows.
                DBComm1Update.ExecuteNonQuery()
            Catch CmdErr As Exception
                DBConnectionTest.Close()
                Msg = CmdErr.Message
                GoTo OpenFailureExit
            End Try
            Try
                DBConnectionTest.Close()
            Catch CloseErr As Exception
            End Try
            Return strTable & " Table = Created"
        Else
            'The table is already added. Check the fields
            Try
                DBConnectionTest.Open()
            Catch DbErr As Exception
                Msg = DbErr.Message
                GoTo OpenFailureExit
            End Try

            strModTable = strTable & " Table"
            For c = 2 To Count
                ' Each column issues an ALTER ADD, then an ALTER COLUMN when the add fails, then
                ' the DropConstraint call, all on the one open connection.
                DBComm1Test.CommandText = "ALTER TABLE " & strTable & " ADD " & arrFields(c)
                Try
                    DBComm1Test.ExecuteNonQuery()
                    ErrorFlag = False
                Catch CmdErr As Exception
                    ErrorFlag = True
                End Try
                If ErrorFlag = False Then
                    strModTable = strModTable & Chr(13) & arrFields(c) & " Field  Added "
                End If
                If ErrorFlag = True Then
                    ' DropConstraint receives DBComm1Test with its CommandText still set to the
                    ' last ALTER run for this column.
                    DBComm1Test.CommandText = "ALTER TABLE " & strTable & " ALTER COLUMN " & AlterColumnText(arrFields(c))
                    Try
                        DBComm1Test.ExecuteNonQuery()
                        ErrorFlag = False
                    Catch CmdErr As Exception
                        ErrorFlag = True
                    End Try
                End If
                'Now Drop The Constraint if it exists
                Call DropConstraint(arrFields(c), strTable, DBComm1Test, strModTable)
            Next
            Try
                DBConnectionTest.Close()
            Catch CloseErr As Exception
            End Try
            ' On a rerun against an up-to-date table, none of the 20 adds succeed, so the label is
            ' unchanged here.
            If strModTable = strTable & " Table" Then
                strModTable = strTable & " Table = NO Changes"
            End If
            Return strModTable

        End If

OpenFailureExit:

        Return Msg

    End Function

    ''' <summary>
    ''' Runs the same steps for PlanParts, whose columns include integer counts, a float cost, ntext
    ''' RefDes and two BIT flags.
    ''' </summary>
    Public Function CheckPlanPartsTable() As String

        Dim DB(10) As String
        Dim ConnectionString As New ConnectionStrings
        DB = ConnectionString.ReadSQLDBOwnerConnectionStrings

        Dim ErrorFlag As Boolean

        Dim RowErrNum As Long
        Dim Msg As String

        Dim DBComm1Test As SqlCommand
        Dim DBComm1Update As SqlCommand

        Dim arrFields() As String
        Dim strTable As String = "PlanParts"
        Dim adpPmaster1Test As New SqlDataAdapter
        Dim Pmaster1TestDs As New DataSet
        Dim DBConnectionTest As New SqlConnection(DB(2))

        Dim Count As Integer
        Dim strModTable As String
        DBComm1Test = New SqlCommand(strTable, DBConnectionTest)
        DBComm1Update = New SqlCommand(strTable, DBConnectionTest)

        DBComm1Test.Connection = DBConnectionTest
        DBComm1Update.Connection = DBConnectionTest
        DBComm1Test.CommandText = "SELECT * FROM " & strTable
        adpPmaster1Test.SelectCommand = DBComm1Test
        Pmaster1TestDs.Clear()
        RowErrNum = 0

        ' Split yields 17 elements: the key halves in 0 and 1, then PlanOrderNum at 2 through
        ' IncludeSubLevel at 16, so Count is 16.
        DBComm1Update.CommandText = "CREATE TABLE WholeSaleRequisitions_Sql.dbo.PlanParts (" _
       & "AutoNumber int IDENTITY(1,1) NOT NULL PRIMARY KEY  " _
       & ", PlanOrderNum nvarchar(25) NULL " _
       & ", Plan_AssemblyNumber nvarchar(50) NULL " _
       & ", AssemblyNumber nvarchar(25) NULL " _
       & ", ChildPartNum nvarchar(25) NULL " _
       & ", QtyRequired INT NOT NULL default 0 " _
             & ", AssyQty INT NOT NULL default 0 " _
                & ", AssyQtyAfterWip INT NOT NULL default 0 " _
             & ", QtyInWIP INT NOT NULL default 0 " _
       & ", RevNum nvarchar(15) NULL " _
       & ", ItemNumber INT NOT NULL default 0 " _
       & ", RefDes ntext NULL " _
       & ", Units nvarchar(10) NULL " _
       & ", PartUnitCost float NOT NULL default 0 " _
       & ", PartIsAssembly BIT NOT NULL default 0 " _
       & ", IncludeSubLevel BIT NOT NULL default 0 ) "

        arrFields = DBComm1Update.CommandText.Split(",")

        Count = arrFields.GetUpperBound(0)
        ' The final entry " IncludeSubLevel BIT NOT NULL default 0 ) " loses its trailing " ) "
        ' here. Unlike the rewritten entries, it keeps an unnamed default.
        arrFields(Count) = Mid(arrFields(Count), 1, Len(Trim(arrFields(Count))) - 1)
        arrFields(0) = arrFields(0) & "," & arrFields(1)

        ' Indexes 6 to 9, 11 and 14 are QtyRequired, AssyQty, AssyQtyAfterWip, QtyInWIP,
        ' ItemNumber and PartUnitCost. The BIT columns at 15 and 16 are not rewritten.
        arrFields(6) = " QtyRequired int NOT NULL CONSTRAINT QtyRequired DEFAULT (0)"
        arrFields(7) = " AssyQty int NOT NULL CONSTRAINT AssyQty DEFAULT (0)"
        arrFields(8) = " AssyQtyAfterWip int NOT NULL CONSTRAINT AssyQtyAfterWip DEFAULT (0)"
        arrFields(9) = " QtyInWIP int NOT NULL CONSTRAINT QtyInWIP DEFAULT (0)"
        arrFields(11) = " ItemNumber int NOT NULL CONSTRAINT ItemNumber DEFAULT (0)"
        arrFields(14) = " PartUnitCost float NOT NULL CONSTRAINT PartUnitCost DEFAULT (0)"

        If GetDatabaseSchema Then
            strModTable = arrFields(0)
            For c = 2 To Count
                strModTable &= Chr(13) & arrFields(c)
            Next
            Return strModTable
        End If

        Try
            adpPmaster1Test.Fill(Pmaster1TestDs, strTable)
        Catch RowErr As Exception
            If TypeOf RowErr Is SqlException Then RowErrNum = CType(RowErr, SqlException).Number
            If RowErrNum <> 208 Then Return RowErr.Message
        End Try

        If RowErrNum = 208 Then
            'Invalid table
            Try
                DBConnectionTest.Open()
            Catch DbErr As Exception
                Msg = DbErr.Message
                GoTo OpenFailureExit
            End Try
            Try
                ' A PlanParts table created here gets unnamed defaults from the CREATE text, not
                ' the named constraints in the rewritten entries.
                DBComm1Update.ExecuteNonQuery()
            Catch CmdErr As Exception
                DBConnectionTest.Close()
                Msg = CmdErr.Message
                GoTo OpenFailureExit
            End Try
            Try
                DBConnectionTest.Close()
            Catch CloseErr As Exception
            End Try
            Return strTable & " Table = Created"
        Else
            'The table is already added. Check the fields
            Try
                DBConnectionTest.Open()
            Catch DbErr As Exception
                Msg = DbErr.Message
                GoTo OpenFailureExit
            End Try

            strModTable = strTable & " Table"
            For c = 2 To Count
                ' For c = 6 this reads "ALTER TABLE PlanParts ADD  QtyRequired int NOT NULL
                ' CONSTRAINT QtyRequired DEFAULT (0)". A NOT NULL column can be added to a table
                ' that already has rows because the default fills them.
                DBComm1Test.CommandText = "ALTER TABLE " & strTable & " ADD " & arrFields(c)
                Try
                    DBComm1Test.ExecuteNonQuery()
                    ErrorFlag = False
                Catch CmdErr As Exception
                    ErrorFlag = True
                End Try
                If ErrorFlag = False Then
                    strModTable = strModTable & Chr(13) & arrFields(c) & " Field  Added "
                End If
                If ErrorFlag = True Then
                    DBComm1Test.CommandText = "ALTER TABLE " & strTable & " ALTER COLUMN " & AlterColumnText(arrFields(c))
                    Try
                        DBComm1Test.ExecuteNonQuery()
                        ErrorFlag = False
                    Catch CmdErr As Exception
                        ErrorFlag = True
                    End Try
                End If
                'Now Drop The Constraint if it exists
                Call DropConstraint(arrFields(c), strTable, DBComm1Test, strModTable)
            Next
            Try
                DBConnectionTest.Close()
            Catch CloseErr As Exception
            End Try
            If strModTable = strTable & " Table" Then
                strModTable = strTable & " Table = NO Changes"
            End If
            Return strModTable

        End If

OpenFailureExit:

        Return Msg

    End Function

    ''' <summary>
    ''' Runs the same steps for PlanShortage, whose 28 columns are mostly ntext memo fields, plus
    ''' six non-null integer counts, four nvarchar columns and two BIT flags.
    ''' </summary>
    Public Function CheckPlanShortageTable() As String

        Dim DB(10) As String
        Dim ConnectionString As New ConnectionStrings
        DB = ConnectionString.ReadSQLDBOwnerConnectionStrings

        Dim ErrorFlag As Boolean

        Dim RowErrNum As Long
        Dim Msg As String

        Dim DBComm1Test As SqlCommand
        Dim DBComm1Update As SqlCommand

        Dim arrFields() As String
        Dim strTable As String = "PlanShortage"
        Dim adpPmaster1Test As New SqlDataAdapter
        Dim Pmaster1TestDs As New DataSet
        Dim DBConnectionTest As New SqlConnection(DB(2))

        Dim Count As Integer
        Dim strModTable As String
        DBComm1Test = New SqlCommand(strTable, DBConnectionTest)
        DBComm1Update = New SqlCommand(strTable, DBConnectionTest)

        DBComm1Test.Connection = DBConnectionTest
        DBComm1Update.Connection = DBConnectionTest
        DBComm1Test.CommandText = "SELECT * FROM " & strTable
        adpPmaster1Test.SelectCommand = DBComm1Test
        Pmaster1TestDs.Clear()
        RowErrNum = 0

        ' Split yields 30 elements, so Count is 29. The loops cover PlanOrderNum at 2 through
        ' LeadTimeMemo at 29.
        DBComm1Update.CommandText = "CREATE TABLE WholeSaleRequisitions_Sql.dbo.PlanShortage (" _
       & "AutoNumber int IDENTITY(1,1) NOT NULL PRIMARY KEY  " _
       & ", PlanOrderNum nvarchar(25) NULL " _
       & ", PlanOrderNumMemo ntext NULL " _
       & ", AssemblyNumberMemo ntext NULL " _
       & ", ChildPartNum nvarchar(25) NULL " _
       & ", ChildPartName nvarchar(100) NULL " _
       & ", ManfPartNum nvarchar(40) NULL " _
       & ", QtyInStock  INT NOT NULL default 0 " _
                  & ", TotalQtyRequired INT NOT NULL default 0 " _
                      & ", QtyInWIP INT NOT NULL default 0 " _
                                  & ", WorkOrderMemo ntext NULL " _
                   & ", WorkOrderQtyShortMemo ntext NULL " _
                & ", QtyShort INT NOT NULL default 0 " _
                 & ", PriorPlanAllocation INT NOT NULL default 0 " _
                         & ", QtyOnOrder INT NOT NULL default 0 " _
       & ", RevNumMemo ntext NULL " _
       & ", ItemNumberMemo ntext NULL " _
       & ", RefDes ntext NULL " _
       & ", UnitsMemo ntext NULL " _
       & ", PoNumMemo ntext NULL " _
       & ", DateShipMemo ntext NULL " _
       & ", PartIsAssembly BIT NOT NULL default 0 " _
       & ", IncludeSubLevel BIT NOT NULL default 0 " _
       & ", QtyOnOrderMemo ntext NULL " _
       & ", PlanItemAssyNumMemo ntext NULL " _
       & ", PlanItemAssyNameMemo ntext NULL " _
       & ", PlanItemQtyMemo ntext NULL " _
       & ", PlanItemIncludeSubLevels ntext NULL " _
       & ", LeadTimeMemo ntext NULL ) "

        arrFields = DBComm1Update.CommandText.Split(",")

        Count = arrFields.GetUpperBound(0)
        ' " LeadTimeMemo ntext NULL ) " ends with a space, so three characters are dropped,
        ' leaving " LeadTimeMemo ntext NULL".
        arrFields(Count) = Mid(arrFields(Count), 1, Len(Trim(arrFields(Count))) - 1)
        arrFields(0) = arrFields(0) & "," & arrFields(1)

        ' Indexes 8, 9, 10, 13, 14 and 15 are the six integer counts. The ntext memos at 11 and 12
        ' sit between them, so the rewritten indexes are not contiguous.
        arrFields(8) = " QtyInStock int NOT NULL CONSTRAINT QtyInStock DEFAULT (0)"
        arrFields(9) = " TotalQtyRequired int NOT NULL CONSTRAINT TotalQtyRequired DEFAULT (0)"
        arrFields(10) = " QtyInWIP int NOT NULL CONSTRAINT QtyInWIP DEFAULT (0)"
        arrFields(13) = " QtyShort int NOT NULL CONSTRAINT QtyShort DEFAULT (0)"
        arrFields(14) = " PriorPlanAllocation int NOT NULL CONSTRAINT PriorPlanAllocation DEFAULT (0)"
        arrFields(15) = " QtyOnOrder int NOT NULL CONSTRAINT QtyOnOrder DEFAULT (0)"

        If GetDatabaseSchema Then
            strModTable = arrFields(0)
            For c = 2 To Count
                strModTable &= Chr(13) & arrFields(c)
            Next
            Return strModTable
        End If


        Try
            adpPmaster1Test.Fill(Pmaster1TestDs, strTable)
        Catch RowErr As Exception
            If TypeOf RowErr Is SqlException Then RowErrNum = CType(RowErr, SqlException).Number
            If RowErrNum <> 208 Then Return RowErr.Message
        End Try

        ' Success goes to the column check; any other error has returned its message.
        If RowErrNum = 208 Then
            'Invalid table
            Try
                DBConnectionTest.Open()
            Catch DbErr As Exception
                Msg = DbErr.Message
                GoTo OpenFailureExit
            End Try
            Try
                ' Only this branch runs the full CREATE text, with all 28 columns and their
                ' unnamed defaults.
                DBComm1Update.ExecuteNonQuery()
            Catch CmdErr As Exception
                DBConnectionTest.Close()
                Msg = CmdErr.Message
                GoTo OpenFailureExit
            End Try
            Try
                DBConnectionTest.Close()
            Catch CloseErr As Exception
            End Try
            Return strTable & " Table = Created"
        Else
            'The table is already added. Check the fields
            Try
                DBConnectionTest.Open()
            Catch DbErr As Exception
                Msg = DbErr.Message
                GoTo OpenFailureExit
            End Try

            strModTable = strTable & " Table"
            For c = 2 To Count
                ' Builds one ADD per column, in CREATE order, from PlanOrderNum through
                ' LeadTimeMemo.
                DBComm1Test.CommandText = "ALTER TABLE " & strTable & " ADD " & arrFields(c)
                Try
                    DBComm1Test.ExecuteNonQuery()
                    ErrorFlag = False
                Catch CmdErr As Exception
                    ErrorFlag = True
                End Try
                If ErrorFlag = False Then
                    strModTable = strModTable & Chr(13) & arrFields(c) & " Field  Added "
                End If
                If ErrorFlag = True Then
                    ' An ntext memo column whose ADD failed still goes through AlterColumnText and
                    ' ALTER COLUMN; a refusal there is only flagged.
                    DBComm1Test.CommandText = "ALTER TABLE " & strTable & " ALTER COLUMN " & AlterColumnText(arrFields(c))
                    Try
                        DBComm1Test.ExecuteNonQuery()
                        ErrorFlag = False
                    Catch CmdErr As Exception
                        ErrorFlag = True
                    End Try
                End If
                'Now Drop The Constraint if it exists
                Call DropConstraint(arrFields(c), strTable, DBComm1Test, strModTable)
            Next
            Try
                DBConnectionTest.Close()
            Catch CloseErr As Exception
            End Try
            If strModTable = strTable & " Table" Then
                strModTable = strTable & " Table = NO Changes"
            End If
            Return strModTable

        End If

OpenFailureExit:

        Return Msg

    End Function

    ''' <summary>
    ''' Runs the same steps for RequisitionInfo, whose last column, SellPrice, is also one of the
    ''' rewritten entries.
    ''' </summary>
    Public Function CheckRequisitionInfoTable() As String

        Dim DB(10) As String
        Dim ConnectionString As New ConnectionStrings
        DB = ConnectionString.ReadSQLDBOwnerConnectionStrings

        Dim ErrorFlag As Boolean

        Dim RowErrNum As Long
        Dim Msg As String

        Dim DBComm1Test As SqlCommand
        Dim DBComm1Update As SqlCommand

        Dim arrFields() As String
        Dim strTable As String = "RequisitionInfo"
        Dim adpPmaster1Test As New SqlDataAdapter
        Dim Pmaster1TestDs As New DataSet
        Dim DBConnectionTest As New SqlConnection(DB(2))

        Dim Count As Integer
        Dim strModTable As String

        DBComm1Test = New SqlCommand(strTable, DBConnectionTest)
        DBComm1Update = New SqlCommand(strTable, DBConnectionTest)

        DBComm1Test.Connection = DBConnectionTest
        DBComm1Update.Connection = DBConnectionTest
        DBComm1Test.CommandText = "SELECT * FROM " & strTable
        adpPmaster1Test.SelectCommand = DBComm1Test
        Pmaster1TestDs.Clear()
        RowErrNum = 0

        ' Split yields 15 elements; Count is 14, with StockNum at 2 and SellPrice at 14.
        DBComm1Update.CommandText = "CREATE TABLE WholeSaleRequisitions_Sql.dbo.RequisitionInfo (" _
       & "AutoNumber int IDENTITY(1,1) NOT NULL PRIMARY KEY  " _
       & ", StockNum nvarchar(25) NULL " _
       & ", ManfPartNum nvarchar(40) NULL " _
       & ", AccountNumber nvarchar(20) NULL " _
       & ", UserName nvarchar(25) NULL " _
       & ", QtyReq INT NOT NULL default 0 " _
       & ", DateReq smalldatetime NULL " _
       & ", TimeReq  nvarchar(20) NULL " _
       & ", AccountName nvarchar(40) NULL " _
       & ", Reason ntext NULL " _
       & ", WarehouseNum nvarchar(25) NULL " _
       & ", SerialNumber nvarchar(30) NULL " _
       & ", UnitCost float NOT NULL default 0 " _
       & ", SellPrice float NOT NULL default 0 ) "

        arrFields = DBComm1Update.CommandText.Split(",")

        Count = arrFields.GetUpperBound(0)
        ' Strips the trailing " ) " from the SellPrice entry, but that entry is replaced outright
        ' below, so the trim has no lasting effect here.
        arrFields(Count) = Mid(arrFields(Count), 1, Len(Trim(arrFields(Count))) - 1)
        arrFields(0) = arrFields(0) & "," & arrFields(1)

        ' QtyReq at 6 and the float columns UnitCost and SellPrice at 13 and 14 get named zero
        ' defaults. DateReq stays smalldatetime NULL with no default.
        arrFields(6) = " QtyReq int NOT NULL CONSTRAINT QtyReq DEFAULT (0)"
        arrFields(13) = " UnitCost float NOT NULL CONSTRAINT UnitCost DEFAULT (0)"
        arrFields(14) = " SellPrice float NOT NULL CONSTRAINT SellPrice DEFAULT (0)"


        If GetDatabaseSchema Then
            strModTable = arrFields(0)
            For c = 2 To Count
                strModTable &= Chr(13) & arrFields(c)
            Next
            Return strModTable
        End If

        Try
            adpPmaster1Test.Fill(Pmaster1TestDs, strTable)
        Catch RowErr As Exception
            If TypeOf RowErr Is SqlException Then RowErrNum = CType(RowErr, SqlException).Number
            If RowErrNum <> 208 Then Return RowErr.Message
        End Try

        If RowErrNum = 208 Then
            'Invalid table
            Try
                DBConnectionTest.Open()
            Catch DbErr As Exception
                Msg = DbErr.Message
                GoTo OpenFailureExit
            End Try
            Try
                ' Creates the table with its 13 columns after the key, using unnamed defaults for
                ' QtyReq, UnitCost and SellPrice.
                DBComm1Update.ExecuteNonQuery()
            Catch CmdErr As Exception
                DBConnectionTest.Close()
                Msg = CmdErr.Message
                GoTo OpenFailureExit
            End Try
            Try
                DBConnectionTest.Close()
            Catch CloseErr As Exception
            End Try
            Return strTable & " Table = Created"
        Else
            'The table is already added. Check the fields
            Try
                DBConnectionTest.Open()
            Catch DbErr As Exception
                Msg = DbErr.Message
                GoTo OpenFailureExit
            End Try

            strModTable = strTable & " Table"
            For c = 2 To Count
                ' For c = 13 this reads "ALTER TABLE RequisitionInfo ADD  UnitCost float NOT NULL
                ' CONSTRAINT UnitCost DEFAULT (0)".
                DBComm1Test.CommandText = "ALTER TABLE " & strTable & " ADD " & arrFields(c)
                Try
                    DBComm1Test.ExecuteNonQuery()
                    ErrorFlag = False
                Catch CmdErr As Exception
                    ErrorFlag = True
                End Try
                If ErrorFlag = False Then
                    strModTable = strModTable & Chr(13) & arrFields(c) & " Field  Added "
                End If
                If ErrorFlag = True Then
                    DBComm1Test.CommandText = "ALTER TABLE " & strTable & " ALTER COLUMN " & AlterColumnText(arrFields(c))
                    Try
                        DBComm1Test.ExecuteNonQuery()
                        ErrorFlag = False
                    Catch CmdErr As Exception
                        ErrorFlag = True
                    End Try
                End If
                'Now Drop The Constraint if it exists
                Call DropConstraint(arrFields(c), strTable, DBComm1Test, strModTable)
            Next
            Try
                DBConnectionTest.Close()
            Catch CloseErr As Exception
            End Try
            ' Reached with the bare label when none of the 13 adds succeeded.
            If strModTable = strTable & " Table" Then
                strModTable = strTable & " Table = NO Changes"
            End If
            Return strModTable


        End If

' Reached only by GoTo after a failed open or CREATE, returning that message.
OpenFailureExit:

        Return Msg

    End Function


End Class
End Namespace
