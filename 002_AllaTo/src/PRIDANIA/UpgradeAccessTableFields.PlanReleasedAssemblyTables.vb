' Checks four Access tables (Plan, PlanItems, ReleasedAssemblyMaster and ReleasedAssemblyName)
' against schemas written as CREATE TABLE text. When the probe SELECT fails with one specific OLE
' DB error code, the table is created; when the probe succeeds, the columns are added or altered
' one by one; any other failure returns its message. Each method opens its own OleDbConnection
' from element 3 of the owner connection strings and returns a vbCr-separated report string
' instead of throwing. The CREATE text is also the column list: it is split on commas, and each
' piece after the first is reused as an ALTER TABLE column definition. Three methods end by
' passing their default-0 numeric columns to FixNulls after the connection is closed.
Imports System.Data.OleDb

Namespace PRIDANIA
Partial Public Class UpgradeAccessTableFields

    ''' <summary>
    ''' Returns "Plan Table = Created", a vbCr-joined list of additions, "Plan Table = NO Changes",
    ''' the bare schema list when GlobalS.GetDatabaseSchema is True, or the message of an exception
    ''' from the probe, an Open or the CREATE. Plan has no FixNulls call, and its CREATE text
    ''' declares no default-0 columns.
    ''' </summary>
    Public Function CheckPlanTable() As String


        Dim objDBConnectionStrings As New ConnectionStrings
        Dim strSqlConnections(10) As String

        ' The 11-element array declared above is replaced by the returned one. Only element 3 is
        ' read below, as the connection string for every command in this method.
        strSqlConnections = objDBConnectionStrings.ReadAccessDBOwnerConnectionStrings

        ' ==== Add Table Schema here ====

        'PlanOrderNum: TEXT(25)
        'DateCreated: DATETIME
        'DueDate: DATETIME
        'PlanDescription: TEXT(100)
        'IncludePastPlans: LOGICAL
        'PastPlansDate: DATETIME
        'IncludeWIP: LOGICAL
        'SubtractQtyOnOrder: LOGICAL
        'ShortageDateCalc: DATETIME
        'SubtractQtyIssued: LOGICAL
        'AddQtyShort: LOGICAL
        'SubtractWholeAssembly: LOGICAL
        'WarehouseNum: TEXT(25)
        'StartDate: DATETIME

        ' =====================================================================

        Dim strTableName As String
        strTableName = "Plan"
        Dim objAccessCommandBuilder As OleDbCommandBuilder
        Dim objDataAdapter As New OleDb.OleDbDataAdapter
        Dim objDataSetAccessDB As New DataSet
        Dim objAccessConnection As OleDbConnection
        objAccessConnection = New OleDbConnection(strSqlConnections(3))
        ' As New in a multi-name Dim creates a separate OleDbCommand for each name. objAccessCmd
        ' serves the probe SELECT and later every ALTER; objAccessCmd2 serves only the CREATE. The
        ' initial CommandText of the table name is overwritten before either command runs.
        Dim objAccessCmd, objAccessCmd2 As New OleDbCommand(strTableName, objAccessConnection)
        Dim blnError As Boolean
        Dim lngErrorNumber As Long

        objAccessCmd.Connection = objAccessConnection
        objAccessCmd2.Connection = objAccessConnection
        objAccessCmd.CommandText = "SELECT * FROM " & strTableName
        ' The adapter keeps a reference to objAccessCmd itself, so each later change to that
        ' command's CommandText also changes what the adapter would select.
        objDataAdapter.SelectCommand = objAccessCmd
        objDataSetAccessDB.Clear()

        lngErrorNumber = 0

        ' This statement is the only schema source: its comma-separated pieces become the ALTER
        ' TABLE column list below, so no column definition may contain a comma (a type such as
        ' DECIMAL(10,2) would be cut in two).
        objAccessCmd2.CommandText = "CREATE TABLE Plan " & _
        "(AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  " & _
        ", PlanOrderNum TEXT(25) " & _
        ", DateCreated DATETIME " & _
        ", DueDate DATETIME " & _
        ", PlanDescription TEXT(100) " & _
        ", IncludePastPlans LOGICAL NOT NULL " & _
        ", PastPlansDate DATETIME " & _
        ", IncludeWIP  LOGICAL NOT NULL " & _
        ", SubtractQtyOnOrder LOGICAL NOT NULL " & _
        ", ShortageDateCalc DATETIME " & _
        ", SubtractQtyIssued LOGICAL NOT NULL " & _
        ", AddQtyShort LOGICAL NOT NULL " & _
        ", SubtractWholeAssembly LOGICAL NOT NULL " & _
        ", WarehouseNum TEXT(25) " & _
        ", StartDate DATETIME " & _
        ") "

        Dim strSQlDB As String = objAccessCmd2.CommandText

        ' ########################################
        ' Break into an array 
        ' ########################################

        Dim Chars(0) As Char
        Chars(0) = CChar(",")
        ' Index 0 holds the header "CREATE TABLE Plan (AutoNumber COUNTER constraint AutoNumber
        ' PRIMARY KEY  " and is never used as a column; its key gets separate ALTER statements.
        ' Each later index holds one definition with its surrounding spaces, e.g. " PlanOrderNum
        ' TEXT(25) ".
        Dim List() As String = strSQlDB.Split(Chars)
        Dim lngFieldCount As Integer
        Dim lngFieldCounter As Integer
        Dim strAlterTable As String

        ' populate GET SQL LIST
        lngFieldCount = List.GetUpperBound(0)
        ' The last piece is " StartDate DATETIME ) ". Trimmed it has 20 characters, so Mid takes
        ' 19 from the untrimmed text, keeping the leading space and dropping ") ", which leaves "
        ' StartDate DATETIME". This relies on exactly one leading space and on ") " ending the
        ' CREATE text. Plan has 14 definitions, so the upper bound is 14 and the loops run 1 to
        ' 14.
        List(lngFieldCount) = Mid(List(lngFieldCount), 1, Len(Trim(List(lngFieldCount))) - 1)

        ' Schema-only mode: returns e.g. "Plan" & vbCr & " PlanOrderNum TEXT(25) " & vbCr & ... &
        ' " StartDate DATETIME", without opening the connection or running the probe.
        If GlobalS.GetDatabaseSchema = True Then
            strAlterTable = strTableName
            For lngFieldCounter = 1 To lngFieldCount

                strAlterTable = strAlterTable & vbCr & List(lngFieldCounter)

            Next lngFieldCounter

            Return strAlterTable
        End If

        Try

            ' Fill opens the closed connection itself and closes it again, so a successful probe
            ' leaves it closed and the dataset holding the current rows; only the kind of failure
            ' steers what follows.
            objDataAdapter.Fill(objDataSetAccessDB, strTableName)

        Catch ex As OleDbException

            ' An OleDbException gives the error code. Any other exception is returned as the
            ' report text.
            lngErrorNumber = ex.ErrorCode
            If lngErrorNumber <> -2147217865 Then Return ex.Message

        Catch ex As Exception

            Return ex.Message

        End Try

        ' Only this error code from the probe SELECT leads to creating the table. No failure goes
        ' on to the column checks; any other failure has returned its message.
        If lngErrorNumber = -2147217865 Then

            Try

                ' Unlike Fill, ExecuteNonQuery needs an open connection, so the create path opens
                ' it explicitly.
                objAccessConnection.Open()

            Catch ex As Exception

                Return ex.Message

            End Try

            Try

                objAccessCmd2.ExecuteNonQuery()

            Catch ex As Exception

                ' Closes before returning, so a failed CREATE does not leave the connection open.
                objAccessConnection.Close()

                Return ex.Message

            End Try


            Try

                ' A failure on close is swallowed; the CREATE has already succeeded, so the table
                ' is still reported as created.
                objAccessConnection.Close()

            Catch ex As Exception


            End Try

            ' Returns without the column checks, since the new table was built from the same text
            ' they would apply.
            Return strTableName & " Table = Created"

        End If

        Try
            ' Reached only when the probe succeeded and the error number is still 0. The
            ' connection stays open for every ALTER until the close after the column loop.
            objAccessConnection.Open()

        Catch ex As Exception

            Return ex.Message

        End Try

        ' The report starts as "Plan Table"; each successful change appends a vbCr and one line,
        ' and a header left unchanged later becomes the NO Changes text.
        strAlterTable = strTableName & " Table"

        ' Add ID and columns

        objAccessCmd.CommandText = "ALTER TABLE " & strTableName & " ADD AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  "

        Try

            ' First tries to add the AutoNumber key column itself. If that fails, the next block
            ' adds only the PRIMARY KEY constraint on an existing AutoNumber column. Either
            ' success adds one report line; if both fail, nothing is reported.
            objAccessCmd.ExecuteNonQuery()
            blnError = False

        Catch ex As Exception

            blnError = True

        End Try

        If blnError = False Then
            strAlterTable = strAlterTable & vbCr & "AutoNumber Field  Added "
        End If

        If blnError = True Then

            objAccessCmd.CommandText = "ALTER TABLE " & strTableName & " ADD constraint AutoNumber PRIMARY KEY (AutoNumber) "

            Try

                objAccessCmd.ExecuteNonQuery()
                blnError = False

            Catch ex As Exception

                blnError = True

            End Try

            If blnError = False Then
                strAlterTable = strAlterTable & vbCr & "AutoNumber Field PRIMARY KEY Added "
            End If

        End If


        For lngFieldCounter = 1 To lngFieldCount

            ' The definition is appended as listed, e.g. "ALTER TABLE Plan ADD  PlanOrderNum
            ' TEXT(25) ". Success means the column was added, and the report line repeats the
            ' definition followed by "Field  Added".
            objAccessCmd.CommandText = "ALTER TABLE " & strTableName & " ADD " & List(lngFieldCounter)

            Try

                objAccessCmd.ExecuteNonQuery()

                blnError = False

            Catch ex As Exception

                blnError = True

            End Try

            If blnError = False Then

                strAlterTable = strAlterTable & vbCr & List(lngFieldCounter) & " Field  Added "

            End If

            ' Do not change LONGTEXT fields

            If InStr(List(lngFieldCounter), "LONGTEXT") = 0 Then

                ' Any failed ADD, whatever its cause, leads here, and ALTER COLUMN is tried with
                ' the same definition to change the existing column's type or size. Its outcome is
                ' not written to the report, so an altered column leaves the same report as an
                ' untouched one. Plan has no LONGTEXT definition, so each failed ADD is retried.
                If blnError = True Then

                    objAccessCmd.CommandText = "ALTER TABLE " & strTableName & " ALTER COLUMN " & List(lngFieldCounter)

                    Try

                        objAccessCmd.ExecuteNonQuery()

                        blnError = False

                    Catch ex As Exception

                        blnError = True

                    End Try

                End If

            End If

        Next lngFieldCounter

        Try

            ' An error on close is ignored; the report built so far is returned regardless.
            objAccessConnection.Close()

        Catch ex As Exception


        End Try

        ' If no key step and no ADD succeeded, the header is unchanged and is replaced by the NO
        ' Changes text.
        If strAlterTable = strTableName & " Table" Then
            strAlterTable = strTableName & " Table = NO Changes"
        End If

        Return strAlterTable

    End Function


    ''' <summary>
    ''' Runs the same create-or-upgrade steps as CheckPlanTable for PlanItems, where ItemComment is
    ''' LONGTEXT and ItemQty is LONG NOT NULL default 0. After the column loop, whatever FixNulls
    ''' returns for ItemQty is appended before the NO Changes test.
    ''' </summary>
    Public Function CheckPlanItemsTable() As String


        Dim objDBConnectionStrings As New ConnectionStrings
        Dim strSqlConnections(10) As String

        strSqlConnections = objDBConnectionStrings.ReadAccessDBOwnerConnectionStrings

        ' ==== Add Table Schema here ====

        'PlanOrderNum: TEXT(25)
        'AssemblyNum: TEXT(25)
        'AssemblyName: TEXT(100)
        'RevNum: TEXT(15)
        'ItemQty: LONG = 0
        'ItemComment: LONGTEXT
        'IncludeLevels: LOGICAL

        ' =====================================================================

        Dim strTableName As String
        strTableName = "PlanItems"
        Dim objAccessCommandBuilder As OleDbCommandBuilder
        Dim objDataAdapter As New OleDb.OleDbDataAdapter
        Dim objDataSetAccessDB As New DataSet
        Dim objAccessConnection As OleDbConnection
        objAccessConnection = New OleDbConnection(strSqlConnections(3))
        Dim objAccessCmd, objAccessCmd2 As New OleDbCommand(strTableName, objAccessConnection)
        Dim blnError As Boolean
        Dim lngErrorNumber As Long

        objAccessCmd.Connection = objAccessConnection
        objAccessCmd2.Connection = objAccessConnection
        objAccessCmd.CommandText = "SELECT * FROM " & strTableName
        objDataAdapter.SelectCommand = objAccessCmd
        objDataSetAccessDB.Clear()

        lngErrorNumber = 0

        ' Seven column definitions follow the header piece, so the loops run 1 to 7. ItemComment
        ' is added like any other column when its ADD succeeds, but the LONGTEXT test below keeps
        ' it out of ALTER COLUMN.
        objAccessCmd2.CommandText = "CREATE TABLE PlanItems " & _
        "(AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  " & _
        ", PlanOrderNum TEXT(25) " & _
        ", AssemblyNum TEXT(25) " & _
        ", AssemblyName TEXT(100) " & _
        ", RevNum TEXT(15) " & _
        ", ItemQty LONG NOT NULL default 0 " & _
        ", ItemComment LONGTEXT " & _
        ", IncludeLevels  LOGICAL NOT NULL " & _
        ") "

        Dim strSQlDB As String = objAccessCmd2.CommandText

        ' ########################################
        ' Break into an array 
        ' ########################################

        Dim Chars(0) As Char
        Chars(0) = CChar(",")
        Dim List() As String = strSQlDB.Split(Chars)
        Dim lngFieldCount As Integer
        Dim lngFieldCounter As Integer
        Dim strAlterTable As String

        ' populate GET SQL LIST
        lngFieldCount = List.GetUpperBound(0)
        ' The last piece " IncludeLevels  LOGICAL NOT NULL ) " trims to 33 characters, so Mid
        ' keeps 32 and yields " IncludeLevels  LOGICAL NOT NULL".
        List(lngFieldCount) = Mid(List(lngFieldCount), 1, Len(Trim(List(lngFieldCount))) - 1)

        If GlobalS.GetDatabaseSchema = True Then
            strAlterTable = strTableName
            For lngFieldCounter = 1 To lngFieldCount

                strAlterTable = strAlterTable & vbCr & List(lngFieldCounter)

            Next lngFieldCounter

            Return strAlterTable
        End If

        Try

            objDataAdapter.Fill(objDataSetAccessDB, strTableName)

        Catch ex As Exception

            ' A single Catch handles everything: the error number is read only from an
            ' OleDbException, so any other exception leaves it at 0 and returns its message, just
            ' as the two Catch blocks in CheckPlanTable do.
            If TypeOf ex Is System.Data.OleDb.OleDbException Then lngErrorNumber = CType(ex, System.Data.OleDb.OleDbException).ErrorCode
            If lngErrorNumber <> -2147217865 Then Return ex.Message

        End Try

        If lngErrorNumber = -2147217865 Then

            Try

                objAccessConnection.Open()

            Catch ex As Exception

                Return ex.Message

            End Try

            Try

                objAccessCmd2.ExecuteNonQuery()

            Catch ex As Exception

                objAccessConnection.Close()

                Return ex.Message

            End Try


            Try

                objAccessConnection.Close()

            Catch ex As Exception


            End Try

            Return strTableName & " Table = Created"

        End If

        Try
            objAccessConnection.Open()

        Catch ex As Exception

            Return ex.Message

        End Try

        strAlterTable = strTableName & " Table"

        ' Add ID and columns

        objAccessCmd.CommandText = "ALTER TABLE " & strTableName & " ADD AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  "

        Try

            objAccessCmd.ExecuteNonQuery()
            blnError = False

        Catch ex As Exception

            blnError = True

        End Try

        If blnError = False Then
            strAlterTable = strAlterTable & vbCr & "AutoNumber Field  Added "
        End If

        If blnError = True Then

            objAccessCmd.CommandText = "ALTER TABLE " & strTableName & " ADD constraint AutoNumber PRIMARY KEY (AutoNumber) "

            Try

                objAccessCmd.ExecuteNonQuery()
                blnError = False

            Catch ex As Exception

                blnError = True

            End Try

            If blnError = False Then
                strAlterTable = strAlterTable & vbCr & "AutoNumber Field PRIMARY KEY Added "
            End If

        End If


        For lngFieldCounter = 1 To lngFieldCount

            ' For " ItemComment LONGTEXT ", a failed ADD is not followed by ALTER COLUMN, because
            ' InStr finds LONGTEXT in the definition.
            objAccessCmd.CommandText = "ALTER TABLE " & strTableName & " ADD " & List(lngFieldCounter)

            Try

                objAccessCmd.ExecuteNonQuery()

                blnError = False

            Catch ex As Exception

                blnError = True

            End Try

            If blnError = False Then

                strAlterTable = strAlterTable & vbCr & List(lngFieldCounter) & " Field  Added "

            End If

            ' Do not change LONGTEXT fields

            If InStr(List(lngFieldCounter), "LONGTEXT") = 0 Then

                If blnError = True Then

                    objAccessCmd.CommandText = "ALTER TABLE " & strTableName & " ALTER COLUMN " & List(lngFieldCounter)

                    Try

                        objAccessCmd.ExecuteNonQuery()

                        blnError = False

                    Catch ex As Exception

                        blnError = True

                    End Try

                End If

            End If

        Next lngFieldCounter

        Try

            objAccessConnection.Close()

        Catch ex As Exception


        End Try

        ' FixNulls runs after the connection is closed and receives the same command, adapter and
        ' dataset. Because the adapter's SelectCommand is objAccessCmd, its CommandText now holds
        ' the last ALTER statement from the loop. ItemQty is the only column in this CREATE text
        ' declared with default 0.
        strAlterTable = strAlterTable & FixNulls(objAccessCmd, objDataAdapter, objDataSetAccessDB, strTableName, "ItemQty")

        ' Only when neither the ALTER steps nor FixNulls appended text does the header stay equal
        ' and become NO Changes.
        If strAlterTable = strTableName & " Table" Then
            strAlterTable = strTableName & " Table = NO Changes"
        End If

        Return strAlterTable

    End Function

    ''' <summary>
    ''' Runs the same steps for ReleasedAssemblyMaster, where RefDes is LONGTEXT and Quantity and
    ''' ItemNumber are LONG NOT NULL default 0. Both numeric columns go through FixNulls in that
    ''' order once the connection is closed.
    ''' </summary>
    Public Function CheckReleasedAssemblyMasterTable() As String


        Dim objDBConnectionStrings As New ConnectionStrings
        Dim strSqlConnections(10) As String

        strSqlConnections = objDBConnectionStrings.ReadAccessDBOwnerConnectionStrings

        ' ==== Add Table Schema here ====

        'ParentAssemblyNumber: TEXT(25)
        'ChildPartNum: TEXT(25)
        'Units: TEXT(10)
        'Quantity: LONG
        'RefDes: LONGTEXT
        'PartIsAnAssembly: LOGICAL
        'ItemNumber: LONG
        'InDate: DATETIME
        'OutDate: DATETIME
        'RevLevel: TEXT(15)
        'ReleaseRev: TEXT(15)


        ' =====================================================================

        Dim strTableName As String
        strTableName = "ReleasedAssemblyMaster"
        Dim objAccessCommandBuilder As OleDbCommandBuilder
        Dim objDataAdapter As New OleDb.OleDbDataAdapter
        Dim objDataSetAccessDB As New DataSet
        Dim objAccessConnection As OleDbConnection
        objAccessConnection = New OleDbConnection(strSqlConnections(3))
        Dim objAccessCmd, objAccessCmd2 As New OleDbCommand(strTableName, objAccessConnection)
        Dim blnError As Boolean
        Dim lngErrorNumber As Long

        objAccessCmd.Connection = objAccessConnection
        objAccessCmd2.Connection = objAccessConnection
        objAccessCmd.CommandText = "SELECT * FROM " & strTableName
        objDataAdapter.SelectCommand = objAccessCmd
        objDataSetAccessDB.Clear()

        lngErrorNumber = 0

        ' Eleven column definitions follow the header piece, so the loops run 1 to 11. RefDes sits
        ' at index 5 and is the one entry that skips ALTER COLUMN.
        objAccessCmd2.CommandText = "CREATE TABLE ReleasedAssemblyMaster " & _
        "(AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  " & _
        ", ParentAssemblyNumber TEXT(25) " & _
        ", ChildPartNum TEXT(25) " & _
        ", Units TEXT(10) " & _
        ", Quantity LONG NOT NULL default 0 " & _
        ", RefDes LONGTEXT " & _
        ", PartIsAnAssembly LOGICAL NOT NULL " & _
        ", ItemNumber  LONG NOT NULL default 0 " & _
        ", InDate DATETIME " & _
        ", OutDate DATETIME " & _
        ", RevLevel TEXT(15) " & _
        ", ReleaseRev TEXT(15) " & _
        ") "

        Dim strSQlDB As String = objAccessCmd2.CommandText

        ' ########################################
        ' Break into an array 
        ' ########################################

        Dim Chars(0) As Char
        Chars(0) = CChar(",")
        Dim List() As String = strSQlDB.Split(Chars)
        Dim lngFieldCount As Integer
        Dim lngFieldCounter As Integer
        Dim strAlterTable As String

        ' populate GET SQL LIST
        lngFieldCount = List.GetUpperBound(0)
        ' The last piece " ReleaseRev TEXT(15) ) " trims to 21 characters, so Mid keeps 20 and
        ' yields " ReleaseRev TEXT(15)".
        List(lngFieldCount) = Mid(List(lngFieldCount), 1, Len(Trim(List(lngFieldCount))) - 1)

        If GlobalS.GetDatabaseSchema = True Then
            strAlterTable = strTableName
            For lngFieldCounter = 1 To lngFieldCount

                strAlterTable = strAlterTable & vbCr & List(lngFieldCounter)

            Next lngFieldCounter

            Return strAlterTable
        End If

        Try

            objDataAdapter.Fill(objDataSetAccessDB, strTableName)

        Catch ex As Exception

            ' Only an OleDbException can carry the code that leads to CREATE TABLE; any other
            ' failure of the probe returns its message here.
            If TypeOf ex Is System.Data.OleDb.OleDbException Then lngErrorNumber = CType(ex, System.Data.OleDb.OleDbException).ErrorCode
            If lngErrorNumber <> -2147217865 Then Return ex.Message

        End Try

        If lngErrorNumber = -2147217865 Then

            Try

                objAccessConnection.Open()

            Catch ex As Exception

                Return ex.Message

            End Try

            Try

                objAccessCmd2.ExecuteNonQuery()

            Catch ex As Exception

                objAccessConnection.Close()

                Return ex.Message

            End Try


            Try

                objAccessConnection.Close()

            Catch ex As Exception


            End Try

            Return strTableName & " Table = Created"

        End If

        Try
            objAccessConnection.Open()

        Catch ex As Exception

            Return ex.Message

        End Try

        strAlterTable = strTableName & " Table"

        ' Add ID and columns

        objAccessCmd.CommandText = "ALTER TABLE " & strTableName & " ADD AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  "

        Try

            objAccessCmd.ExecuteNonQuery()
            blnError = False

        Catch ex As Exception

            blnError = True

        End Try

        If blnError = False Then
            strAlterTable = strAlterTable & vbCr & "AutoNumber Field  Added "
        End If

        ' When the AutoNumber column and its key both already exist, both statements fail and the
        ' report gets no key line.
        If blnError = True Then

            objAccessCmd.CommandText = "ALTER TABLE " & strTableName & " ADD constraint AutoNumber PRIMARY KEY (AutoNumber) "

            Try

                objAccessCmd.ExecuteNonQuery()
                blnError = False

            Catch ex As Exception

                blnError = True

            End Try

            If blnError = False Then
                strAlterTable = strAlterTable & vbCr & "AutoNumber Field PRIMARY KEY Added "
            End If

        End If


        For lngFieldCounter = 1 To lngFieldCount

            objAccessCmd.CommandText = "ALTER TABLE " & strTableName & " ADD " & List(lngFieldCounter)

            Try

                objAccessCmd.ExecuteNonQuery()

                blnError = False

            Catch ex As Exception

                blnError = True

            End Try

            If blnError = False Then

                ' An added column's report line keeps its definition's spacing, e.g. " Quantity
                ' LONG NOT NULL default 0  Field  Added ".
                strAlterTable = strAlterTable & vbCr & List(lngFieldCounter) & " Field  Added "

            End If

            ' Do not change LONGTEXT fields

            If InStr(List(lngFieldCounter), "LONGTEXT") = 0 Then

                If blnError = True Then

                    objAccessCmd.CommandText = "ALTER TABLE " & strTableName & " ALTER COLUMN " & List(lngFieldCounter)

                    Try

                        objAccessCmd.ExecuteNonQuery()

                        blnError = False

                    Catch ex As Exception

                        blnError = True

                    End Try

                End If

            End If

        Next lngFieldCounter

        Try

            objAccessConnection.Close()

        Catch ex As Exception


        End Try

        ' Each FixNulls result is appended in turn, so Quantity's part of the report comes before
        ' ItemNumber's.
        strAlterTable = strAlterTable & FixNulls(objAccessCmd, objDataAdapter, objDataSetAccessDB, strTableName, "Quantity")
        strAlterTable = strAlterTable & FixNulls(objAccessCmd, objDataAdapter, objDataSetAccessDB, strTableName, "ItemNumber")

        If strAlterTable = strTableName & " Table" Then
            strAlterTable = strTableName & " Table = NO Changes"
        End If

        Return strAlterTable

    End Function

    ''' <summary>
    ''' Runs the same steps for ReleasedAssemblyName. No definition contains LONGTEXT, so each
    ''' failed ADD is retried as ALTER COLUMN. LastItemNum, LaborHrs and OffsetDays are the
    ''' default-0 columns passed to FixNulls.
    ''' </summary>
    Public Function CheckReleasedAssemblyNameTable() As String


        Dim objDBConnectionStrings As New ConnectionStrings
        Dim strSqlConnections(10) As String

        strSqlConnections = objDBConnectionStrings.ReadAccessDBOwnerConnectionStrings

        ' ==== Add Table Schema here ====

        'AssemblyNumber: TEXT(25)
        'AssemblyName: TEXT(100)
        'LastItemNum: LONG
        'LaborHrs: DOUBLE
        'RevNum: TEXT(15)
        'AssemblyType: TEXT(15)
        'LastChangeDate: DATETIME
        'PersonChanged: TEXT(30)
        'Released: LOGICAL
        'ReleasedDate: DATETIME
        'OffsetDays: LONG
        'DropShip: LOGICAL
        'OpenForEdit: LOGICAL
        'ReleaseRev: TEXT(15)

        ' =====================================================================

        Dim strTableName As String
        strTableName = "ReleasedAssemblyName"
        Dim objAccessCommandBuilder As OleDbCommandBuilder
        Dim objDataAdapter As New OleDb.OleDbDataAdapter
        Dim objDataSetAccessDB As New DataSet
        Dim objAccessConnection As OleDbConnection
        objAccessConnection = New OleDbConnection(strSqlConnections(3))
        Dim objAccessCmd, objAccessCmd2 As New OleDbCommand(strTableName, objAccessConnection)
        Dim blnError As Boolean
        Dim lngErrorNumber As Long

        objAccessCmd.Connection = objAccessConnection
        objAccessCmd2.Connection = objAccessConnection
        objAccessCmd.CommandText = "SELECT * FROM " & strTableName
        objDataAdapter.SelectCommand = objAccessCmd
        objDataSetAccessDB.Clear()

        lngErrorNumber = 0

        ' Fourteen column definitions follow the header piece, so the loops run 1 to 14. LaborHrs
        ' is DOUBLE, while the other default-0 columns are LONG.
        objAccessCmd2.CommandText = "CREATE TABLE ReleasedAssemblyName " & _
        "(AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  " & _
        ", AssemblyNumber TEXT(25) " & _
        ", AssemblyName TEXT(100) " & _
        ", LastItemNum LONG NOT NULL default 0 " & _
        ", LaborHrs DOUBLE NOT NULL default 0 " & _
        ", RevNum TEXT(15) " & _
        ", AssemblyType TEXT(15) " & _
        ", LastChangeDate DATETIME " & _
        ", PersonChanged TEXT(30) " & _
        ", Released LOGICAL NOT NULL " & _
        ", ReleasedDate DATETIME " & _
        ", OffsetDays LONG NOT NULL default 0 " & _
        ", DropShip LOGICAL NOT NULL " & _
        ", OpenForEdit LOGICAL NOT NULL " & _
        ", ReleaseRev TEXT(15) " & _
        ") "

        Dim strSQlDB As String = objAccessCmd2.CommandText

        ' ########################################
        ' Break into an array 
        ' ########################################

        Dim Chars(0) As Char
        Chars(0) = CChar(",")
        Dim List() As String = strSQlDB.Split(Chars)
        Dim lngFieldCount As Integer
        Dim lngFieldCounter As Integer
        Dim strAlterTable As String

        ' populate GET SQL LIST
        lngFieldCount = List.GetUpperBound(0)
        ' The last piece, " ReleaseRev TEXT(15) ) ", ends as " ReleaseRev TEXT(15)", trimmed the
        ' same way as in CheckReleasedAssemblyMasterTable.
        List(lngFieldCount) = Mid(List(lngFieldCount), 1, Len(Trim(List(lngFieldCount))) - 1)

        If GlobalS.GetDatabaseSchema = True Then
            strAlterTable = strTableName
            For lngFieldCounter = 1 To lngFieldCount

                strAlterTable = strAlterTable & vbCr & List(lngFieldCounter)

            Next lngFieldCounter

            Return strAlterTable
        End If

        Try

            objDataAdapter.Fill(objDataSetAccessDB, strTableName)

        Catch ex As Exception

            If TypeOf ex Is System.Data.OleDb.OleDbException Then lngErrorNumber = CType(ex, System.Data.OleDb.OleDbException).ErrorCode
            If lngErrorNumber <> -2147217865 Then Return ex.Message

        End Try

        ' Reached with this code only from the probe's Catch; a successful Fill leaves the number
        ' at 0 and skips to the column checks.
        If lngErrorNumber = -2147217865 Then

            Try

                objAccessConnection.Open()

            Catch ex As Exception

                Return ex.Message

            End Try

            Try

                objAccessCmd2.ExecuteNonQuery()

            Catch ex As Exception

                objAccessConnection.Close()

                Return ex.Message

            End Try


            Try

                objAccessConnection.Close()

            Catch ex As Exception


            End Try

            Return strTableName & " Table = Created"

        End If

        Try
            objAccessConnection.Open()

        Catch ex As Exception

            Return ex.Message

        End Try

        strAlterTable = strTableName & " Table"

        ' Add ID and columns

        objAccessCmd.CommandText = "ALTER TABLE " & strTableName & " ADD AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  "

        Try

            objAccessCmd.ExecuteNonQuery()
            blnError = False

        Catch ex As Exception

            blnError = True

        End Try

        If blnError = False Then
            strAlterTable = strAlterTable & vbCr & "AutoNumber Field  Added "
        End If

        If blnError = True Then

            objAccessCmd.CommandText = "ALTER TABLE " & strTableName & " ADD constraint AutoNumber PRIMARY KEY (AutoNumber) "

            Try

                objAccessCmd.ExecuteNonQuery()
                blnError = False

            Catch ex As Exception

                blnError = True

            End Try

            If blnError = False Then
                strAlterTable = strAlterTable & vbCr & "AutoNumber Field PRIMARY KEY Added "
            End If

        End If


        For lngFieldCounter = 1 To lngFieldCount

            objAccessCmd.CommandText = "ALTER TABLE " & strTableName & " ADD " & List(lngFieldCounter)

            Try

                objAccessCmd.ExecuteNonQuery()

                blnError = False

            Catch ex As Exception

                blnError = True

            End Try

            If blnError = False Then

                strAlterTable = strAlterTable & vbCr & List(lngFieldCounter) & " Field  Added "

            End If

            ' Do not change LONGTEXT fields

            If InStr(List(lngFieldCounter), "LONGTEXT") = 0 Then

                If blnError = True Then

                    ' For example, a failed " PersonChanged TEXT(30) " add becomes "ALTER TABLE
                    ' ReleasedAssemblyName ALTER COLUMN  PersonChanged TEXT(30) ".
                    objAccessCmd.CommandText = "ALTER TABLE " & strTableName & " ALTER COLUMN " & List(lngFieldCounter)

                    Try

                        objAccessCmd.ExecuteNonQuery()

                        blnError = False

                    Catch ex As Exception

                        blnError = True

                    End Try

                End If

            End If

        Next lngFieldCounter

        Try

            objAccessConnection.Close()

        Catch ex As Exception


        End Try

        ' The three FixNulls results are appended in the order LastItemNum, LaborHrs, OffsetDays,
        ' each after the connection has been closed.
        strAlterTable = strAlterTable & FixNulls(objAccessCmd, objDataAdapter, objDataSetAccessDB, strTableName, "LastItemNum")
        strAlterTable = strAlterTable & FixNulls(objAccessCmd, objDataAdapter, objDataSetAccessDB, strTableName, "LaborHrs")
        strAlterTable = strAlterTable & FixNulls(objAccessCmd, objDataAdapter, objDataSetAccessDB, strTableName, "OffsetDays")

        ' Any ALTER line or any text returned by the three FixNulls calls keeps this from becoming
        ' NO Changes.
        If strAlterTable = strTableName & " Table" Then
            strAlterTable = strTableName & " Table = NO Changes"
        End If

        Return strAlterTable

    End Function


End Class
End Namespace
